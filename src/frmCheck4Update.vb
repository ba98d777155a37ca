' A window that the user can drag by pressing on the form, lblBody or lblIcon, which hands the
' press to the default window procedure as a title-bar hit. A caption context menu can minimize,
' restore, close or re-center the window. Re-centering reuses btnResetPosition_Click, which is
' called only from that menu here. Most style properties are shadowed with fixed getters and
' setters that discard their value, so callers can assign them but nothing changes. FormActivated
' follows the Activated and Deactivate overrides.
Imports System.ComponentModel

Public Class frmCheck4Update
#Region "Fields"
    Private IsDragging As Boolean,
        FormActivated As Boolean,
        ProgramTitle As String,
        HasShadow As Boolean,
        WState As FormWindowState,
        NewFormSize As Size


    Public IsFadeAnimationRunning As Boolean

    Public IsOnClosingFired As Boolean
#End Region


#Region "Events"

    Public Shadows Event WindowStateChange(WindowState As FormWindowState, e As EventArgs)

#End Region

    ' ReSharper disable once MemberCanBePrivate.Global
    Public Sub RenewSkin()

        'for Ruffian skin only.
        'do nothing

    End Sub

#Region "FormEvents"

    ''' <summary>
    ''' Forces a full garbage collection each time a resize or move ends, after the base call has
    ''' raised ResizeEnd to any handlers.
    ''' </summary>
    Protected Overrides Sub OnResizeEnd(ByVal e As EventArgs)
        MyBase.OnResizeEnd(e)
        GC.Collect()
    End Sub

    ' ReSharper disable once MemberCanBePrivate.Global
    Public Shadows Property CAN_RESIZE As Boolean
        Get
            ' The getter is fixed and the setter discards its value, so CaptionContextMenu_Opening
            ' always takes the enabling branch.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    ' ReSharper disable once MemberCanBePrivate.Global
    Public Shadows Property CAN_MOVE As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property


    Public Shadows Property TITLE_VISIBLE As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    Public Shadows Property TITLE_ICON As Image
        Get
            ' This returns Nothing whatever was assigned, so callers must not expect to read back
            ' an icon.
            Return Nothing
        End Get
        Set(ByVal Value As Image)
            'do nothing
        End Set
    End Property

    Public Shadows Property TITLE_TEXT As String
        Get
            ' Like TITLE_ICON, this returns Nothing whatever was assigned.
            Return Nothing
        End Get
        Set(ByVal Value As String)
            'do nothing
        End Set
    End Property


    Public Shadows Property SHOWCLOSEBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property


    ' ReSharper disable once MemberCanBePrivate.Global
    Public Shadows Property SHOWMAXBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property


    Public Shadows Property SHOWMINBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    ' ReSharper disable once MemberCanBePrivate.Global
    Public Shadows Property SHOWDEFAULTLOCATIONBOX As Boolean
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

    Private Sub frmCheck4Update_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown, lblBody.MouseDown, lblIcon.MouseDown
        ' Posing the press as a title-bar hit lets Windows start its own move loop, so no drag
        ' code is needed here. e.Button is not checked, so any mouse button starts it.
        NativeMethods.DefWndProc(Handle, WM_NCLBUTTONDOWN, HTCAPTION, 0)
    End Sub

    Private Sub frmCheck4Update_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp, lblBody.MouseUp, lblIcon.MouseUp
        ' Sends the numeric message &HA2 with the same caption hit code when a button is released
        ' over the same three controls.
        NativeMethods.DefWndProc(Handle, &HA2, HTCAPTION, 0)
    End Sub

    Private Sub frmCheck4Update_Click(sender As Object, e As EventArgs) Handles Me.Click, lblBody.Click, lblIcon.Click
    End Sub

    Private Sub frmCheck4Update_DoubleClick(sender As Object, e As EventArgs) Handles Me.DoubleClick, lblBody.DoubleClick, lblIcon.DoubleClick
    End Sub

    Protected Overrides Sub OnShown(ByVal e As EventArgs)
        MyBase.OnShown(e)
        ' The designer also raises Shown, so the runtime setup below is skipped there.
        If Me.DesignMode Then
            Exit Sub
        End If
        ' The title double-click handler is empty and never reads e, so passing Nothing is
        ' harmless.
        lblTitle_MouseDoubleClick(lblTitle, Nothing)
        ' Matches lblBody to the form's color once the form is visible, so any BackColor change
        ' made before showing carries over.
        lblBody.BackColor = Me.BackColor
    End Sub

    Protected Overrides Sub OnClientSizeChanged(ByVal e As EventArgs)
        MyBase.OnClientSizeChanged(e)

    End Sub

    Protected Overrides Sub OnActivated(ByVal e As EventArgs)
        ' The flag is set before the base call, so Activated handlers already see True.
        FormActivated = True
        MyBase.OnActivated(e)

    End Sub

    Protected Overrides Sub OnDeactivate(ByVal e As EventArgs)
        FormActivated = False
        MyBase.OnDeactivate(e)

    End Sub


