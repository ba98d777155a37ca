Namespace PwdGen
Public Class GpwDataInit2
  Public Shared Sub fill(xx As GpwData)
  End Sub

  ''' <summary>
  ''' ReadOnly fixes only the tris2 reference; its nested elements remain changeable.
  ''' </summary>
  Public Shared ReadOnly tris2 As Short()()()
End Class
End Namespace
