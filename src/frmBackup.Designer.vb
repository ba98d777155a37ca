Imports PassNGuard.Library

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackup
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


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CopyToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MoveToToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AlwaysOnTopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.CaptionContextMenu.SuspendLayout()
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
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.BackColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.CaptionContextMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionContextMenu.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CopyToToolStripMenuItem, Me.MoveToToolStripMenuItem, Me.AlwaysOnTopToolStripMenuItem, Me.ToolStripSeparator1, Me.CloseToolStripMenuItem})
        Me.CaptionContextMenu.Name = "CaptionContextMenu"
        Me.CaptionContextMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.CaptionContextMenu.Size = New System.Drawing.Size(167, 98)
        '
        'CopyToToolStripMenuItem
        '
        Me.CopyToToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CopyToToolStripMenuItem.Image = Global.PassNGuard.My.Resources.Resources.backup_copy
        Me.CopyToToolStripMenuItem.Name = "CopyToToolStripMenuItem"
        Me.CopyToToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.CopyToToolStripMenuItem.Text = "Copy to"
        '
        'MoveToToolStripMenuItem
        '
        Me.MoveToToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.MoveToToolStripMenuItem.Image = Global.PassNGuard.My.Resources.Resources.backup_move
        Me.MoveToToolStripMenuItem.Name = "MoveToToolStripMenuItem"
        Me.MoveToToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.MoveToToolStripMenuItem.Text = "Move to"
        '
        'AlwaysOnTopToolStripMenuItem
        '
        Me.AlwaysOnTopToolStripMenuItem.Checked = True
        Me.AlwaysOnTopToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlwaysOnTopToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.AlwaysOnTopToolStripMenuItem.Image = Global.PassNGuard.My.Resources.Resources.aot1
        Me.AlwaysOnTopToolStripMenuItem.Name = "AlwaysOnTopToolStripMenuItem"
        Me.AlwaysOnTopToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.AlwaysOnTopToolStripMenuItem.Text = "Always on top"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(163, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.CloseToolStripMenuItem.Image = Global.PassNGuard.My.Resources.Resources.close
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(166, 24)
        Me.CloseToolStripMenuItem.Text = "Close"
        '
        'MainContainer
        '
        Me.MainContainer.BackColor = System.Drawing.Color.Transparent
        Me.MainContainer.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.MainContainer.Controls.Add(Me.CaptionM)
        Me.MainContainer.Controls.Add(Me.BorderTM)
        Me.MainContainer.Controls.Add(Me.BorderBM)
        Me.MainContainer.Controls.Add(Me.BorderLM)
        Me.MainContainer.Controls.Add(Me.BorderBL)
        Me.MainContainer.Controls.Add(Me.BorderTL)
        Me.MainContainer.Controls.Add(Me.BorderRM)
        Me.MainContainer.Controls.Add(Me.BorderBR)
        Me.MainContainer.Controls.Add(Me.CaptionR)
        Me.MainContainer.Controls.Add(Me.BorderTR)
        Me.MainContainer.Location = New System.Drawing.Point(0, 0)
        Me.MainContainer.Name = "MainContainer"
        Me.MainContainer.Padding = New System.Windows.Forms.Padding(2)
        Me.MainContainer.Size = New System.Drawing.Size(668, 388)
        Me.MainContainer.TabIndex = 9
        '
        'CaptionM
        '
        Me.CaptionM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CaptionM.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Location = New System.Drawing.Point(25, 0)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(618, 28)
        Me.CaptionM.TabIndex = 29
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Segoe UI Light", 14.0!, System.Drawing.FontStyle.Regular)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer), CType(CType(180, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(31, -1)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(177, 26)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Passwords Backup"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnClose
        '
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(200, Byte), Integer), CType(CType(50, Byte), Integer), CType(CType(50, Byte), Integer))
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Tomato
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = Global.PassNGuard.My.Resources.Resources.delete_24px
        Me.btnClose.Location = New System.Drawing.Point(588, -1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 28)
        Me.btnClose.TabIndex = 1
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMinimize
        '
        Me.btnMinimize.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Image = Global.PassNGuard.My.Resources.Resources.rotate_xz_filled_25px
        Me.btnMinimize.Location = New System.Drawing.Point(528, -1)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(30, 28)
        Me.btnMinimize.TabIndex = 0
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnMaximize
        '
        Me.btnMaximize.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnMaximize.FlatAppearance.BorderSize = 0
        Me.btnMaximize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMaximize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Image = Global.PassNGuard.My.Resources.Resources.unchecked_checkbox_24px
        Me.btnMaximize.Location = New System.Drawing.Point(558, -1)
        Me.btnMaximize.Margin = New System.Windows.Forms.Padding(2)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnMaximize.Size = New System.Drawing.Size(30, 28)
        Me.btnMaximize.TabIndex = 32
        Me.btnMaximize.UseVisualStyleBackColor = True
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.BackColor = System.Drawing.Color.Transparent
        Me.btnDefaultLocation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnDefaultLocation.FlatAppearance.BorderSize = 0
        Me.btnDefaultLocation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(151, Byte), Integer), CType(CType(143, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnDefaultLocation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Me.btnDefaultLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultLocation.Image = Global.PassNGuard.My.Resources.Resources.resize_24px
        Me.btnDefaultLocation.Location = New System.Drawing.Point(498, -1)
        Me.btnDefaultLocation.Margin = New System.Windows.Forms.Padding(2)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(30, 28)
        Me.btnDefaultLocation.TabIndex = 30
        Me.btnDefaultLocation.UseVisualStyleBackColor = True
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgTitleIcon.Image = Global.PassNGuard.My.Resources.Resources.restore_1
        Me.imgTitleIcon.Location = New System.Drawing.Point(5, 3)
        Me.imgTitleIcon.MaximumSize = New System.Drawing.Size(25, 22)
        Me.imgTitleIcon.MinimumSize = New System.Drawing.Size(22, 22)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.imgTitleIcon.Size = New System.Drawing.Size(22, 22)
        Me.imgTitleIcon.TabIndex = 2
        Me.imgTitleIcon.TabStop = False
        '
        'BorderTM
        '
        Me.BorderTM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderTM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderTM.Location = New System.Drawing.Point(25, -1)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(618, 1)
        Me.BorderTM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderTM.TabIndex = 27
        Me.BorderTM.TabStop = False
        '
        'BorderBM
        '
        Me.BorderBM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderBM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderBM.Location = New System.Drawing.Point(25, 386)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(618, 1)
        Me.BorderBM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderBM.TabIndex = 28
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.BorderLM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Location = New System.Drawing.Point(-1, -1)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(31, 389)
        Me.BorderLM.TabIndex = 23
        '
        'CaptionL
        '
        Me.CaptionL.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CaptionL.ImageLocation = ""
        Me.CaptionL.Location = New System.Drawing.Point(1, 27)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(23, 332)
        Me.CaptionL.TabIndex = 31
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBL.Location = New System.Drawing.Point(0, 361)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(31, 28)
        Me.BorderBL.TabIndex = 27
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(31, 28)
        Me.BorderTL.TabIndex = 26
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderRM.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BorderRM.Location = New System.Drawing.Point(644, -1)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(27, 338)
        Me.BorderRM.TabIndex = 25
        '
        'BorderBR
        '
        Me.BorderBR.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderBR.Location = New System.Drawing.Point(641, 360)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(28, 28)
        Me.BorderBR.TabIndex = 29
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.CaptionR.BackColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer), CType(CType(53, Byte), Integer))
        Me.CaptionR.Location = New System.Drawing.Point(643, 27)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(26, 332)
        Me.CaptionR.TabIndex = 32
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BorderTR.Location = New System.Drawing.Point(641, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(28, 28)
        Me.BorderTR.TabIndex = 28
        Me.BorderTR.TabStop = False
        '
        'frmBackup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Maroon
        Me.ClientSize = New System.Drawing.Size(668, 388)
        Me.Controls.Add(Me.MainContainer)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MinimumSize = New System.Drawing.Size(668, 388)
        Me.Name = "frmBackup"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Form2"
        Me.CaptionContextMenu.ResumeLayout(False)
        Me.MainContainer.ResumeLayout(False)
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
    Private ToolTip1 As ToolTip
    Private WithEvents CaptionContextMenu As ContextMenuStrip
    Private CopyToToolStripMenuItem As ToolStripMenuItem
    Private MoveToToolStripMenuItem As ToolStripMenuItem
    Private AlwaysOnTopToolStripMenuItem As ToolStripMenuItem
    Private ChangeFormThemeToolStripMenuItem As ToolStripMenuItem
    Private ToolStripSeparator1 As ToolStripSeparator
    Private CloseToolStripMenuItem As ToolStripMenuItem

    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents PictureBox2 As PictureBox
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
End Class
