''' <summary>
''' LogManager writes each entry on its own thread; this waits until ProgramLog.txt holds a text.
''' </summary>
Public Module TestLog
    Public Function WaitFor(text As String) As Boolean
        For attempt As Integer = 1 To 50
            If File.Exists(LogManager.ProgramLogPath) AndAlso File.ReadAllText(LogManager.ProgramLogPath).Contains(text) Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function
End Module
