''' <summary>
''' Declares a public class that adds no members, fields or logic.
''' </summary>
Public Class frmTest

End Class
