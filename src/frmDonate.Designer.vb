<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDonate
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDonate))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearToolbarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToggleMenubarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackgroundColorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CustomizeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtBitcoinAddress = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnCopyBitcoin = New System.Windows.Forms.Button()
        Me.lnkBitcoin = New System.Windows.Forms.LinkLabel()
        Me.lnkBitcoinGetStarted = New System.Windows.Forms.LinkLabel()
        Me.MainContainer = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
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
        Me.btnPayPal = New System.Windows.Forms.Button()
        Me.CaptionContextMenu.SuspendLayout()
        Me.MainContainer.SuspendLayout()
        Me.CaptionM.SuspendLayout()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolbarToolStripMenuItem, Me.ResetToolStripMenuItem, Me.ToggleMenubarToolStripMenuItem, Me.BackgroundColorToolStripMenuItem, Me.ToolStripSeparator2, Me.CustomizeToolStripMenuItem})
        Me.CaptionContextMenu.Name = "ContextMenuStrip1"
        Me.CaptionContextMenu.Size = New System.Drawing.Size(183, 142)
        '
        'ClearToolbarToolStripMenuItem
        '
        Me.ClearToolbarToolStripMenuItem.Name = "ClearToolbarToolStripMenuItem"
        Me.ClearToolbarToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.ClearToolbarToolStripMenuItem.Text = "Clear toolbar"
        '
        'ResetToolStripMenuItem
        '
        Me.ResetToolStripMenuItem.Name = "ResetToolStripMenuItem"
        Me.ResetToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.ResetToolStripMenuItem.Text = "Reset"
        '
        'ToggleMenubarToolStripMenuItem
        '
        Me.ToggleMenubarToolStripMenuItem.Name = "ToggleMenubarToolStripMenuItem"
        Me.ToggleMenubarToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.ToggleMenubarToolStripMenuItem.Text = "Show toolbar"
        '
        'BackgroundColorToolStripMenuItem
        '
        Me.BackgroundColorToolStripMenuItem.Name = "BackgroundColorToolStripMenuItem"
        Me.BackgroundColorToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.BackgroundColorToolStripMenuItem.Text = "Gradient color"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(179, 6)
        '
        'CustomizeToolStripMenuItem
        '
        Me.CustomizeToolStripMenuItem.Name = "CustomizeToolStripMenuItem"
        Me.CustomizeToolStripMenuItem.Size = New System.Drawing.Size(182, 24)
        Me.CustomizeToolStripMenuItem.Text = "Customize"
        '
        'txtBitcoinAddress
        '
        Me.txtBitcoinAddress.BackColor = System.Drawing.SystemColors.Control
        Me.txtBitcoinAddress.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBitcoinAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBitcoinAddress.Location = New System.Drawing.Point(13, 200)
        Me.txtBitcoinAddress.Name = "txtBitcoinAddress"
        Me.txtBitcoinAddress.ReadOnly = True
        Me.txtBitcoinAddress.Size = New System.Drawing.Size(349, 36)
        Me.txtBitcoinAddress.TabIndex = 10
        Me.txtBitcoinAddress.Text = "YOUR_BITCOIN_ADDRESS"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 169)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(172, 17)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Donate me some Bitcoins"
        '
        'btnCopyBitcoin
        '
        Me.btnCopyBitcoin.BackColor = System.Drawing.Color.Transparent
        Me.btnCopyBitcoin.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnCopyBitcoin.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnCopyBitcoin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopyBitcoin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopyBitcoin.ForeColor = System.Drawing.Color.White
        Me.btnCopyBitcoin.Image = Global.PassNGuard.My.Resources.Resources.ic_16_copy_black
        Me.btnCopyBitcoin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyBitcoin.Location = New System.Drawing.Point(379, 200)
        Me.btnCopyBitcoin.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCopyBitcoin.Name = "btnCopyBitcoin"
        Me.btnCopyBitcoin.Padding = New System.Windows.Forms.Padding(0, 0, 20, 0)
        Me.btnCopyBitcoin.Size = New System.Drawing.Size(106, 36)
        Me.btnCopyBitcoin.TabIndex = 26
        Me.btnCopyBitcoin.Text = "Copy"
        Me.ToolTip1.SetToolTip(Me.btnCopyBitcoin, "Copy Bitcoin address")
        Me.btnCopyBitcoin.UseVisualStyleBackColor = False
        '
        'lnkBitcoin
        '
        Me.lnkBitcoin.AutoSize = True
        Me.lnkBitcoin.Location = New System.Drawing.Point(13, 248)
        Me.lnkBitcoin.Name = "lnkBitcoin"
        Me.lnkBitcoin.Size = New System.Drawing.Size(98, 17)
        Me.lnkBitcoin.TabIndex = 27
        Me.lnkBitcoin.TabStop = True
        Me.lnkBitcoin.Text = "What is bitcoin?"
        '
        'lnkBitcoinGetStarted
        '
        Me.lnkBitcoinGetStarted.AutoSize = True
        Me.lnkBitcoinGetStarted.Location = New System.Drawing.Point(408, 248)
        Me.lnkBitcoinGetStarted.Name = "lnkBitcoinGetStarted"
        Me.lnkBitcoinGetStarted.Size = New System.Drawing.Size(76, 17)
        Me.lnkBitcoinGetStarted.TabIndex = 28
        Me.lnkBitcoinGetStarted.TabStop = True
        Me.lnkBitcoinGetStarted.Text = "Get started"
        '
        'MainContainer
        '
        Me.MainContainer.BackColor = System.Drawing.Color.White
        Me.MainContainer.Controls.Add(Me.Label2)
        Me.MainContainer.Controls.Add(Me.lnkBitcoinGetStarted)
        Me.MainContainer.Controls.Add(Me.CaptionM)
        Me.MainContainer.Controls.Add(Me.btnPayPal)
        Me.MainContainer.Controls.Add(Me.lnkBitcoin)
        Me.MainContainer.Controls.Add(Me.btnCopyBitcoin)
        Me.MainContainer.Controls.Add(Me.Label1)
        Me.MainContainer.Controls.Add(Me.txtBitcoinAddress)
        Me.MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainContainer.Location = New System.Drawing.Point(1, 1)
        Me.MainContainer.Name = "MainContainer"
        Me.MainContainer.Size = New System.Drawing.Size(498, 294)
        Me.MainContainer.TabIndex = 67
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(472, 61)
        Me.Label2.TabIndex = 65
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CaptionM
        '
        Me.CaptionM.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(48, Byte), Integer))
        Me.CaptionM.ContextMenuStrip = Me.CaptionContextMenu
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Location = New System.Drawing.Point(0, 0)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(498, 29)
        Me.CaptionM.TabIndex = 61
        '
        'lblTitle
        '
        Me.lblTitle.AllowDrop = True
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.White
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(5, 6, 0, 3)
        Me.lblTitle.Size = New System.Drawing.Size(83, 23)
        Me.lblTitle.TabIndex = 45
        Me.lblTitle.Text = "PassNGuard"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Image = Global.PassNGuard.My.Resources.Resources.ic_times_black
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.Location = New System.Drawing.Point(415, 0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 29)
        Me.btnClose.TabIndex = 49
        Me.ToolTip1.SetToolTip(Me.btnClose, "Close")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMinimize
        '
        Me.btnMinimize.BackColor = System.Drawing.Color.Transparent
        Me.btnMinimize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMinimize.ForeColor = System.Drawing.Color.White
        Me.btnMinimize.Image = Global.PassNGuard.My.Resources.Resources.ic_box_min_black
        Me.btnMinimize.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMinimize.Location = New System.Drawing.Point(377, 0)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(38, 29)
        Me.btnMinimize.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.btnMinimize, "Minimize")
        Me.btnMinimize.UseVisualStyleBackColor = False
        '
        'btnMaximize
        '
        Me.btnMaximize.BackColor = System.Drawing.Color.Transparent
        Me.btnMaximize.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaximize.FlatAppearance.BorderSize = 0
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMaximize.ForeColor = System.Drawing.Color.White
        Me.btnMaximize.Image = Global.PassNGuard.My.Resources.Resources.ic_box_max_black
        Me.btnMaximize.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMaximize.Location = New System.Drawing.Point(339, 0)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(38, 29)
        Me.btnMaximize.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.btnMaximize, "Maximize")
        Me.btnMaximize.UseVisualStyleBackColor = False
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.BackColor = System.Drawing.Color.Transparent
        Me.btnDefaultLocation.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnDefaultLocation.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDefaultLocation.FlatAppearance.BorderSize = 0
        Me.btnDefaultLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultLocation.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDefaultLocation.ForeColor = System.Drawing.Color.White
        Me.btnDefaultLocation.Image = Global.PassNGuard.My.Resources.Resources.ic_popout_black
        Me.btnDefaultLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDefaultLocation.Location = New System.Drawing.Point(452, 0)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(37, 29)
        Me.btnDefaultLocation.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.btnDefaultLocation, "Set default location")
        Me.btnDefaultLocation.UseVisualStyleBackColor = False
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgTitleIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgTitleIcon.Image = CType(resources.GetObject("imgTitleIcon.Image"), System.Drawing.Image)
        Me.imgTitleIcon.Location = New System.Drawing.Point(0, 0)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.Size = New System.Drawing.Size(0, 29)
        Me.imgTitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgTitleIcon.TabIndex = 46
        Me.imgTitleIcon.TabStop = False
        '
        'BorderTM
        '
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Image = Global.PassNGuard.My.Resources.Resources.border_top
        Me.BorderTM.Location = New System.Drawing.Point(5, 0)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(510, 1)
        Me.BorderTM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderTM.TabIndex = 58
        Me.BorderTM.TabStop = False
        '
        'BorderBM
        '
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Image = Global.PassNGuard.My.Resources.Resources.border_bottom
        Me.BorderBM.Location = New System.Drawing.Point(5, 296)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(510, 4)
        Me.BorderBM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderBM.TabIndex = 60
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Location = New System.Drawing.Point(5, 1)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(1, 295)
        Me.BorderLM.TabIndex = 62
        '
        'CaptionL
        '
        Me.CaptionL.BackColor = System.Drawing.Color.Transparent
        Me.CaptionL.Location = New System.Drawing.Point(3, 8)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(379, 88)
        Me.CaptionL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.CaptionL.TabIndex = 63
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderBL.Image = Global.PassNGuard.My.Resources.Resources.border_left_bottom
        Me.BorderBL.Location = New System.Drawing.Point(0, 296)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(5, 4)
        Me.BorderBL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderBL.TabIndex = 54
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderTL.Image = Global.PassNGuard.My.Resources.Resources.border_left_top
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(5, 1)
        Me.BorderTL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderTL.TabIndex = 64
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Location = New System.Drawing.Point(499, 1)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(1, 295)
        Me.BorderRM.TabIndex = 59
        '
        'BorderBR
        '
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderBR.Image = Global.PassNGuard.My.Resources.Resources.border_right_bottom
        Me.BorderBR.Location = New System.Drawing.Point(500, 296)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(5, 4)
        Me.BorderBR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderBR.TabIndex = 57
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.BackColor = System.Drawing.Color.Transparent
        Me.CaptionR.Location = New System.Drawing.Point(325, 69)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(40, 91)
        Me.CaptionR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.CaptionR.TabIndex = 66
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderTR.Image = Global.PassNGuard.My.Resources.Resources.border_right_top
        Me.BorderTR.Location = New System.Drawing.Point(500, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(5, 1)
        Me.BorderTR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BorderTR.TabIndex = 56
        Me.BorderTR.TabStop = False
        '
        'btnPayPal
        '
        Me.btnPayPal.BackColor = System.Drawing.Color.Transparent
        Me.btnPayPal.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnPayPal.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPayPal.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPayPal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPayPal.ForeColor = System.Drawing.Color.White
        Me.btnPayPal.Image = Global.PassNGuard.My.Resources.Resources.ic_16_paypal_black
        Me.btnPayPal.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPayPal.Location = New System.Drawing.Point(202, 240)
        Me.btnPayPal.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnPayPal.Name = "btnPayPal"
        Me.btnPayPal.Padding = New System.Windows.Forms.Padding(0, 0, 8, 0)
        Me.btnPayPal.Size = New System.Drawing.Size(96, 36)
        Me.btnPayPal.TabIndex = 29
        Me.btnPayPal.Text = "  PayPal"
        Me.btnPayPal.UseVisualStyleBackColor = False
        '
        'frmDonate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(508, 303)
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.BorderRM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderTR)
        Me.Controls.Add(Me.BorderBR)
        Me.Controls.Add(Me.BorderTL)
        Me.Controls.Add(Me.BorderBL)
        Me.Controls.Add(Me.CaptionL)
        Me.Controls.Add(Me.CaptionR)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDonate"
        Me.Opacity = 0.0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Donate"
        Me.CaptionContextMenu.ResumeLayout(False)
        Me.MainContainer.ResumeLayout(False)
        Me.MainContainer.PerformLayout()
        Me.CaptionM.ResumeLayout(False)
        Me.CaptionM.PerformLayout()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtBitcoinAddress As TextBox
    Friend WithEvents Label1 As Label
    Private WithEvents CaptionContextMenu As ContextMenuStrip
    Private ResetToolStripMenuItem As ToolStripMenuItem
    Private ToggleMenubarToolStripMenuItem As ToolStripMenuItem
    Private BackgroundColorToolStripMenuItem As ToolStripMenuItem
    Private CustomizeToolStripMenuItem As ToolStripMenuItem
    Private ToolStripSeparator2 As ToolStripSeparator
    Private ClearToolbarToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents btnCopyBitcoin As Button
    Private ToolTip1 As ToolTip
    Friend WithEvents lnkBitcoin As LinkLabel
    Friend WithEvents lnkBitcoinGetStarted As LinkLabel
    Friend WithEvents MainContainer As Panel
    Friend WithEvents Label2 As Label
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
    Friend WithEvents btnPayPal As Button
End Class
