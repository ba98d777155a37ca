''' <summary>
''' One handler per skin format version. A skin is a folder holding the version file and one PNG
''' image per SkinManager image field, named after the field.
''' </summary>
Public Interface ISkinVersion

    ReadOnly Property SkinVersion As String

    Sub Apply()
    Sub Create(ByVal SkinVerInfo As VersionInfo, ByVal SourceFolderPath As String, ByVal DestinationPath As String)
    Function IsValidSkin() As Boolean

    ''' <summary>
    ''' The format version of a new skin and its colours, by SkinManager colour field name; a
    ''' colour not given keeps SkinManager's current value.
    ''' </summary>
    Structure VersionInfo
        Dim Version As String
        Dim Colors As Dictionary(Of String, Color)
    End Structure

End Interface
