Public Class EditTests
    ''' <summary>
    ''' The fields lie above the container; the caption menu replays the caption buttons; the caption is sized from the system
    ''' metrics the user32 stand-in reports (border 1, caption 23, edge 2).
    ''' </summary>
    <Fact>
    Public Sub CaptionMenuItemsReplayTheCaptionButtons()
        Dim edit = Shown(Of frmEdit)()
        Dim menu As ContextMenuStrip = edit.btnCopyURL.ContextMenuStrip
        Assert.Equal(1 + 23 + 2, edit.CaptionM.Height)
        Assert.Equal(1, edit.BorderBM.Height)
        Dim field As Rectangle = edit.txtUser.Bounds
        Assert.Same(edit.txtUser, edit.GetChildAtPoint(New Point(field.X + field.Width \ 2, field.Y + field.Height \ 2)))

        ChooseItem(menu, "mnuDefaultLocation")
        Dim area As Rectangle = Screen.FromPoint(edit.Location).WorkingArea
        Assert.Equal(New Point(area.Left + area.Width \ 2 - edit.Width \ 2, area.Top + area.Height \ 2 - edit.CaptionM.Height), edit.Location)
        ChooseItem(menu, "mnuMaximize")
        Assert.True(edit.Width >= area.Width)
        ChooseItem(menu, "mnuMinimize")
        Assert.Equal(FormWindowState.Minimized, edit.WindowState)
        ChooseItem(menu, "mnuClose")
        Assert.True(edit.IsDisposed)
    End Sub
End Class
