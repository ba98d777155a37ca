<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLogin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLogin))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaximizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnBrowse = New System.Windows.Forms.Button()
        Me.ElementHost1 = New System.Windows.Forms.Integration.ElementHost()
        Me.lblProtectLog = New System.Windows.Forms.Label()
        Me.cmbDbPath = New System.Windows.Forms.ComboBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.lblDbSize = New System.Windows.Forms.Label()
        Me.MainContainer = New System.Windows.Forms.Panel()
        Me.CaptionM = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnMaximize = New System.Windows.Forms.Button()
        Me.btnDefaultLocation = New System.Windows.Forms.Button()
        Me.imgTitleIcon = New System.Windows.Forms.PictureBox()
        Me.BorderTM = New System.Windows.Forms.PictureBox()
        Me.BorderBM = New System.Windows.Forms.PictureBox()
        Me.BorderLM = New System.Windows.Forms.Panel()
        Me.CaptionL = New System.Windows.Forms.PictureBox()
        Me.BorderBL = New System.Windows.Forms.PictureBox()
        Me.BorderTL = New System.Windows.Forms.PictureBox()
        Me.BorderRM = New System.Windows.Forms.Panel()
        Me.BorderBR = New System.Windows.Forms.PictureBox()
        Me.CaptionR = New System.Windows.Forms.PictureBox()
        Me.BorderTR = New System.Windows.Forms.PictureBox()
        Me.btnTerminate = New System.Windows.Forms.Button()
        Me.NumPadMain = New NumPad()
        Me.CaptionContextMenu.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainContainer.SuspendLayout()
        Me.CaptionM.SuspendLayout()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BorderLM.SuspendLayout()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BorderRM.SuspendLayout()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ToolTipTitle = "PassNGuard"
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreToolStripMenuItem, Me.MoveToolStripMenuItem, Me.MinimizeToolStripMenuItem, Me.MaximizeToolStripMenuItem, Me.ToolStripSeparator2, Me.CloseToolStripMenuItem})
        Me.CaptionContextMenu.Name = "CaptionContextMenuStrip"
        Me.CaptionContextMenu.ShowImageMargin = False
        Me.CaptionContextMenu.Size = New System.Drawing.Size(167, 109)
        '
        'RestoreToolStripMenuItem
        '
        Me.RestoreToolStripMenuItem.Enabled = False
        Me.RestoreToolStripMenuItem.Image = CType(resources.GetObject("RestoreToolStripMenuItem.Image"), System.Drawing.Image)
        Me.RestoreToolStripMenuItem.Name = "RestoreToolStripMenuItem"
        Me.RestoreToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.RestoreToolStripMenuItem.Text = "Restore"
        '
        'MoveToolStripMenuItem
        '
        Me.MoveToolStripMenuItem.Enabled = False
        Me.MoveToolStripMenuItem.Name = "MoveToolStripMenuItem"
        Me.MoveToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MoveToolStripMenuItem.Text = "Move"
        '
        'MinimizeToolStripMenuItem
        '
        Me.MinimizeToolStripMenuItem.Name = "MinimizeToolStripMenuItem"
        Me.MinimizeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MinimizeToolStripMenuItem.Text = "Minimize"
        '
        'MaximizeToolStripMenuItem
        '
        Me.MaximizeToolStripMenuItem.Enabled = False
        Me.MaximizeToolStripMenuItem.Name = "MaximizeToolStripMenuItem"
        Me.MaximizeToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.MaximizeToolStripMenuItem.Text = "Maximize"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(163, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Image = CType(resources.GetObject("CloseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(166, 22)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.PassNGuard.My.Resources.Resources.LOGO
        Me.PictureBox1.Location = New System.Drawing.Point(374, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(285, 78)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 16
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 205)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "DB path:"
        Me.ToolTip1.SetToolTip(Me.Label1, "This allows you to choose the specific Database on the list of exist location.")
        '
        'btnBrowse
        '
        Me.btnBrowse.Image = Global.PassNGuard.My.Resources.Resources.loupe
        Me.btnBrowse.Location = New System.Drawing.Point(576, 200)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(67, 27)
        Me.btnBrowse.TabIndex = 19
        Me.btnBrowse.Text = "Browse"
        Me.btnBrowse.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnBrowse, "Browse database on a different location")
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'ElementHost1
        '
        Me.ElementHost1.Location = New System.Drawing.Point(12, 237)
        Me.ElementHost1.Name = "ElementHost1"
        Me.ElementHost1.Size = New System.Drawing.Size(631, 336)
        Me.ElementHost1.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ElementHost1, "Password Database")
        Me.ElementHost1.Text = "ElementHost2"
        '
        'lblProtectLog
        '
        Me.lblProtectLog.AutoSize = True
        Me.lblProtectLog.Location = New System.Drawing.Point(199, 126)
        Me.lblProtectLog.Name = "lblProtectLog"
        Me.lblProtectLog.Size = New System.Drawing.Size(411, 13)
        Me.lblProtectLog.TabIndex = 21
        Me.lblProtectLog.Text = ("f you forget your password you can't recover your imported on the Database. Pleas" &
    "e double check").PadLeft(("f you forget your password you can't recover your imported on the Database. Pleas" &
    "e double check").Length + 2)
        Me.ToolTip1.SetToolTip(Me.lblProtectLog, "IMPORTANT!!!!!")
        '
        'cmbDbPath
        '
        Me.cmbDbPath.FormattingEnabled = True
        Me.cmbDbPath.Items.AddRange(New Object() {"(*) New Database"})
        Me.cmbDbPath.Location = New System.Drawing.Point(72, 202)
        Me.cmbDbPath.Name = "cmbDbPath"
        Me.cmbDbPath.Size = New System.Drawing.Size(376, 21)
        Me.cmbDbPath.TabIndex = 22
        Me.cmbDbPath.Text = "(*) New Database"
        Me.ToolTip1.SetToolTip(Me.cmbDbPath, "Type into the box the database located.")
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.PassNGuard.My.Resources.Resources.DelDB
        Me.btnDelete.Location = New System.Drawing.Point(649, 200)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(67, 27)
        Me.btnDelete.TabIndex = 25
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnDelete, "Delete database from list:")
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'lblDbSize
        '
        Me.lblDbSize.AutoSize = True
        Me.lblDbSize.Location = New System.Drawing.Point(133, 578)
        Me.lblDbSize.Name = "lblDbSize"
        Me.lblDbSize.Size = New System.Drawing.Size(13, 13)
        Me.lblDbSize.TabIndex = 26
        Me.lblDbSize.Text = "0"
        Me.ToolTip1.SetToolTip(Me.lblDbSize, "How many database is listed.")
        '
        'MainContainer
        '
        Me.MainContainer.BackColor = System.Drawing.SystemColors.Control
        Me.MainContainer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MainContainer.Controls.Add(Me.lblDbSize)
        Me.MainContainer.Controls.Add(Me.btnDelete)
        Me.MainContainer.Controls.Add(Me.cmbDbPath)
        Me.MainContainer.Controls.Add(Me.lblProtectLog)
        Me.MainContainer.Controls.Add(Me.ElementHost1)
        Me.MainContainer.Controls.Add(Me.btnBrowse)
        Me.MainContainer.Controls.Add(Me.Label1)
        Me.MainContainer.Controls.Add(Me.PictureBox1)
        Me.MainContainer.Location = New System.Drawing.Point(7, 29)
        Me.MainContainer.Name = "MainContainer"
        Me.MainContainer.Size = New System.Drawing.Size(937, 556)
        Me.MainContainer.TabIndex = 3
        '
        'CaptionM
        '
        Me.CaptionM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Controls.Add(Me.BorderTM)
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Location = New System.Drawing.Point(7, 7)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(937, 22)
        Me.CaptionM.TabIndex = 0
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Enabled = False
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(19, 2)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(76, 15)
        Me.lblTitle.TabIndex = 9
        Me.lblTitle.Text = "PassNGuard"
        '
        'btnClose
        '
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = Global.PassNGuard.My.Resources.Resources.clos_btn_out
        Me.btnClose.Location = New System.Drawing.Point(909, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(17, 16)
        Me.btnClose.TabIndex = 8
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Image = Global.PassNGuard.My.Resources.Resources.mnimz_btn_out
        Me.btnMinimize.Location = New System.Drawing.Point(871, 3)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(17, 16)
        Me.btnMinimize.TabIndex = 7
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnMaximize
        '
        Me.btnMaximize.FlatAppearance.BorderSize = 0
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Image = Global.PassNGuard.My.Resources.Resources.fscrn_btn_out
        Me.btnMaximize.Location = New System.Drawing.Point(890, 3)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(17, 16)
        Me.btnMaximize.TabIndex = 6
        Me.btnMaximize.UseVisualStyleBackColor = True
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.FlatAppearance.BorderSize = 0
        Me.btnDefaultLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultLocation.Image = Global.PassNGuard.My.Resources.Resources.dfltXNY_btn_out
        Me.btnDefaultLocation.Location = New System.Drawing.Point(852, 3)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(17, 16)
        Me.btnDefaultLocation.TabIndex = 5
        Me.btnDefaultLocation.UseVisualStyleBackColor = True
        Me.btnDefaultLocation.Visible = False
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.Location = New System.Drawing.Point(3, 3)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.Size = New System.Drawing.Size(16, 16)
        Me.imgTitleIcon.TabIndex = 4
        Me.imgTitleIcon.TabStop = False
        Me.imgTitleIcon.Visible = False
        '
        'BorderTM
        '
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderTM.Enabled = False
        Me.BorderTM.Location = New System.Drawing.Point(0, 19)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(937, 3)
        Me.BorderTM.TabIndex = 1
        Me.BorderTM.TabStop = False
        '
        'BorderBM
        '
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Enabled = False
        Me.BorderBM.Location = New System.Drawing.Point(7, 585)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(937, 11)
        Me.BorderBM.TabIndex = 4
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Location = New System.Drawing.Point(0, 0)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(7, 596)
        Me.BorderLM.TabIndex = 2
        '
        'CaptionL
        '
        Me.CaptionL.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionL.Enabled = False
        Me.CaptionL.Location = New System.Drawing.Point(0, 19)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(7, 570)
        Me.CaptionL.TabIndex = 3
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBL.Enabled = False
        Me.BorderBL.Location = New System.Drawing.Point(0, 589)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(7, 7)
        Me.BorderBL.TabIndex = 2
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.Enabled = False
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(7, 19)
        Me.BorderTL.TabIndex = 1
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.BorderRM.Controls.Add(Me.BorderBR)
        Me.BorderRM.Controls.Add(Me.CaptionR)
        Me.BorderRM.Controls.Add(Me.BorderTR)
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Location = New System.Drawing.Point(944, 0)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(7, 596)
        Me.BorderRM.TabIndex = 1
        '
        'BorderBR
        '
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBR.Enabled = False
        Me.BorderBR.Location = New System.Drawing.Point(0, 589)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(7, 7)
        Me.BorderBR.TabIndex = 2
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionR.Enabled = False
        Me.CaptionR.Location = New System.Drawing.Point(0, 19)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(7, 570)
        Me.CaptionR.TabIndex = 3
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTR.Enabled = False
        Me.BorderTR.Location = New System.Drawing.Point(0, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(7, 19)
        Me.BorderTR.TabIndex = 1
        Me.BorderTR.TabStop = False
        '
        'btnTerminate
        '
        Me.btnTerminate.Enabled = False
        Me.btnTerminate.FlatAppearance.BorderSize = 0
        Me.btnTerminate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTerminate.Location = New System.Drawing.Point(275, 196)
        Me.btnTerminate.Name = "btnTerminate"
        Me.btnTerminate.Size = New System.Drawing.Size(17, 17)
        Me.btnTerminate.TabIndex = 18
        Me.btnTerminate.UseVisualStyleBackColor = True
        '
        'NumPadMain
        '
        Me.NumPadMain.Location = New System.Drawing.Point(259, 218)
        Me.NumPadMain.Name = "NumPadMain"
        Me.NumPadMain.Size = New System.Drawing.Size(200, 200)
        Me.NumPadMain.TabIndex = 23
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(951, 596)
        Me.Controls.Add(Me.btnTerminate)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.CaptionM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.BorderRM)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = Global.PassNGuard.My.Resources.Resources.LOGO_s
        Me.MinimumSize = New System.Drawing.Size(950, 615)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "PassNGuard"
        Me.CaptionContextMenu.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainContainer.ResumeLayout(False)
        Me.MainContainer.PerformLayout()
        Me.CaptionM.ResumeLayout(False)
        Me.CaptionM.PerformLayout()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BorderLM.ResumeLayout(False)
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BorderRM.ResumeLayout(False)
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Private CaptionToolTip As ToolTip
    Private WithEvents CaptionContextMenu As ContextMenuStrip
    Private RestoreToolStripMenuItem As ToolStripMenuItem
    Private MoveToolStripMenuItem As ToolStripMenuItem
    Private MinimizeToolStripMenuItem As ToolStripMenuItem
    Private MaximizeToolStripMenuItem As ToolStripMenuItem
    Private ToolStripSeparator2 As ToolStripSeparator
    Private CloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Label1 As Label
    Friend WithEvents btnBrowse As Button
    Friend WithEvents ElementHost1 As System.Windows.Forms.Integration.ElementHost
    Friend WithEvents lblProtectLog As Label
    Friend WithEvents cmbDbPath As ComboBox
    Friend WithEvents btnDelete As Button
    Friend WithEvents lblDbSize As Label
    Friend WithEvents MainContainer As Panel
    Friend WithEvents CaptionM As Panel
    Friend WithEvents lblTitle As Label
    Friend WithEvents btnClose As Button
    Friend WithEvents btnMinimize As Button
    Friend WithEvents btnMaximize As Button
    Friend WithEvents btnDefaultLocation As Button
    Friend WithEvents imgTitleIcon As PictureBox
    Friend WithEvents BorderTM As PictureBox
    Friend WithEvents BorderBM As PictureBox
    Friend WithEvents BorderLM As Panel
    Friend WithEvents CaptionL As PictureBox
    Friend WithEvents BorderBL As PictureBox
    Friend WithEvents BorderTL As PictureBox
    Friend WithEvents BorderRM As Panel
    Friend WithEvents BorderBR As PictureBox
    Friend WithEvents CaptionR As PictureBox
    Friend WithEvents BorderTR As PictureBox
    Friend WithEvents btnTerminate As Button
    Friend WithEvents NumPadMain As NumPad
End Class
