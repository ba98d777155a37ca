' Stand-in for System.Windows.Forms.Integration.ElementHost, the WPF host control. WPF does not run
' under Mono, so this is a plain empty control that lets the forms that place one open.
Namespace Global.System.Windows.Forms.Integration
    Public Class ElementHost
        Inherits Control
    End Class
End Namespace
