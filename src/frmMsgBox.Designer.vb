<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMsgBox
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
        Me.FormToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.CaptionContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RestoreContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MinimizeContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MaximizeContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DefaultLocationContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SeparatorToolStripMenuItem = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.lblIcon = New System.Windows.Forms.Label()
        Me.lblBody = New System.Windows.Forms.TextBox()
        Me.btn1 = New System.Windows.Forms.Button()
        Me.btn2 = New System.Windows.Forms.Button()
        Me.btn3 = New System.Windows.Forms.Button()
        Me.CaptionContextMenu.SuspendLayout()
        Me.BorderLM.SuspendLayout()
        Me.BorderRM.SuspendLayout()
        Me.CaptionM.SuspendLayout()
        Me.MainContainer.SuspendLayout()
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FormToolTip
        '
        '
        'CaptionContextMenu
        '
        Me.CaptionContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RestoreContextMenuItem, Me.MinimizeContextMenuItem, Me.MaximizeContextMenuItem, Me.DefaultLocationContextMenuItem, Me.SeparatorToolStripMenuItem, Me.ExitContextMenuItem})
        Me.CaptionContextMenu.Name = "CaptionContextMenu"
        '
        'RestoreContextMenuItem
        '
        Me.RestoreContextMenuItem.Text = "Restore"
        Me.RestoreContextMenuItem.Name = "RestoreContextMenuItem"
        '
        'MinimizeContextMenuItem
        '
        Me.MinimizeContextMenuItem.Text = "Minimize"
        Me.MinimizeContextMenuItem.Name = "MinimizeContextMenuItem"
        AddHandler Me.MinimizeContextMenuItem.Click, AddressOf Me.MinimizeContextMenuItem_click
        '
        'MaximizeContextMenuItem
        '
        Me.MaximizeContextMenuItem.Text = "Maximize"
        Me.MaximizeContextMenuItem.Name = "MaximizeContextMenuItem"
        AddHandler Me.MaximizeContextMenuItem.Click, AddressOf Me.MaximizeContextMenuItem_click
        '
        'DefaultLocationContextMenuItem
        '
        Me.DefaultLocationContextMenuItem.Text = "Default location"
        Me.DefaultLocationContextMenuItem.Name = "DefaultLocationContextMenuItem"
        '
        'SeparatorToolStripMenuItem
        '
        Me.SeparatorToolStripMenuItem.Name = "SeparatorToolStripMenuItem"
        '
        'ExitContextMenuItem
        '
        Me.ExitContextMenuItem.Text = "Close"
        Me.ExitContextMenuItem.Name = "ExitContextMenuItem"
        AddHandler Me.ExitContextMenuItem.Click, AddressOf Me.ExitContextMenuItem_click
        '
        'BorderTM
        '
        Me.BorderTM.Dock = System.Windows.Forms.DockStyle.Top
        Me.BorderTM.Size = New System.Drawing.Size(420, 1)
        Me.BorderTM.Name = "BorderTM"
        '
        'BorderBM
        '
        Me.BorderBM.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BorderBM.Size = New System.Drawing.Size(420, 1)
        Me.BorderBM.Name = "BorderBM"
        '
        'BorderLM
        '
        Me.BorderLM.Controls.Add(Me.CaptionL)
        Me.BorderLM.Controls.Add(Me.BorderBL)
        Me.BorderLM.Controls.Add(Me.BorderTL)
        Me.BorderLM.Dock = System.Windows.Forms.DockStyle.Left
        Me.BorderLM.Size = New System.Drawing.Size(4, 220)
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
        Me.BorderRM.Size = New System.Drawing.Size(4, 220)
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
        Me.CaptionM.Size = New System.Drawing.Size(420, 28)
        Me.CaptionM.ContextMenuStrip = Me.CaptionContextMenu
        Me.CaptionM.Name = "CaptionM"
        '
        'lblTitle
        '
        Me.lblTitle.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTitle.Text = "Message"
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
        Me.MainContainer.Controls.Add(Me.lblBody)
        Me.MainContainer.Controls.Add(Me.btn1)
        Me.MainContainer.Controls.Add(Me.btn2)
        Me.MainContainer.Controls.Add(Me.btn3)
        Me.MainContainer.Controls.Add(Me.lblIcon)
        Me.MainContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainContainer.Name = "MainContainer"
        '
        'lblIcon
        '
        Me.lblIcon.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblIcon.Size = New System.Drawing.Size(48, 220)
        Me.lblIcon.Name = "lblIcon"
        '
        'lblBody
        '
        Me.lblBody.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBody.Multiline = True
        Me.lblBody.ReadOnly = True
        Me.lblBody.Location = New System.Drawing.Point(56, 12)
        Me.lblBody.Size = New System.Drawing.Size(340, 110)
        Me.lblBody.Name = "lblBody"
        '
        'btn1
        '
        Me.btn1.Location = New System.Drawing.Point(150, 140)
        Me.btn1.Size = New System.Drawing.Size(75, 25)
        Me.btn1.Text = "Yes"
        Me.btn1.Name = "btn1"
        '
        'btn2
        '
        Me.btn2.Location = New System.Drawing.Point(232, 140)
        Me.btn2.Size = New System.Drawing.Size(75, 25)
        Me.btn2.Text = "No"
        Me.btn2.Name = "btn2"
        '
        'btn3
        '
        Me.btn3.Location = New System.Drawing.Point(314, 140)
        Me.btn3.Size = New System.Drawing.Size(75, 25)
        Me.btn3.Text = "Cancel"
        Me.btn3.Name = "btn3"
        '
        'frmMsgBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 220)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmMsgBox"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Message"
        Me.Controls.Add(Me.MainContainer)
        Me.Controls.Add(Me.CaptionM)
        Me.Controls.Add(Me.BorderTM)
        Me.Controls.Add(Me.BorderBM)
        Me.Controls.Add(Me.BorderLM)
        Me.Controls.Add(Me.BorderRM)
        Me.CaptionContextMenu.ResumeLayout(False)
        Me.BorderLM.ResumeLayout(False)
        Me.BorderRM.ResumeLayout(False)
        Me.CaptionM.ResumeLayout(False)
        Me.MainContainer.ResumeLayout(False)
        CType(Me.BorderTM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CaptionR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderBR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BorderTR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgTitleIcon, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents btn2 As Button
    Friend WithEvents btn1 As Button
    Friend WithEvents btn3 As Button
End Class
