Namespace PwdGen
Public Class PronounceablePassword

  Public Sub New()
    MyBase.New()
  End Sub

  Public Function Generate(PasswordCount As Integer, PasswordLength As Integer) As ArrayList
    Return Nothing
  End Function

  ''' <summary>
  ''' Shared, so every instance uses one table, which starts as Nothing.
  ''' </summary>
  Private Shared m_gpwData As GpwData = Nothing
  Public Const alphabet As String = "abcdefghijklmnopqrstuvwxyz"
End Class
End Namespace
