''' <summary>
''' Starts the system's move of a window with no border, as a drag on its caption would.
''' </summary>
Public Class FishForForm
    Public Shared Sub BeginMove(hWnd As IntPtr)
        ReleaseCapture()
        SendMessage(hWnd, WM_NCLBUTTONDOWN, New IntPtr(HTCAPTION), IntPtr.Zero)
    End Sub
End Class

''' <summary>
''' Starts the system's resize of a window with no border from the border piece that was pressed.
''' </summary>
Public Class FishForCorners
    Private Shared ReadOnly HitCodes As New Dictionary(Of String, Integer) From {
        {"BorderLM", 10}, {"BorderRM", 11}, {"BorderBM", 15}, {"BorderBL", 16}, {"BorderBR", 17}}

    Public Shared Sub BeginResizeForm(hWnd As IntPtr, sender As Object, e As MouseEventArgs)
        Dim hitCode As Integer
        If HitCodes.TryGetValue(CType(sender, Control).Name, hitCode) Then
            ReleaseCapture()
            SendMessage(hWnd, WM_NCLBUTTONDOWN, New IntPtr(hitCode), IntPtr.Zero)
        End If
    End Sub
End Class

Public Class ScreenExtensions
    ''' <summary>
    ''' The window's normal bounds, also while it is maximized or minimized.
    ''' </summary>
    Public Shared Function GetBounds(form As Form) As Rectangle
        Return If(form.WindowState = FormWindowState.Normal, form.Bounds, form.RestoreBounds)
    End Function
End Class

Namespace Library
    Public Class WndProb
        Public Shared Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
            Return NativeMethods.SendMessage(hWnd, msg, wParam, lParam)
        End Function

        Public Shared Function ReleaseCapture() As Boolean
            Return NativeMethods.ReleaseCapture()
        End Function
    End Class
End Namespace
