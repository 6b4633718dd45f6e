' Sends requests from report and master-maintenance forms to the server, and re-enables the main
' window's menu items when those forms close. Report handlers pass a request structure and a
' message code to SendData2Server, then write a timestamped line through ShowActivity. Master
' handlers send the form's MasterRequest or ClientMasterRequest under one fixed code per form, and
' a form's load and save share that code. Handlers wrapped in Try pass any exception to
' ErrorLog_Common with the current method, so a failed send is logged and never reaches the
' raising form. getLastLoginDt reads a number from a file next to the executable.
Imports System.Reflection
Imports xHawkEyeStructures
Imports xCommonStruct.mdlStructures1
Imports xCommonStruct
Imports xCommonStruct.Custom
Imports System.Windows
Imports System.Math
Imports xHawkEyeStructures.mdlStructures
Imports TransmitMessage.mdlcommon
Imports ClientServer.mdlServerCommands
Imports System.IO
Imports System.IO.Compression
Imports UTIL
Imports ClientServer.mdlServerCommands.clsClientDetails
Imports xHawkEyeClient.frmOTPLogin
Imports ClassLibrary
Imports ClassLibrary.mdlStructure

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Net.Mail

Imports System.Xml.Serialization
Imports System.Security.Cryptography

Imports System.Media

Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon

#Region "Variable Declarations"


#End Region

