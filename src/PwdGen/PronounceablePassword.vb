Namespace PwdGen
Public Class PronounceablePassword

  Public Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Builds each password from the trigram table: a first trigram chosen by its weight, then each
  ''' next letter by the weight of the trigrams that continue the last two letters. Where no
  ''' trigram continues them, the password starts over.
  ''' </summary>
  Public Function Generate(PasswordCount As Integer, PasswordLength As Integer) As ArrayList
    If m_gpwData Is Nothing Then
      m_gpwData = New GpwData()
      GpwDataInit1.fill(m_gpwData)
      GpwDataInit2.fill(m_gpwData)
    End If
    Dim passwords As New ArrayList
    For n As Integer = 1 To PasswordCount
      Dim password As New Text.StringBuilder
      Do While password.Length < PasswordLength
        If password.Length = 0 Then
          Dim pick As Long = RandomBelow(m_gpwData.Sigma)
          For trigram As Integer = 0 To 26 * 26 * 26 - 1
            pick -= m_gpwData.GetCount(trigram \ 676, trigram \ 26 Mod 26, trigram Mod 26)
            If pick < 0 Then
              password.Append(alphabet(trigram \ 676)).Append(alphabet(trigram \ 26 Mod 26)).Append(alphabet(trigram Mod 26))
              Exit For
            End If
          Next
        Else
          Dim c1 As Integer = alphabet.IndexOf(password(password.Length - 2))
          Dim c2 As Integer = alphabet.IndexOf(password(password.Length - 1))
          Dim total As Long = 0
          For c3 As Integer = 0 To 25
            total += m_gpwData.GetCount(c1, c2, c3)
          Next
          If total = 0 Then
            password.Clear()
            Continue Do
          End If
          Dim pick As Long = RandomBelow(total)
          For c3 As Integer = 0 To 25
            pick -= m_gpwData.GetCount(c1, c2, c3)
            If pick < 0 Then
              password.Append(alphabet(c3))
              Exit For
            End If
          Next
        End If
      Loop
      passwords.Add(password.ToString(0, PasswordLength))
    Next
    Return passwords
  End Function

  ''' <summary>
  ''' A random number from 0 to below limit, from the system's cryptographic generator.
  ''' </summary>
  Private Shared Function RandomBelow(limit As Long) As Long
    Dim bytes(7) As Byte
    Security.Cryptography.RandomNumberGenerator.Create().GetBytes(bytes)
    Return CLng(BitConverter.ToUInt64(bytes, 0) Mod CULng(limit))
  End Function

  ''' <summary>
  ''' Shared, so every instance uses one table, which starts as Nothing.
  ''' </summary>
  Private Shared m_gpwData As GpwData = Nothing
  Public Const alphabet As String = "abcdefghijklmnopqrstuvwxyz"
End Class
End Namespace
