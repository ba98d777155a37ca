' Stand-in for System.Management (WMI). WMI is a Windows service, and under Mono every query of the
' real System.Management throws NotImplementedException. This replacement answers the WMI classes
' and properties HardwareInfo asks for from this machine's own facts: /etc/os-release, /etc/passwd,
' the time zone, /proc/cpuinfo, /sys/class/dmi, the network interfaces and /sys/block. A property
' the machine does not report is Nothing. WHERE clauses are not evaluated.
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Text.RegularExpressions

Namespace Global.System.Management

    Public Class ManagementObject
        Private ReadOnly Values As Dictionary(Of String, Object)

        Friend Sub New(values As Dictionary(Of String, Object))
            Me.Values = New Dictionary(Of String, Object)(values, StringComparer.OrdinalIgnoreCase)
        End Sub

        ''' <summary>
        ''' "Class=@" names the single instance of a class.
        ''' </summary>
        Public Sub New(path As String)
            ' Only the class name before "=" is used, and the first instance is taken, so any key
            ' gives the same object; the real ManagementObject selects the instance the key names.
            Me.New(Wmi.Instances(path.Split("="c)(0)).First().Values)
        End Sub

        ''' <summary>
        ''' A property the instance lacks gives Nothing in this stub, while the real
        ''' ManagementObject throws a ManagementException.
        ''' </summary>
        Default Public ReadOnly Property Item(propertyName As String) As Object
            Get
                Dim value As Object = Nothing
                Values.TryGetValue(propertyName, value)
                Return value
            End Get
        End Property
    End Class

    Public Class ManagementObjectCollection
        Inherits List(Of ManagementObject)

        Friend Sub New(instances As IEnumerable(Of ManagementObject))
            MyBase.New(instances)
        End Sub
    End Class

    Public Class ManagementObjectSearcher
        Private ReadOnly ClassName As String

        Public Sub New(query As String)
            ClassName = Regex.Match(query, "\bfrom\s+(\w+)", RegexOptions.IgnoreCase).Groups(1).Value
        End Sub

        Public Function [Get]() As ManagementObjectCollection
            Return New ManagementObjectCollection(Wmi.Instances(ClassName))
        End Function
    End Class

    Public Class ManagementClass
        Private ReadOnly ClassName As String

        Public Sub New(className As String)
            Me.ClassName = className
        End Sub

        Public Function GetInstances() As ManagementObjectCollection
            Return New ManagementObjectCollection(Wmi.Instances(ClassName))
        End Function
    End Class

    Friend Module Wmi
        Private Function ReadOrNothing(path As String) As String
            Return If(File.Exists(path), File.ReadAllText(path).Trim(), Nothing)
        End Function

        ''' <summary>
        ''' KEY=value lines, such as /etc/os-release or a /proc/cpuinfo block.
        ''' </summary>
        Private Function Fields(lines As IEnumerable(Of String), separator As Char) As Dictionary(Of String, String)
            Dim result As New Dictionary(Of String, String)
            For Each pair In lines.Select(Function(line) line.Split({separator}, 2)).Where(Function(p) p.Length = 2)
                If Not result.ContainsKey(pair(0).Trim()) Then result(pair(0).Trim()) = pair(1).Trim().Trim(""""c)
            Next
            Return result
        End Function

        Private Function Instance(ParamArray pairs As Object()) As ManagementObject
            Dim values As New Dictionary(Of String, Object)
            For i As Integer = 0 To pairs.Length - 1 Step 2
                values(CStr(pairs(i))) = pairs(i + 1)
            Next
            Return New ManagementObject(values)
        End Function

        Private Function Disks() As IEnumerable(Of String)
            Return Directory.GetDirectories("/sys/block").Where(Function(d) Directory.Exists(Path.Combine(d, "device")))
        End Function

        Public Function Instances(className As String) As IEnumerable(Of ManagementObject)
            Select Case className.ToLowerInvariant()
                Case "win32_operatingsystem"
                    Dim release = Fields(File.ReadAllLines("/etc/os-release"), "="c)
                    Return {Instance("Caption", release("PRETTY_NAME"), "Manufacturer", release("NAME"))}
                Case "win32_account"
                    Return File.ReadAllLines("/etc/passwd").Select(Function(line) line.Split(":"c)).
                        Where(Function(user) user(2) = "0" OrElse (CInt(user(2)) >= 1000 AndAlso CInt(user(2)) < 65534)).
                        Select(Function(user) Instance("Caption", Environment.MachineName & "\" & user(0), "Name", user(0), "SIDType", 1))
                Case "win32_timezone"
                    Return {Instance("Caption", TimeZoneInfo.Local.DisplayName, "StandardName", TimeZoneInfo.Local.StandardName)}
                Case "win32_processor"
                    Dim cpu = Fields(File.ReadAllText("/proc/cpuinfo").Split({vbLf & vbLf}, StringSplitOptions.None)(0).Split(CChar(vbLf)), ":"c)
                    Return {Instance("Name", If(cpu.ContainsKey("model name"), cpu("model name"), Nothing), "ProcessorId", ProcessorSignature(cpu))}
                Case "win32_baseboard"
                    Return {Instance("SerialNumber", ReadOrNothing("/sys/class/dmi/id/board_serial"))}
                Case "win32_networkadapterconfiguration"
                    Return NetworkInterface.GetAllNetworkInterfaces().Where(Function(n) n.NetworkInterfaceType <> NetworkInterfaceType.Loopback).
                        Select(Function(n) Instance("MACAddress", String.Join(":", n.GetPhysicalAddress().GetAddressBytes().Select(Function(b) b.ToString("X2"))),
                                                    "IPEnabled", n.OperationalStatus = OperationalStatus.Up))
                Case "win32_diskdrive"
                    Return Disks().Select(Function(d) Instance("Caption", ReadOrNothing(Path.Combine(d, "device", "model"))))
                Case "win32_physicalmedia"
                    Return Disks().Select(Function(d) Instance("SerialNumber", If(ReadOrNothing(Path.Combine(d, "serial")), ReadOrNothing(Path.Combine(d, "device", "serial")))))
                ' An unknown class yields no instances here, while real WMI reports an invalid
                ' class with a ManagementException.
                Case Else
                    Return {}
            End Select
        End Function

        ''' <summary>
        ''' The x86 processor signature (CPUID leaf 1, EAX) as eight hex digits, built from the family,
        ''' model and stepping the kernel reports; Nothing where it reports none.
        ''' </summary>
        Private Function ProcessorSignature(cpu As Dictionary(Of String, String)) As String
            If Not (cpu.ContainsKey("cpu family") AndAlso cpu.ContainsKey("model") AndAlso cpu.ContainsKey("stepping")) Then Return Nothing
            Dim family As Integer = CInt(cpu("cpu family")), model As Integer = CInt(cpu("model")), stepping As Integer = CInt(cpu("stepping"))
            Dim signature As Integer = stepping Or ((model And 15) << 4) Or (Math.Min(family, 15) << 8) Or ((model >> 4) << 16) Or (Math.Max(family - 15, 0) << 20)
            ' Only the eight hex digits of EAX are returned here; real WMI's
            ' Win32_Processor.ProcessorId has sixteen, the EDX feature flags followed by this
            ' signature.
            Return signature.ToString("X8")
        End Function
    End Module

End Namespace