#Region "Private Routines"


    ''' <summary>
    ''' Forwards the form's own ClientDataNEW unchanged under the message code the form supplies.
    ''' The -1 third argument matches every SendData2Server call in this module.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_BSECOMM_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOMM_OI_TMNew_BSEComm.ReportReq
        Try

            Dim stReq As New ClientPosnRequest
            stReq.LoginID = GetLoginIDForDataReq().Trim
            stReq.Seg = ExchSegment.All

            SendData2Server(ReqStru, MsgCode, -1)
            ' Logged only after the send returns. If SendData2Server throws, control jumps to
            ' Catch and no activity line appears. The line is time of day, code name and login,
            ' e.g. "10:15:02.1234567: <code> :: <login>".
            ShowActivity(Now.TimeOfDay.ToString & ": " & MsgCode.ToString & " :: " & ReqStru.LoginID, False, False)

        Catch ex As Exception
            ' Logs the exception with this method's identity instead of rethrowing, so the form's
            ' raising code carries on.
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the child form's status text to the shared activity display with the same two False
    ''' flags the request log lines use.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_BSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOMM_OI_TMNew_BSEComm.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub

    ''' <summary>
    ''' Enables the client-wise BSE commodity menu entry again once its form has closed.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_BSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOMM_OI_ClientWiseNew_BSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise.Enabled = True
    End Sub

    ''' <summary>
    ''' Same flow as the TM handler above: the form's request goes out as-is under its own code,
    ''' then the activity line is written.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_BSECOMM_ReqportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOMM_OI_ClientWiseNew_BSEComm.ReportReq
        Try

            Dim stReq As New ClientPosnRequest
            stReq.LoginID = GetLoginIDForDataReq().Trim
            stReq.Seg = ExchSegment.All

            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString & ": " & MsgCode.ToString & " :: " & ReqStru.LoginID, False, False)

        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub oFrmOMM_OI_ClientWiseNew_BSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOMM_OI_ClientWiseNew_BSEComm.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub

    ''' <summary>
    ''' Enables the NCDEX latest-span menu entry again when the LAS report form closes.
    ''' </summary>
    Private Sub ofrmLASReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        g_objMDIMain.mnuCommodity_NCDEX_LATESTSPAN.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlike the two handlers above, this sends a new ClientPosnRequest instead of the form's
    ''' ReqStru. That request carries the trimmed login and Seg -2, while ReqStru supplies only the
    ''' login shown in the activity line.
    ''' </summary>
    Private Sub ofrmLASReport_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String)
        Try
            Dim stReq As New ClientPosnRequest
            stReq.LoginID = GetLoginIDForDataReq().Trim
            stReq.Seg = -2
            SendData2Server(stReq, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString & ": " & MsgCode.ToString & " :: " & ReqStru.LoginID, False, False)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the LAS form's status text with the same flags as the other relays.
    ''' </summary>
    Private Sub ofrmLASReport_ShowActivity(ByVal Msg As String)
        ShowActivity(Msg, False, False)
    End Sub

    'PMLA

    Private Sub oFrmPMLANew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmPMLANew.FormClosed
        ' Enables the PMLA menu entry again on close.
        g_objMDIMain.mnuAMLA_PMLA.Enabled = True
    End Sub

    ''' <summary>
    ''' Repackages the form's request as a PMLASTR. The login comes from GetLoginIDForDataReq,
    ''' trimmed, and ReportNo goes in as text, e.g. 5 becomes "5" in BranchCode. QryStr is copied as
    ''' given.
    ''' </summary>
    Private Sub oFrmPMLANew_ReqportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmPMLANew.ReportReq
        Try

            Dim stReq As New PMLASTR

            stReq.LoginID = GetLoginIDForDataReq().Trim
            stReq.BranchCode = ReqStru.ReportNo.ToString
            stReq.QryStr = ReqStru.QryStr
            SendData2Server(stReq, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString & ": " & MsgCode.ToString & " :: " & ReqStru.LoginID, False, False)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Relays PMLA status text to the activity display.
    ''' </summary>
    Private Sub oFrmPMLANew_ShowActivity(ByVal Msg As String) Handles oFrmPMLANew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub

    ''' <summary>
    ''' Load and save for the exchange member master use the same message code. They differ only in
    ''' the MasterRequest the form passes.
    ''' </summary>
    Private Sub ofrmexchangemembermaster_DataReq(ByVal stReq As MasterRequest) Handles ofrmExchangeMemberMaster.DataReq
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.eUIReq_MasterDataMaintRequest_MC_ExchMemMaster, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the save under DataReq's code. Any exception is logged here, not returned to the form.
    ''' </summary>
    Private Function ofrmexchangemembermaster_DataSave(ByVal stReq As xHawkEyeStructures.mdlStructures.MasterRequest) As ClassLibrary.mdlStructure.FuncResponse Handles ofrmExchangeMemberMaster.DataSave
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.eUIReq_MasterDataMaintRequest_MC_ExchMemMaster, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Function

    Private Sub ofrmexchangemembermaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmExchangeMemberMaster.FormClosed
        Try
            ' Enables the members master menu entry again on close. A failure is logged instead of
            ' interrupting the close.
            g_objMDIMain.mnuCMTMUtils_Masters_Members.Enabled = True
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Tender master loads go out under the BSE trading tender code, which DataSave below shares.
    ''' </summary>
    Private Sub ofrmTenderMaster_DataReq(ByVal stReq As MasterRequest) Handles ofrmTenderMaster.DataReq
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.St_Tender_Master_MC_BSE_TRADING_UIReq, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Same send as the tender DataReq. Only the request's contents distinguish a save.
    ''' </summary>
    Private Function ofrmTenderMaster_DataSave(ByVal stReq As xHawkEyeStructures.mdlStructures.MasterRequest) As ClassLibrary.mdlStructure.FuncResponse Handles ofrmTenderMaster.DataSave
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.St_Tender_Master_MC_BSE_TRADING_UIReq, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Function

    Private Sub ofrmTenderMaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmTenderMaster.FormClosed
        Try
            ' Enables the tender master menu entry again on close.
            g_objMDIMain.mnuCMTMUtils_Masters_Tender_Master.Enabled = True
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Holiday master loads use the BSE trading holiday code, which the save below shares.
    ''' </summary>
    Private Sub ofrmHolidayMaster_DataReq(ByVal stReq As MasterRequest) Handles ofrmHolidayMaster.DataReq
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.St_Holiday_Master_MC_BSE_TRADING_UIReq, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the holiday save exactly as the load is sent.
    ''' </summary>
    Private Function ofrmHolidayMaster_DataSave(ByVal stReq As xHawkEyeStructures.mdlStructures.MasterRequest) As ClassLibrary.mdlStructure.FuncResponse Handles ofrmHolidayMaster.DataSave
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.St_Holiday_Master_MC_BSE_TRADING_UIReq, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Function

    Private Sub ofrmHolidayMaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmHolidayMaster.FormClosed
        Try
            ' Enables the holiday master menu entry again on close.
            g_objMDIMain.mnuCMTMUtils_Masters_Holiday_Master.Enabled = True
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The client master's browse, edit and lookup requests; the reply (CLIENTMASTER) comes back
    ''' through ProcessMaster.
    ''' </summary>
    Private Sub ofrmClientMaster_DataReq(ByVal stReq As ClientMasterRequest) Handles ofrmClientMaster.DataReq
        Try
            SendData2Server(stReq, mdlStructures1.MessageCodes.ClientMaster, -1)
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>Save sends the client's own request (its Insert flag) under the same code, as the other masters' saves do.</summary>
    Private Sub ofrmClientMaster_DataSave(ByVal stReq As ClientMasterRequest, ByVal oAdvReq As AdvClientMasterRequest, ByVal dtSPAN As DataTable, ByVal dtExposure As DataTable, ByVal dtMTM As DataTable, ByVal dtPositionLimit As DataTable, ByVal dtCMTMLink As DataTable) Handles ofrmClientMaster.DataSave
        ' Routes through DataReq, so the save gets the same message code and the same exception
        ' logging.
        ofrmClientMaster_DataReq(stReq)
    End Sub

    Private Sub ofrmClientMaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmClientMaster.FormClosed
        Try
            ' Enables the client master menu entry again on close.
            g_objMDIMain.mnuCMTMUtils_Masters_ClientMaster.Enabled = True
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub ofrmNonStockUpdation_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmNonStockUpdation.FormClosed
        Try
            ' Enables the non-stock updation menu entry again on close.
            g_objMDIMain.mnuCMTMUtils_Masters_NonStockUpdation.Enabled = True
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the number held in version.bin in the application's startup folder. The result is 0
    ''' when the file is absent or reading it throws.
    ''' </summary>
    Private Function getLastLoginDt(ByVal sClientCode As String) As Long
        Dim lLastLoginDt As Long = 0
        Try
            ' The file's absence is not an error: the function simply keeps its starting value of
            ' 0.
            If System.IO.File.Exists(Application.StartupPath & "\version.bin") Then
                Dim objFileIO As New ClassLibrary.clsFileIO
                Dim strLastLogin As String = System.IO.File.ReadAllText(Application.StartupPath & "\version.bin")
                ' The file's whole text is converted with Conv2Lng, so the file must hold only the
                ' number.
                lLastLoginDt = Conv2Lng(strLastLogin)
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ' Reached after both success and a logged exception, so callers always get a Long.
        Return lLastLoginDt
    End Function

    ''' <summary>
    ''' Groups an amount, a remark and a status with the Integer ReqID they belong to.
    ''' </summary>
    Public Structure AcceptRequestArray
        Public AppAmt As Double
        Public HORemark As String
        Public Status As String
        Public ReqID As Integer
    End Structure

#End Region


#Region "Partial declarations"
    ''' <summary>
    ''' The values are set explicitly, starting at 2, so each number keeps its meaning wherever it
    ''' is stored or sent, even if members are reordered or added.
    ''' </summary>
    Public Enum ReportTypeBulkCross
        BulkDeal = 2
        CrossTrades = 3
    End Enum
#End Region
End Module
End Namespace
