' Stand-in for Gecko.GeckoWebBrowser, a browser engine control. No package of it is served here, so
' this is a plain empty control that lets the main window open.
Namespace Global.Gecko
    Public Class GeckoWebBrowser
        Inherits Control
    End Class
End Namespace
