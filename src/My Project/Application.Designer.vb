Namespace My

    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' Loads the settings, then opens the login window, or the window the first argument names.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Global.PassNGuard.ProgramSettings.Load()
            Me.MainForm = If(CommandLineArgs.Count > 0, CType(CallByName(My.Forms, CommandLineArgs(0), CallType.Get), Form), Global.PassNGuard.frmLogin)
        End Sub
    End Class

End Namespace
