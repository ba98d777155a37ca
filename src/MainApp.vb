Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Run-time state of the open database.
''' </summary>
Public Class MainApp
    Private Const HEADER_ENTRY As String = "PassNGuard header"

    Public Shared DbVer As String
    Public Shared DbRecordCount As Integer

    ''' <summary>
    ''' The primary key array: SHA-256 of the primary master passphrase.
    ''' </summary>
    Public Shared ReadOnly Property RT_PRI_ENC_ARRAY As Byte()
        Get
            Return SHA256.Create().ComputeHash(Encoding.UTF8.GetBytes(DbManager.PrimaryMasterPass))
        End Get
    End Property

    ''' <summary>
    ''' The header entry's HDD value as Read holds it: the header mark under the primary key array.
    ''' </summary>
    Public Shared ReadOnly Property RT_REC_ENC_ARRAY As String
        Get
            Return New Rijndael256(RT_PRI_ENC_ARRAY).Encrypt(HEADER_ENTRY)
        End Get
    End Property

    Public Shared Function GetAppPath() As String
        Return My.Application.Info.DirectoryPath & IO.Path.DirectorySeparatorChar
    End Function
End Class

''' <summary>
''' Program-wide settings that DbManager.Read takes from the open database.
''' </summary>
Public Class ProgManager
    Public Shared IdleTimeoutPri As Integer
    Public Shared IdleTimeoutSec As Integer
    Public Shared AutolockMode As Integer
    Public Shared AutolockModeAlt As Integer
    Public Shared CascadeAutolockEnabled As Boolean
    Public Shared AutoclearClipboard As Boolean
    Public Shared AutoclearClipboardTime As Integer
End Class
