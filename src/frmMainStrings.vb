''' <summary>
''' The operators of the main window's filter list.
''' </summary>
Public Class frmMainStrings
    Public Const GREATER_EQUAL As String = ">="
    Public Const LESS_EQUAL As String = "<="
    Public Const GREATER_THAN As String = ">"
    Public Const LESS_THAN As String = "<"
    Public Shadows Const EQUALS As String = "="
End Class
