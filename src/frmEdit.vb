' Draws its own window frame from picture boxes: a caption strip, border pieces, caption buttons
' and a title icon that opens a menu. Moving and resizing are handed to Windows by sending system
' commands when a frame piece is pressed. UpdateCapitions is the shared repaint step: it sizes the
' buttons and icon from system metrics and colours the caption by _Activated. _Activated is set by
' OnActivated and OnDeactivate, and by a WinEvent hook that is removed while the icon menu is open
' and put back when the menu closes. Every window-state change goes through SetWindowState, which
' remembers the last state that was not Minimized and raises WindowStateChange.
Imports System.ComponentModel

Public Class frmEdit
    Dim CaptionToolTip As ToolTip
    Dim _NoChangeWindowActivation As Boolean
    Dim _ResizeInProgress As Boolean
    Dim _Title As String
    Dim _Activated As Boolean
    Dim _RestoreSize As Size
    ''' <summary>
    ''' Last state other than Minimized passed to SetWindowState. Its default is Normal, so
    ''' restoring a form that was minimized before any other state was set returns it to Normal.
    ''' </summary>
    Dim _RestoreWindowState As FormWindowState
    Public IsFadeAnimationRunning As Boolean
    ''' <summary>
    ''' Set True by OnFormClosing before the base class raises FormClosing, and never cleared in
    ''' this class.
    ''' </summary>
    Public IsOnClosingFired As Boolean
    Dim _RecordKey As String
    Dim _EncryptionKey As String
    Dim _Crypto As Rijndael256
    ''' <summary>
    ''' Handle returned by SetWinEventHook in CaptionContextMenu_Closing. ShowMenu unhooks it, so no
    ''' callbacks reach WinEventProc while the menu is open.
    ''' </summary>
    Dim m_hWinEventHook As IntPtr
    ' Kept in a field so the delegate user32 calls back lives as long as the window.
    Dim WinEventHandler As WinEventDelegate = AddressOf WinEventProc
    ''' <summary>
    ''' Width the CaptionR spacer bitmap was last built for. It starts at 0, so when every box is
    ''' hidden the total width is 0, matches this value, and no zero-width bitmap is built.
    ''' </summary>
    Dim LCaptionLength As Integer
    ''' <summary>
    ''' Pixels taken off both the width and the height of the title icon, after the caption edge is
    ''' subtracted.
    ''' </summary>
    Const DPI_MARGIN_SIZE As Integer = 4

    ''' <summary>
    ''' The frame pieces, by the names Border_MouseDown parses.
    ''' </summary>
    Enum sBorder
        CaptionM
        RM
        LM
        TL
        TM
        TR
        BL
        BM
        BR
    End Enum

    ''' <summary>
    ''' Activation changes reported by the hook that CaptionContextMenu_Closing installs.
    ''' </summary>
    Private Sub WinEventProc(hWinEventHook As IntPtr, eventType As UInteger, hwnd As IntPtr, idObject As Integer, idChild As Integer, dwEventThread As UInteger, dwmsEventTime As UInteger)
        ' The form counts as active only when the reported window is this form itself, so an event
        ' for another window of this process shows this caption as inactive.
        ActivateApp = (hwnd = Handle)
        UpdateCapitions()
    End Sub

    ''' <summary>
    ''' Raised by SetWindowState with WindowState read back after it has been assigned.
    ''' </summary>
    Public Event WindowStateChange(State As FormWindowState)

    Public Property CAN_RESIZE As Boolean = True
    Public Property CAN_MOVE As Boolean = True
    Public Property TITLE_VISIBLE As Boolean = True
    Public Property TITLE_ICON As Drawing.Image
    Public Property TITLE_TEXT As String
    Public Property SHOWCLOSEBOX As Boolean = True
    Public Property SHOWMAXBOX As Boolean = True
    Public Property SHOWMINBOX As Boolean = True
    Public Property SHOWDEFAULTLOCATIONBOX As Boolean = True
    ''' <summary>
    ''' Only the caption double-click checks this flag. The maximize button and its menu item toggle
    ''' through SetMaximize without reading it.
    ''' </summary>
    Public Property CAN_MAXIMIZE As Boolean = True

    Private WriteOnly Property ActivateApp As Boolean
        Set(Value As Boolean)
            ' Stores the flag only; the caption colours pick it up at the next UpdateCapitions
            ' call.
            _Activated = Value
        End Set
    End Property

    Private Sub Caption_MouseDown(sender As Object, e As MouseEventArgs) Handles CaptionM.MouseDown, lblTitle.MouseDown
        Dim wParam As IntPtr = New IntPtr(&HF012)
        ' Mouse capture is released first so the WM_SYSCOMMAND sent next can take over the mouse
        ' from the pressed control. Border_MouseDown sends the same command code for the top
        ' border.
        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, wParam, IntPtr.Zero)
    End Sub

    Private Sub Border_MouseDown(sender As Object, e As MouseEventArgs)
        Dim wParam As IntPtr
        ' The sender must be a PictureBox whose Name matches an sBorder member exactly, or the
        ' cast or Enum.Parse throws. CaptionM, RM and LM return without sending anything, and each
        ' other piece sends its own command code.
        Select Case CType([Enum].Parse(GetType(sBorder), CType(sender, PictureBox).Name), sBorder)
            Case sBorder.CaptionM, sBorder.RM, sBorder.LM : Return
            Case sBorder.TL : wParam = New IntPtr(&HF013)
            Case sBorder.TM : wParam = New IntPtr(&HF012)
            Case sBorder.TR : wParam = New IntPtr(&HF014)
            Case sBorder.BL : wParam = New IntPtr(&HF010)
            Case sBorder.BM : wParam = New IntPtr(&HF015)
            Case sBorder.BR : wParam = New IntPtr(&HF011)
        End Select

        ReleaseCapture()
        SendMessage(Me.Handle, WM_SYSCOMMAND, wParam, IntPtr.Zero)
    End Sub

    Private Sub DoUpdate(sender As Object, e As EventArgs)
        ' Wrapper with event-handler arguments, so UpdateCapitions can be attached to any
        ' EventHandler-typed event.
        UpdateCapitions()
    End Sub

    Private Sub DoDoubleClick(sender As Object, e As EventArgs) Handles CaptionM.DoubleClick, lblTitle.DoubleClick
        If CAN_MAXIMIZE Then
            SetMaximize()
        End If
    End Sub

    Private Sub ShowMenu(sender As Object, e As EventArgs) Handles imgTitleIcon.Click
        ' Starts at the four menu entries. Each hidden box subtracts one, and the close box
        ' subtracts two because its separator hides with it. With all four hidden the count is
        ' 4-1-1-1-2 = -1, and no menu is shown.
        Dim VisibleCount As Integer = 4
        Dim SI As ScreenInfo = GetCurrentMonitorInfo(Me.Location)

        If SHOWDEFAULTLOCATIONBOX = False Then
            mnuDefaultLocation.Visible = False
            VisibleCount = VisibleCount - 1
        End If
        If SHOWMINBOX = False Then
            mnuMinimize.Visible = False
            VisibleCount = VisibleCount - 1
        End If
        If SHOWMAXBOX = False Then
            mnuMaximize.Visible = False
            VisibleCount = VisibleCount - 1
        End If
        If SHOWCLOSEBOX = False Then
            mnuClose.Visible = False
            mnuSeparator.Visible = False
            VisibleCount = VisibleCount - 2
        Else
            mnuSeparator.Visible = True
        End If
        If VisibleCount <= 0 Then Return
        Dim CaptionY As Long = Me.Top
        Dim CaptionTotalWidth As Long = GetSystemMetrics(SM_CXSMICON) + GetSystemMetrics(SM_CXSMICON) + GetSystemMetrics(SM_CXSMICON)
        Dim CaptionDCSpace As Long = SI.Screen.Size.Width - Me.Left - CaptionTotalWidth

        ' The hook is removed while the menu is up; CaptionContextMenu_Closing installs a new one.
        UnhookWinEvent(m_hWinEventHook)
        ' Left cancels out, so X = screen width - VisibleCount * small-icon width. For example,
        ' 1920 - 4*16 = 1856 with every entry shown. Y is one caption height below the form's top.
        CaptionContextMenu.Show(New Point(Me.Left + ((GetSystemMetrics(SM_CXSMICON) * (3 - VisibleCount)) + CaptionDCSpace), CaptionY + GetSystemMetrics(SM_CYCAPTION)))
    End Sub

    Private Sub CaptionContextMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CaptionContextMenu.ItemClicked
        If TypeOf e.ClickedItem Is ToolStripMenuItem Then
            ' Matches on the item Name and replays the matching button click, so the menu and the
            ' caption buttons run the same handlers. The separator is not a ToolStripMenuItem and
            ' is ignored.
            Select Case CType(e.ClickedItem, ToolStripMenuItem).Name
                Case "mnuDefaultLocation" : btnDefaultLocation.PerformClick()
                Case "mnuMinimize" : btnMinimize.PerformClick()
                Case "mnuMaximize" : btnMaximize.PerformClick()
                Case "mnuClose" : btnClose.PerformClick()
            End Select
        End If
    End Sub

    Private Sub CaptionContextMenu_Closing(sender As Object, e As ComponentModel.CancelEventArgs) Handles CaptionContextMenu.Closing
        'アクティベートイベントを有効にする
        m_hWinEventHook = SetWinEventHook(4, 4, Nothing, WinEventHandler, Process.GetCurrentProcess.Id, Nothing, 0)
    End Sub

    ''' <summary>
    ''' With True, sets the caption and top/bottom border heights from system metrics, fits the side
    ''' borders to the main container and puts a transparent spacer in CaptionL. With False, only
    ''' gives CaptionM a white background. Both paths end with UpdateCapitions.
    ''' </summary>
    Private Sub ResizeAllElements(e As Boolean)
        Dim BorderImage As Bitmap
        Dim BorderImageGraphics As Graphics
        If e Then
            CaptionM.Height = GetSystemMetrics(SM_CYBORDER) + GetSystemMetrics(SM_CYCAPTION) + GetSystemMetrics(SM_CYEDGE)
            BorderTM.Height = GetSystemMetrics(SM_CYBORDER)
            BorderBM.Height = GetSystemMetrics(SM_CYBORDER)

            Dim CaptionHeight As Integer = Me.Size.Height - GetSystemMetrics(SM_CYBORDER) - GetSystemMetrics(SM_CYBORDER) - BorderTM.Height - BorderBM.Height - CaptionM.Height
            Dim MainContainerHeight As Integer = MainContainer.Size.Height
            Dim CaptionWidth As Integer = Me.Size.Width - BorderRM.Size.Width - BorderLM.Size.Width
            ' Example: a 400 px form with border 1, caption 23 and edge 2 gives CaptionM 26 and
            ' CaptionHeight 400-1-1-1-1-26 = 370. A 380 px MainContainer then gives FetchHeight
            ' 10, so BorderTM becomes 10 tall and each side border 370 minus its bottom corner's
            ' height.
            Dim FetchHeight As Integer = MainContainerHeight - CaptionHeight
            If MainContainerHeight <> CaptionHeight Then
                BorderTM.Size = New Size(CaptionWidth, FetchHeight)
                BorderLM.Size = New Size(1, MainContainerHeight - FetchHeight - BorderBL.Size.Height)
                BorderRM.Size = New Size(1, MainContainerHeight - FetchHeight - BorderBR.Size.Height)
            End If

            ' Built after the resize above, so its width follows the BorderTM height as it now
            ' stands.
            BorderImage = New Bitmap(BorderTM.Height, CaptionM.Height, Imaging.PixelFormat.Format32bppPArgb)
            BorderImageGraphics = Graphics.FromImage(BorderImage)
            BorderImageGraphics.FillRectangle(New SolidBrush(Color.Transparent), New Rectangle(0, 0, BorderImage.Width, BorderImage.Height))
            CaptionL.Image = BorderImage
        Else
            BorderImage = New Bitmap(BorderTM.Height, CaptionM.Height, Imaging.PixelFormat.Format32bppPArgb)
            BorderImageGraphics = Graphics.FromImage(BorderImage)
            BorderImageGraphics.FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, BorderImage.Width, BorderImage.Height))

            CaptionM.BackgroundImage = BorderImage
        End If
        UpdateCapitions()
    End Sub

    Private Sub UpdateCapitions()
        Dim IsStreachPict As Boolean = (TITLE_VISIBLE = False)
        ' With the title hidden, each button is one small icon wide; otherwise that width is
        ' scaled by CaptionButtonSize. The Single product is converted to Integer when the Size is
        ' built.
        Dim BarSize As Single = If(IsStreachPict, 1.0F, GetSystemMetricsCollection.CaptionButtonSize)
        Dim BorderImage As Bitmap
        Dim BorderImageGraphics As Graphics

        If Me.TITLE_ICON Is Nothing = False Then imgTitleIcon.Image = Me.TITLE_ICON
        If Me.TITLE_TEXT Is Nothing = False Then lblTitle.Text = Me.TITLE_TEXT

        ' Buttons fill the caption height less the edge metric, e.g. 26-2 = 24. The title icon
        ' below is that minus DPI_MARGIN_SIZE, giving 20 by 20.
        btnClose.Size = New Size(GetSystemMetrics(SM_CXSMICON) * BarSize, CaptionM.Height - GetSystemMetrics(SM_CYEDGE))
        btnMinimize.Size = New Size(GetSystemMetrics(SM_CXSMICON) * BarSize, CaptionM.Height - GetSystemMetrics(SM_CYEDGE))
        btnMaximize.Size = New Size(GetSystemMetrics(SM_CXSMICON) * BarSize, CaptionM.Height - GetSystemMetrics(SM_CYEDGE))
        btnDefaultLocation.Size = New Size(GetSystemMetrics(SM_CXSMICON) * BarSize, CaptionM.Height - GetSystemMetrics(SM_CYEDGE))

        imgTitleIcon.Size = New Size(CaptionM.Height - GetSystemMetrics(SM_CYEDGE) - DPI_MARGIN_SIZE, CaptionM.Height - GetSystemMetrics(SM_CYEDGE) - DPI_MARGIN_SIZE)

        ' One small-icon width per shown box. With 16 px icons and all four shown this is 64;
        ' hiding the default-location box makes it 48.
        Dim CaptionLCaption As Integer = GetSystemMetrics(SM_CXSMICON) * If(SHOWCLOSEBOX, 1, 0) + GetSystemMetrics(SM_CXSMICON) * If(SHOWMAXBOX, 1, 0) + GetSystemMetrics(SM_CXSMICON) * If(SHOWMINBOX, 1, 0) + GetSystemMetrics(SM_CXSMICON) * If(SHOWDEFAULTLOCATIONBOX, 1, 0)

        ' Rebuilds the transparent CaptionR spacer only when that width has changed since the last
        ' build.
        If LCaptionLength <> CaptionLCaption Then
            BorderImage = New Bitmap(CaptionLCaption, CaptionM.Height, Imaging.PixelFormat.Format32bppPArgb)
            BorderImageGraphics = Graphics.FromImage(BorderImage)
            BorderImageGraphics.FillRectangle(New SolidBrush(Color.Transparent), New Rectangle(0, 0, BorderImage.Width, BorderImage.Height))

            LCaptionLength = CaptionLCaption
            CaptionR.Image = BorderImage
        End If

        ' Active: white caption and buttons with Control-coloured borders. Inactive: grey caption
        ' and transparent buttons.
        If _Activated Then
            BorderImage = New Bitmap(BorderTM.Height, CaptionM.Height, Imaging.PixelFormat.Format32bppPArgb)
            BorderImageGraphics = Graphics.FromImage(BorderImage)
            BorderImageGraphics.FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, BorderImage.Width, BorderImage.Height))

            CaptionM.BackColor = Drawing.Color.White
            CaptionM.BackgroundImage = BorderImage

            BorderTM.BackColor = Drawing.SystemColors.Control
            BorderBM.BackColor = Drawing.SystemColors.Control
            BorderLM.BackColor = Drawing.SystemColors.Control
            BorderRM.BackColor = Drawing.SystemColors.Control

            btnClose.BackColor = Drawing.Color.White
            btnMaximize.BackColor = Drawing.Color.White
            btnDefaultLocation.BackColor = Drawing.Color.White
        Else
            BorderImage = New Bitmap(BorderTM.Height, CaptionM.Height, Imaging.PixelFormat.Format32bppPArgb)
            BorderImageGraphics = Graphics.FromImage(BorderImage)
            BorderImageGraphics.FillRectangle(New SolidBrush(Color.White), New Rectangle(0, 0, BorderImage.Width, BorderImage.Height))

            CaptionM.BackColor = Drawing.Color.FromArgb(&HD6, &HD6, &HD6)

            btnClose.BackColor = Drawing.Color.Transparent
            btnMaximize.BackColor = Drawing.Color.Transparent
            btnDefaultLocation.BackColor = Drawing.Color.Transparent
        End If
    End Sub

    Private Sub SetWindowState(State As FormWindowState)
        Me.WindowState = State
        ' Minimized is never stored, so a restore returns to Normal or Maximized, whichever was
        ' set last.
        If State <> FormWindowState.Minimized Then _RestoreWindowState = State
        RaiseEvent WindowStateChange(Me.WindowState)
    End Sub

    ''' <summary>
    ''' Takes handler arguments, so the Me.Close() call inside resolves to the form's parameterless
    ''' Close.
    ''' </summary>
    Private Overloads Sub Close(sender As Object, e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ShowMinimize(sender As Object, e As EventArgs) Handles btnMinimize.Click
        SetWindowState(FormWindowState.Minimized)
    End Sub

    Private Sub ShowMaximize(sender As Object, e As EventArgs) Handles btnMaximize.Click
        ' From Minimized, returns to the remembered state instead of toggling; otherwise switches
        ' between Maximized and Normal.
        If Me.WindowState = FormWindowState.Minimized Then
            SetWindowState(_RestoreWindowState)
        Else
            SetMaximize()
        End If
    End Sub

    Private Sub SetMaximize()
        If Me.WindowState = FormWindowState.Maximized Then
            SetWindowState(FormWindowState.Normal)
        Else
            SetWindowState(FormWindowState.Maximized)
        End If
    End Sub

    Private Sub DefaultLocation(sender As Object, e As EventArgs) Handles btnDefaultLocation.Click
        Dim SI As ScreenInfo = GetCurrentMonitorInfo(Me.Location)

        ReleaseCapture()
        ' Centres the form horizontally on the work-area centre and puts its top one caption
        ' height above that point. For example, centre (960, 520), width 800 and caption 26 give
        ' (560, 494).
        Me.Location = SI.WorkArenCenterPoint - (New Drawing.Size(Me.Width \ 2, CaptionM.Height))
    End Sub

    Protected Overrides Sub OnResizeEnd(e As EventArgs)
        ' The resize is over, so the flag clears and the caption buttons are laid out again for
        ' the new size.
        _ResizeInProgress = False
        UpdateCapitions()
        MyBase.OnResizeEnd(e)
    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        ' Layout runs after the base Shown handling, once the form has its real size.
        ResizeAllElements(True)
    End Sub

    Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
        ' Adds nothing to the base behaviour; OnPaint and OnVisibleChanged below do the same.
        MyBase.OnClientSizeChanged(e)
    End Sub

    Protected Overrides Sub OnActivated(e As EventArgs)
        Dim wndStyle As Integer
        Dim result As Integer

        ' Check to see if activation of the Form is allowed.
        If _NoChangeWindowActivation Then
            ActivateApp = False

            ' Activation is not allowed, so set the window style
            ' to not activate and make the call.
            wndStyle = GetWindowLong(Me.Handle, GWL_EXSTYLE)
            ' Adds WS_EX_NOACTIVATE to the existing extended style, then makes the window topmost.
            ' The SWP flags keep its position, size and activation unchanged.
            SetWindowLong(Me.Handle, GWL_EXSTYLE, wndStyle Or WS_EX_NOACTIVATE)
            result = SetWindowPos(Me.Handle, HWND_TOPMOST, 0, 0, 0, 0, SWP_NOACTIVATE Or SWP_NOMOVE Or SWP_NOSIZE)
        End If
        ' Reached on both paths, so _Activated is True after every activation.
        ActivateApp = True
        MyBase.OnActivated(e)
    End Sub

    Protected Overrides Sub OnDeactivate(e As EventArgs)
        ActivateApp = False
        ' Unlike OnActivated, deactivation repaints the caption at once.
        UpdateCapitions()
        MyBase.OnDeactivate(e)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        AddHandler CaptionContextMenu.Closing, AddressOf CaptionContextMenu_Closing
        MyBase.OnLoad(e)
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        RemoveHandler CaptionContextMenu.Closing, AddressOf CaptionContextMenu_Closing
        ' Set before the base call, so FormClosing handlers already see it True.
        IsOnClosingFired = True
        MyBase.OnFormClosing(e)
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
        btnOK.Focus()

        If _Activated = True Then
            ' Sent only if this form was active when it closed. CInt(True) is -1 in Visual Basic,
            ' so the wParam is -1 shifted left by 16, which is -65536. The target is whichever
            ' form is last in Application.OpenForms.
            SendMessage(Application.OpenForms(Application.OpenForms.Count - 1).Handle, &H86, (CInt(True) << 16), 0)
        End If
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        MyBase.OnVisibleChanged(e)
    End Sub
End Class
