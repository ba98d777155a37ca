Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices.ComTypes
Imports System.Windows.Forms.VisualStyles.VisualStyleElement

''' <summary>
''' Every member is Shared, so the whole process uses one skin at a time and any change here reaches
''' every custom-drawn window.
''' </summary>
Public Class SkinManager
    ''' <summary>
    ''' One ISkinVersion implementation per skin format version; both are private, so outside code
    ''' reaches them only through SkinManager's shared members.
    ''' </summary>
    Private Class SkinVersionOne
        Implements ISkinVersion

        Public ReadOnly Property SkinVersion As String Implements ISkinVersion.SkinVersion

        Public Sub Apply() Implements ISkinVersion.Apply

        End Sub

        Public Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String) Implements ISkinVersion.Create

        End Sub

        Public Function IsValidSkin() As Boolean Implements ISkinVersion.IsValidSkin

        End Function
    End Class

    Private Class SkinVersionTwo
        Implements ISkinVersion

        Private Shared CachedValue As Object = ""
        Public ReadOnly Property SkinVersion As String Implements ISkinVersion.SkinVersion

        Public Sub Apply() Implements ISkinVersion.Apply

        End Sub

        Public Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String) Implements ISkinVersion.Create

        End Sub

        Public Function IsValidSkin() As Boolean Implements ISkinVersion.IsValidSkin

        End Function
    End Class

    Private Shared Function GetSkinVersion() As ISkinVersion
        Return Nothing
    End Function

    Public Shared Sub Create(ByVal SkinVerInfo As ISkinVersion.VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String)


    End Sub

    Public Shared Sub Apply()

    End Sub

    Public Shared Function IsValidSkin() As Boolean

        Return True
    End Function

    Public Shared ReadOnly Property SkinVersion As String
        Get
            Return Nothing
        End Get
    End Property

    'Skin Component
    Public Shared Form_Activate_BorderTL, Form_Activate_BorderTM, Form_Activate_BorderTR As Bitmap
    ''' <summary>
    ''' Activate and Deactivate sets are kept in parallel, so a skin must fill both or one window
    ''' state draws without images.
    ''' </summary>
    Public Shared Form_Activate_BorderLM, Form_Activate_BorderRM, Form_Activate_BorderBL, Form_Activate_BorderBM, Form_Activate_BorderBR As Bitmap
    Public Shared Form_Activate_CaptionL, Form_Activate_CaptionM, Form_Activate_CaptionR As Bitmap
    Public Shared Form_Deactivate_BorderTL, Form_Deactivate_BorderTM, Form_Deactivate_BorderTR As Bitmap
    Public Shared Form_Deactivate_BorderLM, Form_Deactivate_BorderRM, Form_Deactivate_BorderBL, Form_Deactivate_BorderBM, Form_Deactivate_BorderBR As Bitmap
    Public Shared Form_Deactivate_CaptionL, Form_Deactivate_CaptionM, Form_Deactivate_CaptionR As Bitmap
    Public Shared Form_BackgroundImage As Bitmap
    ''' <summary>
    ''' These defaults stay in effect until something assigns new values.
    ''' </summary>
    Public Shared Form_BackColor_Activate As Color = Color.FromArgb(201, 201, 201)
    Public Shared Form_BackColor_Deactivate As Color = Color.FromArgb(151, 151, 151)
    Public Shared Form_Buttons_BackgroundImage As Bitmap
    ''' <summary>
    ''' Stretch lets one caption image span any title bar width.
    ''' </summary>
    Public Shared Title_CaptionM_BackgroundImageLayout As ImageLayout = ImageLayout.Stretch
    ''' <summary>
    ''' This single Font instance is shared by all title text, so it must not be disposed while any
    ''' window can still draw with it.
    ''' </summary>
    Public Shared Title_Text_Font As Font = New Font("", 10.0F, FontStyle.Bold Or FontStyle.Italic)
    Public Shared Title_Text_ForeColor_Activate As Color = Color.FromArgb(0, 0, 0)
    Public Shared Title_Text_ForeColor_Deactivate As Color = Color.FromArgb(40, 40, 40)
    Public Shared TitleButton_Close_BackColor As Color = Color.FromArgb(255, 0, 0)
    Public Shared TitleButton_Maximize_BackColor As Color = Color.FromArgb(0, 84, 255)
    Public Shared TitleButton_Minimize_BackColor As Color = Color.FromArgb(0, 84, 255)
    Public Shared TitleButton_DefaultLocation_BackColor As Color = Color.FromArgb(255, 68, 0)

    Public Shared TitleButton_Big_Activate, TitleButton_Big_Deactivate, TitleButton_Big_Down, TitleButton_Small_Activate, TitleButton_Small_Deactivate,
        TitleButton_Small_Down As Bitmap

    Public Shared TitleButtonIcon_Close, TitleButtonIcon_Maximize, TitleButtonIcon_RestoreDown, TitleButtonIcon_Minimize, TitleButtonIcon_ResetDefault As Bitmap
    ''' <summary>
    ''' Tile repeats the edge image along the side or bottom, so it keeps its pixel size however
    ''' long the edge is.
    ''' </summary>
    Public Shared Form_Border_BorderLM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile
    Public Shared Form_Border_BorderRM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile
    Public Shared Form_Border_BorderBM_BackgroundImageLayout As ImageLayout = ImageLayout.Tile

End Class
