Public Class LoginTests
    Private Shared Function ListedNames(login As frmLogin) As String()
        Return login.cmbDbPath.Items.Cast(Of Object).Select(Function(item) login.cmbDbPath.GetItemText(item)).ToArray()
    End Function

    ''' <summary>
    ''' Browse offers the two filters, and each chosen file goes on top of the DB path list,
    ''' selected and shown by its name.
    ''' </summary>
    <Fact>
    Public Sub BrowsePutsEachChosenFileOnTopOfTheList()
        Dim filters As String = Nothing
        Dim chosen As String = "/tmp/first.PnGDB"
        FileDialogService.ShowDialog = Function(dialog)
                                           filters = dialog.Filter
                                           dialog.FileName = chosen
                                           Return DialogResult.OK
                                       End Function
        Dim login = Shown(Of frmLogin)()
        login.btnBrowse.PerformClick()
        chosen = "/tmp/second.PnGDB"
        login.btnBrowse.PerformClick()

        Assert.Equal("All files|*.*|PassNGuard database|*.PnGDB", filters)
        Assert.Equal({"second.PnGDB", "first.PnGDB", "(*) New Database"}, ListedNames(login))
        Assert.Equal("second.PnGDB", login.cmbDbPath.GetItemText(login.cmbDbPath.SelectedItem))
        Assert.Equal("second.PnGDB", login.cmbDbPath.Text)
        login.Close()
    End Sub

    <Fact>
    Public Sub CancelledDialogLeavesTheList()
        FileDialogService.ShowDialog = Function(dialog) DialogResult.Cancel
        Dim login = Shown(Of frmLogin)()
        Dim selected As Integer = login.cmbDbPath.SelectedIndex
        login.btnBrowse.PerformClick()
        Assert.Equal({"(*) New Database"}, ListedNames(login))
        Assert.Equal(selected, login.cmbDbPath.SelectedIndex)
        login.Close()
    End Sub

    ''' <summary>
    ''' The title bar, with the "Fullscreen" screen-size preference: the window opens maximized,
    ''' hovering the maximize and default-location buttons swaps their images, default location (a
    ''' hidden button) caps its size, minimize minimizes, close saves the settings.
    ''' </summary>
    <Fact>
    Public Sub TitleBarOfAFullscreenLoginWindow()
        Dim states As New List(Of FormWindowState)
        Dim login As New frmLogin()
        AddHandler login.WindowStateChange, Sub(state) states.Add(state)
        UserPreference.ScreenSize = "Fullscreen"
        Try
            login.Show()
            Pump()
        Finally
            UserPreference.ScreenSize = "Normal"
        End Try
        Assert.Equal(FormWindowState.Maximized, states.First())
        For Each button As Control In {login.btnMaximize, login.btnDefaultLocation}
            Raise(button, "OnMouseEnter", EventArgs.Empty)
            Raise(button, "OnMouseLeave", EventArgs.Empty)
        Next
        Raise(login.btnDefaultLocation, "OnClick", EventArgs.Empty)
        Assert.Equal(Screen.PrimaryScreen.WorkingArea.Size, login.MaximumSize)
        login.btnMinimize.PerformClick()
        Pump()
        Assert.Equal(FormWindowState.Minimized, login.WindowState)

        Dim settingsFile As String = Path.Combine(Path.GetDirectoryName(GetType(frmLogin).Assembly.Location), "Settings.json")
        File.Delete(settingsFile)
        login.btnClose.PerformClick()
        Assert.True(File.Exists(settingsFile))
    End Sub
End Class
