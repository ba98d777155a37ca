' A borderless login window in which the user picks a database file and the custom title-bar
' buttons control the window. The constructor runs InitializeComponent, then stgSetup, then
' ApplySettingsNow. On load the form is sized from UserPreference.ScreenSize, and every size
' change re-raises WindowStateChange and refreshes the maximize button image. The browse button
' adds the chosen file to the top of cmbDbPath and selects it. Closing saves ProgramSettings and
' cancels the close when IsOnClosingFired is set.
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.IO
Imports PassNGuard.ProgramSettings

Public Class frmLogin
    Private _MoveForm As Boolean
    Private _MSubclassed As Boolean
    Private _CaptionContextMenuStrip As String
    Private _IsMaximized As Boolean
    Private _RestoreSize As Size
    Private _RestoreWindowState As FormWindowState

    Public IsFadeAnimationRunning As Boolean
    ''' <summary>
    ''' When True, both closing paths set e.Cancel so the window stays open, but
    ''' ProgramSettings.Save has already run by then.
    ''' </summary>
    Public IsOnClosingFired As Boolean
    ''' <summary>
    ''' Raised with the current state on load and on each client size change, and with Normal when
    ''' the form is closing.
    ''' </summary>
    Event WindowStateChange(ByVal State As FormWindowState)

    Public Sub RenewSkin()
    End Sub

    ''' <summary>
    ''' The getter returns True whatever is assigned, so every `= True` check on this property below
    ''' passes.
    ''' </summary>
    Property CAN_RESIZE As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Property CAN_MOVE As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Property TITLE_VISIBLE As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing whatever is assigned.
    ''' </summary>
    Property TITLE_ICON As Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Image)
        End Set
    End Property

    ''' <summary>
    ''' Returns Nothing whatever is assigned.
    ''' </summary>
    Property TITLE_TEXT As String
        Get
            Return Nothing
        End Get
        Set(ByVal Value As String)
        End Set
    End Property

    Property SHOWCLOSEBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Property SHOWMAXBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property

    Property SHOWMINBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Not implemented and it will do nothing
    ''' </summary>
    Property SHOWDEFAULTLOCATIONBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property


    Protected Overrides Sub OnResizeEnd(ByVal e As EventArgs)
        MyBase.OnResizeEnd(e)
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
    End Sub

    ''' <summary>
    ''' The three checks test distinct states, so each size change raises the event exactly once.
    ''' For example, minimizing raises Minimized alone.
    ''' </summary>
    Protected Overrides Sub OnClientSizeChanged(ByVal e As EventArgs)
        MyBase.OnClientSizeChanged(e)

        If Me.WindowState = FormWindowState.Maximized Then RaiseEvent WindowStateChange(FormWindowState.Maximized)
        If Me.WindowState = FormWindowState.Normal Then RaiseEvent WindowStateChange(FormWindowState.Normal)
        If Me.WindowState = FormWindowState.Minimized Then RaiseEvent WindowStateChange(FormWindowState.Minimized)
    End Sub

    ''' <summary>
    ''' Gaining focus shows the hover image on the close button, and OnDeactivate swaps it back to
    ''' the out image.
    ''' </summary>
    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        MyBase.OnActivated(e)

        If SHOWCLOSEBOX = True Then
            btnClose.Image = My.Resources.clos_btn_hevr
        End If
    End Sub

    Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
        MyBase.OnDeactivate(e)

        If SHOWCLOSEBOX = True Then
            btnClose.Image = My.Resources.clos_btn_out
        End If
    End Sub

    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        MyBase.OnLoad(e)


        ' Only the exact string "Fullscreen" maximizes the window. Any other value gives a centred
        ' 950 by 615 window.
        If UserPreference.ScreenSize = "Fullscreen" Then
            Me.WindowState = FormWindowState.Maximized
        Else
            Dim minWidth = 950, minHeight = 615
            Me.WindowState = FormWindowState.Normal

            Me.StartPosition = FormStartPosition.CenterScreen
            Me.Size = New Size(minWidth, minHeight)

        End If
        btnMaximize.Image = My.Resources.fscrn_btn_hevr
        btnClose.Image = My.Resources.clos_btn_hevr

        ' Raises the state chosen above so subscribers learn the initial state during load.
        If Me.WindowState = FormWindowState.Maximized Then RaiseEvent WindowStateChange(FormWindowState.Maximized)
        If Me.WindowState = FormWindowState.Normal Then RaiseEvent WindowStateChange(FormWindowState.Normal)
        If Me.WindowState = FormWindowState.Minimized Then RaiseEvent WindowStateChange(FormWindowState.Minimized)
    End Sub

    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        MyBase.OnFormClosing(e)

        ' Save runs before the cancel check, so settings are written even when the close is
        ' cancelled.
        ProgramSettings.Save()
        If IsOnClosingFired Then

            e.Cancel = True
        End If
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
    End Sub

    Protected Overrides Sub OnVisibleChanged(ByVal e As EventArgs)
        MyBase.OnVisibleChanged(e)


    End Sub

    ''' <summary>
    ''' InitializeComponent must come first because stgSetup uses cmbDbPath, which it creates.
    ''' </summary>
    Public Sub New()

        InitializeComponent()

        stgSetup()
        ApplySettingsNow()
    End Sub

    ''' <summary>
    ''' The DB path list shows each entry's Text.
    ''' </summary>
    Private Sub stgSetup()
        ' "Text" matches the anonymous-type property built in AddDBInCombo, so the list shows the
        ' name while Hidden carries the path.
        cmbDbPath.DisplayMember = "Text"
    End Sub

#Region "Controls"

    Private Sub btnMaximize_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnMaximize.MouseEnter
        If SHOWMAXBOX = True Then
            btnMaximize.Image = My.Resources.fscrn_btn_hevr
        End If
    End Sub

    Private Sub btnMaximize_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnMaximize.MouseLeave
        If SHOWMAXBOX = True Then
            btnMaximize.Image = My.Resources.fscrn_btn_out
        End If
    End Sub

    Private Sub btnMinimize_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMinimize.Click
        If SHOWMINBOX = True Then
            Me.WindowState = FormWindowState.Minimized
        End If
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Select Case SHOWCLOSEBOX
            Case True

                Me.Close()
        End Select
    End Sub

    Private Sub btnDefaultLocation_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefaultLocation.MouseEnter
        If SHOWDEFAULTLOCATIONBOX = True Then
            btnDefaultLocation.Image = My.Resources.dfltXNY_btn_hevr
        End If
    End Sub

    Private Sub btnDefaultLocation_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefaultLocation.MouseLeave
        If SHOWDEFAULTLOCATIONBOX = True Then
            btnDefaultLocation.Image = My.Resources.dfltXNY_btn_out
        End If
    End Sub

    ''' <summary>
    ''' The image resets to the out state, and MaximumSize is capped to the primary screen's working
    ''' area, so later resizing or maximizing cannot exceed the space left beside the taskbar.
    ''' </summary>
    Private Sub btnDefaultLocation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDefaultLocation.Click
        If SHOWDEFAULTLOCATIONBOX = True Then
            btnDefaultLocation.Image = My.Resources.dfltXNY_btn_out
            Me.MaximumSize = Screen.PrimaryScreen.WorkingArea.Size
        End If
    End Sub

#End Region

#Region "MaximizeForm"

    ''' <summary>
    ''' Handles ClientSizeChanged: maximized shows the restore image and normal shows the
    ''' full-screen image. Minimizing leaves the image as it was.
    ''' </summary>
    Private Sub UpdateMaximizeButtonImage() Handles Me.ClientSizeChanged
        If Me.WindowState = FormWindowState.Maximized Then
            btnMaximize.Image = My.Resources.restor_btn
        ElseIf Me.WindowState = FormWindowState.Normal Then
            btnMaximize.Image = My.Resources.fscrn_btn_out
        End If
    End Sub

#End Region

    Private Sub frmLogin_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

    End Sub

#Region "Capture Input"
''' <summary>
''' This handler runs from inside MyBase.OnFormClosing, so it raises Normal and saves before the
''' override's own save and cancel check.
''' </summary>
Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        RaiseEvent WindowStateChange(FormWindowState.Normal)
        ProgramSettings.Save()
        If IsOnClosingFired Then
            e.Cancel = True
        End If
    End Sub


#End Region

    ''' <summary>
    ''' Each call inserts a new entry at index 0 and selects it, even for a path already listed.
    ''' Browsing twice to the same file leaves two entries, with the newest first.
    ''' </summary>
    Private Sub AddDBInCombo(path As String, name As String)

        ' An anonymous object pairs the display name (Text) with the path (Hidden). Code that
        ' reads the selection must reach Hidden through late binding or reflection.
        Dim entry = New With {.Text = name, .Hidden = path}

        ' Clearing the selection first makes the assignment below a fresh selection change rather
        ' than a move from the old item.
        cmbDbPath.SelectedIndex = -1
        cmbDbPath.Items.Insert(0, entry)
        cmbDbPath.SelectedItem = entry
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBrowse.Click

        Dim options = New ExecutionOptions
        options.ResultMode = ExecutionResults.OBJECT_RESULTS
        options.AllowReturnElements()


        Dim filters = New FileDialogOptions()


        ' The first filter carries only a label, while the second limits the list to *.PnGDB. Both
        ' labels come from UserPreference.
        filters.Add(UserPreference("fdAllFiles"))
        filters.Add(UserPreference("fdDb"), "*.PnGDB")
        Dim openFile = FileDialogService.Open(filters, options)


        ' Only a non-empty result adds an entry. Nothing or an empty result leaves the combo
        ' unchanged.
        If openFile IsNot Nothing AndAlso Not openFile.IsEmpty Then

            ' The result's "Name" becomes the stored path and its "Value" the displayed text.
            AddDBInCombo(openFile("Name"), openFile("Value"))
        End If

    End Sub

#Region "ElementHost3"


    Private Sub CaptionContextMenuStrip_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs)

        Select Case e.ClickedItem.Name
    End Select
    End Sub

#End Region

#Region "ElementHost"
    ''' <summary>
    ''' Enabling or disabling ElementHost1 also switches input on or off for every control it hosts.
    ''' </summary>
    Private Sub SetElementHostEnabled(ByVal isEnabled As Boolean)
        Me.ElementHost1.Enabled = isEnabled

    End Sub

#End Region

    Private Sub ApplySettingsNow() Handles Me.Load


    End Sub

End Class
