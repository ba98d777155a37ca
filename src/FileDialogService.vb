''' <summary>
''' What a service call hands back: OBJECT_RESULTS gives a result object.
''' </summary>
Public Enum ExecutionResults
    OBJECT_RESULTS
End Enum

Public Class ExecutionOptions
    Public Property ResultMode As ExecutionResults
    Public Property ReturnElements As Boolean

    ''' <summary>
    ''' Lets the result hand back its elements by name.
    ''' </summary>
    Public Sub AllowReturnElements()
        ReturnElements = True
    End Sub
End Class

''' <summary>
''' The filters of a file dialog, each a caption and a pattern.
''' </summary>
Public Class FileDialogOptions
    Inherits List(Of String)

    ''' <summary>
    ''' A filter with no pattern matches all files.
    ''' </summary>
    Public Overloads Sub Add(caption As String)
        Add(caption, "*.*")
    End Sub

    Public Overloads Sub Add(caption As String, pattern As String)
        MyBase.Add(caption & "|" & pattern)
    End Sub
End Class

''' <summary>
''' A chosen file: "Name" is its full path and "Value" its file name.
''' </summary>
Public Class FileDialogResult
    Inherits Dictionary(Of String, String)

    Public ReadOnly Property IsEmpty As Boolean
        Get
            Return String.IsNullOrEmpty(Me("Name"))
        End Get
    End Property
End Class

Public Class FileDialogService
    ''' <summary>
    ''' Shows the dialog and returns its answer.
    ''' </summary>
    Public Shared ShowDialog As Func(Of FileDialog, DialogResult) = Function(dialog) dialog.ShowDialog()

    ''' <summary>
    ''' Shows the system's open-file dialog with the filters; Nothing when it is cancelled.
    ''' </summary>
    Public Shared Function Open(filters As FileDialogOptions, options As ExecutionOptions) As FileDialogResult
        Using dialog As New OpenFileDialog With {.Filter = String.Join("|", filters)}
            If ShowDialog(dialog) <> DialogResult.OK Then Return Nothing
            Return New FileDialogResult From {{"Name", dialog.FileName}, {"Value", IO.Path.GetFileName(dialog.FileName)}}
        End Using
    End Function
End Class
