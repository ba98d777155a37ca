Namespace PwdGen
Public Class GpwData
  ''' <summary>
  ''' Makes the 26x26x26 table of letter-trigram counts, empty until it is filled.
  ''' </summary>
  Public Sub New()
    tris = New Short(25)()() {}
    For c1 As Integer = 0 To 25
      tris(c1) = New Short(25)() {}
      For c2 As Integer = 0 To 25
        tris(c1)(c2) = New Short(25) {}
      Next
    Next
    m_sigma = New Long(0) {}
  End Sub

  ''' <summary>
  ''' The sum of all counts in the table.
  ''' </summary>
  Public Overridable ReadOnly Property Sigma As Long
    Get
      Return m_sigma(0)
    End Get
  End Property

  Public Overridable Sub SetCount(x1 As Integer, x2 As Integer, x3 As Integer, v As Short)
    m_sigma(0) += v - tris(x1)(x2)(x3)
    tris(x1)(x2)(x3) = v
  End Sub

  Public Overridable Function GetCount(x1 As Integer, x2 As Integer, x3 As Integer) As Long
    Return tris(x1)(x2)(x3)
  End Function

  ''' <summary>
  ''' Shared fields: tris and m_sigma are one set of arrays for every GpwData instance.
  ''' </summary>
  Public Shared tris As Short()()()
  Public Shared m_sigma As Long()
End Class
End Namespace
