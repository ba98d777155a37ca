''' <summary>
''' LogManager writes each entry on its own thread; this waits until ProgramLog.txt holds a text.
''' </summary>
Public Module TestLog
    Public Function WaitFor(text As String) As Boolean
        For attempt As Integer = 1 To 50
            If File.Exists(LogManager.ProgramLogPath) AndAlso ReadShared().Contains(text) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the log while letting LogManager's threads go on writing to it.
    ''' </summary>
    Private Function ReadShared() As String
        Using reader As New StreamReader(New FileStream(LogManager.ProgramLogPath, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            Return reader.ReadToEnd()
        End Using
    End Function
End Module