#End Region


#Region "frmCheck4Update"
    Private Sub lblTitle_MouseDoubleClick(sender As Object, e As EventArgs) Handles lblTitle.MouseDoubleClick

    End Sub

    Private Sub lblTitle_MouseDown(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseDown
        If e.Button = MouseButtons.Left Then

        End If
    End Sub
    Private Sub lblTitle_MouseUp(sender As Object, e As MouseEventArgs) Handles lblTitle.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then

        End If
    End Sub

    Private Sub btnResetPosition_Click(sender As Object, e As EventArgs)
        ' Restores to Normal first so that the centering below uses and moves the restored window.
        Me.WindowState = FormWindowState.Normal
        ' Option Strict is off, so each half is a Double and Point rounds it to Integer, e.g. a
        ' 1920x1080 screen at (0, 0) and a 620x438 form give (650, 321). Centering uses Bounds, not
        ' the working area, offset by the screen's own origin.
        Dim ScreenBounds As Rectangle = Screen.FromHandle(Handle).Bounds
        Dim NewLocation As Point = New Point(ScreenBounds.X + (ScreenBounds.Width / 2) - (Size.Width / 2),
                         ScreenBounds.Y + (ScreenBounds.Height / 2) - (Size.Height / 2))
        ' Manual keeps the window at the assigned Location rather than a computed start position.
        Me.StartPosition = FormStartPosition.Manual
        Me.Location = NewLocation
    End Sub

    Private Sub CaptionContextMenu_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles CaptionContextMenu.ItemClicked
        ' The clicked item's Name is compared with each field's name, so an item whose Name
        ' differs from its field matches no case and does nothing. MoveMenuItem also does nothing.
        Select Case e.ClickedItem.Name
            Case NameOf(MinimizeMenuItem)
                Me.WindowState = FormWindowState.Minimized
            Case NameOf(RestoreMenuItem)
                Me.WindowState = FormWindowState.Normal
            Case NameOf(MoveMenuItem)

            Case NameOf(CloseMenuItem)
                Me.Close()
            Case NameOf(DefaultLocationMenuItem)
                ' btnResetPosition_Click reads neither argument, so passing Nothing for e is
                ' harmless.
                btnResetPosition_Click(sender, Nothing)
        End Select
    End Sub

    Private Sub CaptionContextMenu_Opening(sender As Object, e As CancelEventArgs) Handles CaptionContextMenu.Opening
        ' This runs each time the menu opens, so the items follow the current CAN_RESIZE value.
        ' That value is always True, so both items are enabled.
        If CAN_RESIZE = False Then
            RestoreMenuItem.Enabled = False
            MinimizeMenuItem.Enabled = False
        Else
            RestoreMenuItem.Enabled = True
            MinimizeMenuItem.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' Private and write-only, and the setter discards its value, so this property has no effect.
    ''' </summary>
    <Category("FormStyle")>
    Private WriteOnly Property SHOWCAPTIONMENU As Boolean
        Set(ByVal Value As Boolean)
            'do nothing
        End Set
    End Property

#End Region

End Class
