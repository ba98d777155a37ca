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
    ''' Reads the log through cat: under Mono an open of our own, made while a writer holds the
    ''' file, keeps that writer's share mode alive and the next writer fails.
    ''' </summary>
    Private Function ReadShared() As String
        Using reader As Process = Process.Start(New ProcessStartInfo("cat", """" & LogManager.ProgramLogPath.Replace("\", "/") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return reader.StandardOutput.ReadToEnd()
        End Using
    End Function
End Module
