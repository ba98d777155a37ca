' Manages skins: folders that hold a "Skin.txt" key=value file plus one PNG per image field, which
' are loaded into this class's shared fields. The skin folder comes from ProgramSettings.SkinName,
' and the "Version" entry in Skin.txt picks a handler. That handler passes its version string back
' to the shared helpers. Reflection over the public Bitmap and Color fields decides which files
' are written, checked and loaded, so a field's name is also its PNG file name or its Skin.txt
' key.
Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

Public Class SkinManager
    ''' <summary>
    ''' The handlers hold no skin data of their own. Each one only supplies its version string to
    ''' the shared CreateSkin, IsCompleteSkin and ApplySkin.
    ''' </summary>
    Private Class SkinVersionOne
        Implements ISkinVersion

        Public ReadOnly Property SkinVersion As String = "1.0" Implements ISkinVersion.SkinVersion

        Public Sub Apply() Implements ISkinVersion.Apply
            ApplySkin(SkinVersion)
        End Sub

        Public Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String) Implements ISkinVersion.Create
            CreateSkin(SkinVerInfo, SourceFolderPath, DestinationPath, SkinVersion)
        End Sub

        Public Function IsValidSkin() As Boolean Implements ISkinVersion.IsValidSkin
            Return IsCompleteSkin(SkinVersion)
        End Function
    End Class

    Private Class SkinVersionTwo
        Implements ISkinVersion

        Private Shared CachedValue As Object = ""
        Public ReadOnly Property SkinVersion As String = "2.0" Implements ISkinVersion.SkinVersion

        Public Sub Apply() Implements ISkinVersion.Apply
            ApplySkin(SkinVersion)
        End Sub

        Public Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String) Implements ISkinVersion.Create
            CreateSkin(SkinVerInfo, SourceFolderPath, DestinationPath, SkinVersion)
        End Sub

        Public Function IsValidSkin() As Boolean Implements ISkinVersion.IsValidSkin
            Return IsCompleteSkin(SkinVersion)
        End Function
    End Class

    Private Const VERSION_FILE As String = "Skin.txt"

    ''' <summary>
    ''' The handler of the skin ProgramSettings.SkinName names, or Nothing when it has no version
    ''' file.
    ''' </summary>
    Private Shared Function GetSkinVersion() As ISkinVersion
        ' A Nothing SkinName is treated as an empty folder, so the file is then looked up as a
        ' bare "Skin.txt" relative to the current directory.
        Dim versionFile As String = Path.Combine(If(ProgramSettings.SkinName, String.Empty), VERSION_FILE)
        If Not File.Exists(versionFile) Then Return Nothing
        Return ForVersion(ReadSkinFile(versionFile)("Version"))
    End Function

    ''' <summary>
    ''' Only the exact strings "1.0" and "2.0" are recognised, and any other value gives Nothing.
    ''' </summary>
    Private Shared Function ForVersion(version As String) As ISkinVersion
        Select Case version
            Case "1.0" : Return New SkinVersionOne()
            Case "2.0" : Return New SkinVersionTwo()
            Case Else : Return Nothing
        End Select
    End Function

    ''' <summary>
    ''' Version 1.0 skins hold the window frame images (Form_...); 2.0 adds the title buttons.
    ''' </summary>
    Private Shared Function SkinImages(version As String) As IEnumerable(Of Reflection.FieldInfo)
        ' This selects the Bitmap fields whose names start with "Form_" for version 1.0, and all
        ' Bitmap fields for every other version. For example, TitleButton_Close is excluded for
        ' "1.0" and included for "2.0", while Form_Buttons_BackgroundImage is included for both.
        ' ImageLayout and Font fields are never selected.
        Return GetType(SkinManager).GetFields().Where(Function(f) f.FieldType Is GetType(Bitmap) AndAlso (version <> "1.0" OrElse f.Name.StartsWith("Form_")))
    End Function

    Private Shared Function SkinColors() As IEnumerable(Of Reflection.FieldInfo)
        ' Colours are not filtered by version, so every skin version stores and loads the same
        ' Color fields.
        Return GetType(SkinManager).GetFields().Where(Function(f) f.FieldType Is GetType(Color))
    End Function

    Private Shared Function ReadSkinFile(versionFile As String) As Dictionary(Of String, String)
        ' Each line is split at its first '=' only, so "Version=2.0" gives ("Version", "2.0") and
        ' "A=b=c" gives ("A", "b=c"). Lines without '=' are dropped, and a key that appears twice
        ' makes ToDictionary throw.
        Return File.ReadAllLines(versionFile).Select(Function(line) line.Split({"="c}, 2)).Where(Function(pair) pair.Length = 2).ToDictionary(Function(pair) pair(0), Function(pair) pair(1))
    End Function

    Private Shared Sub CreateSkin(info As ISkinVersion.VersionInfo, source As String, destination As String, version As String)
        Directory.CreateDirectory(destination)
        ' The Version line comes first, and GetSkinVersion later reads it to choose the handler.
        Dim lines As New List(Of String) From {"Version=" & version}
        For Each field In SkinColors()
            Dim value As Color = CType(field.GetValue(Nothing), Color)
            ' A colour supplied in info.Colors under the field's name overrides the field's
            ' current value. All other colours are written as they stand now.
            If info.Colors IsNot Nothing AndAlso info.Colors.ContainsKey(field.Name) Then value = info.Colors(field.Name)
            lines.Add(field.Name & "=" & ColorTranslator.ToHtml(value))
        Next
        ' Skin.txt is written before any image is copied. If a copy then fails, the folder has a
        ' version file but an incomplete image set, which IsCompleteSkin reports as not valid.
        File.WriteAllLines(Path.Combine(destination, VERSION_FILE), lines)
        For Each field In SkinImages(version)
            ' Each source image must be named exactly after its field plus ".png", and an existing
            ' file at the destination is overwritten.
            File.Copy(Path.Combine(source, field.Name & ".png"), Path.Combine(destination, field.Name & ".png"), True)
        Next
    End Sub

    Private Shared Function IsCompleteSkin(version As String) As Boolean
        ' The check is true only when every image the version needs exists. It does not read
        ' Skin.txt or test the colours.
        Return SkinImages(version).All(Function(f) File.Exists(Path.Combine(ProgramSettings.SkinName, f.Name & ".png")))
    End Function

    Private Shared Sub ApplySkin(version As String)
        For Each field In SkinImages(version)
            ' The file is read into a new Bitmap inside the Using block, so the stored image does
            ' not depend on the disposed Image or on the file staying open.
            Using image As Image = Image.FromFile(Path.Combine(ProgramSettings.SkinName, field.Name & ".png"))
                field.SetValue(Nothing, New Bitmap(image))
            End Using
        Next
        Dim values As Dictionary(Of String, String) = ReadSkinFile(Path.Combine(ProgramSettings.SkinName, VERSION_FILE))
        ' Only colours named in Skin.txt are changed, and any other Color field keeps its current
        ' value.
        For Each field In SkinColors().Where(Function(f) values.ContainsKey(f.Name))
            field.SetValue(Nothing, ColorTranslator.FromHtml(values(field.Name)))
        Next
    End Sub

    ''' <summary>
    ''' Makes a skin of the version SkinVerInfo names from a folder of images.
    ''' </summary>
    Public Shared Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String)
        ' The VersionInfo's Version string picks the handler, and that string then decides which
        ' images are copied.
        ForVersion(SkinVerInfo.Version).Create(SkinVerInfo, SourceFolderPath, DestinationPath)
    End Sub

    ''' <summary>
    ''' Loads the current skin's images and colours; an incomplete skin leaves them as they are.
    ''' </summary>
    Public Shared Sub Apply()
        ' The check runs first so that an incomplete skin never loads a partial set of images into
        ' the shared fields.
        If IsValidSkin() Then GetSkinVersion().Apply()
    End Sub

    Public Shared Function IsValidSkin() As Boolean
        Dim handler As ISkinVersion = GetSkinVersion()
        Return handler IsNot Nothing AndAlso handler.IsValidSkin()
    End Function

    Public Shared ReadOnly Property SkinVersion As String
        Get
            ' The result is Nothing when there is no Skin.txt or its version is not recognised.
            Return GetSkinVersion()?.SkinVersion
        End Get
    End Property

    'Skin Component
    Public Shared Form_Activate_BorderTL, Form_Activate_BorderTM, Form_Activate_BorderTR As Bitmap
    ''' <summary>
    ''' The names of these shared fields act as the skin's file names and Skin.txt keys, so renaming
    ''' a Bitmap or Color field changes which PNG or entry it uses.
    ''' </summary>
    Public Shared Form_Activate_BorderLM, Form_Activate_BorderRM, Form_Activate_BorderBL, Form_Activate_BorderBM, Form_Activate_BorderBR As Bitmap
    Public Shared Form_Activate_CaptionL, Form_Activate_CaptionM, Form_Activate_CaptionR As Bitmap
    Public Shared Form_Deactivate_BorderTL, Form_Deactivate_BorderTM, Form_Deactivate_BorderTR As Bitmap
    Public Shared Form_Deactivate_BorderLM, Form_Deactivate_BorderRM, Form_Deactivate_BorderBL, Form_Deactivate_BorderBM, Form_Deactivate_BorderBR As Bitmap
    Public Shared Form_Deactivate_CaptionL, Form_Deactivate_CaptionM, Form_Deactivate_CaptionR As Bitmap
    Public Shared Form_BackgroundImage As Bitmap
    ''' <summary>
    ''' These defaults remain in use until ApplySkin reads a Skin.txt entry with the same name.
    ''' </summary>
    Public Shared Form_BackColor_Activate As Color = Color.FromArgb(201, 201, 201)
    Public Shared Form_BackColor_Deactivate As Color = Color.FromArgb(151, 151, 151)
    Public Shared Form_Buttons_BackgroundImage As Bitmap
    ''' <summary>
    ''' ImageLayout and Font fields are not part of any skin file and keep these values.
    ''' </summary>
    Public Shared Title_CaptionM_BackgroundImageLayout As ImageLayout = ImageLayout.Stretch
    Public Shared Title_Text_Font As Font = New Font("", 10.0F, FontStyle.Bold Or FontStyle.Italic)
    Public Shared Title_Text_ForeColor_Activate As Color = Color.FromArgb(0, 0, 0)
    Public Shared Title_Text_ForeColor_Deactivate As Color = Color.FromArgb(40, 40, 40)
    Public Shared TitleButton_Close_BackColor As Color = Color.FromArgb(255, 0, 0)
    Public Shared TitleButton_Maximize_BackColor As Color = Color.FromArgb(0, 84, 255)
    Public Shared TitleButton_Minimize_BackColor As Color = Color.FromArgb(0, 84, 255)
    Public Shared TitleButton_DefaultLocation_BackColor As Color = Color.FromArgb(255, 68, 0)

    ''' <summary>
    ''' These button images and the icons below are loaded only for version 2.0 skins, because their
    ''' names do not start with "Form_".
    ''' </summary>
    Public Shared TitleButton_Big_Activate, TitleButton_Big_Deactivate, TitleButton_Big_Down, TitleButton_Small_Activate, TitleButton_Small_Deactivate,
        TitleButton_Small_Down As Bitmap

    Public Shared TitleButtonIcon_Close, TitleButtonIcon_Maximize, TitleButtonIcon_RestoreDown, TitleButtonIcon_Minimize, TitleButtonIcon_ResetDefault As Bitmap
    Public Shared Form_Border_BorderLM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile
    Public Shared Form_Border_BorderRM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile
    Public Shared Form_Border_BorderBM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile

End Class
