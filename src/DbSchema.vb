''' <summary>
''' Section and field names of the rows in the database file. Records use their position ("1" to
''' the record count) as their section.
''' </summary>
Public Class DbSchema
    Public Const SECTION_VERSION As String = "Version"
    Public Const SECTION_STORAGE As String = "Storage"
    Public Const SECTION_SECURITY As String = "Security"

    Public Const FIELD_STORAGE_RECORDCOUNT As String = "RecordCount"
    ''' <summary>
    ''' SQLite.SetCustomDefaultsCreated writes True under this field with an Insert, and the table
    ''' has no unique key, so a second call adds a second row instead of replacing the first.
    ''' </summary>
    Public Const FIELD_STORAGE_CUSTOM_DEFAULTS As String = "CustomDefaults"

    Public Const FIELD_SECURITY_SEC_PASS As String = "SecPass"
    Public Const FIELD_SECURITY_RECORDS_SORT_ORDER As String = "RecordsSortOrder"
    Public Const FIELD_SECURITY_RECORDS_ORDER As String = "RecordsOrder"
    Public Const FIELD_SECURITY_IDLE_PRI As String = "IdlePri"
    Public Const FIELD_SECURITY_IDLE_SEC As String = "IdleSec"
    Public Const FIELD_SECURITY_AUTOLOCK As String = "Autolock"
    Public Const FIELD_SECURITY_AUTOLOCK_ALTERNATIVE As String = "AutolockAlternative"
    Public Const FIELD_SECURITY_CASCADE_AUTOLOCK As String = "CascadeAutolock"
    Public Const FIELD_SECURITY_AUTOCLEAR_CLIPBOARD As String = "AutoclearClipboard"
    Public Const FIELD_SECURITY_AUTOCLEAR_CLIPBOARD_TIME As String = "AutoclearClipboardTime"
    Public Const FIELD_SECURITY_MP_CRC As String = "MpCrc"

    ''' <summary>
    ''' These fields repeat under each record's section, so SQLite.SelectString and Update reach one
    ''' of them only when given both the record's section and the field name.
    ''' </summary>
    Public Const FIELD_RECORD_HDD_SEC As String = "HddSec"
    Public Const FIELD_RECORD_VALUE As String = "Value"
    Public Const FIELD_RECORD_VECTOR As String = "Vector"
    Public Const FIELD_RECORD_NAME As String = "Name"
    Public Const FIELD_RECORD_LOGIN As String = "Login"
    Public Const FIELD_RECORD_URL As String = "URL"
    Public Const FIELD_RECORD_NOTES As String = "Notes"
    Public Const FIELD_RECORD_IDX As String = "Idx"
End Class
