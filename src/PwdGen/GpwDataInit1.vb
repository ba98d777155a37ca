Namespace PwdGen
Public Class GpwDataInit1
  Public Shared Sub fill(xx As GpwData)
  End Sub

  ''' <summary>
  ''' ReadOnly fixes only the tris1 reference; its inner arrays stay writable.
  ''' </summary>
  Public Shared ReadOnly tris1 As Short()()()
End Class
End Namespace
