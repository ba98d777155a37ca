Namespace PwdGen
Public Class GpwData
  Public Overridable ReadOnly Property Sigma As Long
    Get
      Return 0
    End Get
  End Property

  Public Overridable Sub set_Renamed(x1 As Integer, x2 As Integer, x3 As Integer, v As Short)
  End Sub

  Public Overridable Function get_Renamed(x1 As Integer, x2 As Integer, x3 As Integer) As Long
    Return Nothing
  End Function

  ''' <summary>
  ''' Shared fields: tris and m_sigma are one set of arrays for every GpwData instance.
  ''' </summary>
  Public Shared tris As Short()()()
  Public Shared m_sigma As Long()
End Class
End Namespace
