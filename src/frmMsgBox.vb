' Implements a message-box form whose caption and main container react to the mouse and to a
' caption context menu. A left-button press on the container or caption sets a move-state word.
' While a sizing flag is set, a caption press begins a resize instead. Closing the context menu
' clears that flag. The menu items close the window or minimize it. When the form becomes visible
' with a zero-width body label, the form processes pending messages and then resumes the label's
' layout.
Partial Public Class frmMsgBox
    Private FormToolTip As ToolTip
    Friend WithEvents CaptionContextMenu As ContextMenuStrip
    Private ExitContextMenuItem As ToolStripMenuItem
    Private MaximizeContextMenuItem As ToolStripMenuItem
    Private MinimizeContextMenuItem As ToolStripMenuItem
    Private RestoreContextMenuItem As ToolStripMenuItem
    Private SeparatorToolStripMenuItem As ToolStripSeparator
    Private DefaultLocationContextMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Set back to False whenever the caption context menu closes.
    ''' </summary>
    Private contextMenuOn As Boolean = False
    ''' <summary>
    ''' When True, a caption mouse press calls OnResizeBegin and skips the move logic. The flag is
    ''' reset to False on menu closing.
    ''' </summary>
    Private canContextMenuSizing As Boolean = False
    ''' <summary>
    ''' A state word that starts as "moved" and becomes "moving" on a left-button press on the
    ''' container or caption.
    ''' </summary>
    Private movingForm As String = "moved"
    Private FormEscaping As Boolean = False
    Private initialSize As Size
    Private lastWindowState As FormWindowState
    Public IsFadeAnimationRunning As Boolean
    Public IsOnClosingFired As Boolean
    Public Event WindowStateChange(Sender As Object, e As WindowStateChangeEventArgs)

    Public Sub RenewSkin()
    End Sub

    Public Property CAN_RESIZE As Boolean = True

    Public Property CAN_MOVE As Boolean = True

    Public Property TITLE_VISIBLE As Boolean = True

    Public Property TITLE_ICON As Image = Nothing

    Public Property TITLE_TEXT As String = Nothing

    Public Property SHOWCLOSEBOX As Boolean = True

    Public Property SHOWMAXBOX As Boolean = True

    Public Property SHOWMINBOX As Boolean = True

    Public Property SHOWDEFAULTLOCATIONBOX As Boolean = True


    Private Sub MainContainer_MouseUp(sender As Object, e As MouseEventArgs)


    End Sub
    Private Sub MainContainer_MouseDown(sender As Object, e As MouseEventArgs)
        If e.Button = MouseButtons.Left Then
            movingForm = "moving"
        End If
    End Sub
    Private Sub ExitContextMenuItem_click(sender As Object, e As EventArgs)
        Close()
    End Sub
    Private Sub MaximizeContextMenuItem_click(sender As Object, e As EventArgs)
        If FormBorderStyle <> FormBorderStyle.Sizable Then
            Return
        End If
    End Sub
    Private Sub MinimizeContextMenuItem_click(sender As Object, e As EventArgs)
        ' Routes through doMINIMIZE only when btnMinimize is a child of MainContainer. Otherwise
        ' the form is minimized by setting WindowState directly.
        If MainContainer.Contains(btnMinimize) Then
            doMINIMIZE()
        Else
            WindowState = FormWindowState.Minimized
        End If
    End Sub
    Private Sub CaptionM_MouseDown(sender As Object, e As MouseEventArgs)
        ' Tested before the button check, so any mouse button starts a resize while the flag is
        ' set, and moving only happens when it is clear.
        If canContextMenuSizing = True Then
            OnResizeBegin(EventArgs.Empty)
            Return
        End If
        If e.Button = MouseButtons.Left Then
            movingForm = "moving"
        End If
    End Sub

    Private Sub CaptionM_MouseMove(sender As Object, e As MouseEventArgs)

    End Sub


    Private Sub CaptionM_Move(sender As Object, e As EventArgs)

    End Sub

    Protected Overrides Sub OnResizeEnd(ByVal e As EventArgs)

    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)

    End Sub

    Protected Overrides Sub OnClientSizeChanged(ByVal e As EventArgs)

    End Sub

    Protected Overrides Sub OnActivated(e As EventArgs)


    End Sub
    Protected Overrides Sub OnDeactivate(e As EventArgs)

    End Sub
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)

    End Sub
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)

    End Sub
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)

    End Sub
    Protected Overrides Sub OnPaint(e As PaintEventArgs)

        MyBase.OnPaint(e)


    End Sub
    Protected Overrides Sub OnVisibleChanged(e As EventArgs)

        ' A zero width after becoming visible means the label has not been laid out yet. DoEvents
        ' lets queued messages run before ResumeLayout.
        If Visible = True AndAlso lblBody.Width = 0 Then

            My.Application.DoEvents()
            lblBody.ResumeLayout()

        End If
    End Sub

    Private Sub CaptionContextMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)

    End Sub

    Private Sub CaptionContextMenu_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles CaptionContextMenu.Closing
        contextMenuOn = False
        canContextMenuSizing = False
    End Sub

    Private Sub CaptionContextMenu_Opening(e As Boolean)

    End Sub
    Private Sub SetFormWindowState()

    End Sub
    Private Sub doMOVE()


    End Sub
    Private Sub doMINIMIZE()

    End Sub
End Class
