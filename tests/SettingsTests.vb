''' <summary>
''' Tests that ProgramSettings survives a Save and Load, and that LogManager entries reach the log
''' file. The first test sets every setting to a distinctive value and calls Save. It then
''' overwrites each one with a different value before Load, so every assertion can only pass through
''' the saved file. The second test writes twenty entries in quick succession and polls for each
''' with TestLog.WaitFor, because entries arrive on other threads.
''' </summary>
Public Class SettingsTests
    ''' <summary>
    ''' Every setting keeps what is set, Save writes them and Load reads them back.
    ''' </summary>
    <Fact>
    Public Sub SavedSettingsLoadBack()
        ProgramSettings.DatabasePath = "/tmp/mine.PnGDB"
        ProgramSettings.DatabasePathList = New List(Of String) From {"/tmp/mine.PnGDB", "/tmp/other.PnGDB"}
        ProgramSettings.DatabaseBackupPath = "/tmp/backups"
        ProgramSettings.ListColumnsWidth = {120, 80}
        ProgramSettings.EnableTone = False
        ProgramSettings.ClearClipboard = False
        ProgramSettings.HideTrayIcon = True
        ProgramSettings.OpenLoginHotKey = "Ctrl+Alt+L"
        ' A value with a time of day checks that Load keeps the time, not just the day.
        ProgramSettings.LastCheck4Update = #2026-12-01 10:30:00#
        ' Blank groups between filled ones check that both the array length and the position of
        ' each group survive.
        ProgramSettings.RandomPassCharGroup = {"Checked, ABC", "", "", "", "", "0123"}
        ProgramSettings.RandomPassLenght = 14
        ProgramSettings.RandomPassCount = 3
        ' A date-shaped string in a text setting must come back as the identical string, not be
        ' turned into a date.
        ProgramSettings.RandomPassPattern = "2026-12-01T10:30:00Z"
        ProgramSettings.ZeroAtFirst = True
        ProgramSettings.DashAtFirstAndLast = False
        ProgramSettings.UnderscoreAtFirstAndLast = True
        ' A single form entry with a non-default window state and text fields checks that nested
        ' StoreFormProperties round-trip under their key.
        ProgramSettings.FormProperties = New Dictionary(Of String, ProgramSettings.StoreFormProperties) From {
            {"frmMain", New ProgramSettings.StoreFormProperties With {.RECT = New Rectangle(10, 20, 800, 600), .WindowsState = FormWindowState.Maximized, .FolderName = "Mail", .LastUpdateUTCstr = "2026-12-01T10:30:00Z"}}}
        ProgramSettings.Save()

        ' Every setting gets a value unlike the saved one (opposite flags, cleared text and
        ' collections, Nothing for arrays), so leftover memory cannot satisfy the assertions.
        ProgramSettings.DatabasePath = "" : ProgramSettings.DatabasePathList = New List(Of String) : ProgramSettings.DatabaseBackupPath = ""
        ProgramSettings.ListColumnsWidth = Nothing : ProgramSettings.EnableTone = True : ProgramSettings.ClearClipboard = True
        ProgramSettings.HideTrayIcon = False : ProgramSettings.OpenLoginHotKey = "" : ProgramSettings.LastCheck4Update = Nothing
        ProgramSettings.RandomPassCharGroup = Nothing : ProgramSettings.RandomPassLenght = 8 : ProgramSettings.RandomPassCount = 1
        ProgramSettings.RandomPassPattern = "" : ProgramSettings.ZeroAtFirst = False : ProgramSettings.DashAtFirstAndLast = True
        ProgramSettings.UnderscoreAtFirstAndLast = False : ProgramSettings.FormProperties = New Dictionary(Of String, ProgramSettings.StoreFormProperties)
        ProgramSettings.Load()

        Assert.Equal("/tmp/mine.PnGDB", ProgramSettings.DatabasePath)
        Assert.Equal({"/tmp/mine.PnGDB", "/tmp/other.PnGDB"}, ProgramSettings.DatabasePathList)
        Assert.Equal("/tmp/backups", ProgramSettings.DatabaseBackupPath)
        Assert.Equal({120, 80}, ProgramSettings.ListColumnsWidth)
        Assert.Equal({False, False, True}, {ProgramSettings.EnableTone, ProgramSettings.ClearClipboard, ProgramSettings.HideTrayIcon})
        Assert.Equal("Ctrl+Alt+L", ProgramSettings.OpenLoginHotKey)
        Assert.Equal(#2026-12-01 10:30:00#, ProgramSettings.LastCheck4Update)
        Assert.Equal({"Checked, ABC", "", "", "", "", "0123"}, ProgramSettings.RandomPassCharGroup)
        Assert.Equal({14, 3}, {ProgramSettings.RandomPassLenght, ProgramSettings.RandomPassCount})
        Assert.Equal("2026-12-01T10:30:00Z", ProgramSettings.RandomPassPattern)
        Assert.Equal({True, False, True}, {ProgramSettings.ZeroAtFirst, ProgramSettings.DashAtFirstAndLast, ProgramSettings.UnderscoreAtFirstAndLast})
        Dim main As ProgramSettings.StoreFormProperties = ProgramSettings.FormProperties("frmMain")
        Assert.Equal(New Rectangle(10, 20, 800, 600), main.RECT)
        Assert.Equal(FormWindowState.Maximized, main.WindowsState)
        Assert.Equal({"Mail", "2026-12-01T10:30:00Z"}, {main.FolderName, main.LastUpdateUTCstr})
    End Sub

    ''' <summary>
    ''' An entry goes to ProgramLog.txt beside the program as "type(source): text"; entries
    ''' written close together all arrive.
    ''' </summary>
    <Fact>
    Public Sub LogWriteAppendsALine()
        Dim text As String = "entry " & Guid.NewGuid().ToString()
        For i As Integer = 1 To 20
            ' A GUID plus a counter marks each line, so the wait finds only this run's twenty
            ' entries and notices any that were lost.
            LogManager.Write(LogManager.LogType.Warning, 7, text & " " & i)
        Next
        ' Backslashes are replaced so ProgramLogPath can be compared with the Path.Combine result
        ' on this system.
        Assert.Equal(Path.Combine(Path.GetDirectoryName(GetType(LogManager).Assembly.Location), "ProgramLog.txt"), LogManager.ProgramLogPath.Replace("\", "/"))
        For i As Integer = 1 To 20
            ' Each entry is expected as type, source in parentheses, colon, text and a closing
            ' line feed, and each is awaited separately.
            Assert.True(TestLog.WaitFor("Warning(7): " & text & " " & i & vbLf))
        Next
    End Sub
End Class
