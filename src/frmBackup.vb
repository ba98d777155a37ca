' Draws and drives a borderless window whose frame is made of picture and panel controls.
' RenewSkin paints the corners, edges and caption, and mouse handlers take the place of the
' missing non-client area. Pressing on the form or a caption panel sends WM_NCLBUTTONDOWN with
' HTCAPTION so Windows drags the window. Moving the mouse maps the point to a Win32 hit-test code
' with CalculateCorner, then to a sizing cursor with CalculateCursor. SideVal and SideCode hold a
' pending resize message that MouseMove and MouseUp send and then clear.
Imports PassNGuard.Library

Public Class frmBackup

    Private Sub ChangeFormThemeToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Public Event WindowStateChange(State As FormWindowState)

    ''' <summary>
    ''' Suspending layout around the assignments lets all corner, edge and caption parts change
    ''' together, with a single layout pass at ResumeLayout.
    ''' </summary>
    Public Sub RenewSkin()
        Me.SuspendLayout()


        BorderTL.Image = My.Resources.durarara_48360_alpha
        BorderTR.Image = My.Resources.durarara_48361_alpha
        BorderBR.Image = My.Resources.durarara_48362_alpha
        BorderBL.Image = My.Resources.durarara_48363_alpha

        BorderTM.BackColor = My.Resources.vld_color
        BorderLM.BackColor = My.Resources.vld_color
        BorderRM.BackColor = My.Resources.vld_color
        BorderBM.BackColor = My.Resources.vld_color

        CaptionL.BackColor = My.Resources.private_color
        CaptionM.BackColor = My.Resources.private_color
        CaptionR.BackColor = My.Resources.private_color

        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' CAN_RESIZE is checked in MouseMove and CAN_MOVE in MouseDown, and both start as True.
    ''' </summary>
    Public Property CAN_RESIZE As Boolean = True
    Public Property CAN_MOVE As Boolean = True
    Public Property TITLE_VISIBLE As Boolean = True
    Public Property TITLE_ICON As Image
    Public Property TITLE_TEXT As String
    Public Property SHOWCLOSEBOX As Boolean = True
    Public Property SHOWMAXBOX As Boolean = True
    Public Property SHOWMINBOX As Boolean = True
    Public Property SHOWDEFAULTLOCATIONBOX As Boolean = True

    Private Sub frmBackup_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, CaptionM.MouseDown, CaptionL.MouseDown, CaptionR.MouseDown
        If Me.CAN_MOVE AndAlso e.Clicks = 1 AndAlso e.Button = MouseButtons.Left Then
            ' e.X is relative to the pressed control but is compared with the form's Width, so a
            ' drag starts only between 5% and 95% of it. With Width 400, X must be above 20 and
            ' below 380.
            If Width * 0.95 > e.X AndAlso Width * 0.05 < e.X Then
                ' Capture is dropped first so the control does not keep the mouse while Windows
                ' runs its own move loop.
                Capture = False
                ' WM_NCLBUTTONDOWN on HTCAPTION makes Windows move the form as if its title bar
                ' were dragged.
                WndProb.SendMessage(Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
            End If
        End If
    End Sub

    Private Sub frmBackup_MouseDoubleClick(sender As Object, e As MouseEventArgs)

    End Sub
    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        Close()
    End Sub
    Private Sub btnMinimize_Click(sender As Object, e As EventArgs) Handles btnMinimize.Click
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub btnMaximize_Click(sender As Object, e As EventArgs) Handles btnMaximize.Click
        ' The toggle reads WindowStateShown, not WindowState. Normal becomes Maximized, while
        ' Maximized or Minimized becomes Normal.
        WindowState = If(WindowStateShown = FormWindowState.Normal, FormWindowState.Maximized, FormWindowState.Normal)
    End Sub

    Private Sub btnDefaultLocation_Click(sender As Object, e As EventArgs) Handles btnDefaultLocation.Click
        ' Copies the size and location of the frmMain default instance, so this window is placed
        ' exactly over it.
        Me.Size = frmMain.Size
        Me.Location = frmMain.Location

    End Sub

    Private Sub frmBackup_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        ' This branch needs three things: no finished resize, CAN_RESIZE still True, and a window
        ' in the Normal state.
        If Not IsResizeEnd AndAlso Me.CAN_RESIZE AndAlso Me.CanResize Then

            If SideVal IsNot Nothing OrElse (sender IsNot Nothing AndAlso (sender Is CaptionM OrElse sender Is CaptionL OrElse sender Is CaptionR OrElse sender Is lblTitle OrElse sender Is imgTitleIcon)) Then
                WndProb.ReleaseCapture()
                ' SideCode is the hit-test value sent with WM_NCLBUTTONDOWN. SideVal is cleared
                ' afterwards so it is sent only once.
                WndProb.SendMessage(SideVal, WM_NCLBUTTONDOWN, SideCode, 0)
                SideVal = Nothing
            ElseIf e.Button = MouseButtons.None Then
                ' With no button held, the hit-test code under the pointer picks the cursor. The
                ' cursor is reassigned only when it differs from the current one.
                Dim val As IntPtr = CalculateCorner(e.Location)
                Dim cur As Cursor = CalculateCursor(val)
                If Cursor.Current IsNot cur Then _
            Cursor.Current = cur
            End If
        Else
            ' Does the same sending and cursor update as above, but without the caption-sender
            ' test. This path runs after a resize has ended, when CAN_RESIZE is False, or when the
            ' window is not Normal.
            If SideVal IsNot Nothing Then
                WndProb.ReleaseCapture()
                WndProb.SendMessage(SideVal, WM_NCLBUTTONDOWN, SideCode, 0)
                SideVal = Nothing
            ElseIf e.Button = MouseButtons.None Then
                Dim val As IntPtr = CalculateCorner(e.Location)
                Dim cur As Cursor = CalculateCursor(val)
                If Cursor.Current IsNot cur Then _
                       Cursor.Current = cur
            End If
        End If
    End Sub
    Private Sub frmBackup_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        ' Releasing the button also sends a pending resize message, so a value left in SideVal is
        ' not lost when no MouseMove follows.
        If SideVal IsNot Nothing Then
            WndProb.ReleaseCapture()
            WndProb.SendMessage(SideVal, WM_NCLBUTTONDOWN, SideCode, 0)
            SideVal = Nothing
        End If

    End Sub

    Protected Overrides Sub OnResizeEnd(e As EventArgs)
        MyBase.OnResizeEnd(e)
        ' Passes the end of a user move or resize to OnFormResizeEnd after the base class has
        ' raised ResizeEnd.
        OnFormResizeEnd()
    End Sub

    Dim isFirst As Boolean = True
    Dim SettingsKey As String
    Dim NormalSize As Size
    ''' <summary>
    ''' Holds the last WindowState seen by OnClientSizeChanged, so it lags WindowState until the
    ''' next client size change.
    ''' </summary>
    Dim WindowStateShown As FormWindowState
    Public IsFadeAnimationRunning As Boolean

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)

        ' Polls every 250 ms on the UI thread until the handle exists and WindowStateShown matches
        ' WindowState, and only then runs OnFormShown.
        Do While Not IsLoaded OrElse HasNotChanged
            System.Threading.Thread.Sleep(250)
        Loop

        OnFormShown()


    End Sub


    Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
        MyBase.OnClientSizeChanged(e)

        OnFormClsize()
    End Sub

    Protected Overrides Sub OnActivated(e As EventArgs)
        MyBase.OnActivated(e)
        Activity(True)

    End Sub

    Protected Overrides Sub OnDeactivate(e As EventArgs)
        MyBase.OnDeactivate(e)
        Activity(False)
    End Sub


    Public IsOnClosingFired As Boolean
    Dim IsOnFormClosedFired As Boolean


    Protected Overrides Sub OnLoad(e As EventArgs)
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)
        ' The flag is set after the base call, so it is True even when a FormClosing handler
        ' cancels the close.
        IsOnClosingFired = True


    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)

    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)


    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)


    End Sub

    Dim IsResizeEnd As Boolean
    ''' <summary>
    ''' Window handle and hit-test code of a pending resize. Nothing means no resize is pending.
    ''' </summary>
    Dim SideVal As IntPtr?
    Dim SideCode As Integer

    Private ReadOnly Property CanResize As Boolean
        Get
            Return WindowState = FormWindowState.Normal
        End Get
    End Property

    Private ReadOnly Property IsLoaded As Boolean
        Get
            Return IsHandleCreated
        End Get
    End Property

    ''' <summary>
    ''' True while WindowStateShown has not yet taken the window's state.
    ''' </summary>
    Private ReadOnly Property HasNotChanged As Boolean
        Get
            Return WindowStateShown <> WindowState
        End Get
    End Property

    Private Sub Activity(active As Boolean)
        ' Uses the system caption colours so the title dims when the form loses focus. OnActivated
        ' and OnDeactivate call it.
        lblTitle.ForeColor = If(active, SystemColors.ActiveCaptionText, SystemColors.InactiveCaptionText)
    End Sub

    ''' <summary>
    ''' The hit-test code of the frame edge or corner under a client point; 1 (HTCLIENT) inside.
    ''' </summary>
    Private Function CalculateCorner(pt As Point) As IntPtr
        ' A 6-pixel band along each client edge counts as frame. Top and bottom are tested first
        ' with left and right nested inside, so corners win. In a 300x200 client, (298, 3) is top
        ' and right (298 >= 294) and gives 14, which is HTTOPRIGHT, while (150, 100) gives 1.
        Const Grip As Integer = 6
        Dim left As Boolean = pt.X < Grip, right As Boolean = pt.X >= ClientSize.Width - Grip
        Dim top As Boolean = pt.Y < Grip, bottom As Boolean = pt.Y >= ClientSize.Height - Grip
        Return New IntPtr(If(top, If(left, 13, If(right, 14, 12)), If(bottom, If(left, 16, If(right, 17, 15)), If(left, 10, If(right, 11, 1)))))
    End Function

    Private Function CalculateCursor(hitCode As IntPtr) As Cursor
        ' Opposite edges share a two-way cursor and opposite corners share a diagonal one. For
        ' example, 13 top-left and 17 bottom-right both give SizeNWSE, while 1 and any unlisted
        ' code give the default arrow.
        Select Case hitCode.ToInt32()
            Case 10, 11 : Return Cursors.SizeWE
            Case 12, 15 : Return Cursors.SizeNS
            Case 13, 17 : Return Cursors.SizeNWSE
            Case 14, 16 : Return Cursors.SizeNESW
            Case Else : Return Cursors.Default
        End Select
    End Function

    Private Sub ContextMenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)




    End Sub


    Private Sub ContextMenuStrip1_Closing(sender As Object, e As ComponentModel.CancelEventArgs)

        ' Keeps the menu open after an item is clicked, while other close reasons still close it.
        ' The cast expects the ToolStripDropDownClosingEventArgs that a drop-down's Closing event
        ' passes.
        If CType(e, ToolStripDropDownClosingEventArgs).CloseReason = ToolStripDropDownCloseReason.ItemClicked Then

            e.Cancel = True

        End If

    End Sub


    Private Sub ActivateAlwaysOnTopLogic(e As Boolean)

    End Sub

    Private Sub OnFormClsize()
        ' Called from OnClientSizeChanged, this is where WindowStateShown catches up with
        ' WindowState. That ends the OnShown wait and feeds the maximize toggle.
        WindowStateShown = WindowState
    End Sub

    Private Sub OnFormShown()


    End Sub

    Private Sub OnFormResizeEnd()


    End Sub

End Class
