Public Class SkinTests
    ''' <summary>
    ''' A folder with one PNG per SkinManager image field, each of its own size.
    ''' </summary>
    Private Shared Function ImageFolder() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim width As Integer = 2
        For Each field In GetType(SkinManager).GetFields().Where(Function(f) f.FieldType Is GetType(Bitmap))
            Using image As New Bitmap(width, 3)
                image.Save(Path.Combine(folder, field.Name & ".png"), Imaging.ImageFormat.Png)
            End Using
            width += 1
        Next
        Return folder
    End Function

    ''' <summary>
    ''' A skin made from a folder of images is valid, reports its version, and applying it
    ''' (by setting SkinName) fills SkinManager; SkinPool then puts it on the settings window.
    ''' </summary>
    <Fact>
    Public Sub CreatedSkinAppliesToSkinManagerAndWindows()
        Dim source As String = ImageFolder()
        Dim skin As String = source & "-skin"
        SkinManager.Create(New ISkinVersion.VersionInfo With {.Version = "2.0", .Colors = New Dictionary(Of String, Color) From {{"Form_BackColor_Activate", Color.FromArgb(10, 20, 30)}}}, source, skin)
        ProgramSettings.SkinName = skin

        Assert.True(SkinManager.IsValidSkin())
        Assert.Equal("2.0", SkinManager.SkinVersion)
        Assert.Equal(Color.FromArgb(10, 20, 30).ToArgb(), SkinManager.Form_BackColor_Activate.ToArgb())
        Using expected As Image = Image.FromFile(Path.Combine(source, "TitleButton_Small_Down.png"))
            Assert.Equal(expected.Size, SkinManager.TitleButton_Small_Down.Size)
        End Using

        Dim settings = Shown(Of frmSettings)()
        settings.RenewSkin()
        Dim expectedCorner As Bitmap = If(Form.ActiveForm Is settings, SkinManager.Form_Activate_BorderTL, SkinManager.Form_Deactivate_BorderTL)
        Assert.Same(expectedCorner, settings.BorderTL.Image)
        Assert.Equal(SkinManager.Form_BackColor_Activate.ToArgb(), settings.NumPadMain.BackColor.ToArgb())
        settings.Close()
    End Sub

    ''' <summary>
    ''' A skin missing one image of its version is not valid, and applying it changes nothing.
    ''' </summary>
    <Fact>
    Public Sub IncompleteSkinIsNotApplied()
        Dim source As String = ImageFolder()
        Dim skin As String = source & "-skin"
        SkinManager.Create(New ISkinVersion.VersionInfo With {.Version = "1.0"}, source, skin)
        File.Delete(Path.Combine(skin, "Form_Deactivate_CaptionM.png"))
        Dim before As Bitmap = SkinManager.Form_Activate_BorderTL
        ProgramSettings.SkinName = skin

        Assert.False(SkinManager.IsValidSkin())
        Assert.Equal("1.0", SkinManager.SkinVersion)
        Assert.Same(before, SkinManager.Form_Activate_BorderTL)
    End Sub
End Class
