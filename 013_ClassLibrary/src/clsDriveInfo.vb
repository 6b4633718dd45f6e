Imports System.Management
''' <summary>
''' Serial number of a physical drive (by its index), read through WMI; Nothing where WMI can't tell.
''' </summary>
Public Class clsDriveInfo
    Private m_sSerialNumber As String

    Public Sub New(ByVal iDrive As Integer)
        Try
            Dim search As New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_PhysicalMedia WHERE Tag LIKE '%PHYSICALDRIVE" & iDrive & "'")
            For Each info As ManagementObject In search.Get()
                If info("SerialNumber") IsNot Nothing Then m_sSerialNumber = info("SerialNumber").ToString.Trim
            Next
        Catch ex As Exception
            m_sSerialNumber = Nothing
        End Try
    End Sub

    Public ReadOnly Property SerialNumber() As String
        Get
            Return m_sSerialNumber
        End Get
    End Property
End Class
