''' <summary>
''' Puts SkinManager's current skin on a window's frame: the border and caption pieces, named
''' BorderTL ... BorderBR and CaptionL, CaptionM, CaptionR, and the title.
''' </summary>
Public Class SkinPool
    Private Shared ReadOnly Pieces As String() = {"BorderTL", "BorderTM", "BorderTR", "BorderLM", "BorderRM", "BorderBL", "BorderBM", "BorderBR", "CaptionL", "CaptionM", "CaptionR"}

    Public Shared Sub SwitchSkin(window As Form)
        Dim active As Boolean = Form.ActiveForm Is window
        Dim state As String = If(active, "Form_Activate_", "Form_Deactivate_")
        For Each piece In Pieces
            Dim image As Bitmap = CType(GetType(SkinManager).GetField(state & piece).GetValue(Nothing), Bitmap)
            Dim layout = GetType(SkinManager).GetField("Form_Border_" & piece & "_BackgroundImageLayout")
            For Each ctrl As Control In window.Controls.Find(piece, True)
                If TypeOf ctrl Is PictureBox Then
                    CType(ctrl, PictureBox).Image = image
                Else
                    ctrl.BackgroundImage = image
                End If
                If layout IsNot Nothing Then ctrl.BackgroundImageLayout = CType(layout.GetValue(Nothing), ImageLayout)
                If piece = "CaptionM" Then ctrl.BackgroundImageLayout = SkinManager.Title_CaptionM_BackgroundImageLayout
            Next
        Next
        window.BackColor = If(active, SkinManager.Form_BackColor_Activate, SkinManager.Form_BackColor_Deactivate)
        For Each title As Control In window.Controls.Find("lblTitle", True)
            title.Font = SkinManager.Title_Text_Font
            title.ForeColor = If(active, SkinManager.Title_Text_ForeColor_Activate, SkinManager.Title_Text_ForeColor_Deactivate)
        Next
    End Sub
End Class

''' <summary>
''' Hover and menu handlers shared by the skinned windows: a caption piece or menu item under the
''' pointer, or with its menu open, takes a lighter shade of the skin's colour.
''' </summary>
Public Class SkinEventHandlers
    Public Shared Sub MouseEnter(sender As Object, e As EventArgs)
        sender.BackColor = ControlPaint.Light(SkinManager.Form_BackColor_Activate)
    End Sub

    Public Shared Sub MouseLeave(sender As Object, e As EventArgs)
        sender.BackColor = SkinManager.Form_BackColor_Activate
    End Sub

    ''' <summary>
    ''' A menu opened.
    ''' </summary>
    Public Shared Sub DropDownOpened(sender As Object, e As EventArgs)
        MouseEnter(sender, e)
    End Sub

    ''' <summary>
    ''' A menu closed.
    ''' </summary>
    Public Shared Sub DropDownClosed(sender As Object, e As EventArgs)
        MouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' An item of a drop-down was clicked: it toggles its check mark.
    ''' </summary>
    Public Shared Sub DropDownItemClicked(sender As Object, e As ToolStripItemClickedEventArgs)
        Dim item = TryCast(e.ClickedItem, ToolStripMenuItem)
        If item IsNot Nothing Then item.Checked = Not item.Checked
    End Sub
End Class
