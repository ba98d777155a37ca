<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.CustomToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.wSmSettings_Capion_Context_Menu_Save_New_Pos = New System.Windows.Forms.ToolStripMenuItem()
        Me.wSmSettings_Capion_Context_Menu_Delete_All_Sizes = New System.Windows.Forms.ToolStripMenuItem()
        Me.wSmSettings_Capion_Context_Menu_Delete_Position = New System.Windows.Forms.ToolStripMenuItem()
        Me.wSmSettings_Capion_Context_Menu_Delete_Size = New System.Windows.Forms.ToolStripMenuItem()
        Me.mwSmSettings_Capion_Context_Menu_Separator = New System.Windows.Forms.ToolStripSeparator()
        Me.wSmSettings_Capion_Context_Menu_Always_SaveD = New System.Windows.Forms.ToolStripMenuItem()
        Me.NothingContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.BorderTM = New System.Windows.Forms.PictureBox()
        Me.BorderBM = New System.Windows.Forms.PictureBox()
        Me.BorderLM = New System.Windows.Forms.Panel()
        Me.CaptionL = New System.Windows.Forms.PictureBox()
        Me.BorderBL = New System.Windows.Forms.PictureBox()
        Me.BorderTL = New System.Windows.Forms.PictureBox()
        Me.BorderRM = New System.Windows.Forms.Panel()
        Me.CaptionR = New System.Windows.Forms.PictureBox()
        Me.BorderBR = New System.Windows.Forms.PictureBox()
        Me.BorderTR = New System.Windows.Forms.PictureBox()
        Me.CaptionM = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnDefaultLocation = New System.Windows.Forms.Button()
        Me.btnMaximize = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.imgTitleIcon = New System.Windows.Forms.PictureBox()
        Me.MainContainer = New System.Windows.Forms.Panel()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkStartup = New System.Windows.Forms.CheckBox()
        Me.chkHideTrayIcon = New System.Windows.Forms.CheckBox()
        Me.chkClearClipboard = New System.Windows.Forms.CheckBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHotKeys = New System.Windows.Forms.TextBox()
        Me.imgCheckHotKeys = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbTheme = New System.Windows.Forms.ComboBox()
        Me.lblThemeSize = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDbPath = New System.Windows.Forms.TextBox()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.lblDbSize = New System.Windows.Forms.Label()
        Me.btnCleanDB = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDbBackupPath = New System.Windows.Forms.TextBox()
        Me.btnBackupDB = New System.Windows.Forms.Button()
        Me.lblBackupFolderSize = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.NumPadMain = New NumPad()
        Me.ElementHost1 = New System.Windows.Forms.Integration.ElementHost()
        Me.CaptionContextMenu.SuspendLayout()
        Me.NothingContextMenu.SuspendLayout()
        Me.BorderLM.SuspendLayout()
        Me.BorderRM.SuspendLayout()
        Me.CaptionM.SuspendLayout()
        Me.MainContainer.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCheckHotKeys, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CustomToolTip
        '
        '
        'ToolTip1
        '
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.wSmSettings_Capion_Context_Menu_Save_New_Pos, Me.wSmSettings_Capion_Context_Menu_Delete_All_Sizes, Me.wSmSettings_Capion_Context_Menu_Delete_Position, Me.wSmSettings_Capion_Context_Menu_Delete_Size, Me.mwSmSettings_Capion_Context_Menu_Separator, Me.wSmSettings_Capion_Context_Menu_Always_SaveD})
        Me.CaptionContextMenu.Name = "CaptionContextMenu"
        '
        'wSmSettings_Capion_Context_Menu_Save_New_Pos
        '
        Me.wSmSettings_Capion_Context_Menu_Save_New_Pos.Text = "Save new position"
        Me.wSmSettings_Capion_Context_Menu_Save_New_Pos.Name = "wSmSettings_Capion_Context_Menu_Save_New_Pos"
        '
        'wSmSettings_Capion_Context_Menu_Delete_All_Sizes
        '
        Me.wSmSettings_Capion_Context_Menu_Delete_All_Sizes.Text = "Delete all sizes"
        Me.wSmSettings_Capion_Context_Menu_Delete_All_Sizes.Name = "wSmSettings_Capion_Context_Menu_Delete_All_Sizes"
        '
        'wSmSettings_Capion_Context_Menu_Delete_Position
        '
        Me.wSmSettings_Capion_Context_Menu_Delete_Position.Text = "Delete position"
        Me.wSmSettings_Capion_Context_Menu_Delete_Position.Name = "wSmSettings_Capion_Context_Menu_Delete_Position"
        '
        'wSmSettings_Capion_Context_Menu_Delete_Size
        '
        Me.wSmSettings_Capion_Context_Menu_Delete_Size.Text = "Delete size"
        Me.wSmSettings_Capion_Context_Menu_Delete_Size.Name = "wSmSettings_Capion_Context_Menu_Delete_Size"
        '
        'mwSmSettings_Capion_Context_Menu_Separator
        '
        Me.mwSmSettings_Capion_Context_Menu_Separator.Name = "mwSmSettings_Capion_Context_Menu_Separator"
        '
        'wSmSettings_Capion_Context_Menu_Always_SaveD
        '
        Me.wSmSettings_Capion_Context_Menu_Always_SaveD.Text = "Always save"
        Me.wSmSettings_Capion_Context_Menu_Always_SaveD.Name = "wSmSettings_Capion_Context_Menu_Always_SaveD"
        '
        'NothingContextMenu
        '
        Me.NothingContextMenu.Name = "NothingContextMenu"
        '
        'BorderTM
        '
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Size = New System.Drawing.Size(560, 1)
        Me.BorderTM.Name = "BorderTM"
        '
        'BorderBM
        '
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Size = New System.Drawing.Size(560, 1)
        Me.BorderBM.Name = "BorderBM"
        '
        'BorderLM
        '
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Size = New System.Drawing.Size(4, 440)
        Me.BorderLM.Name = "BorderLM"
        '
        'CaptionL
        '
        Me.CaptionL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionL.Name = "CaptionL"
        '
        'BorderBL
        '
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBL.Size = New System.Drawing.Size(4, 4)
        Me.BorderBL.Name = "BorderBL"
        '
        'BorderTL
        '
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTL.Size = New System.Drawing.Size(4, 28)
        Me.BorderTL.Name = "BorderTL"
        '
        'BorderRM
        '
        Me.BorderRM.Controls.Add(Me.CaptionR)
        Me.BorderRM.Controls.Add(Me.BorderBR)
        Me.BorderRM.Controls.Add(Me.BorderTR)
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Size = New System.Drawing.Size(4, 440)
        Me.BorderRM.Name = "BorderRM"
        '
        'CaptionR
        '
        Me.CaptionR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionR.Name = "CaptionR"
        '
        'BorderBR
        '
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBR.Size = New System.Drawing.Size(4, 4)
        Me.BorderBR.Name = "BorderBR"
        '
        'BorderTR
        '
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTR.Size = New System.Drawing.Size(4, 28)
        Me.BorderTR.Name = "BorderTR"
        '
        'CaptionM
        '
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Size = New System.Drawing.Size(560, 28)
        Me.CaptionM.ContextMenuStrip = Me.CaptionContextMenu
        Me.CaptionM.Name = "CaptionM"
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Text = "Settings"
        Me.lblTitle.Name = "lblTitle"
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDefaultLocation.Size = New System.Drawing.Size(28, 28)
        Me.btnDefaultLocation.Text = "o"
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        '
        'btnMaximize
        '
        Me.btnMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaximize.Size = New System.Drawing.Size(28, 28)
        Me.btnMaximize.Text = "+"
        Me.btnMaximize.Name = "btnMaximize"
        '
        'btnMinimize
        '
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.Size = New System.Drawing.Size(28, 28)
        Me.btnMinimize.Text = "-"
        Me.btnMinimize.Name = "btnMinimize"
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.Size = New System.Drawing.Size(28, 28)
        Me.btnClose.Text = "x"
        Me.btnClose.Name = "btnClose"
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgTitleIcon.Size = New System.Drawing.Size(28, 28)
        Me.imgTitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgTitleIcon.Name = "imgTitleIcon"
        '
        'MainContainer
        '
        Me.MainContainer.Controls.Add(Me.TabControl1)
        Me.MainContainer.Controls.Add(Me.btnSave)
        Me.MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainContainer.Name = "MainContainer"
        '
        'btnSave
        '
        Me.btnSave.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnSave.Size = New System.Drawing.Size(560, 28)
        Me.btnSave.Text = "Save"
        Me.btnSave.Name = "btnSave"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkStartup)
        Me.TabPage1.Controls.Add(Me.chkHideTrayIcon)
        Me.TabPage1.Controls.Add(Me.chkClearClipboard)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.txtHotKeys)
        Me.TabPage1.Controls.Add(Me.imgCheckHotKeys)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.cmbTheme)
        Me.TabPage1.Controls.Add(Me.lblThemeSize)
        Me.TabPage1.Text = "General"
        Me.TabPage1.Name = "TabPage1"
        '
        'chkStartup
        '
        Me.chkStartup.Location = New System.Drawing.Point(12, 12)
        Me.chkStartup.Size = New System.Drawing.Size(300, 20)
        Me.chkStartup.Text = "Start with the system"
        Me.chkStartup.Name = "chkStartup"
        '
        'chkHideTrayIcon
        '
        Me.chkHideTrayIcon.Location = New System.Drawing.Point(12, 38)
        Me.chkHideTrayIcon.Size = New System.Drawing.Size(300, 20)
        Me.chkHideTrayIcon.Text = "Hide the tray icon"
        Me.chkHideTrayIcon.Name = "chkHideTrayIcon"
        '
        'chkClearClipboard
        '
        Me.chkClearClipboard.Location = New System.Drawing.Point(12, 64)
        Me.chkClearClipboard.Size = New System.Drawing.Size(300, 20)
        Me.chkClearClipboard.Text = "Clear the clipboard when the main window closes"
        Me.chkClearClipboard.Name = "chkClearClipboard"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(12, 100)
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.Text = "Hot key:"
        Me.Label7.Name = "Label7"
        '
        'txtHotKeys
        '
        Me.txtHotKeys.Location = New System.Drawing.Point(110, 97)
        Me.txtHotKeys.Size = New System.Drawing.Size(200, 20)
        Me.txtHotKeys.Name = "txtHotKeys"
        '
        'imgCheckHotKeys
        '
        Me.imgCheckHotKeys.Location = New System.Drawing.Point(316, 97)
        Me.imgCheckHotKeys.Size = New System.Drawing.Size(20, 20)
        Me.imgCheckHotKeys.Name = "imgCheckHotKeys"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 136)
        Me.Label1.Size = New System.Drawing.Size(90, 20)
        Me.Label1.Text = "Theme:"
        Me.Label1.Name = "Label1"
        '
        'cmbTheme
        '
        Me.cmbTheme.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTheme.Location = New System.Drawing.Point(110, 133)
        Me.cmbTheme.Size = New System.Drawing.Size(200, 21)
        Me.cmbTheme.Name = "cmbTheme"
        '
        'lblThemeSize
        '
        Me.lblThemeSize.Location = New System.Drawing.Point(316, 136)
        Me.lblThemeSize.Size = New System.Drawing.Size(120, 20)
        Me.lblThemeSize.Name = "lblThemeSize"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.txtDbPath)
        Me.TabPage2.Controls.Add(Me.btnBrowse)
        Me.TabPage2.Controls.Add(Me.lblDbSize)
        Me.TabPage2.Controls.Add(Me.btnCleanDB)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.txtDbBackupPath)
        Me.TabPage2.Controls.Add(Me.btnBackupDB)
        Me.TabPage2.Controls.Add(Me.lblBackupFolderSize)
        Me.TabPage2.Text = "Database"
        Me.TabPage2.Name = "TabPage2"
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(12, 15)
        Me.Label4.Size = New System.Drawing.Size(90, 20)
        Me.Label4.Text = "DB path:"
        Me.Label4.Name = "Label4"
        '
        'txtDbPath
        '
        Me.txtDbPath.Location = New System.Drawing.Point(110, 12)
        Me.txtDbPath.Size = New System.Drawing.Size(300, 20)
        Me.txtDbPath.Name = "txtDbPath"
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(416, 10)
        Me.btnBrowse.Size = New System.Drawing.Size(90, 24)
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.Name = "btnBrowse"
        '
        'lblDbSize
        '
        Me.lblDbSize.Location = New System.Drawing.Point(110, 40)
        Me.lblDbSize.Size = New System.Drawing.Size(200, 20)
        Me.lblDbSize.Name = "lblDbSize"
        '
        'btnCleanDB
        '
        Me.btnCleanDB.Location = New System.Drawing.Point(416, 38)
        Me.btnCleanDB.Size = New System.Drawing.Size(90, 24)
        Me.btnCleanDB.Text = "Clean"
        Me.btnCleanDB.Name = "btnCleanDB"
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(12, 83)
        Me.Label5.Size = New System.Drawing.Size(90, 20)
        Me.Label5.Text = "Backup path:"
        Me.Label5.Name = "Label5"
        '
        'txtDbBackupPath
        '
        Me.txtDbBackupPath.Location = New System.Drawing.Point(110, 80)
        Me.txtDbBackupPath.Size = New System.Drawing.Size(300, 20)
        Me.txtDbBackupPath.Name = "txtDbBackupPath"
        '
        'btnBackupDB
        '
        Me.btnBackupDB.Location = New System.Drawing.Point(416, 78)
        Me.btnBackupDB.Size = New System.Drawing.Size(90, 24)
        Me.btnBackupDB.Text = "Backup"
        Me.btnBackupDB.Name = "btnBackupDB"
        '
        'lblBackupFolderSize
        '
        Me.lblBackupFolderSize.Location = New System.Drawing.Point(110, 108)
        Me.lblBackupFolderSize.Size = New System.Drawing.Size(200, 20)
        Me.lblBackupFolderSize.Name = "lblBackupFolderSize"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.NumPadMain)
        Me.TabPage3.Controls.Add(Me.ElementHost1)
        Me.TabPage3.Text = "Num pad"
        Me.TabPage3.Name = "TabPage3"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(12, 12)
        Me.Label6.Size = New System.Drawing.Size(300, 20)
        Me.Label6.Text = "Keypad"
        Me.Label6.Name = "Label6"
        '
        'NumPadMain
        '
        Me.NumPadMain.Location = New System.Drawing.Point(12, 40)
        Me.NumPadMain.Size = New System.Drawing.Size(200, 200)
        Me.NumPadMain.Name = "NumPadMain"
        '
        'ElementHost1
        '
        Me.ElementHost1.Location = New System.Drawing.Point(230, 40)
        Me.ElementHost1.Size = New System.Drawing.Size(200, 200)
        Me.ElementHost1.Name = "ElementHost1"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(560, 440)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.CaptionM)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.BorderRM)
        Me.CaptionContextMenu.ResumeLayout(False)
        Me.NothingContextMenu.ResumeLayout(False)
        Me.BorderLM.ResumeLayout(False)
        Me.BorderRM.ResumeLayout(False)
        Me.CaptionM.ResumeLayout(False)
        Me.MainContainer.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCheckHotKeys, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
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
