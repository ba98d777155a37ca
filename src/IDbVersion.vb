''' <summary>
''' One handler per database format version; DbManager picks the one that fits the open database.
''' </summary>
Public Interface IDbVersion

    ReadOnly Property DbVersion As String

    Sub Create(e As VersionInfo)
    Sub Update()
    Sub Read()
    Sub SetRecordsOrder()
    Function IsMasterPassphrase() As Boolean
    Function MakeBackup() As String

    ''' <summary>
    ''' The user's settings written into a new database.
    ''' </summary>
    Structure VersionInfo
        Dim Version As String
        Dim RecordsOrderIndex As Integer
        Dim IdleTimeoutPri As Integer
        Dim IdleTimeoutSec As Integer
        Dim AutolockMode As Integer
        Dim AutolockModeAlt As Integer
        Dim CascadeAutolockEnabled As Boolean
        Dim AutoclearClipboard As Boolean
        Dim AutoclearClipboardTime As Integer
    End Structure

    ''' <summary>
    ''' One stored record; the secret fields stay encrypted.
    ''' </summary>
    Structure RecordInfo
        Dim RecordHdd As String
        Dim RecordSecrt As String
        Dim RecordVect As String
        Dim RecordName As String
        Dim RecordLogin As String
        Dim RecordURL As String
        Dim RecordNotes As String
        Dim RecordIdx As Integer
    End Structure

End Interface
