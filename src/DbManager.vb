''' <summary>
''' DbManager is a static front for database work: each public member builds a fresh
''' DbVersionCurrent through GetDbVerObj and forwards the call to it. The handler keeps no state of
''' its own, so settings and records live in DbManager's shared fields, in ProgManager and MainApp
''' fields, and in SQLite. Create writes the initial settings rows. Read loads those settings back
''' and decrypts each numbered record row into RecordsList. SetRecordsOrder writes RecordsOrderIndex
''' back, IsMasterPassphrase checks a stored value with the same cipher key, and MakeBackup reports
''' whether a backup folder holds any files.
''' </summary>
Public Class DbManager

  ' High level database control module, defines common access functions

  Public Shared PrimaryMasterPass As String

  ''' <summary>
  ''' Read sets this from the decrypted security passphrase field.
  ''' </summary>
  Public Shared SecondaryMasterPass As String

  ''' <summary>
  ''' Keyed by each record's stored RecordIdx, not by its row number. Read only adds keys that are
  ''' not already present and never clears the dictionary, so the first entry loaded for an index is
  ''' the one kept.
  ''' </summary>
  Public Shared RecordsList As Dictionary(Of Integer, IDbVersion.RecordInfo)

  Public Shared RecordsSortOrder As SortOrder

  ''' <summary>
  ''' Holds -1 until Read loads the stored value. SetRecordsOrder persists whatever value it holds
  ''' at that time.
  ''' </summary>
  Public Shared RecordsOrderIndex As Integer

  ''' <summary>
  ''' Runs once, before any shared member is first used, so callers never see Nothing in the
  ''' dictionary or string fields.
  ''' </summary>
  Shared Sub New()
    PrimaryMasterPass = String.Empty
    SecondaryMasterPass = String.Empty

    RecordsList = New Dictionary(Of Integer, IDbVersion.RecordInfo)
    RecordsSortOrder = SortOrder.Ascending
    RecordsOrderIndex = -1
  End Sub

  ' Properties
  Public Shared ReadOnly Property DbVersion As String
    Get
      ' GetDbVerObj returns a DbVersionCurrent, so this yields "v2.0". The empty string is only
      ' the fallback for a missing handler.
      Dim dbVerObj As IDbVersion = GetDbVerObj()

      If (dbVerObj IsNot Nothing) Then
        Return dbVerObj.DbVersion
      End If

      Return String.Empty
    End Get
  End Property

  ' Common functions
  Public Shared Sub Create(DbVerInfo As IDbVersion.VersionInfo)
    ' The caller's VersionInfo supplies the user settings. The sort order is not taken from it;
    ' Create always stores Ascending.
    Dim dbVerObj As IDbVersion = GetDbVerObj()
    If (dbVerObj IsNot Nothing) Then dbVerObj.Create(DbVerInfo)
  End Sub

  Public Shared Sub Update()
    Dim dbVerObj As IDbVersion = GetDbVerObj()
    If (dbVerObj IsNot Nothing) Then dbVerObj.Update()
  End Sub

  Public Shared Sub Read()
    Dim dbVerObj As IDbVersion = GetDbVerObj()
    If (dbVerObj IsNot Nothing) Then dbVerObj.Read()
  End Sub

  Public Shared Sub SetRecordsOrder()
    Dim dbVerObj As IDbVersion = GetDbVerObj()
    If (dbVerObj IsNot Nothing) Then dbVerObj.SetRecordsOrder()
  End Sub

  ''' <summary>
  ''' Returns False when there is no handler, so a missing handler counts as a failed check rather
  ''' than a pass.
  ''' </summary>
  Public Shared Function IsMasterPassphrase() As Boolean
    Dim dbVerObj As IDbVersion = GetDbVerObj()

    If (dbVerObj IsNot Nothing) Then
      Return dbVerObj.IsMasterPassphrase()
    End If

    Return False
  End Function

  ''' <summary>
  ''' An empty result means no backup folder with files was found. Otherwise the result is the
  ''' folder path.
  ''' </summary>
  Public Shared Function MakeBackup() As String
    Dim retString As String
    Dim dbVerObj As IDbVersion = GetDbVerObj()

    If (dbVerObj IsNot Nothing) Then
      retString = dbVerObj.MakeBackup()
    Else
      retString = String.Empty
    End If

    Return retString
  End Function

  ''' <summary>
  ''' A new handler is created on every call. This is cheap because the handler reads and writes
  ''' only shared fields and SQLite.
  ''' </summary>
  Private Shared Function GetDbVerObj() As IDbVersion
    Return New DbVersionCurrent()
  End Function

  ' Classic database v1.0 version control wrapper
  Private Class DbVersionClassic
    Implements IDbVersion

    ' Properties
    Public ReadOnly Property DbVersion As String Implements IDbVersion.DbVersion
      Get
        Return String.Empty
      End Get
    End Property

    ' Methods
    Public Sub Create(e As IDbVersion.VersionInfo) Implements IDbVersion.Create

    End Sub

    Public Sub Update() Implements IDbVersion.Update

    End Sub

    Public Sub Read() Implements IDbVersion.Read

    End Sub

    Public Sub SetRecordsOrder() Implements IDbVersion.SetRecordsOrder

    End Sub

    Public Function IsMasterPassphrase() As Boolean Implements IDbVersion.IsMasterPassphrase
      Return True
    End Function

    Public Function MakeBackup() As String Implements IDbVersion.MakeBackup
      Return String.Empty
    End Function

  End Class

  ' Actual database ver control wrapper
  Private Class DbVersionCurrent
    Implements IDbVersion

    ' Properties
    Public ReadOnly Property DbVersion As String Implements IDbVersion.DbVersion
      Get
        Return "v2.0"
      End Get
    End Property

    ' Methods
    Public Sub Create(e As IDbVersion.VersionInfo) Implements IDbVersion.Create
      ' Version info
      SQLite.Insert(DbSchema.SECTION_VERSION, e.Version) ' Always set application version

      ' Storage
      SQLite.Insert(DbSchema.SECTION_STORAGE, DbSchema.FIELD_STORAGE_RECORDCOUNT, 0) ' Set empty record count by default

      ' Security
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_SEC_PASS, String.Empty) ' Default setting
      ' The check value is encrypted with the key built from MainApp.RT_PRI_ENC_ARRAY.
      ' IsMasterPassphrase later decrypts it with the same array, so the two must stay identical
      ' or the check fails.
      Dim dbCrypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_MP_CRC, dbCrypto.Encrypt(dbCrypto.MpCrc)) ' Master passphrase check
      ' The stored sort order starts as Ascending whatever the caller passed. SetRecordsOrder
      ' later updates only the order index, never this field.
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_RECORDS_SORT_ORDER, SortOrder.Ascending) ' Default setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_RECORDS_ORDER, e.RecordsOrderIndex) ' Apply user setting for records order
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_IDLE_PRI, e.IdleTimeoutPri) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_IDLE_SEC, e.IdleTimeoutSec) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOLOCK, e.AutolockMode) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOLOCK_ALTERNATIVE, e.AutolockModeAlt) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_CASCADE_AUTOLOCK, e.CascadeAutolockEnabled) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOCLEAR_CLIPBOARD, e.AutoclearClipboard) ' Apply user setting
      SQLite.Insert(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOCLEAR_CLIPBOARD_TIME, e.AutoclearClipboardTime) ' Apply user setting

      ' Ack the DB to skip defaults
      SQLite.SetCustomDefaultsCreated()
    End Sub

    Public Sub Update() Implements IDbVersion.Update

    End Sub

    ''' <summary>
    ''' The version and the record count are read first, because the record loop below uses
    ''' DbRecordCount as its upper bound.
    ''' </summary>
    Public Sub Read() Implements IDbVersion.Read
      ' Get current version number
      MainApp.DbVer = SQLite.SelectString(DbSchema.SECTION_VERSION)

      ' Get current record count
      MainApp.DbRecordCount = CInt(SQLite.SelectNumeric(DbSchema.SECTION_STORAGE, DbSchema.FIELD_STORAGE_RECORDCOUNT))

      ' Try to read custom defaults
      Dim dbCrypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
      ' This reuses one cipher built from MainApp.RT_PRI_ENC_ARRAY for the passphrase field and
      ' for every record field below.
      DbManager.SecondaryMasterPass = dbCrypto.Decrypt(SQLite.SelectString(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_SEC_PASS))
      DbManager.RecordsSortOrder = CType(SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_RECORDS_SORT_ORDER), SortOrder)
      DbManager.RecordsOrderIndex = CInt(SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_RECORDS_ORDER))
      ProgManager.IdleTimeoutPri = CInt(SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_IDLE_PRI))
      ProgManager.IdleTimeoutSec = CInt(SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_IDLE_SEC))
      ProgManager.AutolockMode = SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOLOCK)
      ProgManager.AutolockModeAlt = SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOLOCK_ALTERNATIVE)
      ProgManager.CascadeAutolockEnabled = SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_CASCADE_AUTOLOCK)
      ProgManager.AutoclearClipboard = SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOCLEAR_CLIPBOARD)
      ProgManager.AutoclearClipboardTime = SQLite.SelectNumeric(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_AUTOCLEAR_CLIPBOARD_TIME)

      ' Try to read records
      For i As Integer = 1 To MainApp.DbRecordCount
        Dim deCurrHdd As String = dbCrypto.Decrypt(SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_HDD_SEC))
        Dim deCurrSecV As String = dbCrypto.Decrypt(SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_VALUE))
        Dim deCurrVec As String = dbCrypto.Decrypt(SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_VECTOR))

        ' The three sensitive fields are decrypted and then encrypted again with the same cipher,
        ' so RecordInfo holds them in encrypted form. Name, login, URL, notes and index are taken
        ' as stored.
        Dim newRecObj As New IDbVersion.RecordInfo() With {
          .RecordHdd = dbCrypto.Encrypt(deCurrHdd),      ' doubly encrypted
          .RecordSecrt = dbCrypto.Encrypt(deCurrSecV),   ' doubly encrypted
          .RecordVect = dbCrypto.Encrypt(deCurrVec),     ' doubly encrypted
          .RecordName = SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_NAME),
          .RecordLogin = SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_LOGIN),
          .RecordURL = SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_URL),
          .RecordNotes = SQLite.SelectString(i.ToString(), DbSchema.FIELD_RECORD_NOTES),
          .RecordIdx = CInt(SQLite.SelectNumeric(i.ToString(), DbSchema.FIELD_RECORD_IDX))
        }

        ' Exclude header entry and duplicates from being added to storage
        If Not ((newRecObj.RecordHdd = MainApp.RT_REC_ENC_ARRAY) OrElse DbManager.RecordsList.ContainsKey(newRecObj.RecordIdx)) Then
          DbManager.RecordsList.Add(newRecObj.RecordIdx, newRecObj)

          ' Logger message: DB record read
          LogManager.Write(LogManager.LogType.DB, LogManager.SourceID.DB, "DB record number " & newRecObj.RecordIdx & " was read from storage")
        End If
      Next

      ' Logger message: DB stored record count is more than avail
      If (DbManager.RecordsList.Count < MainApp.DbRecordCount) Then LogManager.Write(LogManager.LogType.DB, LogManager.SourceID.DB, "DB stored record count is more than actually read. Duplicate record exists.")

    End Sub

    Public Sub SetRecordsOrder() Implements IDbVersion.SetRecordsOrder
      ' Uses Update rather than Insert, so the row written by Create must already exist.
      SQLite.Update(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_RECORDS_ORDER, DbManager.RecordsOrderIndex)
    End Sub

    Public Function IsMasterPassphrase() As Boolean Implements IDbVersion.IsMasterPassphrase
      Dim dbCrypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
      ' MpCheck receives the decrypted value stored by Create. It succeeds only when the current
      ' cipher key matches the key that encrypted that value.
      Return dbCrypto.MpCheck(dbCrypto.Decrypt(SQLite.SelectString(DbSchema.SECTION_SECURITY, DbSchema.FIELD_SECURITY_MP_CRC)))
    End Function

    Public Function MakeBackup() As String Implements IDbVersion.MakeBackup
      ' The folder name is appended directly to GetAppPath, so that result must already end with a
      ' path separator.
      Dim localBakFilePath As String = MainApp.GetAppPath() & "DbBackup\"

      Try

        ' Check if backup folder exists
        Dim aStrPaths() As String
        ' Only files with the .p2 extension count as backups; other files in the folder are
        ' ignored.
        aStrPaths = System.IO.Directory.GetFiles(localBakFilePath, "*.p2")

        ' May exist, but be empty
        If (aStrPaths.Length = 0) Then Return String.Empty

      Catch ex As System.IO.DirectoryNotFoundException
        ' Directory is not created if empty (SQLite lib creates empty ones)
        Return String.Empty
      End Try

      ' Returns the folder path, not a file name. Callers tell success from failure by comparing
      ' the result with String.Empty.
      Return localBakFilePath

    End Function

  End Class

End Class
