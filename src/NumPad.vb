''' <summary>
''' The numeric keypad shown on the login and settings windows: keys 1 to 9, then 0.
''' </summary>
Public Class NumPad
    Inherits UserControl

    Private ReadOnly Keys As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 3, .RowCount = 4}

    Public Sub New()
        For Each digit As Char In "1234567890"
            Keys.Controls.Add(New Button With {.Text = digit, .Dock = DockStyle.Fill, .FlatStyle = FlatStyle.Flat})
        Next
        For column As Integer = 1 To Keys.ColumnCount
            Keys.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100.0F / Keys.ColumnCount))
        Next
        For row As Integer = 1 To Keys.RowCount
            Keys.RowStyles.Add(New RowStyle(SizeType.Percent, 100.0F / Keys.RowCount))
        Next
        Controls.Add(Keys)
    End Sub

    ''' <summary>
    ''' Takes the current skin's colours and button image.
    ''' </summary>
    Public Sub SwichTheam()
        BackColor = SkinManager.Form_BackColor_Activate
        For Each key As Button In Keys.Controls
            key.ForeColor = SkinManager.Title_Text_ForeColor_Activate
            key.BackgroundImage = SkinManager.Form_Buttons_BackgroundImage
        Next
    End Sub
End Class
