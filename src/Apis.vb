Imports System.Configuration

''' <summary>
''' Addresses of the program's web services, from the program's .config (appSettings).
''' </summary>
Public Class Apis
    Public Shared update As String = ConfigurationManager.AppSettings("UpdateAddress")
End Class
