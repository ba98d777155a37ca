<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UtilityTimer = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEncryptDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCloseDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuOpenBackupFolder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClearClipboard = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuCheck4Update = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWebSite = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuForum = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblTopBar = New System.Windows.Forms.LinkLabel()
        Me.PanelLinks = New System.Windows.Forms.FlowLayoutPanel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel6 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel8 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.lblAdDescription = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.tabManageRecs = New System.Windows.Forms.TabPage()
        Me.lstFilterOper = New System.Windows.Forms.ComboBox()
        Me.lstFilterValue = New System.Windows.Forms.ComboBox()
        Me.btnBrowseURL = New System.Windows.Forms.Button()
        Me.btnExportRecords = New System.Windows.Forms.Button()
        Me.tabGeneralSettings = New System.Windows.Forms.TabPage()
        Me.btnSecureWindow = New System.Windows.Forms.Button()
        Me.tabAbout = New System.Windows.Forms.TabPage()
        Me.GeckoWebBrowser1 = New Gecko.GeckoWebBrowser()
        Me.MenuStrip1.SuspendLayout()
        Me.PanelLinks.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.tabManageRecs.SuspendLayout()
        Me.tabGeneralSettings.SuspendLayout()
        Me.tabAbout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMain})
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'mnuMain
        '
        Me.mnuMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEncryptDatabase, Me.mnuCloseDB, Me.mnuOpenBackupFolder, Me.mnuClearClipboard, Me.ToolStripSeparator2, Me.mnuCheck4Update, Me.mnuWebSite, Me.mnuForum, Me.ToolStripSeparator3})
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Text = "&Menu"
        '
        'mnuEncryptDatabase
        '
        Me.mnuEncryptDatabase.Name = "mnuEncryptDatabase"
        Me.mnuEncryptDatabase.Text = "Encrypt database"
        '
        'mnuCloseDB
        '
        Me.mnuCloseDB.Name = "mnuCloseDB"
        Me.mnuCloseDB.Text = "Close database"
        '
        'mnuOpenBackupFolder
        '
        Me.mnuOpenBackupFolder.Name = "mnuOpenBackupFolder"
        Me.mnuOpenBackupFolder.Text = "Open backup folder"
        '
        'mnuClearClipboard
        '
        Me.mnuClearClipboard.Name = "mnuClearClipboard"
        Me.mnuClearClipboard.Text = "Clear clipboard"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        '
        'mnuCheck4Update
        '
        Me.mnuCheck4Update.Name = "mnuCheck4Update"
        Me.mnuCheck4Update.Text = "Check for update"
        '
        'mnuWebSite
        '
        Me.mnuWebSite.Name = "mnuWebSite"
        Me.mnuWebSite.Text = "Web site"
        '
        'mnuForum
        '
        Me.mnuForum.Name = "mnuForum"
        Me.mnuForum.Text = "Forum"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        '
        'lblTopBar
        '
        Me.lblTopBar.BackColor = System.Drawing.SystemColors.Info
        Me.lblTopBar.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTopBar.Name = "lblTopBar"
        Me.lblTopBar.Size = New System.Drawing.Size(900, 28)
        '
        'PanelLinks
        '
        Me.PanelLinks.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.PanelLinks.Controls.Add(Me.LinkLabel3)
        Me.PanelLinks.Controls.Add(Me.LinkLabel1)
        Me.PanelLinks.Controls.Add(Me.LinkLabel6)
        Me.PanelLinks.Controls.Add(Me.LinkLabel8)
        Me.PanelLinks.Controls.Add(Me.LinkLabel2)
        Me.PanelLinks.Dock = System.Windows.Forms.DockStyle.Left
        Me.PanelLinks.FlowDirection = System.Windows.Forms.FlowDirection.TopDown
        Me.PanelLinks.Name = "PanelLinks"
        Me.PanelLinks.Size = New System.Drawing.Size(170, 500)
        '
        'LinkLabel3
        '
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(160, 24)
        Me.LinkLabel3.Text = "Manage Records"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(160, 24)
        Me.LinkLabel1.Text = "General Settings"
        '
        'LinkLabel6
        '
        Me.LinkLabel6.Name = "LinkLabel6"
        Me.LinkLabel6.Size = New System.Drawing.Size(160, 24)
        Me.LinkLabel6.Text = "Secure Clipboard"
        '
        'LinkLabel8
        '
        Me.LinkLabel8.Name = "LinkLabel8"
        Me.LinkLabel8.Size = New System.Drawing.Size(160, 24)
        Me.LinkLabel8.Text = "Secure Window"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(160, 24)
        Me.LinkLabel2.Text = "Auto-update"
        '
        'lblAdDescription
        '
        Me.lblAdDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAdDescription.Name = "lblAdDescription"
        Me.lblAdDescription.Padding = New System.Windows.Forms.Padding(6)
        Me.lblAdDescription.Size = New System.Drawing.Size(730, 120)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.tabManageRecs)
        Me.TabControl1.Controls.Add(Me.tabGeneralSettings)
        Me.TabControl1.Controls.Add(Me.tabAbout)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Name = "TabControl1"
        '
        'tabManageRecs
        '
        Me.tabManageRecs.Controls.Add(Me.lstFilterOper)
        Me.tabManageRecs.Controls.Add(Me.lstFilterValue)
        Me.tabManageRecs.Controls.Add(Me.btnBrowseURL)
        Me.tabManageRecs.Controls.Add(Me.btnExportRecords)
        Me.tabManageRecs.Name = "tabManageRecs"
        Me.tabManageRecs.Text = "Manage Records"
        '
        'lstFilterOper
        '
        Me.lstFilterOper.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.lstFilterOper.Items.AddRange(New Object() {frmMainStrings.GREATER_EQUAL, frmMainStrings.LESS_EQUAL, frmMainStrings.GREATER_THAN, frmMainStrings.LESS_THAN, frmMainStrings.EQUALS})
        Me.lstFilterOper.Location = New System.Drawing.Point(12, 12)
        Me.lstFilterOper.Name = "lstFilterOper"
        Me.lstFilterOper.Size = New System.Drawing.Size(60, 21)
        '
        'lstFilterValue
        '
        Me.lstFilterValue.Location = New System.Drawing.Point(80, 12)
        Me.lstFilterValue.Name = "lstFilterValue"
        Me.lstFilterValue.Size = New System.Drawing.Size(120, 21)
        '
        'btnBrowseURL
        '
        Me.btnBrowseURL.Location = New System.Drawing.Point(210, 11)
        Me.btnBrowseURL.Name = "btnBrowseURL"
        Me.btnBrowseURL.Size = New System.Drawing.Size(90, 23)
        Me.btnBrowseURL.Text = "Browse URL"
        '
        'btnExportRecords
        '
        Me.btnExportRecords.Location = New System.Drawing.Point(306, 11)
        Me.btnExportRecords.Name = "btnExportRecords"
        Me.btnExportRecords.Size = New System.Drawing.Size(110, 23)
        Me.btnExportRecords.Text = "Export records"
        '
        'tabGeneralSettings
        '
        Me.tabGeneralSettings.Controls.Add(Me.btnSecureWindow)
        Me.tabGeneralSettings.Name = "tabGeneralSettings"
        Me.tabGeneralSettings.Text = "General Settings"
        '
        'btnSecureWindow
        '
        Me.btnSecureWindow.Location = New System.Drawing.Point(12, 12)
        Me.btnSecureWindow.Name = "btnSecureWindow"
        Me.btnSecureWindow.Size = New System.Drawing.Size(110, 23)
        Me.btnSecureWindow.Text = "Secure Window"
        '
        'tabAbout
        '
        Me.tabAbout.Controls.Add(Me.GeckoWebBrowser1)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.Text = "About"
        '
        'GeckoWebBrowser1
        '
        Me.GeckoWebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GeckoWebBrowser1.Name = "GeckoWebBrowser1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 560)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.lblAdDescription)
        Me.Controls.Add(Me.PanelLinks)
        Me.Controls.Add(Me.lblTopBar)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "PassNGuard"
        Me.MenuStrip1.ResumeLayout(False)
        Me.PanelLinks.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.tabManageRecs.ResumeLayout(False)
        Me.tabGeneralSettings.ResumeLayout(False)
        Me.tabAbout.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuMain As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblTopBar As System.Windows.Forms.LinkLabel
    Friend WithEvents PanelLinks As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel3 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel6 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel8 As System.Windows.Forms.LinkLabel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabManageRecs As System.Windows.Forms.TabPage
    Friend WithEvents tabGeneralSettings As System.Windows.Forms.TabPage
    Friend WithEvents tabAbout As System.Windows.Forms.TabPage
    Friend WithEvents lstFilterOper As System.Windows.Forms.ComboBox
    Friend WithEvents lstFilterValue As System.Windows.Forms.ComboBox
End Class
