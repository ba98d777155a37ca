Imports System.Runtime.InteropServices

''' <summary>
''' The user32 calls, constants and screen helpers the custom-drawn windows use.
''' </summary>
Public Module NativeMethods
    Public Const SM_CYCAPTION As Integer = 4
    Public Const SM_CYBORDER As Integer = 6
    Public Const SM_CXSIZE As Integer = 30
    Public Const SM_CYEDGE As Integer = 46
    Public Const SM_CXSMICON As Integer = 49

    ''' <summary>
    ''' A WM_NCLBUTTONDOWN with a hit-test code in wParam makes the system act as if that part of
    ''' the window frame was pressed. FishForForm and FishForCorners send it after ReleaseCapture,
    ''' because otherwise the pressed control keeps the mouse.
    ''' </summary>
    Public Const WM_SYSCOMMAND As Integer = &H112
    Public Const WM_NCLBUTTONDOWN As Integer = &HA1
    Public Const HTCAPTION As Integer = 2

    Public Const GWL_EXSTYLE As Integer = -20
    Public Const WS_EX_NOACTIVATE As Integer = &H8000000
    Public ReadOnly HWND_TOPMOST As New IntPtr(-1)
    ''' <summary>
    ''' These flags are OR-ed into SetWindowPos's uFlags. With SWP_NOSIZE and SWP_NOMOVE, the
    ''' position and size arguments are ignored, so a call with HWND_TOPMOST changes only the
    ''' z-order.
    ''' </summary>
    Public Const SWP_NOSIZE As UInteger = &H1
    Public Const SWP_NOMOVE As UInteger = &H2
    Public Const SWP_NOACTIVATE As UInteger = &H10

    ''' <summary>
    ''' A delegate passed to SetWinEventHook must stay referenced by the caller until
    ''' UnhookWinEvent. The native hook keeps only a function pointer, so otherwise the garbage
    ''' collector may free the delegate.
    ''' </summary>
    Public Delegate Sub WinEventDelegate(hWinEventHook As IntPtr, eventType As UInteger, hwnd As IntPtr, idObject As Integer, idChild As Integer, dwEventThread As UInteger, dwmsEventTime As UInteger)

    <DllImport("user32.dll")>
    Public Function GetSystemMetrics(nIndex As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
    Public Function SendMessage(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll", EntryPoint:="DefWindowProc")>
    Public Function DefWndProc(hWnd As IntPtr, msg As Integer, wParam As IntPtr, lParam As IntPtr) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Public Function ReleaseCapture() As Boolean
    End Function

    <DllImport("user32.dll")>
    Public Function SetWinEventHook(eventMin As UInteger, eventMax As UInteger, hmodWinEventProc As IntPtr, lpfnWinEventProc As WinEventDelegate, idProcess As UInteger, idThread As UInteger, dwFlags As UInteger) As IntPtr
    End Function

    <DllImport("user32.dll")>
    Public Function UnhookWinEvent(hWinEventHook As IntPtr) As Boolean
    End Function

    <DllImport("user32.dll")>
    Public Function GetWindowLong(hWnd As IntPtr, nIndex As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
    Public Function SetWindowLong(hWnd As IntPtr, nIndex As Integer, dwNewLong As Integer) As Integer
    End Function

    <DllImport("user32.dll")>
    Public Function SetWindowPos(hWnd As IntPtr, hWndInsertAfter As IntPtr, x As Integer, y As Integer, cx As Integer, cy As Integer, uFlags As UInteger) As Boolean
    End Function

    ''' <summary>
    ''' A monitor's bounds and the centre of its working area.
    ''' </summary>
    Public Structure ScreenInfo
        Dim Screen As Rectangle
        Dim WorkArenCenterPoint As Point
    End Structure

    ''' <summary>
    ''' Screen.FromPoint falls back to the nearest monitor when none contains pt. The centre comes
    ''' from WorkingArea, which leaves out docked bars, using integer halves: Left 0, Width 1921,
    ''' Top 0, Height 1040 gives (960, 520). Screen keeps the full bounds.
    ''' </summary>
    Public Function GetCurrentMonitorInfo(pt As Point) As ScreenInfo
        Dim current As Screen = Screen.FromPoint(pt)
        Dim area As Rectangle = current.WorkingArea
        Return New ScreenInfo With {.Screen = current.Bounds, .WorkArenCenterPoint = New Point(area.Left + area.Width \ 2, area.Top + area.Height \ 2)}
    End Function

    Public Class GetSystemMetricsCollection
        ''' <summary>
        ''' Width of a caption button in small-icon widths.
        ''' </summary>
        Public Shared ReadOnly Property CaptionButtonSize As Single
            Get
                ' Integer / Integer gives a Double, so the fraction survives: a 36-pixel button
                ' over a 16-pixel icon gives 2.25. GetSystemMetrics returns 0 on failure, which
                ' makes the ratio Infinity or NaN instead of raising an exception.
                Return CSng(GetSystemMetrics(SM_CXSIZE) / GetSystemMetrics(SM_CXSMICON))
            End Get
        End Property
    End Class
End Module
