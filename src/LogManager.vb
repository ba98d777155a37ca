''' <summary>
''' Appends timestamped lines to a text file beside the executable. Write hands each entry to a new
''' thread and returns at once. The shared lock lets only one thread append at a time, but threads
''' may take it in any order, so lines can appear out of call order.
''' </summary>
Public Class LogManager
    Public Shared ProgramLogPath As String = My.Application.Info.DirectoryPath + "\ProgramLog.txt"
    Private Shared ReadOnly WriteLock As New Object

#Region "Write"
    Public Enum LogType
        [Error] = &H10
        Warning = &H30
        Information = &H40
        DB = &H50
    End Enum
    Public Enum SourceID As UInt32
        DB = 1
    End Enum
    Public Shared Sub Write(wType As LogType, wSourceID As UInt32, wDescription As String)
        Dim thread1 As System.Threading.Thread =
                  New System.Threading.Thread(
                      Sub()
                          ' One writer at a time: a second open of the file while another thread
                          ' holds it fails with a sharing violation.
                          SyncLock WriteLock
                          Using w As New System.IO.StreamWriter(ProgramLogPath, True)
                              ' A line looks like date | time | Warning(1): text, using the enum
                              ' member's name rather than its numeric value.
                              w.WriteLine(Date.Now.ToShortDateString() + " | " + Date.Now.ToLongTimeString() + " | " + wType.ToString + "(" + wSourceID.ToString + "): " + wDescription)
                              w.Flush()
                              w.Close()
                          End Using
                          End SyncLock
                      End Sub)
        thread1.Start()
    End Sub
#End Region

End Class
