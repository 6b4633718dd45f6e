''' <summary>
''' Reads hardware identifiers through WMI and uses one of them as a machine check. MACAddress walks
''' the Win32_NetworkAdapterConfiguration instances and returns, with hyphens removed, the first
''' address that passes its "= True" test. GetCPUId returns the ProcessorId of the first
''' Win32_Processor instance. ChkVersion calls MACAddress and compares the result, as exact text,
''' with a fixed list of eleven entries; when nothing matches it shows the same message box six
''' times in a row. Each method swallows exceptions and returns an empty string or does nothing.
''' </summary>
Public Class clsMAC
    Public Function MACAddress() As String
        Try
            Dim objClass As New System.Management.ManagementClass("Win32_NetworkAdapterConfiguration")
            Dim objCol As System.Management.ManagementObjectCollection = objClass.GetInstances()
            For Each obj As System.Management.ManagementObject In objCol
                If obj("MACAddress") = True Then
                    Return Replace(obj("MACAddress").ToString, "-", "")
                End If
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    Public Function GetCPUId() As String
        Try
            Dim cpuInfo As String = String.Empty
            Dim temp As String = String.Empty
            Dim mc As New System.Management.ManagementClass("Win32_Processor")
            Dim moc As System.Management.ManagementObjectCollection = mc.GetInstances()
            For Each mo As System.Management.ManagementObject In moc
                ' Only the first processor's id is kept; later iterations leave cpuInfo unchanged,
                ' and a Nothing ProcessorId ends in the catch.
                If cpuInfo = String.Empty Then
                    ' only return cpuInfo from first CPU
                    cpuInfo = mo.Properties("ProcessorId").Value.ToString()
                End If
            Next
            Return cpuInfo
        Catch ex As Exception
            Return ""
        End Try

    End Function

    Public Sub ChkVersion()
        Try

            Dim allowablemac(0 To 10) As String
            allowablemac(0) = "00:19:D1:9D:4E:AA"
            allowablemac(1) = "00:19:D1:9D:4E:A1"
            allowablemac(2) = "00:19:D1:99:7F:C4"
            allowablemac(3) = "00:19:D1:A6:5D:5C"
            allowablemac(4) = "00:19:D1:9D:4E:BA"
            allowablemac(5) = "00:19:D1:9D:4D:DE"
            allowablemac(6) = "00:19:D1:9E:6E:EA"
            allowablemac(7) = "00:1C:C0:02:94:3C"
            allowablemac(8) = "00:19:D1:97:29:92"
            allowablemac(9) = "00:19:D1:9D:4E:02"
            allowablemac(10) = "00:19:D1:92:92:95"

            Dim blnAllowed As Boolean = False
            Dim mymac As String = MACAddress()
            Dim i As Int16
            ' UBound is 10, so all eleven entries are checked, stopping at the first one that is
            ' equal.
            For i = 0 To UBound(allowablemac)
                If mymac = allowablemac(i) Then
                    blnAllowed = True
                    Exit For
                End If
            Next

            If Not blnAllowed Then
                For i = 0 To 5
                    MsgBox("You are using an unregisterd version. To buy this product please send mail to contact@softwarevendor.example")
                Next

            End If

        Catch ex As Exception

        End Try
    End Sub
End Class
