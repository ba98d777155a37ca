<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdit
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
        Me.mnuDefaultLocation = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMinimize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMaximize = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuRandomPosition = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnCopyURL = New System.Windows.Forms.Button()
        Me.txtMemo = New System.Windows.Forms.TextBox()
        Me.btnCopyPass = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.txtUser = New System.Windows.Forms.TextBox()
        Me.btnCopyTitle = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnBrowseURL = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.btnCopyMemo = New System.Windows.Forms.Button()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnCopyUser = New System.Windows.Forms.Button()
        Me.txtPass = New System.Windows.Forms.TextBox()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnDown = New System.Windows.Forms.Button()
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
        Me.btnShowMemo = New System.Windows.Forms.Button()
        Me.btnShowPass = New System.Windows.Forms.Button()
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
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 1
        Me.ToolTip1.AutoPopDelay = 5000
        Me.ToolTip1.InitialDelay = 1
        Me.ToolTip1.ReshowDelay = 0
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDefaultLocation, Me.mnuMinimize, Me.mnuMaximize, Me.mnuClose, Me.mnuSeparator, Me.mnuRandomPosition})
        Me.CaptionContextMenu.Name = "CaptionContextMenu"
        Me.CaptionContextMenu.Size = New System.Drawing.Size(160, 120)
        '
        'mnuDefaultLocation
        '
        Me.mnuDefaultLocation.Name = "mnuDefaultLocation"
        Me.mnuDefaultLocation.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuDefaultLocation.Size = New System.Drawing.Size(159, 22)
        Me.mnuDefaultLocation.Text = "&Generate"
        '
        'mnuMinimize
        '
        Me.mnuMinimize.Name = "mnuMinimize"
        Me.mnuMinimize.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.mnuMinimize.Size = New System.Drawing.Size(159, 22)
        Me.mnuMinimize.Text = "&Copy"
        '
        'mnuMaximize
        '
        Me.mnuMaximize.Name = "mnuMaximize"
        Me.mnuMaximize.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.mnuMaximize.Size = New System.Drawing.Size(159, 22)
        Me.mnuMaximize.Text = "&Paste"
        '
        'mnuClose
        '
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Size = New System.Drawing.Size(159, 22)
        Me.mnuClose.Text = "Clea&r"
        '
        'mnuSeparator
        '
        Me.mnuSeparator.Name = "mnuSeparator"
        Me.mnuSeparator.Size = New System.Drawing.Size(156, 6)
        '
        'mnuRandomPosition
        '
        Me.mnuRandomPosition.Name = "mnuRandomPosition"
        Me.mnuRandomPosition.Size = New System.Drawing.Size(159, 22)
        Me.mnuRandomPosition.Text = "&Set random position"
        '
        'btnCopyURL
        '
        Me.btnCopyURL.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnCopyURL.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Copy_16x
        Me.btnCopyURL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyURL.Location = New System.Drawing.Point(221, 129)
        Me.btnCopyURL.Name = "btnCopyURL"
        Me.btnCopyURL.Size = New System.Drawing.Size(65, 23)
        Me.btnCopyURL.TabIndex = 8
        Me.btnCopyURL.TabStop = False
        Me.btnCopyURL.Text = "Copy"
        Me.btnCopyURL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopyURL.UseVisualStyleBackColor = True
        '
        'txtMemo
        '
        Me.txtMemo.AcceptsReturn = True
        Me.txtMemo.AcceptsTab = True
        Me.txtMemo.ContextMenuStrip = Me.CaptionContextMenu
        Me.txtMemo.Location = New System.Drawing.Point(73, 158)
        Me.txtMemo.Multiline = True
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMemo.Size = New System.Drawing.Size(141, 151)
        Me.txtMemo.TabIndex = 10
        '
        'btnCopyPass
        '
        Me.btnCopyPass.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnCopyPass.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Copy_16x
        Me.btnCopyPass.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyPass.Location = New System.Drawing.Point(221, 100)
        Me.btnCopyPass.Name = "btnCopyPass"
        Me.btnCopyPass.Size = New System.Drawing.Size(65, 23)
        Me.btnCopyPass.TabIndex = 7
        Me.btnCopyPass.TabStop = False
        Me.btnCopyPass.Text = "Copy"
        Me.btnCopyPass.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopyPass.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(138, 315)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'txtUser
        '
        Me.txtUser.ContextMenuStrip = Me.CaptionContextMenu
        Me.txtUser.Location = New System.Drawing.Point(73, 71)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtUser.Size = New System.Drawing.Size(141, 20)
        Me.txtUser.TabIndex = 3
        '
        'btnCopyTitle
        '
        Me.btnCopyTitle.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnCopyTitle.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Copy_16x
        Me.btnCopyTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyTitle.Location = New System.Drawing.Point(221, 42)
        Me.btnCopyTitle.Name = "btnCopyTitle"
        Me.btnCopyTitle.Size = New System.Drawing.Size(65, 23)
        Me.btnCopyTitle.TabIndex = 5
        Me.btnCopyTitle.TabStop = False
        Me.btnCopyTitle.Text = "Copy"
        Me.btnCopyTitle.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopyTitle.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(32, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "User:"
        '
        'btnBrowseURL
        '
        Me.btnBrowseURL.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnBrowseURL.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Web_16x1
        Me.btnBrowseURL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBrowseURL.Location = New System.Drawing.Point(140, 129)
        Me.btnBrowseURL.Name = "btnBrowseURL"
        Me.btnBrowseURL.Size = New System.Drawing.Size(75, 23)
        Me.btnBrowseURL.TabIndex = 6
        Me.btnBrowseURL.TabStop = False
        Me.btnBrowseURL.Text = "Browse"
        Me.btnBrowseURL.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBrowseURL.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(26, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Memo:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Website:"
        '
        'btnCopyMemo
        '
        Me.btnCopyMemo.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnCopyMemo.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Copy_16x
        Me.btnCopyMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyMemo.Location = New System.Drawing.Point(221, 158)
        Me.btnCopyMemo.Name = "btnCopyMemo"
        Me.btnCopyMemo.Size = New System.Drawing.Size(65, 23)
        Me.btnCopyMemo.TabIndex = 11
        Me.btnCopyMemo.Text = "Copy"
        Me.btnCopyMemo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopyMemo.UseVisualStyleBackColor = True
        '
        'txtTitle
        '
        Me.txtTitle.ContextMenuStrip = Me.CaptionContextMenu
        Me.txtTitle.Location = New System.Drawing.Point(73, 13)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtTitle.Size = New System.Drawing.Size(141, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(34, 103)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Pass:"
        '
        'btnCopyUser
        '
        Me.btnCopyUser.ContextMenuStrip = Me.CaptionContextMenu
        Me.btnCopyUser.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Copy_16x
        Me.btnCopyUser.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyUser.Location = New System.Drawing.Point(221, 71)
        Me.btnCopyUser.Name = "btnCopyUser"
        Me.btnCopyUser.Size = New System.Drawing.Size(65, 23)
        Me.btnCopyUser.TabIndex = 6
        Me.btnCopyUser.TabStop = False
        Me.btnCopyUser.Text = "Copy"
        Me.btnCopyUser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCopyUser.UseVisualStyleBackColor = True
        '
        'txtPass
        '
        Me.txtPass.ContextMenuStrip = Me.CaptionContextMenu
        Me.txtPass.Location = New System.Drawing.Point(73, 100)
        Me.txtPass.Name = "txtPass"
        Me.txtPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPass.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPass.Size = New System.Drawing.Size(141, 20)
        Me.txtPass.TabIndex = 1
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.MoveUp_7x5
        Me.btnUp.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUp.Location = New System.Drawing.Point(203, 315)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(41, 23)
        Me.btnUp.TabIndex = 14
        Me.btnUp.Text = "   "
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'txtURL
        '
        Me.txtURL.ContextMenuStrip = Me.CaptionContextMenu
        Me.txtURL.Location = New System.Drawing.Point(73, 131)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtURL.Size = New System.Drawing.Size(61, 20)
        Me.txtURL.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Account:"
        '
        'btnDown
        '
        Me.btnDown.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Open_6x
        Me.btnDown.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDown.Location = New System.Drawing.Point(203, 315)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(41, 23)
        Me.btnDown.TabIndex = 14
        Me.btnDown.Text = "   "
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'MainContainer
        '
        Me.MainContainer.BackColor = System.Drawing.SystemColors.Control
        Me.MainContainer.Controls.Add(Me.CaptionM)
        Me.MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainContainer.Location = New System.Drawing.Point(0, 0)
        Me.MainContainer.Name = "MainContainer"
        Me.MainContainer.Size = New System.Drawing.Size(600, 350)
        Me.MainContainer.TabIndex = 14
        '
        'CaptionM
        '
        Me.CaptionM.BackColor = System.Drawing.Color.White
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.btnDefaultLocation)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Location = New System.Drawing.Point(0, 0)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(600, 32)
        Me.CaptionM.TabIndex = 1
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Location = New System.Drawing.Point(32, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Padding = New System.Windows.Forms.Padding(8, 0, 0, 0)
        Me.lblTitle.Size = New System.Drawing.Size(416, 32)
        Me.lblTitle.TabIndex = 4
        Me.lblTitle.Text = "Label1"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Brown
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Red
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Function_6x
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnClose.Location = New System.Drawing.Point(540, 0)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(60, 32)
        Me.btnClose.TabIndex = 3
        Me.btnClose.TabStop = False
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnMinimize
        '
        Me.btnMinimize.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnMinimize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnMinimize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Minus_6x
        Me.btnMinimize.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMinimize.Location = New System.Drawing.Point(480, 0)
        Me.btnMinimize.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(60, 32)
        Me.btnMinimize.TabIndex = 0
        Me.btnMinimize.TabStop = False
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnMaximize
        '
        Me.btnMaximize.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnMaximize.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnMaximize.FlatAppearance.BorderSize = 0
        Me.btnMaximize.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Silver
        Me.btnMaximize.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.CheckBox_6x
        Me.btnMaximize.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnMaximize.Location = New System.Drawing.Point(420, 0)
        Me.btnMaximize.Margin = New System.Windows.Forms.Padding(0)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(60, 32)
        Me.btnMaximize.TabIndex = 1
        Me.btnMaximize.TabStop = False
        Me.btnMaximize.UseVisualStyleBackColor = True
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.btnDefaultLocation.Dock = System.Windows.Forms.DockStyle.Right
        Me.btnDefaultLocation.FlatAppearance.BorderSize = 0
        Me.btnDefaultLocation.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Gray
        Me.btnDefaultLocation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnDefaultLocation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDefaultLocation.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Adorner_6x
        Me.btnDefaultLocation.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDefaultLocation.Location = New System.Drawing.Point(360, 0)
        Me.btnDefaultLocation.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(60, 32)
        Me.btnDefaultLocation.TabIndex = 2
        Me.btnDefaultLocation.TabStop = False
        Me.btnDefaultLocation.UseVisualStyleBackColor = True
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.BackColor = System.Drawing.Color.Transparent
        Me.imgTitleIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.imgTitleIcon.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Key_24x
        Me.imgTitleIcon.Location = New System.Drawing.Point(0, 0)
        Me.imgTitleIcon.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.Size = New System.Drawing.Size(32, 32)
        Me.imgTitleIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.imgTitleIcon.TabIndex = 1
        Me.imgTitleIcon.TabStop = False
        '
        'BorderTM
        '
        Me.BorderTM.BackColor = System.Drawing.Color.Transparent
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Location = New System.Drawing.Point(7, 0)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(586, 6)
        Me.BorderTM.TabIndex = 0
        Me.BorderTM.TabStop = False
        '
        'BorderBM
        '
        Me.BorderBM.BackColor = System.Drawing.Color.Transparent
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Location = New System.Drawing.Point(7, 344)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(586, 6)
        Me.BorderBM.TabIndex = 3
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.BackColor = System.Drawing.Color.Transparent
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Location = New System.Drawing.Point(0, 0)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(7, 350)
        Me.BorderLM.TabIndex = 4
        '
        'CaptionL
        '
        Me.CaptionL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionL.Location = New System.Drawing.Point(0, 6)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(7, 338)
        Me.CaptionL.TabIndex = 1
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.BackColor = System.Drawing.Color.Transparent
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBL.Location = New System.Drawing.Point(0, 344)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(7, 6)
        Me.BorderBL.TabIndex = 2
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.BackColor = System.Drawing.Color.Transparent
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(7, 6)
        Me.BorderTL.TabIndex = 0
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.BackColor = System.Drawing.Color.Transparent
        Me.BorderRM.Controls.Add(Me.BorderBR)
        Me.BorderRM.Controls.Add(Me.CaptionR)
        Me.BorderRM.Controls.Add(Me.BorderTR)
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Location = New System.Drawing.Point(593, 0)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(7, 350)
        Me.BorderRM.TabIndex = 4
        '
        'BorderBR
        '
        Me.BorderBR.BackColor = System.Drawing.Color.Transparent
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBR.Location = New System.Drawing.Point(0, 344)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(7, 6)
        Me.BorderBR.TabIndex = 2
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CaptionR.Location = New System.Drawing.Point(0, 6)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(7, 338)
        Me.CaptionR.TabIndex = 1
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.BackColor = System.Drawing.Color.Transparent
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTR.Location = New System.Drawing.Point(0, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(7, 6)
        Me.BorderTR.TabIndex = 0
        Me.BorderTR.TabStop = False
        '
        'btnShowMemo
        '
        Me.btnShowMemo.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Show_6x
        Me.btnShowMemo.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowMemo.Location = New System.Drawing.Point(50, 158)
        Me.btnShowMemo.Name = "btnShowMemo"
        Me.btnShowMemo.Size = New System.Drawing.Size(17, 23)
        Me.btnShowMemo.TabIndex = 12
        Me.btnShowMemo.TabStop = False
        Me.btnShowMemo.UseVisualStyleBackColor = True
        '
        'btnShowPass
        '
        Me.btnShowPass.Image = Global.PassNGuard.My.Resources.PassNGuard_Resources.Show_6x
        Me.btnShowPass.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnShowPass.Location = New System.Drawing.Point(50, 100)
        Me.btnShowPass.Name = "btnShowPass"
        Me.btnShowPass.Size = New System.Drawing.Size(17, 23)
        Me.btnShowPass.TabIndex = 2
        Me.btnShowPass.TabStop = False
        Me.btnShowPass.UseVisualStyleBackColor = True
        '
        'frmEdit
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 350)
        Me.Controls.Add(Me.btnShowPass)
        Me.Controls.Add(Me.btnShowMemo)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.BorderRM)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.txtPass)
        Me.Controls.Add(Me.btnCopyPass)
        Me.Controls.Add(Me.btnCopyUser)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtTitle)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.btnCopyMemo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnBrowseURL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCopyTitle)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtMemo)
        Me.Controls.Add(Me.btnCopyURL)
        Me.Controls.Add(Me.MainContainer)
        Me.KeyPreview = True
        Me.Name = "frmEdit"
        Me.Text = "Passwords"
        Me.CaptionContextMenu.ResumeLayout(False)
        Me.MainContainer.ResumeLayout(False)
        Me.CaptionM.ResumeLayout(False)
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
        Me.PerformLayout()

    End Sub

    Private WithEvents CaptionContextMenu As ContextMenuStrip
    Private mnuDefaultLocation As ToolStripMenuItem
    Private mnuMinimize As ToolStripMenuItem
    Private mnuMaximize As ToolStripMenuItem
    Private mnuClose As ToolStripMenuItem
    Private mnuSeparator As ToolStripSeparator
    Private mnuRandomPosition As ToolStripMenuItem
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents btnCopyURL As Button
    Friend WithEvents txtMemo As TextBox
    Friend WithEvents btnCopyPass As Button
    Friend WithEvents btnOK As Button
    Friend WithEvents txtUser As TextBox
    Friend WithEvents btnCopyTitle As Button
    Friend WithEvents Label3 As Label
    Friend WithEvents btnBrowseURL As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents btnCopyMemo As Button
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents btnCopyUser As Button
    Friend WithEvents txtPass As TextBox
    Friend WithEvents btnUp As Button
    Friend WithEvents txtURL As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents btnDown As Button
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
    Friend WithEvents btnShowMemo As Button
    Friend WithEvents btnShowPass As Button
End Class
