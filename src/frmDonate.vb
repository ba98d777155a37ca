''' <summary>
''' A window with its own caption bar, edge panels and minimize, maximize, close and recenter
''' buttons, with two links that open HTML pages from the application's www folder. A left press on
''' an edge or caption panel goes to FishForCorners.BeginResizeForm to resize or to
''' FishForForm.BeginMove to drag, as CAN_RESIZE and CAN_MOVE allow. Size and position are written
''' to ProgramSettings when a resize ends and when the form is closing, but only if an entry keyed
''' by the form's Name already exists. Showing the form runs a short fade-in that blocks the UI
''' thread.
''' </summary>
Public Class frmDonate
    Private dragging As Boolean
    Private caplblRes, capimgRes As Boolean
    Private OriginalSizeT As String
    ''' <summary>
    ''' Size measured by ScreenExtensions.GetBounds at the last save to settings.
    ''' </summary>
    Private mStoredSize As Size
    Private formState As FormWindowState
    ''' <summary>
    ''' Both flags start True and are only read when a mouse button goes down, so a change takes
    ''' effect on the next press.
    ''' </summary>
    Private mCanResize As Boolean = True
    Private mCanMove As Boolean = True
    Public IsFadeAnimationRunning As Boolean
    Public IsOnClosingFired As Boolean

    Public Event WindowStateChange(State As FormWindowState)
    ''' <summary>
    ''' This event is raised only from btnMaximize_Click, after WindowState has changed, so only a
    ''' restore through that button resets the maximize image and refreshes the content.
    ''' </summary>
    Private Sub frmDonate_WindowStateChange(State As FormWindowState) Handles Me.WindowStateChange
        If State = FormWindowState.Normal Then
            btnMaximize.BackColor = Color.Transparent
            btnMaximize.Image = My.Resources.ic_box_max_black
            For Each ctrl In MainContainer.Controls
                If TypeOf ctrl Is Panel Then
                    ' Refresh goes only one level deep: direct children of MainContainer, plus the
                    ' children of any of those that are a Panel.
                    For Each ctrl1 In ctrl.Controls
                        If Not ctrl1 Is Nothing Then
                            ctrl1.refresh()
                        End If
                        ' DoEvents lets queued paint messages run between refreshes, so user input
                        ' can also be handled partway through this loop.
                        Application.DoEvents()
                    Next
                Else
                    If Not ctrl Is Nothing Then
                        ctrl.refresh()
                    End If
                End If
                Application.DoEvents()
            Next
        End If
    End Sub
    Public Sub RenewSkin()
    End Sub

    Public Property CAN_RESIZE As Boolean
        Get
            Return mCanResize
        End Get
        Set(value As Boolean)
            mCanResize = value
        End Set
    End Property

    Public Property CAN_MOVE As Boolean
        Get
            Return mCanMove
        End Get
        Set(value As Boolean)
            mCanMove = value
        End Set
    End Property

    ''' <summary>
    ''' These title and button properties keep no state of their own; they read and write the
    ''' designer controls directly.
    ''' </summary>
    Public Property TITLE_VISIBLE As Boolean
        Get
            Return lblTitle.Visible
        End Get
        Set(value As Boolean)
            lblTitle.Visible = value
        End Set
    End Property

    Public Property TITLE_ICON As Image
        Get
            Return imgTitleIcon.Image
        End Get
        Set(value As Image)
            imgTitleIcon.Image = value
        End Set
    End Property

    Public Property TITLE_TEXT As String
        Get
            Return lblTitle.Text
        End Get
        Set(value As String)
            lblTitle.Text = value
        End Set
    End Property

    Public Property SHOWCLOSEBOX As Boolean
        Get
            Return btnClose.Visible
        End Get
        Set(value As Boolean)
            btnClose.Visible = value
        End Set
    End Property

    Public Property SHOWMAXBOX As Boolean
        Get
            Return btnMaximize.Visible
        End Get
        Set(value As Boolean)
            btnMaximize.Visible = value
        End Set
    End Property

    Public Property SHOWMINBOX As Boolean
        Get
            Return btnMinimize.Visible
        End Get
        Set(value As Boolean)
            btnMinimize.Visible = value
        End Set
    End Property

    Public Property SHOWDEFAULTLOCATIONBOX As Boolean
        Get
            Return btnDefaultLocation.Visible
        End Get
        Set(value As Boolean)
            btnDefaultLocation.Visible = value
        End Set
    End Property

    Private Sub frmDonate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles BorderBL.MouseDown, BorderBR.MouseDown, BorderRM.MouseDown, BorderLM.MouseDown, BorderBM.MouseDown, CaptionM.MouseDown, lblTitle.MouseDown, CaptionL.MouseDown, CaptionR.MouseDown, MainContainer.MouseDown
        ' And binds tighter than Or, so this reads as (Left on CaptionL) or (Left on CaptionR). A
        ' left press on either corner panel only sets capimgRes and never starts a resize.
        If e.Button = MouseButtons.Left And sender Is CaptionL Or e.Button = MouseButtons.Left And sender Is CaptionR Then
            capimgRes = True
        ElseIf e.Button = MouseButtons.Left And CAN_RESIZE Then
            FishForCorners.BeginResizeForm(Me.Handle, sender, e)
        End If
    End Sub

    ''' <summary>
    ''' A press on CaptionM, lblTitle, CaptionL or CaptionR also reaches frmDonate_MouseDown,
    ''' because both handlers list those panels.
    ''' </summary>
    Private Sub CaptionM_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CaptionM.MouseDown, lblTitle.MouseDown, CaptionL.MouseDown, CaptionR.MouseDown
        If System.Windows.Forms.MouseButtons.Left = e.Button And CAN_MOVE Then
            FishForForm.BeginMove(Me.Handle)
        End If
    End Sub

    Private Sub CaptionM_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CaptionM.MouseMove, lblTitle.MouseMove, CaptionL.MouseMove, CaptionR.MouseMove, imgTitleIcon.MouseMove, MainContainer.MouseMove
        Cursor = Cursors.Default
        ' capimgRes is cleared when the pointer moves over CaptionR here, and on any mouse-up in
        ' CaptionM_MouseUp.
        If CaptionR Is sender Then capimgRes = False
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMinimize.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnMaximize_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMaximize.Click
        ' Only Normal and Maximized are toggled; while minimized, a click does nothing and no
        ' WindowStateChange is raised.
        Select Case WindowState
            Case FormWindowState.Normal
                WindowState = FormWindowState.Maximized
                RaiseEvent WindowStateChange(WindowState)
            Case FormWindowState.Maximized
                WindowState = FormWindowState.Normal
                RaiseEvent WindowStateChange(WindowState)
        End Select
    End Sub

    Private Sub CaptionM_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles CaptionM.MouseUp, lblTitle.MouseUp, CaptionL.MouseUp, CaptionR.MouseUp, MainContainer.MouseUp
        capimgRes = False
    End Sub

    Private Sub btnDefaultLocation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDefaultLocation.Click
        CenterToScreen()
    End Sub

    Protected Overrides Sub OnResizeEnd(ByVal e As EventArgs)
        ' Settings are only overwritten, never created here, so a form with no entry under its
        ' Name keeps no size or position. The trailing False and zeros are passed unchanged every
        ' time.
        If ProgramSettings.Settings.HasKey(Me.Name) Then
            Dim bounds = ScreenExtensions.GetBounds(Me)
            mStoredSize = bounds.Size
            ProgramSettings.Settings.Store(Me.Name, True, mStoredSize, Me.Left, Me.Top, False, 0, 0, 0)
            ProgramSettings.Settings.Save()
            ' formState records the WindowState at the moment of the save.
            formState = Me.WindowState
        End If

    End Sub

    Protected Overrides Sub OnShown(e As EventArgs)
        MyBase.OnShown(e)
        InitialFadeIn()
    End Sub
    Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
        MyBase.OnClientSizeChanged(e)
    End Sub
    Protected Overrides Sub OnActivated(e As EventArgs)
        MyBase.OnActivated(e)
    End Sub

    Protected Overrides Sub OnDeactivate(e As EventArgs)
        MyBase.OnDeactivate(e)
    End Sub

    Protected Overrides Sub OnLoad(e As EventArgs)
        MyBase.OnLoad(e)
    End Sub
    Protected Overrides Sub OnFormClosing(ByVal e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)
        ' IsOnClosingFired is set even if the close is cancelled afterward, so a later close of
        ' the same instance saves nothing.
        If Not IsOnClosingFired Then
            If ProgramSettings.Settings.HasKey(Me.Name) Then
                Dim bounds = ScreenExtensions.GetBounds(Me)
                mStoredSize = bounds.Size
                ProgramSettings.Settings.Store(Me.Name, True, mStoredSize, Me.Left, Me.Top, False, 0, 0, 0)
                ProgramSettings.Settings.Save()
                formState = Me.WindowState
            End If
            If ProgramSettings.Settings.HasKey(Me.Name & "Properties") Then
                Dim k As String = Me.Name & "Properties"
                ' The matching record is found by scanning all KeyValuePair records for the key;
                ' HasKey above makes a match expected. The record is then stored again under the
                ' same key with its own IsDefault flag and its two lists turned into arrays.
                Dim record = ProgramSettings.Settings.GetAllRecords(Of KeyValuePair(Of String, ProgramSettings.StoreFormProperties))() _
                .FirstOrDefault(Function(Kvp) Kvp.Key = k).Value
                ProgramSettings.Settings.Store(Me.Name & "Properties", record.IsDefault, record.MysArr_CB.ToArray, record.MysArr_TB.ToArray)
            End If
        End If
        IsOnClosingFired = True
    End Sub
    Protected Overrides Sub OnFormClosed(ByVal e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)

    End Sub

    Private Sub Tbr001_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)
    End Sub

    Private Sub CaptionContextMenu_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CaptionContextMenu.Opening
    End Sub

    Private Sub MenuDock(ByVal e As Boolean)

    End Sub

    ''' <summary>
    ''' This runs from OnShown on the UI thread, so the message loop is blocked; Refresh forces each
    ''' step to paint. Opacity goes 0.1, 0.2, up to 1.0 in 10 steps with a 20 ms sleep each, about
    ''' 200 ms in all.
    ''' </summary>
    Private Sub InitialFadeIn()
        'fade-in effect
        IsFadeAnimationRunning = True
        For i As Integer = 1 To 10
            Me.Opacity = i / 10
            Me.Refresh()
            Threading.Thread.Sleep(20)
        Next
        IsFadeAnimationRunning = False
    End Sub

    Private Sub FarewellAnimation()
    End Sub

    Private Sub progProgress_ValueChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub frmDonate_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub lnkBitcoin_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles lnkBitcoin.LinkClicked
        Dim AppPath As String = Application.StartupPath
        e.Link.Visited = True
        ' Process.Start with a file path hands the page to the shell's default handler for .html.
        ' The path is built from the startup folder, so the www folder must sit beside the
        ' executable.
        System.Diagnostics.Process.Start(AppPath & "\www\what-is-bitcoin.html")
    End Sub

    ''' <summary>
    ''' This link handles Click rather than LinkClicked, so unlike lnkBitcoin it is not marked
    ''' visited.
    ''' </summary>
    Private Sub lnkBitcoinGetStarted_Click(sender As Object, e As EventArgs) Handles lnkBitcoinGetStarted.Click
        Dim AppPath As String = Application.StartupPath
        System.Diagnostics.Process.Start(AppPath & "\www\get-bitcoin.html")
    End Sub
End Class
