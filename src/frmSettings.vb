Imports System.ComponentModel, System.IO, Microsoft.VisualBasic.ApplicationServices.ApplicationBase, System.Environment, Microsoft.Win32, PassNGuard.LogManager.LogType
Imports IWshRuntimeLibrary.WshShell, IWshRuntimeLibrary.IWshShortcut
Imports System.Math, System.Threading, System.Windows.Media, System.Net
Imports System.Security.Cryptography, System.Text, System.Text.RegularExpressions
Imports PassNGuard.Storage, System.Management
''' <summary>
''' Settings window drawn with its own skinned frame, made of caption and border pieces in place of
''' the system title bar.
''' </summary>
Public Class frmSettings
#Region "Main App"
    ''' <summary>
    ''' declare event for public raise cross threads
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="State"></param>
    ''' <remarks></remarks>
    Public Event WindowStateChange(ByVal sender As Object, ByVal State As FormWindowState)


    ''' <summary>
    ''' public subroutine wich is used for callback in a new thread and for renew a skin
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub RenewSkin()
        ' The form is reskinned first and the NumPad control is switched on its own afterwards, so
        ' a new skin reaches both the frame and the pad.
        SkinPool.SwitchSkin(Me)
        NumPadMain.SwichTheam()
    End Sub
#Region "Forms Properties"
    ''' <summary>
    ''' properties
    ''' </summary>
    ''' <remarks></remarks>
    Public Property CAN_RESIZE As Boolean = True
    Public Property CAN_MOVE As Boolean = True
    Public Property TITLE_VISIBLE As Boolean = True
    ''' <summary>
    ''' Icon and text have no default and stay Nothing until a caller sets them.
    ''' </summary>
    Public Property TITLE_ICON As Drawing.Image
    Public Property TITLE_TEXT As String
    Public Property SHOWCLOSEBOX As Boolean = True
    Public Property SHOWMAXBOX As Boolean = True
    Public Property SHOWMINBOX As Boolean = True
    Public Property SHOWDEFAULTLOCATIONBOX As Boolean = True
    Private WriteOnly Property CAN_ZOOM As Boolean
        Set(value As Boolean)
        End Set
    End Property

    ''' <summary>
    ''' declare event handler
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ContextMenu_MouseEnter(ByVal sender As Object, ByVal e As MouseEventArgs)
        ' Hover handling is passed to the shared skin handlers so every skinned form behaves
        ' alike.
        SkinEventHandlers.MouseEnter(sender, e)
    End Sub

    Private Sub ContextMenu_MouseLeave(ByVal sender As Object, ByVal e As MouseEventArgs)
        SkinEventHandlers.MouseLeave(sender, e)
    End Sub
    Private Sub wSmSettings_Capion_Context_Menu_Always_SaveD_DropDownOpened(sender As Object, e As EventArgs)
        ' Opening and closing of the submenu both go to the shared skin handlers, so each open is
        ' paired with a close.
        SkinEventHandlers.DropDownOpened(sender, e)
    End Sub

    Private Sub wSmSettings_Capion_Context_Menu_Always_SaveD_DropDownClosed(sender As Object, e As EventArgs)
        SkinEventHandlers.DropDownClosed(sender, e)
    End Sub

    Private Sub ContextMenu_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' The left, middle and right caption pieces share one hover handler, so the whole title bar
    ''' reacts as a single strip when the pointer crosses between the pieces.
    ''' </summary>
    Private Sub SmSettings_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles CaptionR.MouseEnter, CaptionM.MouseEnter, CaptionL.MouseEnter
        SkinEventHandlers.MouseEnter(sender, e)
    End Sub

    Private Sub SmSettings_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles CaptionR.MouseLeave, CaptionM.MouseLeave, CaptionL.MouseLeave
        SkinEventHandlers.MouseLeave(sender, e)
    End Sub

    Private Sub Caption_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
    End Sub
