''' <summary>
''' Reads operating-system, account, time-zone and hardware identifiers from WMI through
''' System.Management and returns them as strings or fills a caller's structure. Each method runs
''' its own query and shares no state with the others, so they can be called in any order. Most of
''' the searcher loops keep the last instance WMI returns, so on machines with several processors,
''' disks or boards the result comes from whichever instance is enumerated last. MAC_Address and
''' HDD_Serial stop at their first match instead.
''' </summary>
Public Class HardwareInfo

#Region " Structure : OS "

    Public Structure OS
        Dim Caption As String
        Dim Description As String
        Dim Manufacturer As String
        Dim Organization As String
        Dim RegisteredUser As String
    End Structure

    ''' <summary>
    ''' Binds to the single Win32_OperatingSystem instance by its '@' singleton key instead of
    ''' running a query, and fills the caller's structure through ByRef; a property WMI reports as
    ''' null leaves the matching field Nothing.
    ''' </summary>
    Public Shared Sub OperatingSystem(ByRef OS_Info As OS)
        Dim objOS As Management.ManagementObject
        objOS = New Management.ManagementObject("Win32_OperatingSystem=@")
        With OS_Info
            .Caption = objOS("Caption")
            .Description = objOS("Description")
            .Manufacturer = objOS("Manufacturer")
            .Organization = objOS("Organization")
            .RegisteredUser = objOS("RegisteredUser")
        End With
    End Sub

    Public Shared Function SysAccounts() As String
        Dim Accounts As Boolean
        Dim caption As String
        Dim objAcc As Management.ManagementObject
        Dim strAccount As String = ""
        ' Changes the process-wide current directory as a side effect, so any later relative file
        ' path in the program resolves against this folder.
        System.Environment.CurrentDirectory = System.Windows.Forms.Application.StartupPath() + "\User Accounts"
        Accounts = False

        For Each objAcc In New Management.ManagementObjectSearcher("Select * from Win32_Account Where SIDType=1").Get
            caption = objAcc("caption").ToString

            If caption.Contains(Environment.UserDomainName) Then
                Accounts = True
            ElseIf caption = Nothing Then
                Accounts = False
            End If
            If caption.StartsWith(System.Environment.MachineName + "\", StringComparison.OrdinalIgnoreCase) Then
                strAccount = caption.Substring(System.Environment.MachineName.Length + 1)
            Else
                strAccount = caption
            End If
        Next
        For Each objAcc In New Management.ManagementObjectSearcher("Select * from Win32_Account Where SIDType=1").Get
            caption = objAcc("caption").ToString

            If caption.Contains(Environment.UserDomainName) Then
                Accounts = True
            ElseIf caption = Nothing Then
                Accounts = False
            End If
            If caption.StartsWith(System.Environment.MachineName + "\", StringComparison.OrdinalIgnoreCase) Then
                strAccount = caption.Substring(System.Environment.MachineName.Length + 1)
            Else
                strAccount = caption
            End If
        Next
        ' Holds the name from the last account the second pass enumerated, or an empty string if
        ' there is no user account.
        Return strAccount
    End Function
    Public Shared Function SysTimeZone() As String
        Dim objItem As Management.ManagementObject
        Dim strTimeZone As String = ""
        Dim strStandardName As String = ""
        ' SettingID is compared as a string literal; the StandardName of the last matching row is
        ' returned.
        For Each objItem In New Management.ManagementObjectSearcher("Select * from Win32_TimeZone Where SettingID= '0'").Get
            strTimeZone = objItem("Caption")
            strStandardName = objItem("StandardName")
        Next
        Return strStandardName
    End Function
#End Region

#Region " Hardware "

    Public Shared Function CPU_Serial() As String
        Dim ProcID As Management.ManagementObject
        Dim strCPU_Serial As String = ""
        For Each ProcID In New Management.ManagementObjectSearcher("Select * from Win32_Processor").Get
            strCPU_Serial = ProcID("ProcessorId")
        Next
        Return strCPU_Serial
    End Function

    Public Shared Function CPU() As String
        Dim ProcName As Management.ManagementObject
        Dim strCPU As String = ""
        For Each ProcName In New Management.ManagementObjectSearcher("Select * from Win32_Processor").Get
            strCPU = ProcName("Name")
        Next
        Return strCPU
    End Function

    Public Shared Function Motherboard() As String
        Dim strMother As String = ""
        Dim objMother As Management.ManagementObject
        For Each objMother In New Management.ManagementObjectSearcher("Select * from Win32_BaseBoard").Get
            strMother = objMother("SerialNumber")
        Next
        Return strMother
    End Function

    Public Shared Function MAC_Address() As String
        Dim objMacAdd As Management.ManagementObject
        Dim ColMacAdd As Management.ManagementObjectCollection
        Dim StrMacAdd As String = ""
        ColMacAdd = New Management.ManagementObjectSearcher("Select MACAddress,IPEnabled from Win32_NetworkAdapterConfiguration").Get
        ' Only errors raised after the query is issued are swallowed. If an IP-enabled adapter has
        ' a null MACAddress, ToString fails and execution resumes at Exit For, so the function
        ' returns an empty string rather than trying the next adapter.
        On Error Resume Next
        For Each objMacAdd In ColMacAdd
            If objMacAdd("IPEnabled") = True Then
                StrMacAdd = objMacAdd("MACAddress").ToString
                Exit For
            End If
        Next
        Return StrMacAdd
    End Function

    Public Shared Function HDD() As String
        Dim objHDD As Management.ManagementClass
        Dim objMOC As Management.ManagementObject
        Dim StrHdd As String = ""
        ' Uses ManagementClass.GetInstances rather than a query string; the caption of the last
        ' disk enumerated is returned.
        objHDD = New Management.ManagementClass("Win32_Diskdrive")
        Dim colMOC As Management.ManagementObjectCollection = objHDD.GetInstances
        For Each objMOC In colMOC
            StrHdd = objMOC("Caption")
        Next
        Return StrHdd
    End Function


    Public Shared Function HDD_Serial() As String
        Dim strSerial As String = ""
        Dim wmi As Management.ManagementObject
        For Each wmi In New Management.ManagementObjectSearcher("Select * from Win32_PhysicalMedia").Get
            strSerial = wmi("SerialNumber")
            ' The null-conditional trim leaves a missing serial as Nothing instead of throwing, so
            ' unlike the other functions this one can return Nothing.
            strSerial = strSerial?.TrimStart()
            Exit For
        Next
        Return strSerial
    End Function

#End Region
End Class
