Imports System.ComponentModel

Public Class DonateTests
    ''' <summary>
    ''' The Bitcoin links hand their shipped page to the system. Mono has no working shell
    ''' handler here, so the hand-over ends in Win32Exception; the page it names is shipped.
    ''' </summary>
    <Fact>
    Public Sub BitcoinLinksOpenTheShippedPages()
        Dim donate = Shown(Of frmDonate)()
        Dim link As LinkLabel.Link = donate.lnkBitcoin.Links(0)
        Dim failure = Assert.Throws(Of Reflection.TargetInvocationException)(
            Sub() Raise(donate.lnkBitcoin, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(link)))
        Assert.IsType(Of Win32Exception)(failure.InnerException)
        Assert.True(link.Visited)
        Dim failure2 = Assert.Throws(Of Reflection.TargetInvocationException)(
            Sub() Raise(donate.lnkBitcoinGetStarted, "OnClick", EventArgs.Empty))
        Assert.IsType(Of Win32Exception)(failure2.InnerException)
        Dim programFolder As String = Path.GetDirectoryName(GetType(frmDonate).Assembly.Location)
        Assert.True(File.Exists(Path.Combine(programFolder, "www", "what-is-bitcoin.html")))
        Assert.True(File.Exists(Path.Combine(programFolder, "www", "get-bitcoin.html")))

        donate.btnMaximize.PerformClick()
        Pump()
        Assert.True(donate.Width >= Screen.PrimaryScreen.WorkingArea.Width)
        donate.Close()
    End Sub

    ''' <summary>
    ''' The form-record store: closing stores the window's bounds only when its key exists, and
    ''' keeps its "Properties" record.
    ''' </summary>
    <Fact>
    Public Sub ClosingStoresTheBoundsOnlyUnderAnExistingKey()
        ProgramSettings.FormProperties.Clear()
        Dim donate = Shown(Of frmDonate)()
        donate.Close()
        Assert.False(ProgramSettings.Settings.HasKey("frmDonate"))

        ProgramSettings.Settings.Store("frmDonate", False, New Size(1, 1), 0, 0, False, 0, 0, 0)
        ProgramSettings.Settings.Store("frmDonateProperties", True, {True, False}, {"a", "b"})
        donate = Shown(Of frmDonate)()
        donate.Bounds = New Rectangle(40, 50, 520, 320)
        Pump()
        Dim bounds As Rectangle = donate.Bounds
        donate.Close()

        Dim records = ProgramSettings.Settings.GetAllRecords(Of KeyValuePair(Of String, ProgramSettings.StoreFormProperties))().ToDictionary(Function(r) r.Key, Function(r) r.Value)
        Assert.Equal(bounds, records("frmDonate").RECT)
        Assert.True(records("frmDonate").IsDefault)
        Assert.Equal({True, False}, records("frmDonateProperties").MysArr_CB)
        Assert.Equal({"a", "b"}, records("frmDonateProperties").MysArr_TB)
    End Sub
End Class
