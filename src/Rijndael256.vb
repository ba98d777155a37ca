Imports System.Security.Cryptography
Imports System.Text

''' <summary>
''' Rijndael with a 256-bit key and a 256-bit block. The IV is derived from the key, so one text
''' under one key always gives the same cipher text: Read's re-encryption and its header check
''' compare cipher texts.
''' </summary>
Public Class Rijndael256
    Private ReadOnly mKey As Byte()
    Private ReadOnly mIV As Byte()

    Public Sub New(keyArray As Byte())
        mKey = keyArray
        mIV = SHA256.Create().ComputeHash(keyArray)
    End Sub

    Private Function Transform(data As Byte(), encrypting As Boolean) As Byte()
        Using alg As New RijndaelManaged With {.KeySize = 256, .BlockSize = 256, .Key = mKey, .IV = mIV}
            Using t As ICryptoTransform = If(encrypting, alg.CreateEncryptor(), alg.CreateDecryptor())
                Return t.TransformFinalBlock(data, 0, data.Length)
            End Using
        End Using
    End Function

    Public Function Encrypt(plainText As String) As String
        Return Convert.ToBase64String(Transform(Encoding.UTF8.GetBytes(plainText), True))
    End Function

    ''' <summary>
    ''' An empty text, or one this key cannot decrypt, gives an empty string.
    ''' </summary>
    Public Function Decrypt(cipherText As String) As String
        If String.IsNullOrEmpty(cipherText) Then Return String.Empty
        Try
            Return Encoding.UTF8.GetString(Transform(Convert.FromBase64String(cipherText), False))
        Catch ex As CryptographicException
            Return String.Empty
        End Try
    End Function

    ''' <summary>
    ''' The master passphrase check value of this key, stored encrypted in a new database.
    ''' </summary>
    Public ReadOnly Property MpCrc As String
        Get
            Return Convert.ToBase64String(SHA256.Create().ComputeHash(mIV))
        End Get
    End Property

    Public Function MpCheck(checkValue As String) As Boolean
        Return checkValue = MpCrc
    End Function

End Class
