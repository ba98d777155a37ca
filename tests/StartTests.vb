<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    ''' <summary>
    ''' The program's own entry point, with no argument, opens the login window first.
    ''' </summary>
    <Fact>
    Public Sub StartOpensTheLoginWindow()
        Dim opened As Form = Nothing
        Dim timer As New Timer With {.Interval = 300}
        AddHandler timer.Tick, Sub()
                                   timer.Stop()
                                   opened = Application.OpenForms(0)
                                   opened.Close()
                               End Sub
        timer.Start()
        PassNGuard.My.MyApplication.Main(New String() {})
        Assert.IsType(Of frmLogin)(opened)
    End Sub
End Class
