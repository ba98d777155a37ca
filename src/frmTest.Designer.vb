<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTest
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
        Me.PanelAdvancedFind = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtFindMemo = New System.Windows.Forms.TextBox()
        Me.txtFindTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFindUsername = New System.Windows.Forms.TextBox()
        Me.txtFindURL = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.BorderBM = New System.Windows.Forms.PictureBox()
        Me.BorderLM = New System.Windows.Forms.Panel()
        Me.CaptionL = New System.Windows.Forms.PictureBox()
        Me.BorderBL = New System.Windows.Forms.PictureBox()
        Me.BorderTL = New System.Windows.Forms.PictureBox()
        Me.BorderRM = New System.Windows.Forms.Panel()
        Me.BorderBR = New System.Windows.Forms.PictureBox()
        Me.CaptionR = New System.Windows.Forms.PictureBox()
        Me.BorderTR = New System.Windows.Forms.PictureBox()
        Me.BorderTM = New System.Windows.Forms.PictureBox()
        Me.imgTitleIcon = New System.Windows.Forms.PictureBox()
        Me.btnDefaultLocation = New System.Windows.Forms.Button()
        Me.btnMaximize = New System.Windows.Forms.Button()
        Me.btnMinimize = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.CaptionM = New System.Windows.Forms.Panel()
        Me.PanelAdvancedFind.SuspendLayout()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BorderLM.SuspendLayout()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BorderRM.SuspendLayout()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CaptionM.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelAdvancedFind
        '
        Me.PanelAdvancedFind.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelAdvancedFind.Controls.Add(Me.Label4)
        Me.PanelAdvancedFind.Controls.Add(Me.Label3)
        Me.PanelAdvancedFind.Controls.Add(Me.txtFindMemo)
        Me.PanelAdvancedFind.Controls.Add(Me.txtFindTitle)
        Me.PanelAdvancedFind.Controls.Add(Me.Label2)
        Me.PanelAdvancedFind.Controls.Add(Me.txtFindUsername)
        Me.PanelAdvancedFind.Controls.Add(Me.txtFindURL)
        Me.PanelAdvancedFind.Controls.Add(Me.Label1)
        Me.PanelAdvancedFind.Controls.Add(Me.CheckBox1)
        Me.PanelAdvancedFind.Location = New System.Drawing.Point(284, 11)
        Me.PanelAdvancedFind.Name = "PanelAdvancedFind"
        Me.PanelAdvancedFind.Size = New System.Drawing.Size(286, 664)
        Me.PanelAdvancedFind.TabIndex = 342
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(36, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Memo"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(7, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(27, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Title"
        '
        'txtFindMemo
        '
        Me.txtFindMemo.Location = New System.Drawing.Point(61, 96)
        Me.txtFindMemo.Name = "txtFindMemo"
        Me.txtFindMemo.Size = New System.Drawing.Size(223, 20)
        Me.txtFindMemo.TabIndex = 4
        '
        'txtFindTitle
        '
        Me.txtFindTitle.Location = New System.Drawing.Point(61, 70)
        Me.txtFindTitle.Name = "txtFindTitle"
        Me.txtFindTitle.Size = New System.Drawing.Size(223, 20)
        Me.txtFindTitle.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Username"
        '
        'txtFindUsername
        '
        Me.txtFindUsername.Location = New System.Drawing.Point(61, 44)
        Me.txtFindUsername.Name = "txtFindUsername"
        Me.txtFindUsername.Size = New System.Drawing.Size(223, 20)
        Me.txtFindUsername.TabIndex = 1
        '
        'txtFindURL
        '
        Me.txtFindURL.Location = New System.Drawing.Point(61, 18)
        Me.txtFindURL.Name = "txtFindURL"
        Me.txtFindURL.Size = New System.Drawing.Size(223, 20)
        Me.txtFindURL.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "URL/"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(195, 242)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 0
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'BorderBM
        '
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Location = New System.Drawing.Point(0, 711)
        Me.BorderBM.Name = "BorderBM"
        Me.BorderBM.Size = New System.Drawing.Size(579, 9)
        Me.BorderBM.TabIndex = 342
        Me.BorderBM.TabStop = False
        '
        'BorderLM
        '
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Location = New System.Drawing.Point(0, 0)
        Me.BorderLM.Name = "BorderLM"
        Me.BorderLM.Size = New System.Drawing.Size(15, 720)
        Me.BorderLM.TabIndex = 339
        '
        'CaptionL
        '
        Me.CaptionL.Dock = System.Windows.Forms.DockStyle.Left
        Me.CaptionL.Location = New System.Drawing.Point(0, 38)
        Me.CaptionL.Name = "CaptionL"
        Me.CaptionL.Size = New System.Drawing.Size(15, 673)
        Me.CaptionL.TabIndex = 2
        Me.CaptionL.TabStop = False
        '
        'BorderBL
        '
        Me.BorderBL.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBL.Location = New System.Drawing.Point(0, 711)
        Me.BorderBL.Name = "BorderBL"
        Me.BorderBL.Size = New System.Drawing.Size(15, 9)
        Me.BorderBL.TabIndex = 0
        Me.BorderBL.TabStop = False
        '
        'BorderTL
        '
        Me.BorderTL.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTL.Location = New System.Drawing.Point(0, 0)
        Me.BorderTL.Name = "BorderTL"
        Me.BorderTL.Size = New System.Drawing.Size(15, 38)
        Me.BorderTL.TabIndex = 0
        Me.BorderTL.TabStop = False
        '
        'BorderRM
        '
        Me.BorderRM.Controls.Add(Me.BorderBR)
        Me.BorderRM.Controls.Add(Me.CaptionR)
        Me.BorderRM.Controls.Add(Me.BorderTR)
        Me.BorderRM.Dock = System.Windows.Forms.DockStyle.Right
        Me.BorderRM.Location = New System.Drawing.Point(564, 0)
        Me.BorderRM.Name = "BorderRM"
        Me.BorderRM.Size = New System.Drawing.Size(15, 720)
        Me.BorderRM.TabIndex = 338
        '
        'BorderBR
        '
        Me.BorderBR.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBR.Location = New System.Drawing.Point(0, 711)
        Me.BorderBR.Name = "BorderBR"
        Me.BorderBR.Size = New System.Drawing.Size(15, 9)
        Me.BorderBR.TabIndex = 2
        Me.BorderBR.TabStop = False
        '
        'CaptionR
        '
        Me.CaptionR.Dock = System.Windows.Forms.DockStyle.Right
        Me.CaptionR.Location = New System.Drawing.Point(0, 38)
        Me.CaptionR.Name = "CaptionR"
        Me.CaptionR.Size = New System.Drawing.Size(15, 673)
        Me.CaptionR.TabIndex = 2
        Me.CaptionR.TabStop = False
        '
        'BorderTR
        '
        Me.BorderTR.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTR.Location = New System.Drawing.Point(0, 0)
        Me.BorderTR.Name = "BorderTR"
        Me.BorderTR.Size = New System.Drawing.Size(15, 38)
        Me.BorderTR.TabIndex = 0
        Me.BorderTR.TabStop = False
        '
        'BorderTM
        '
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Location = New System.Drawing.Point(0, 0)
        Me.BorderTM.Name = "BorderTM"
        Me.BorderTM.Size = New System.Drawing.Size(579, 9)
        Me.BorderTM.TabIndex = 0
        Me.BorderTM.TabStop = False
        '
        'imgTitleIcon
        '
        Me.imgTitleIcon.AllowDrop = True
        Me.imgTitleIcon.Image = Global.PassNGuard.My.Resources.Resources.hammer_16
        Me.imgTitleIcon.InitialImage = Nothing
        Me.imgTitleIcon.Location = New System.Drawing.Point(7, 17)
        Me.imgTitleIcon.Name = "imgTitleIcon"
        Me.imgTitleIcon.Size = New System.Drawing.Size(16, 16)
        Me.imgTitleIcon.TabIndex = 14
        Me.imgTitleIcon.TabStop = False
        '
        'btnDefaultLocation
        '
        Me.btnDefaultLocation.Location = New System.Drawing.Point(394, 699)
        Me.btnDefaultLocation.Name = "btnDefaultLocation"
        Me.btnDefaultLocation.Size = New System.Drawing.Size(122, 23)
        Me.btnDefaultLocation.TabIndex = 5
        Me.btnDefaultLocation.Text = "Select For Me!!"
        Me.btnDefaultLocation.UseVisualStyleBackColor = True
        '
        'btnMaximize
        '
        Me.btnMaximize.FlatAppearance.BorderSize = 0
        Me.btnMaximize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMaximize.ForeColor = System.Drawing.Color.Transparent
        Me.btnMaximize.Location = New System.Drawing.Point(517, 7)
        Me.btnMaximize.Name = "btnMaximize"
        Me.btnMaximize.Size = New System.Drawing.Size(18, 23)
        Me.btnMaximize.TabIndex = 2
        Me.btnMaximize.Text = """"
        Me.btnMaximize.UseVisualStyleBackColor = True
        '
        'btnMinimize
        '
        Me.btnMinimize.FlatAppearance.BorderSize = 0
        Me.btnMinimize.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMinimize.ForeColor = System.Drawing.Color.Transparent
        Me.btnMinimize.Location = New System.Drawing.Point(497, 7)
        Me.btnMinimize.Name = "btnMinimize"
        Me.btnMinimize.Size = New System.Drawing.Size(18, 23)
        Me.btnMinimize.TabIndex = 1
        Me.btnMinimize.Text = """"
        Me.btnMinimize.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.ForeColor = System.Drawing.Color.Transparent
        Me.btnClose.Location = New System.Drawing.Point(537, 7)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(18, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "r"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 10.75!, CType(((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic) Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(26, 11)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(256, 30)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "Unique Profile"
        Me.lblTitle.UseMnemonic = False
        '
        'CaptionM
        '
        Me.CaptionM.Controls.Add(Me.btnMaximize)
        Me.CaptionM.Controls.Add(Me.lblTitle)
        Me.CaptionM.Controls.Add(Me.btnClose)
        Me.CaptionM.Controls.Add(Me.imgTitleIcon)
        Me.CaptionM.Controls.Add(Me.btnMinimize)
        Me.CaptionM.Dock = System.Windows.Forms.DockStyle.Top
        Me.CaptionM.Location = New System.Drawing.Point(15, 0)
        Me.CaptionM.Name = "CaptionM"
        Me.CaptionM.Size = New System.Drawing.Size(549, 38)
        Me.CaptionM.TabIndex = 341
        '
        'frmTest
        '
        Me.ClientSize = New System.Drawing.Size(579, 720)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.PanelAdvancedFind)
        Me.Controls.Add(Me.BorderRM)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.CaptionM)
        Me.MinimumSize = New System.Drawing.Size(579, 720)
        Me.Name = "frmTest"
        Me.PanelAdvancedFind.ResumeLayout(False)
        Me.PanelAdvancedFind.PerformLayout()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BorderLM.ResumeLayout(False)
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BorderRM.ResumeLayout(False)
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CaptionM.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelAdvancedFind As Panel
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents txtFindMemo As TextBox
    Friend WithEvents txtFindTitle As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtFindUsername As TextBox
    Friend WithEvents txtFindURL As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents BorderBM As PictureBox
    Friend WithEvents BorderLM As Panel
    Friend WithEvents CaptionL As PictureBox
    Friend WithEvents BorderBL As PictureBox
    Friend WithEvents BorderTL As PictureBox
    Friend WithEvents BorderRM As Panel
    Friend WithEvents BorderBR As PictureBox
    Friend WithEvents CaptionR As PictureBox
    Friend WithEvents BorderTR As PictureBox
    Friend WithEvents BorderTM As PictureBox
    Friend WithEvents imgTitleIcon As PictureBox
    Friend WithEvents btnDefaultLocation As Button
    Friend WithEvents btnMaximize As Button
    Friend WithEvents btnMinimize As Button
    Friend WithEvents btnClose As Button
    Friend WithEvents lblTitle As Label
    Friend WithEvents CaptionM As Panel
End Class