#End Region
    ''' <summary>
    ''' form called at end resize form
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnResizeEnd(e As EventArgs)
        ' The base call raises ResizeEnd for any subscriber.
        MyBase.OnResizeEnd(e)
    End Sub
    ''' <summary>
    ''' form called when the show form is invoked
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnShown(e As EventArgs)
        ' The base call raises Shown for any subscriber.
        MyBase.OnShown(e)
    End Sub

    ''' <summary>
    ''' called when the form is resized
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnClientSizeChanged(e As EventArgs)
        ' The base call raises ClientSizeChanged and keeps docked children laid out.
        MyBase.OnClientSizeChanged(e)
    End Sub
#End Region
#Region "Form Animations Form"
    ''' <summary>
    ''' called when the form or its child obtains the focus
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnActivated(e As EventArgs)
        ' The base call raises Activated for any subscriber.
        MyBase.OnActivated(e)
    End Sub

    ''' <summary>
    ''' called when the form losses the focus but the form or it child
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnDeactivate(e As EventArgs)
        ' The base call raises Deactivate for any subscriber.
        MyBase.OnDeactivate(e)
    End Sub

    ''' <summary>
    ''' called when the form is loaded not displayed
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnLoad(e As EventArgs)
        ' The base call raises Load; skipping it would silence every Load subscriber.
        MyBase.OnLoad(e)
    End Sub

    ''' <summary>
    ''' called when form is closing
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        ' The base call raises FormClosing, which frmSettings_FormClosing handles; dropping it would
        ' stop that handler from running.
        MyBase.OnFormClosing(e)
    End Sub

    ''' <summary>
    ''' called when the form was closed
    ''' </summary>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        ' The base call raises FormClosed for any subscriber.
        MyBase.OnFormClosed(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        ' The base call raises Paint, so handlers drawing on the form still run.
        MyBase.OnPaint(e)
    End Sub
    Protected Overrides Sub OnVisibleChanged(e As EventArgs)
        ' The base call raises VisibleChanged for any subscriber.
        MyBase.OnVisibleChanged(e)
    End Sub
    Private Sub wSmSettings_Capion_Context_Menu_Always_SaveD_DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        ' Item clicks in the submenu are handled by the shared skin code, not by this form.
        SkinEventHandlers.DropDownItemClicked(sender, e)
    End Sub

    Private Sub CaptionContextMenu_Opening(ByVal sender As Object, ByVal e As CancelEventArgs)
    End Sub
#End Region


#Region "FormLoadClose"
    Private Sub frmSettings_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
    End Sub


    ''' <summary>
    ''' function wich is used for fading form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub WaitForForm(ByVal e As Boolean)
    End Sub
    ''' <summary>
    ''' flag wich is used for changing actions
    ''' </summary>
    ''' <remarks></remarks>
    Public IsFadeAnimationRunning As Boolean

    ''' <summary>
    '''   sub wich is used for showing a form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ShowForm()
    End Sub
    ''' <summary>
    '''   sub wich is used for hiding a form
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub HideForm()
    End Sub


    ''' <summary>
    ''' flag wich is used to discard redudant call
    ''' </summary>
    ''' <remarks></remarks>
    Public IsOnClosingFired As Boolean

#End Region

    ''' <summary>
    ''' this integer wich represent the actual state of the form wich must be thread dispatched
    ''' </summary>
    ''' <remarks></remarks>
    Private m_WindowState As FormWindowState

    Private IsMaxMinThroutling As Boolean
    Private LastAction As Boolean
    Private IsRestoreOrMin As Boolean
    Private StartSize As Size

    ''' <summary>
    ''' This function is called inside the resiz tick
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ToggleMaxForm()


    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub btnCleanDB_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub LoadSettings()
    End Sub

    Private Sub btnBackupDB_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub CreateShortcut(ByVal e As String, ByVal m As String)
    End Sub

    Private Sub txtHotKeys_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
    End Sub

    Private Sub txtHotKeys_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
    End Sub

    Private Sub btnBrowse_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

#Region "Form Render"
    Dim srrr As String
#End Region

    Private DbPath As String
    Private DbBackupPath As String
    Private ThemeName As String
    Private WorkerThread As Thread
End Class
