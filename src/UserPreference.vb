Imports System.Configuration

''' <summary>
''' The user's preferences, read from the program's .config (appSettings): the screen size the
''' login window opens with, and captions such as the file dialog's filter names.
''' </summary>
Public Class UserPreferences
    ''' <summary>
    ''' "Fullscreen" opens the login window maximized.
    ''' </summary>
    Public Property ScreenSize As String = ConfigurationManager.AppSettings("ScreenSize")

    Default Public ReadOnly Property Item(key As String) As String
        Get
            Return ConfigurationManager.AppSettings(key)
        End Get
    End Property
End Class

Public Module Preferences
    Public UserPreference As New UserPreferences
End Module
