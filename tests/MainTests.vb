Imports PassNGuard.Utilities

Public Class MainTests
    ''' <summary>
    ''' Each side link highlights itself alone (Auto-update leaves all four light), selects its
    ''' tab, and shows its description and help text with no raw tokens; the help link is on the
    ''' top bar, or in the description for Manage Records.
    ''' </summary>
    <Fact>
    Public Sub EachSideLinkShowsItsSection()
        Dim main = Shown(Of frmMain)()
        Dim links = {main.LinkLabel3, main.LinkLabel1, main.LinkLabel6, main.LinkLabel8, main.LinkLabel2}
        Dim tabs = {main.tabManageRecs, main.tabGeneralSettings, main.tabGeneralSettings, main.tabGeneralSettings, main.tabAbout}
        Dim titles = {"Manage Records", "General Settings", "Secure Clipboard", "Secure Window", "Auto Upgrade Settings"}
        For i As Integer = 0 To 4
            Raise(links(i), "OnClick", EventArgs.Empty)
            Dim highlighted = links.Take(4).Where(Function(link) link.BackColor = SystemColors.ControlDarkDark).ToArray()
            Assert.Equal(If(i < 4, {links(i)}, {}), highlighted)
            Assert.Same(tabs(i), main.TabControl1.SelectedTab)
            Assert.StartsWith(RichLabel.ICON & " " & titles(i) & vbNewLine & vbNewLine, main.lblAdDescription.Text)
            Assert.DoesNotContain("$", main.lblAdDescription.Text & main.lblTopBar.Text)
            Assert.NotEmpty(main.lblTopBar.Text)
        Next
        Raise(links(0), "OnClick", EventArgs.Empty)
        Assert.EndsWith("refer to help (https://help.example/wiki/Manage-Records)", main.lblAdDescription.Text)
        Raise(links(1), "OnClick", EventArgs.Empty)
        Dim help As LinkLabel.Link = main.lblTopBar.Links.Cast(Of LinkLabel.Link).Single()
        Assert.Equal("help", main.lblTopBar.Text.Substring(help.Start, help.Length))
        Assert.Equal("https://help.example/wiki/General-Settings", help.LinkData)
        main.Close()
    End Sub
End Class
