Imports System.Net.NetworkInformation

Public Class HardwareTests
    ''' <summary>
    ''' HardwareInfo answers with this machine's own facts, read here from the machine itself.
    ''' </summary>
    <Fact>
    Public Sub HardwareInfoReportsThisMachine()
        Dim os As New HardwareInfo.OS
        HardwareInfo.OperatingSystem(os)
        ' The PRETTY_NAME value, with its quotes trimmed, is what OperatingSystem should put in
        ' Caption; First throws if the line is absent.
        Dim release = File.ReadAllLines("/etc/os-release").First(Function(line) line.StartsWith("PRETTY_NAME="))
        Assert.Equal(release.Substring("PRETTY_NAME=".Length).Trim(""""c), os.Caption)

        Dim cpuName As String = File.ReadAllLines("/proc/cpuinfo").FirstOrDefault(Function(line) line.StartsWith("model name"))
        ' The CPU name is the text after the first colon. Without a "model name" line, the
        ' null-conditional chain yields Nothing, and CPU() must then return Nothing too.
        Assert.Equal(cpuName?.Split({":"c}, 2)(1).Trim(), HardwareInfo.CPU())
        Assert.Equal(TimeZoneInfo.Local.StandardName, HardwareInfo.SysTimeZone())

        Dim up = NetworkInterface.GetAllNetworkInterfaces().First(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback AndAlso n.OperationalStatus = OperationalStatus.Up)
        ' The first non-loopback interface that is up supplies the expected address, upper-cased.
        Assert.Equal(File.ReadAllText("/sys/class/net/" & up.Name & "/address").Trim().ToUpperInvariant(), HardwareInfo.MAC_Address())

        Dim accounts = File.ReadAllLines("/etc/passwd").Select(Function(line) line.Split(":"c)(0))
        ' The working directory is saved and put back around SysAccounts in case that call changes
        ' it.
        Directory.CreateDirectory(Path.Combine(Application.StartupPath, "User Accounts"))
        Dim current As String = Environment.CurrentDirectory
        Dim account As String = HardwareInfo.SysAccounts()
        ' The account may equal a passwd name or merely end with one.
        Assert.Contains(accounts, Function(name) account = name OrElse account.EndsWith("" & name))
        Environment.CurrentDirectory = current
    End Sub
End Class
