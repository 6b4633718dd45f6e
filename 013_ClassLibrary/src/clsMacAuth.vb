Imports System.Runtime.InteropServices

''' <summary>
''' Collects identifiers of the local machine: the MAC address of the first IP-enabled adapter, a
''' drive serial number from clsDriveInfo, the first processor id, and a value from the native
''' MachineID library. Failures are caught, logged through ErrorLog where that call appears, and
''' turned into a fallback string.
''' </summary>
Public Class clsMacAuth

    Private m_sMachineIP As String
    Private m_sMACAddress As String
    Private m_sHDSerialNo As String


    Public ReadOnly Property MachineIP() As String
        Get
            Return m_sMachineIP
        End Get
    End Property

    Public ReadOnly Property MACAddress() As String
        Get
            Return m_sMACAddress
        End Get
    End Property

    Public ReadOnly Property HDSerialNo() As String
        Get
            Return m_sHDSerialNo
        End Get
    End Property


    ''' <summary>
    ''' Returns "NotFound" rather than an empty string when no address is found or anything throws,
    ''' so callers can test for one value.
    ''' </summary>
    Public Function getMacAddress() As String

        Try
            getMacAddress = FillMACAddress()

            If Trim(getMacAddress) = "" Then
                getMacAddress = "NotFound"
            End If

        Catch ex As Exception
            getMacAddress = "NotFound"
        End Try

    End Function

    Private Function FillMACAddress() As String

        Try
            Dim objClass As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim objCol As System.Management.ManagementObjectCollection = objClass.GetInstances()
            For Each obj As System.Management.ManagementObject In objCol
                ' Adapters without IP enabled are skipped; the first enabled one wins and its
                ' hyphens are removed.
                If obj("IPEnabled") Then
                    Return Replace(obj("MacAddress").ToString, "-", "")
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return ""

    End Function

    Public Function getHDDSerialNumber() As String
        Try
            Dim hddserail = getHardDiskDetail()
            getHDDSerialNumber = hddserail
        Catch ex As Exception
            ErrorLog(ex)
            getHDDSerialNumber = ""
        End Try
    End Function

    ''' <summary>
    ''' Asks clsDriveInfo, built with argument 0, for its SerialNumber. "0" is returned when that is
    ''' Nothing or the lookup throws, so the result is never Nothing.
    ''' </summary>
    Private Function getHardDiskDetail() As String
        Try
            Dim objHD As New clsDriveInfo(0)

            If objHD.SerialNumber IsNot Nothing Then
                getHardDiskDetail = objHD.SerialNumber
                Exit Function
            End If

            getHardDiskDetail = "0"

        Catch ex As Exception
            ErrorLog(ex)
            getHardDiskDetail = "0"
        End Try
    End Function

    ''' <summary>
    ''' Removes four exact markup fragments in turn; the matching is case-sensitive, so variants
    ''' such as &lt;BR /&gt; stay.
    ''' </summary>
    Private Function MakeProperText(ByVal pText As String) As String
        Try
            Dim strTags(0 To 3) As String
            Dim iLoopCount As Integer
            strTags(0) = "<span>"
            strTags(1) = "</span>"
            strTags(2) = "</ br>"
            strTags(3) = "<br />"
            MakeProperText = pText
            For iLoopCount = 0 To strTags.GetUpperBound(0)
                MakeProperText = MakeProperText.Replace(strTags(iLoopCount), "").ToString()
            Next
        Catch ex As Exception
            ErrorLog(ex)
            MakeProperText = pText

        End Try
    End Function


    ''' <summary>
    ''' Native entry points taken from MachineID.dll with stdcall; the String parameters and return
    ''' value use default marshalling.
    ''' </summary>
    <DllImport("MachineID.dll", EntryPoint:="GetMachineID", CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Function GetMachineID(ByVal UserID As System.String, ByVal LicenseKey As System.String) As System.String
    End Function

    <DllImport("MachineID.dll", EntryPoint:="SetHardware", CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Sub SetHardware(ByVal CPU As System.Boolean, ByVal HDD As System.Boolean, ByVal BIOS As System.Boolean)
    End Sub

    <DllImport("MachineID.dll", EntryPoint:="MID_R", CallingConvention:=CallingConvention.StdCall)> _
    Private Shared Sub MID_R(ByVal userid As System.String, ByVal licencekey As System.String)
    End Sub

    ''' <summary>
    ''' Calls the library in a fixed order: MID_R with the two strings, then SetHardware selecting
    ''' CPU and drive but not BIOS, then GetMachineID. A missing DLL or any other exception yields
    ''' an empty string.
    ''' </summary>
    Public Function GetMyMachineID() As String
        Try
            MID_R("YOUR_USER_ID", "YOUR_LICENCE_KEY")
            SetHardware(True, True, False)
            GetMyMachineID = GetMachineID("", "")
        Catch ex As Exception
            GetMyMachineID = ""
        End Try
    End Function

    Private g_sUrltoGetTheComputerIP As String = "http://www.whatismyip.com/"
    Private g_sFileNameforIP As String = "IP.txt"

    Public Function GetCPUId() As String
        Try
            Dim cpuInfo As String = String.Empty
            Dim temp As String = String.Empty
            Dim mc As New System.Management.ManagementClass("Win32_Processor")
            Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
            ' Only the first processor's id is kept; exceptions are logged and give an empty
            ' string.
            For Each mo As System.Management.ManagementObject In moc
                If cpuInfo = String.Empty Then
                    ' only return cpuInfo from first CPU
                    cpuInfo = mo.Properties("ProcessorId").Value.ToString()
                End If
            Next
            Return cpuInfo
        Catch ex As Exception
            ErrorLog(ex)
            Return ""
        End Try

    End Function

End Class
