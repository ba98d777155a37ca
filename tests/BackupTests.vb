Public Class BackupTests
    ''' <summary>
    ''' The backup window opens (OnShown does not hang), RenewSkin paints its frame, and its
    ''' caption buttons work; default location takes the main window's size and place.
    ''' </summary>
    <Fact>
    Public Sub BackupWindowOpensAndItsCaptionButtonsWork()
        Dim backup = Shown(Of frmBackup)()
        backup.RenewSkin()
        Assert.Equal(PassNGuard.My.Resources.vld_color, backup.BorderLM.BackColor)
        Assert.Equal(PassNGuard.My.Resources.private_color, backup.CaptionM.BackColor)
        Assert.NotNull(backup.BorderTL.Image)

        Dim main As frmMain = PassNGuard.My.MyProject.Forms.frmMain
        main.Show()
        main.Bounds = New Rectangle(30, 40, 900, 600)
        Pump()
        backup.btnDefaultLocation.PerformClick()
        Pump()
        Assert.Equal(main.Bounds, backup.Bounds)
        main.Close()

        backup.btnMaximize.PerformClick()
        Pump()
        Assert.True(backup.Width >= Screen.PrimaryScreen.WorkingArea.Width)
        backup.btnMinimize.PerformClick()
        Pump()
        Assert.Equal(FormWindowState.Minimized, backup.WindowState)
        backup.btnClose.PerformClick()
        Assert.True(backup.IsDisposed)
    End Sub
End Class
