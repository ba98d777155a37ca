Imports System.ComponentModel
Imports System.Net.Sockets

''' <summary>
''' The update check against the update-server stand-in (stubs/update_server.py), started by each
''' test on a free port of this machine.
''' </summary>
Public Class UpdateTests
    Private Shared Function FreePort() As Integer
        ' Binding to port 0 makes the system pick an unused port, which is read and then released
        ' so the server can bind it.
        Dim listener As New TcpListener(Net.IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, Net.IPEndPoint).Port
        listener.Stop()
        Return port
    End Function

    ''' <summary>
    ''' Serves the document released on the given date; returns the server and its address.
    ''' </summary>
    Private Shared Function StartServer(released As Date, ByRef address As String) As Process
        Dim folder As String = Path.GetDirectoryName(GetType(UpdateTests).Assembly.Location)
        ' Climbs from the test assembly's folder until one contains stubs/update_server.py.
        Do Until File.Exists(Path.Combine(folder, "stubs", "update_server.py"))
            folder = Path.GetDirectoryName(folder)
        Loop
        Dim document As String = Path.GetTempFileName()
        ' The name, version, yyyy-MM-dd date, download list and changelog here are what
        ' Chech4Update should expose and show in its window.
        File.WriteAllText(document, "{""name"": ""PassNGuard"", ""version"": ""9.1"", ""date"": """ & released.ToString("yyyy-MM-dd") &
                          """, ""download"": [""http://127.0.0.1/PassNGuard-9.1.zip""], ""changelog"": [""First change"", ""Second change""]}")
        Dim port As Integer = FreePort()
        address = "http://127.0.0.1:" & port & "/update.json"
        ' The script path and document are quoted so spaces do not split them; the port sits
        ' between them.
        Dim server As Process = Process.Start("python3", """" & Path.Combine(folder, "stubs", "update_server.py") & """ " & port & " """ & document & """")
        ' Connects every 100 ms for up to 50 tries; the first successful connection means the
        ' server is listening.
        For attempt As Integer = 1 To 50
            Try
                Using New TcpClient("127.0.0.1", port)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return server
    End Function

    ''' <summary>
    ''' A newer release shows the window with the product, version and change log; Yes hands the
    ''' download address to the system (Mono has no working handler here, hence Win32Exception).
    ''' </summary>
    <Fact>
    Public Sub NewerReleaseAsksToDownloadIt()
        Dim address As String = Nothing
        ' A release 30 days after ReleaseDate counts as newer, so Check opens its window.
        Dim server As Process = StartServer(ProgramSettings.ReleaseDate.AddDays(30), address)
        Try
            ' The address is set before any Chech4Update property is read, so the values come from
            ' this server.
            Apis.update = address
            Assert.Equal({"PassNGuard", "9.1"}, {Chech4Update.Product_Name, Chech4Update.Product_Version})
            Assert.Equal(ProgramSettings.ReleaseDate.AddDays(30), Chech4Update.Release_Date)
            Assert.Equal({"http://127.0.0.1/PassNGuard-9.1.zip"}, Chech4Update.Download_URL)

            Dim notes As String = Nothing
            ' Check blocks while its window is open. So a timer on the same thread polls OpenForms
            ' every 200 ms, stops once the window appears, captures its text and clicks Yes.
            Dim timer As New Timer With {.Interval = 200}
            AddHandler timer.Tick, Sub()
                                       Dim window = Application.OpenForms.OfType(Of frmCheck4Update)().FirstOrDefault()
                                       If window Is Nothing Then Return
                                       timer.Stop()
                                       notes = window.lblBody.Text
                                       window.btnYes.PerformClick()
                                   End Sub
            timer.Start()
            ' Yes passes the download address to the system; with no handler, the Win32Exception
            ' comes out of Check.
            Assert.Throws(Of Win32Exception)(Sub() Chech4Update.Check())
            Assert.Equal("PassNGuard 9.1" & vbNewLine & vbNewLine & "First change" & vbNewLine & "Second change", notes)
            ' The check itself stamps LastCheck4Update, so it must be within a minute of now.
            Assert.True(Now - ProgramSettings.LastCheck4Update < TimeSpan.FromMinutes(1))
        Finally
            ' The server is killed in Finally so it does not outlive a failed assertion.
            server.Kill()
        End Try
    End Sub

    ''' <summary>
    ''' Runs the check in a fresh application domain, where Chech4Update reads the document anew.
    ''' </summary>
    Private Shared Function CheckInFreshDomain(address As String) As Object()
        ' The new domain uses the current setup information, so it loads the same assemblies while
        ' its Chech4Update starts with no values from earlier tests.
        Dim domain As AppDomain = AppDomain.CreateDomain("check", Nothing, AppDomain.CurrentDomain.SetupInformation)
        Try
            ' The address goes in, and the results come out, as domain data, because RunCheck runs
            ' in the other domain.
            domain.SetData("address", address)
            domain.DoCallBack(AddressOf RunCheck)
            Return {domain.GetData("release"), domain.GetData("windows"), domain.GetData("checked")}
        Finally
            ' Unloading in Finally discards the domain's state even when Check throws.
            AppDomain.Unload(domain)
        End Try
    End Function

    ''' <summary>
    ''' Takes no arguments, as DoCallBack requires, and talks to the test only through domain data.
    ''' </summary>
    Private Shared Sub RunCheck()
        Apis.update = CStr(AppDomain.CurrentDomain.GetData("address"))
        Chech4Update.Check()
        AppDomain.CurrentDomain.SetData("release", Chech4Update.Release_Date)
        AppDomain.CurrentDomain.SetData("windows", Application.OpenForms.Count)
        AppDomain.CurrentDomain.SetData("checked", ProgramSettings.LastCheck4Update)
    End Sub

    <Fact>
    Public Sub NoWindowWhenNotNewerOrServerDown()
        Dim address As String = Nothing
        ' A release one day before ReleaseDate is not newer, so no window opens, yet the check
        ' time is still recorded.
        Dim server As Process = StartServer(ProgramSettings.ReleaseDate.AddDays(-1), address)
        Dim result As Object() = CheckInFreshDomain(address)
        ' The server is killed and waited for, so the second check finds the address refusing
        ' connections.
        server.Kill()
        server.WaitForExit()
        Assert.Equal(ProgramSettings.ReleaseDate.AddDays(-1), result(0))
        Assert.Equal(0, result(1))
        Assert.True(Now - CDate(result(2)) < TimeSpan.FromMinutes(1))

        result = CheckInFreshDomain(address)
        ' With no server, Release_Date stays Date.MinValue and no window opens.
        Assert.Equal(Date.MinValue, result(0))
        Assert.Equal(0, result(1))
    End Sub
End Class
