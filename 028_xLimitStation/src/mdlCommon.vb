Imports LimitStructure.mdlStructureServer

''' <summary>
''' The station's globals: the logged-in user, the day's limit store, the open windows, the login's
''' own approval cap and the log.
''' </summary>
Public Module mdlCommon

    ''' <summary>What the station knows of the login; RequestLogin sends it.</summary>
    Public Class GlobalVars
        Public UserID As String = ""
        Public Password As String = ""
        Public ConnType As eConnType = eConnType.LAN
        Public LocalIP As String = ""
        Public HDDSrNo As String = ""
        Public MACAddress As String = ""
        Public MachineID As String = ""
        Public LastLoginDt As Int64
    End Class

    ''' <summary>One request of the day with the cheque image attached to it, if any.</summary>
    Public Structure DayReqWithChqImage
        Public LimitReq As ReqLimitData
        Public ImageData() As Byte
        Public ImageFileName As String
    End Structure

    Public gblVar As New GlobalVars
    Public g_objLimitReqs As New clsLimitReqs
    Public g_objMDIMain As MDIMain
    Public g_objfrmLogin As frmLogin
    Public g_sHAWKEYESERVER As String = ""
    Public g_ofrmLimit As frmLimitStation
    Public g_ofrmViewAllLimit As frmViewAllLimit
    Public g_ofrmReqApproveByHo As frmReqApproveByHo
    ' Windows of the larger program whose replies ProcessData and ProcessErrorMsgResponse still
    ' route; none of them is in this program, so these stay Nothing.
    Public g_ofrmChangePassword, g_ofrmLimitUpdationLog, g_ofrmDuplicateMappedIPDetails, g_ofrmMappedIPList As Object
    Public g_ofrmSalesMisReport, g_ofrmExchWiseBaseReport, g_ofrmEntityWiseRevenueTracker, g_ofrmDateWiseRevenueTracker, g_ofrmLimitHistory As Object

    ''' <summary>The login's entry of the last LoginIDWiseLimitAmt reply.</summary>
    Public g_stLoginLimitAmt As LoginIdWiseLimitAmtData

    ''' <summary>The amount this login may approve itself in a day.</summary>
    Public Function GetLoginIDWiseLimitAmt() As Long
        Return CLng(g_stLoginLimitAmt.LimitAmt)
    End Function

    ''' <summary>
    ''' What is still open to this login today: its cap less what it has approved itself. -1 when
    ''' the login has no cap.
    ''' </summary>
    Public Function GetLoginIDWiseLimitUpdatedAmt() As Long
        If g_stLoginLimitAmt.LimitAmt < 0 Then Return -1
        Return CLng(g_stLoginLimitAmt.LimitAmt - g_stLoginLimitAmt.DayLimitAppAmt)
    End Function

    Private m_oLog As ClassLibrary.clsWriteLog

    Public Sub UpdateLogFile(ByVal sMsg As String)
        Try
            If m_oLog Is Nothing Then m_oLog = New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\LimitStation" & Now.ToString("yyyyMMdd") & ".txt")
            m_oLog.Add(Now.ToString("HH:mm:ss") & " " & sMsg)
        Catch ex As Exception
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>Logs the message and, when bShow, shows it in the main window's activity bar.</summary>
    Public Sub UpdateLog(ByVal sMsg As String, ByVal bShow As Boolean)
        UpdateLogFile(sMsg)
        If bShow AndAlso g_objMDIMain IsNot Nothing Then g_objMDIMain.ShowActivity(sMsg)
    End Sub
End Module
