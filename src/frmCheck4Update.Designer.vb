<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCheck4Update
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
    Private ToolTip As System.Windows.Forms.ToolTip
    Private WithEvents CaptionContextMenu As System.Windows.Forms.ContextMenuStrip
    Private MinimizeMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private RestoreMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private MoveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private CloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Private ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Private DefaultLocationMenuItem As System.Windows.Forms.ToolStripMenuItem
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheck4Update))
        Dim DividerBack As System.Windows.Forms.Panel
        Dim lblText As System.Windows.Forms.Label
        Dim ExceptionTitle As System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.MainContainer = New System.Windows.Forms.Panel()
        Me.CaptionM = New System.Windows.Forms.Panel()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnMaximize = New System.Windows.Forms.Button()
        Me.btnDefaultLocation = New System.Windows.Forms.Button()
        Me.imgTitleIcon = New System.Windows.Forms.PictureBox()
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MinimizeMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RestoreMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultLocationMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.lblBody = New System.Windows.Forms.TextBox()
        Me.btnNo = New System.Windows.Forms.Button()
        Me.btnYes = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        DividerBack = New System.Windows.Forms.Panel()
        lblText = New System.Windows.Forms.Label()
        ExceptionTitle = New System.Windows.Forms.Label()
        Me.CaptionM.SuspendLayout()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CaptionContextMenu.SuspendLayout()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DividerBack
        '
        DividerBack.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(43, Byte), Integer))
        DividerBack.Location = New System.Drawing.Point(3, 43)
        DividerBack.Name = "DividerBack"
        DividerBack.Size = New System.Drawing.Size(501, 2)
        DividerBack.TabIndex = 11
        '
        'lblText
        '
        lblText.AutoSize = True
        lblText.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblText.ForeColor = System.Drawing.Color.Blue
        lblText.Location = New System.Drawing.Point(38, 55)
        lblText.Name = "lblText"
        lblText.Size = New System.Drawing.Size(309, 19)
        lblText.TabIndex = 12
        lblText.Text = "A new update is available, would you like to download?"
        '
        'ExceptionTitle
        '
        ExceptionTitle.AutoSize = True
        ExceptionTitle.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ExceptionTitle.Location = New System.Drawing.Point(37, 18)
        ExceptionTitle.Name = "ExceptionTitle"
        ExceptionTitle.Size = New System.Drawing.Size(195, 21)
        ExceptionTitle.TabIndex = 0
        ExceptionTitle.Text = "New Software Update"
        ExceptionTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIcon
        '
        Me.lblIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblIcon.Image = Global.PassNGuard.My.Resources.HighRes.v2check5522
        Me.lblIcon.Location = New System.Drawing.Point(0, 0)
        Me.lblIcon.Name = "lblIcon"
        Me.lblIcon.Size = New System.Drawing.Size(31, 438)
        Me.lblIcon.TabIndex = 28
        '
        'MainContainer
        '
        Me.MainContainer.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MainContainer.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainContainer.Location = New System.Drawing.Point(31, 0)
        Me.MainContainer.Name = "MainContainer"
        Me.MainContainer.Size = New System.Drawing.Size(558, 438)
        Me.MainContainer.TabIndex = 27
        '
        'CaptionM
        '
        Me.CaptionM.BackColor = System.Drawing.Color.FromArgb(CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.CaptionM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CaptionM.ContextMenuStrip = Me.CaptionContextMenu
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Location = New System.Drawing.Point(31, 8)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(558, 28)
        Me.CaptionM.TabIndex = 24
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(26, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(4, 4, 4, 1)
        Me.lblTitle.Size = New System.Drawing.Size(532, 28)
        Me.lblTitle.TabIndex = 25
        Me.lblTitle.Text = "Title Bar Text"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = Global.PassNGuard.My.Resources.HighRes.Uninstall
        Me.btnClose.Location = New System.Drawing.Point(528, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 28)
        Me.btnClose.TabIndex = 29
        '
        'btnMinimize
        '
        Me.btnMinimize.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Image = Global.PassNGuard.My.Resources.HighRes.minimize16
        Me.btnMinimize.Location = New System.Drawing.Point(468, 0)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(30, 28)
        Me.btnMinimize.TabIndex = 30
        '
        'btnMaximize
        '
        Me.btnMaximize.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Image = Global.PassNGuard.My.Resources.HighRes.maximize16
        Me.btnMaximize.Location = New System.Drawing.Point(498, 0)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(30, 28)
        Me.btnMaximize.TabIndex = 31
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnDefaultLocation.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDefaultLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultLocation.Image = Global.PassNGuard.My.Resources.HighRes.max_Restore_down
        Me.btnDefaultLocation.Location = New System.Drawing.Point(0, 0)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(26, 28)
        Me.btnDefaultLocation.TabIndex = 32
        Me.btnDefaultLocation.Visible = False
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgTitleIcon.Location = New System.Drawing.Point(0, 0)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.Size = New System.Drawing.Size(26, 28)
        Me.imgTitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgTitleIcon.TabIndex = 26
        Me.imgTitleIcon.TabStop = False
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.BackColor = System.Drawing.SystemColors.Control
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MinimizeMenuItem, Me.RestoreMenuItem, Me.MoveMenuItem, Me.DefaultLocationMenuItem, Me.ToolStripSeparator1, Me.CloseMenuItem})
        Me.CaptionContextMenu.Name = "CaptionContextMenu"
        Me.CaptionContextMenu.Size = New System.Drawing.Size(164, 120)
        '
        'MinimizeMenuItem
        '
        Me.MinimizeMenuItem.Image = Global.PassNGuard.My.Resources.HighRes.minimize16
        Me.MinimizeMenuItem.Name = "MinimizeMenuItem"
        Me.MinimizeMenuItem.Size = New System.Drawing.Size(163, 24)
        Me.MinimizeMenuItem.Text = "&Minimize"
        '
        'RestoreMenuItem
        '
        Me.RestoreMenuItem.Image = Global.PassNGuard.My.Resources.HighRes.max_Restore_down
        Me.RestoreMenuItem.Name = "RestoreMenuItem"
        Me.RestoreMenuItem.Size = New System.Drawing.Size(163, 24)
        Me.RestoreMenuItem.Text = "&Restore"
        '
        'MoveMenuItem
        '
        Me.MoveMenuItem.Image = Global.PassNGuard.My.Resources.HighRes.RescaleRight_offset
        Me.MoveMenuItem.Name = "MoveMenuItem"
        Me.MoveMenuItem.Size = New System.Drawing.Size(163, 24)
        Me.MoveMenuItem.Text = "&Move"
        '
        'DefaultLocationMenuItem
        '
        Me.DefaultLocationMenuItem.Image = Global.PassNGuard.My.Resources.HighRes.max_Restore_down
        Me.DefaultLocationMenuItem.Name = "DefaultLocationMenuItem"
        Me.DefaultLocationMenuItem.Size = New System.Drawing.Size(163, 24)
        Me.DefaultLocationMenuItem.Text = "&Default Location"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(160, 6)
        '
        'CloseMenuItem
        '
        Me.CloseMenuItem.Image = Global.PassNGuard.My.Resources.HighRes.Uninstall
        Me.CloseMenuItem.Name = "CloseMenuItem"
        Me.CloseMenuItem.Size = New System.Drawing.Size(163, 24)
        Me.CloseMenuItem.Text = "&Close"
        '
        'BorderTM
        '
        Me.BorderTM.BackColor = System.Drawing.Color.Transparent
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Image = CType(resources.GetObject("BorderTM.Image"), System.Drawing.Image)
        Me.BorderTM.Location = New System.Drawing.Point(31, 0)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(558, 8)
        Me.BorderTM.TabIndex = 25
        Me.BorderTM.TabStop = False
        '
        'BorderBM
        '
        Me.BorderBM.BackColor = System.Drawing.Color.Transparent
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Image = CType(resources.GetObject("BorderBM.Image"), System.Drawing.Image)
        Me.BorderBM.Location = New System.Drawing.Point(31, 438)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(558, 10)
        Me.BorderBM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.BorderBM.TabIndex = 26
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.BackColor = System.Drawing.Color.Transparent
        Me.BorderLM.BackgroundImage = CType(resources.GetObject("BorderLM.BackgroundImage"), System.Drawing.Image)
        Me.BorderLM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Location = New System.Drawing.Point(0, 8)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(31, 420)
        Me.BorderLM.TabIndex = 28
        '
        'CaptionL
        '
        Me.CaptionL.BackColor = System.Drawing.Color.Transparent
        Me.CaptionL.Dock = System.Windows.Forms.DockStyle.Left
        Me.CaptionL.Image = CType(resources.GetObject("CaptionL.Image"), System.Drawing.Image)
        Me.CaptionL.Location = New System.Drawing.Point(0, 28)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(31, 400)
        Me.CaptionL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Normal
        Me.CaptionL.TabIndex = 32
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.BackColor = System.Drawing.Color.Transparent
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderBL.Image = CType(resources.GetObject("BorderBL.Image"), System.Drawing.Image)
        Me.BorderBL.Location = New System.Drawing.Point(0, 428)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(31, 10)
        Me.BorderBL.TabIndex = 35
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.BackColor = System.Drawing.Color.Transparent
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderTL.Image = CType(resources.GetObject("BorderTL.Image"), System.Drawing.Image)
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(31, 8)
        Me.BorderTL.TabIndex = 36
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.BackColor = System.Drawing.Color.Transparent
        Me.BorderRM.BackgroundImage = CType(resources.GetObject("BorderRM.BackgroundImage"), System.Drawing.Image)
        Me.BorderRM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Location = New System.Drawing.Point(589, 8)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(31, 420)
        Me.BorderRM.TabIndex = 29
        '
        'BorderBR
        '
        Me.BorderBR.BackColor = System.Drawing.Color.Transparent
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderBR.Image = CType(resources.GetObject("BorderBR.Image"), System.Drawing.Image)
        Me.BorderBR.Location = New System.Drawing.Point(579, 428)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(10, 10)
        Me.BorderBR.TabIndex = 34
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.BackColor = System.Drawing.Color.Transparent
        Me.CaptionR.Dock = System.Windows.Forms.DockStyle.Right
        Me.CaptionR.Image = CType(resources.GetObject("CaptionR.Image"), System.Drawing.Image)
        Me.CaptionR.Location = New System.Drawing.Point(579, 28)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(10, 400)
        Me.CaptionR.TabIndex = 33
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.BackColor = System.Drawing.Color.Transparent
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderTR.Image = CType(resources.GetObject("BorderTR.Image"), System.Drawing.Image)
        Me.BorderTR.Location = New System.Drawing.Point(579, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(10, 8)
        Me.BorderTR.TabIndex = 37
        Me.BorderTR.TabStop = False
        '
        'lblBody
        '
        Me.lblBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBody.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBody.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBody.ForeColor = System.Drawing.Color.Black
        Me.lblBody.Location = New System.Drawing.Point(77, 79)
        Me.lblBody.Multiline = True
        Me.lblBody.Name = "lblBody"
        Me.lblBody.ReadOnly = True
        Me.lblBody.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.lblBody.Size = New System.Drawing.Size(400, 200)
        Me.lblBody.TabIndex = 41
        '
        'btnNo
        '
        Me.btnNo.BackgroundImage = CType(resources.GetObject("btnNo.BackgroundImage"), System.Drawing.Image)
        Me.btnNo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnNo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnNo.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnNo.FlatAppearance.BorderSize = 3
        Me.btnNo.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.btnNo.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnNo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNo.ForeColor = System.Drawing.Color.White
        Me.btnNo.Location = New System.Drawing.Point(393, 297)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(84, 55)
        Me.btnNo.TabIndex = 43
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'btnYes
        '
        Me.btnYes.BackgroundImage = CType(resources.GetObject("btnYes.BackgroundImage"), System.Drawing.Image)
        Me.btnYes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnYes.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnYes.FlatAppearance.BorderColor = System.Drawing.Color.Black
        Me.btnYes.FlatAppearance.BorderSize = 3
        Me.btnYes.FlatAppearance.CheckedBackColor = System.Drawing.Color.Black
        Me.btnYes.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Black
        Me.btnYes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Black
        Me.btnYes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYes.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnYes.ForeColor = System.Drawing.Color.White
        Me.btnYes.Location = New System.Drawing.Point(240, 297)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(84, 55)
        Me.btnYes.TabIndex = 45
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.PassNGuard.My.Resources.Resources.accept
        Me.PictureBox1.Location = New System.Drawing.Point(82, 294)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(64, 63)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 46
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = Global.PassNGuard.My.Resources.Resources.accept
        Me.PictureBox2.Location = New System.Drawing.Point(411, 294)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(64, 63)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 47
        Me.PictureBox2.TabStop = False
        '
        'frmCheck4Update
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(620, 438)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btnYes)
        Me.Controls.Add(Me.btnNo)
        Me.Controls.Add(Me.lblBody)
        Me.Controls.Add(Me.BorderTR)
        Me.Controls.Add(Me.CaptionR)
        Me.Controls.Add(Me.BorderBR)
        Me.Controls.Add(Me.BorderRM)
        Me.Controls.Add(Me.BorderTL)
        Me.Controls.Add(Me.BorderBL)
        Me.Controls.Add(Me.CaptionL)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.CaptionM)
        Me.Controls.Add(lblText)
        Me.Controls.Add(Me.lblIcon)
        Me.Controls.Add(DividerBack)
        Me.Controls.Add(ExceptionTitle)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "frmCheck4Update"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Check for update"
        Me.CaptionM.ResumeLayout(False)
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CaptionContextMenu.ResumeLayout(False)
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblIcon As Label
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
    Friend WithEvents lblBody As TextBox
    Friend WithEvents btnNo As Button
    Friend WithEvents btnYes As Button
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
End Class
