<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

    End Sub

    Private CustomToolTip As System.Windows.Forms.ToolTip
    Private WithEvents CaptionContextMenu As System.Windows.Forms.ContextMenuStrip
    Private wSmSettings_Capion_Context_Menu_Save_New_Pos As System.Windows.Forms.ToolStripMenuItem
    Private wSmSettings_Capion_Context_Menu_Delete_All_Sizes As System.Windows.Forms.ToolStripMenuItem
    Private wSmSettings_Capion_Context_Menu_Delete_Position As System.Windows.Forms.ToolStripMenuItem
    Private wSmSettings_Capion_Context_Menu_Delete_Size As System.Windows.Forms.ToolStripMenuItem
    Private mwSmSettings_Capion_Context_Menu_Separator As System.Windows.Forms.ToolStripSeparator
    Private wSmSettings_Capion_Context_Menu_Always_SaveD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents chkStartup As System.Windows.Forms.CheckBox
    Friend WithEvents lblDbSize As System.Windows.Forms.Label
    Friend WithEvents btnCleanDB As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDbPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBackupDB As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtDbBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents lblBackupFolderSize As System.Windows.Forms.Label
    Friend WithEvents btnBrowse As System.Windows.Forms.Button
    Friend WithEvents chkHideTrayIcon As System.Windows.Forms.CheckBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtHotKeys As System.Windows.Forms.TextBox
    Friend WithEvents chkClearClipboard As System.Windows.Forms.CheckBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ElementHost1 As System.Windows.Forms.Integration.ElementHost
    Friend WithEvents NumPadMain As NumPad
    Friend WithEvents MainContainer As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbTheme As System.Windows.Forms.ComboBox
    Friend WithEvents lblThemeSize As System.Windows.Forms.Label
    Friend WithEvents imgCheckHotKeys As System.Windows.Forms.PictureBox
    Friend WithEvents NothingContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CaptionM As System.Windows.Forms.Panel
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMinimize As System.Windows.Forms.Button
    Friend WithEvents btnMaximize As System.Windows.Forms.Button
    Friend WithEvents btnDefaultLocation As System.Windows.Forms.Button
    Friend WithEvents imgTitleIcon As System.Windows.Forms.PictureBox
    Friend WithEvents BorderTM As System.Windows.Forms.PictureBox
    Friend WithEvents BorderBM As System.Windows.Forms.PictureBox
    Friend WithEvents BorderLM As System.Windows.Forms.Panel
    Friend WithEvents CaptionL As System.Windows.Forms.PictureBox
    Friend WithEvents BorderBL As System.Windows.Forms.PictureBox
    Friend WithEvents BorderTL As System.Windows.Forms.PictureBox
    Friend WithEvents BorderRM As System.Windows.Forms.Panel
    Friend WithEvents BorderBR As System.Windows.Forms.PictureBox
    Friend WithEvents CaptionR As System.Windows.Forms.PictureBox
    Friend WithEvents BorderTR As System.Windows.Forms.PictureBox
End Class
