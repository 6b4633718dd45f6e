Imports System.Management

''' <summary>
''' Class to generate encrypted your system ID and Machine License
''' </summary>
''' <remarks>
''' </remarks>
Public Class clsMachineID
    ''' <summary>
    ''' Builds a 16-character ID from four hardware serials. Each serial is trimmed and reversed,
    ''' then 4-character chunks are interleaved in the order BIOS, processor, motherboard, disk. The
    ''' result is hashed with GetMD5Hash, uppercased and cut to 16 characters. On an exception the
    ''' error is logged and sID is returned as it stood at that point.
    ''' </summary>
    Public Function GetMachineID() As String
        Dim sID As String = String.Empty
        Try
            Dim sNo1 As String, sNo2 As String, sNo3 As String, sNo4 As String, iStart As Integer
            sNo1 = StrReverse(GetBIOSID().Trim)
            sNo2 = StrReverse(GetProcessorId().Trim)
            sNo3 = StrReverse(GetMotherBoardID().Trim)
            sNo4 = StrReverse(GetHDDSrNo().Trim)

            iStart = 0
            ' The loop ends once at least 16 characters are collected or once every serial is used
            ' up. With serial lengths 3 and 3 (others empty), the first pass adds 6, 6 < 6 fails,
            ' and the loop stops. With lengths 10, 8, 0, 0, two passes add 8 each, giving 16. If
            ' all four are empty the loop never runs and an empty string is hashed.
            While sID.Length < 16 AndAlso sID.Length < (sNo1.Length + sNo2.Length + sNo3.Length + sNo4.Length)
                ' A pass can add up to 16 characters, so sID may pass 16 (12 after the first pass,
                ' then up to 28); the hash below evens this out. SubStr returns "" once iStart
                ' reaches a serial's end, so shorter serials drop out of later passes.
                sID &= SubStr(sNo1, iStart, 4) & SubStr(sNo2, iStart, 4) & _
                       SubStr(sNo3, iStart, 4) & SubStr(sNo4, iStart, 4)
                iStart += 4
            End While
            ' PadRight(17) makes sure Remove(16) never throws. A hash text of 32 characters keeps
            ' its first 16, and a shorter one is space-padded to 16.
            sID = GetMD5Hash(sID).ToUpper.PadRight(17).Remove(16)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sID
    End Function

    ''' <summary>
    ''' Gets the Processor ID from System
    ''' To identify a licence is generated for which computer 
    ''' </summary>
    ''' <returns>System's processor ID</returns>
    ''' <remarks>
    ''' Extract Processor Id from System
    ''' </remarks>
    Public Function GetProcessorId() As String
        Dim processorId As String = String.Empty
        Try
            Dim query As New SelectQuery("Win32_processor")
            Dim search As New ManagementObjectSearcher(query)
            Dim info As ManagementObject

            ' Takes the first processor with a non-empty ProcessorId. A null property makes
            ' ToString throw, so the Catch logs it and the last value read is returned.
            For Each info In search.Get()
                processorId = info("processorId").ToString()
                If processorId <> String.Empty Then
                    Return processorId
                End If
            Next info
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return processorId
    End Function

    ''' <summary>
    ''' Extracts motherboard serial number
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' Extracts motherboard serial number
    ''' </remarks>
    Public Function GetMotherBoardID() As String
        Dim sMbInfo As String = String.Empty
        Try
            Dim query As New SelectQuery("Win32_BaseBoard")
            Dim search As New ManagementObjectSearcher(query)
            Dim info As ManagementObject
            ' Same first-non-empty search as GetProcessorId, over Win32_BaseBoard serial numbers.
            For Each info In search.Get()
                sMbInfo = info("SerialNumber").ToString
                If sMbInfo <> String.Empty Then
                    Return sMbInfo
                End If
            Next

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sMbInfo
    End Function

    ''' <summary>
    ''' Gets the serialnumber of BIOS.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetBIOSID() As String
        Dim bInfo As String = String.Empty
        Try
            Dim query As New SelectQuery("Win32_BIOS")
            Dim search As New ManagementObjectSearcher(query)
            Dim info As ManagementObject
            ' Same first-non-empty search, over Win32_BIOS serial numbers.
            For Each info In search.Get()
                bInfo = info("SerialNumber").ToString
                If bInfo <> String.Empty Then
                    Return bInfo
                End If
            Next

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return bInfo
    End Function

    ''' <summary>
    ''' Gets the Serial number of the HDD.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function GetHDDSrNo() As String
        Dim bInfo As String = String.Empty
        Try
            Dim query As New SelectQuery("Win32_PhysicalMedia")
            Dim search As New ManagementObjectSearcher(query)
            Dim info As ManagementObject
            For Each info In search.Get()
                ' Unlike the other getters, a null SerialNumber is skipped rather than thrown on,
                ' so the search moves on to the next physical medium.
                If info("SerialNumber") IsNot Nothing Then
                    bInfo = info("SerialNumber").ToString
                    If bInfo <> String.Empty Then
                        Return bInfo
                    End If
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return bInfo
    End Function

    ''' <summary>
    ''' Mac Address of first active adapter will be returned
    ''' </summary>
    ''' <returns>mac address of current adapter</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function GetMACAddress() As String
        Dim strMACAddress As String = String.Empty
        Try
            Dim query As New SelectQuery("Win32_NetworkAdapterConfiguration")
            Dim searcher As New ManagementObjectSearcher(query)
            Dim info As ManagementObject
            For Each info In searcher.Get()
                ' Takes the first configuration whose MACAddress is not null; no IPEnabled or
                ' status property is checked.
                If info("MACAddress") IsNot Nothing Then
                    strMACAddress = info("MACAddress").ToString()
                    Exit For
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return strMACAddress
    End Function

    ''' <summary>
    ''' Show Licence key
    ''' </summary>
    ''' <param name="sKey">Key generats licence</param>
    ''' <returns>16 digit Licence</returns>
    Public Function GetLicenceNo(ByVal sKey As String) As String
        Dim sLicence As String = String.Empty
        Try
            ' Applies the same hash, uppercase and 16-character cut as the last step of
            ' GetMachineID.
            sLicence = GetMD5Hash(sKey).ToUpper.PadRight(17).Remove(16)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sLicence
    End Function

    ''' <summary>
    ''' Bounds-tolerant substring. SubStr("ABCDEF", 4, 4) gives "EF", and SubStr("ABC", 4, 4) gives
    ''' "". A null sStr or negative iStart throws inside, is logged, and "" is returned.
    ''' </summary>
    Public Function SubStr(ByVal sStr As String, ByVal iStart As Integer, ByVal iLength As Integer) As String
        Try
            If sStr.Length < iStart Then
                Return ""
            ElseIf sStr.Length < (iStart + iLength) Then
                Return sStr.Substring(iStart, sStr.Length - iStart)
            Else
                Return sStr.Substring(iStart, iLength)
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return ""
        End Try
    End Function
End Class
