''' <summary>
''' Arguments of a window's WindowStateChange event.
''' </summary>
Public Class WindowStateChangeEventArgs
    Inherits EventArgs
End Class
