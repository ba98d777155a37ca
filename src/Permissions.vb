Public Class Permissions

    ''' <summary>
    ''' Declare binds these user32 exports lazily, so a missing entry point raises
    ''' EntryPointNotFoundException only when that function is first called.
    ''' </summary>
    Private Declare Function IsWindow Lib "user32.dll" (ByVal hWnd As IntPtr) As Integer
    Private Declare Function SetWindowDisplayAffinity Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal affinity As IntPtr) As Integer
    Private Declare Function GetWindowLongA Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal index As Integer) As Integer
    Private Declare Function SetWindowLongA Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal index As Integer, ByVal newLong As Integer) As Integer
    Private Shared ProtectionThreads As List(Of Threading.Thread) = New List(Of Threading.Thread)


    Private Const WDA_NONE As Integer = 0
    Private Const WDA_MONITOR As Integer = 1

    ''' <summary>
    ''' Sets the window's display affinity so that screen captures show it blank, or clears it.
    ''' </summary>
    Private Sub ApplyProhibition(hWnd As IntPtr, prohibit As Boolean)
        If IsWindow(hWnd) = 0 Then Return
        SetWindowDisplayAffinity(hWnd, New IntPtr(If(prohibit, WDA_MONITOR, WDA_NONE)))
    End Sub

    Public Shared Sub ProhibitImaging(hWnd As IntPtr, Prohibit As Boolean)
        Call New Permissions().ApplyProhibition(hWnd, Prohibit)
    End Sub
End Class
