''' <summary>
''' Tests that build a temporary database, write record rows straight through SQLite, then read them
''' back through DbManager. Each test calls CreateDatabase first. It points
''' ProgramSettings.DatabasePath at a new file, sets the primary passphrase, empties the shared
''' RecordsList and creates the file from Settings. AddRecord then stores one record's fields under
''' a numeric section. Read is expected to load the stored settings into ProgramManager and MainApp
''' and to fill RecordsList keyed by each record's index. DbManager, ProgramManager and MainApp hold
''' this state in shared members, so the tests depend on running one at a time.
''' </summary>
Public Class DbManagerTests
    ''' <summary>
    ''' Each timeout, mode and clipboard value differs from the others, so a value read back into
    ''' the wrong field fails the comparison.
    ''' </summary>
    Private Shared ReadOnly Settings As New IDbVersion.VersionInfo With {
        .Version = "2.0.1", .RecordsOrderIndex = 2, .IdleTimeoutPri = 5, .IdleTimeoutSec = 7, .AutolockMode = 1,
        .AutolockModeAlt = 3, .CascadeAutolockEnabled = True, .AutoclearClipboard = True, .AutoclearClipboardTime = 30}

    ''' <summary>
    ''' A new database file under the passphrase, created with Settings, and a clean DbManager.
    ''' </summary>
    Private Shared Sub CreateDatabase(passphrase As String)
        ' A GUID file name gives every test its own database file.
        ProgramSettings.DatabasePath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".PnGDB")
        DbManager.PrimaryMasterPass = passphrase
        ' RecordsList outlives each test; clearing it keeps an earlier test's records out of the
        ' next Read.
        DbManager.RecordsList.Clear()
        DbManager.Create(Settings)
    End Sub

    ''' <summary>
    ''' The hdd value is stored exactly as passed, so the caller decides whether it is an encrypted
    ''' disk value or the MainApp.RT_REC_ENC_ARRAY marker. The secret and vector are encrypted with
    ''' the primary key, and index becomes the RecordsList key.
    ''' </summary>
    Private Shared Sub AddRecord(position As Integer, hdd As String, secret As String, name As String, index As Integer)
        Dim crypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
        Dim section As String = position.ToString()
        SQLite.Insert(section, DbSchema.FIELD_RECORD_HDD_SEC, hdd)
        SQLite.Insert(section, DbSchema.FIELD_RECORD_VALUE, crypto.Encrypt(secret))
        SQLite.Insert(section, DbSchema.FIELD_RECORD_VECTOR, crypto.Encrypt("vector" & position))
        SQLite.Insert(section, DbSchema.FIELD_RECORD_NAME, name)
        SQLite.Insert(section, DbSchema.FIELD_RECORD_LOGIN, "login" & position)
        SQLite.Insert(section, DbSchema.FIELD_RECORD_URL, "https://example.invalid/" & position)
        SQLite.Insert(section, DbSchema.FIELD_RECORD_NOTES, "notes" & position)
        SQLite.Insert(section, DbSchema.FIELD_RECORD_IDX, index)
        ' The record count is set to position, not incremented, so records must be added as 1, 2,
        ' 3 in turn for the final count to match how many there are.
        SQLite.Update(DbSchema.SECTION_STORAGE, DbSchema.FIELD_STORAGE_RECORDCOUNT, position)
    End Sub

    <Fact>
    Public Sub CreatedDatabaseReadsBackItsSettingsAndRecords()
        CreateDatabase("correct horse")
        Dim crypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
        AddRecord(1, crypto.Encrypt("disk one"), "secret one", "Mail", 10)
        AddRecord(2, crypto.Encrypt("disk two"), "secret two", "Bank", 20)
        ' These values are overwritten before Read, so the assertion below can only pass if Read
        ' restored them from the file.
        ProgManager.IdleTimeoutPri = 0 : ProgManager.CascadeAutolockEnabled = False : ProgManager.AutoclearClipboardTime = 0

        DbManager.Read()

        Assert.Equal("v2.0", DbManager.DbVersion)
        Assert.Equal("2.0.1", MainApp.DbVer)
        Assert.Equal(2, MainApp.DbRecordCount)
        Assert.Equal(String.Empty, DbManager.SecondaryMasterPass)
        Assert.Equal(SortOrder.Ascending, DbManager.RecordsSortOrder)
        Assert.Equal(2, DbManager.RecordsOrderIndex)
        Assert.Equal({5, 7, 1, 3, 30}, {ProgManager.IdleTimeoutPri, ProgManager.IdleTimeoutSec, ProgManager.AutolockMode, ProgManager.AutolockModeAlt, ProgManager.AutoclearClipboardTime})
        Assert.True(ProgManager.CascadeAutolockEnabled AndAlso ProgManager.AutoclearClipboard)
        ' The keys are the stored indexes 10 and 20, not the positions 1 and 2.
        Assert.Equal({10, 20}, DbManager.RecordsList.Keys)
        Dim mail As IDbVersion.RecordInfo = DbManager.RecordsList(10)
        Assert.Equal({"Mail", "login1", "https://example.invalid/1", "notes1"}, {mail.RecordName, mail.RecordLogin, mail.RecordURL, mail.RecordNotes})
        Assert.Equal("secret one", crypto.Decrypt(mail.RecordSecrt))
        Assert.Equal("disk one", crypto.Decrypt(mail.RecordHdd))
        Assert.True(DbManager.IsMasterPassphrase())

        ' SetRecordsOrder writes 4 to the file, and the -1 set afterwards shows that the second
        ' Read takes 4 from the file, not from memory.
        DbManager.RecordsOrderIndex = 4
        DbManager.SetRecordsOrder()
        DbManager.RecordsOrderIndex = -1
        DbManager.Read()
        Assert.Equal(4, DbManager.RecordsOrderIndex)
    End Sub

    <Fact>
    Public Sub WrongPassphraseFailsTheCheck()
        CreateDatabase("correct horse")
        ' The passphrase is changed after Create, so the check runs against a key other than the
        ' one the file was made with.
        DbManager.PrimaryMasterPass = "wrong horse"
        Assert.False(DbManager.IsMasterPassphrase())
    End Sub

    <Fact>
    Public Sub HeaderEntryAndDuplicateIndexAreSkippedAndLogged()
        CreateDatabase("correct horse")
        Dim crypto As New Rijndael256(MainApp.RT_PRI_ENC_ARRAY)
        AddRecord(1, crypto.Encrypt("disk one"), "secret one", "Mail", 10)
        ' Position 2 carries the marker array as its hdd value, and position 3 reuses index 10.
        ' Read keeps only the first Mail record and logs the duplicate. The log is written on
        ' another thread, so TestLog.WaitFor polls for the line.
        AddRecord(2, MainApp.RT_REC_ENC_ARRAY, "header", "Header", 0)
        AddRecord(3, crypto.Encrypt("disk three"), "secret three", "Copy of mail", 10)

        DbManager.Read()

        Assert.Equal({10}, DbManager.RecordsList.Keys)
        Assert.Equal("Mail", DbManager.RecordsList(10).RecordName)
        Assert.True(TestLog.WaitFor("Duplicate record exists."))
    End Sub

    <Fact>
    Public Sub MakeBackupFindsTheBackupFolderOnlyWithBackups()
        Dim folder As String = Path.Combine(MainApp.GetAppPath(), "DbBackup")
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        ' MakeBackup returns an empty string both when the folder is missing and when it is empty;
        ' only a folder holding a file gives its path with a trailing backslash.
        Assert.Equal(String.Empty, DbManager.MakeBackup())
        Directory.CreateDirectory(folder)
        Assert.Equal(String.Empty, DbManager.MakeBackup())
        File.WriteAllText(Path.Combine(folder, "one.p2"), "backup")
        Assert.Equal(MainApp.GetAppPath() & "DbBackup\", DbManager.MakeBackup())
        Directory.Delete(folder, True)
    End Sub
End Class
