' Connects the commodity report windows to the server link and to the main window's menus. Each
' window's FormClosed handler re-enables the menu item that opens that window. Its ReportReq
' handler sends a request under the window's message code through SendData2Server and writes an
' activity line. Its ShowActivity handler passes text on to the shared ShowActivity with both
' flags False. DataReconcile events send a whole DataTable through SendDt2Server, which cuts it
' into ByteData pieces and sends each piece as its own message. The two online-monitor OpenForm
' routines share the position and margin window fields, and every routine that sends to the server
' catches and logs its own exceptions through ErrorLog_Common.
Option Strict Off
Option Explicit On
Imports xHawkEyeStructures.mdlStructures
Imports xCommonStruct.mdlStructures1
Imports xCommonStruct.Custom
Imports ClientServer.mdlCommon
Imports xHawkeyeClientUtil
Imports UTIL.mdlLog
Imports ClassLibrary
Imports ClientServer
Imports ClientServer.mdlCustom
Imports System.Reflection

Namespace xHawkEyeClient
Partial Public Module mdlRes_ClientCommon

    ''' <summary>
    ''' Holds the client position window used by both the NSECOMM and BSECOMM OpenForm routines. A
    ''' new window replaces it when it is Nothing, disposed or hidden; otherwise the same window is
    ''' reused and retargeted.
    ''' </summary>
    Public WithEvents ofrmCommodityPosnNew As frmDevxReportsNew
    ''' <summary>
    ''' Holds the client margin window, shared by both OpenForm routines under the same
    ''' replace-or-reuse rule as the position window.
    ''' </summary>
    Public WithEvents ofrmCommodityMarginNew As frmDevxReportsNew

#Region "NCDEX => OMM-OI => Client-Wise => Msg Events Tb"
    ''' <summary>
    ''' Closing the NCDEX client-wise OMM-OI window turns its menu entry back on, so the window can
    ''' be opened from the menu again.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NCDEX_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOMM_OI_ClientWiseNew_NCDEX.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise.Enabled = True
    End Sub
    ''' <summary>
    ''' Serves both the NCDEX and MCX client-wise OMM-OI windows. ReqStru is sent exactly as the
    ''' raising window filled it, under the MsgCode that window chose. The activity line is written
    ''' only after SendData2Server returns without throwing.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NCDEX_ReqportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOMM_OI_ClientWiseNew_NCDEX.ReportReq, oFrmOMM_OI_ClientWiseNew_MCX.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim

            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.NCDEX

            SendData2Server(ReqStru, MsgCode, -1)
            ' The activity text is the time of day, the MessageCodes member name and the login
            ' from ReqStru, for example "<time>: CMTM_CLIENT_POSN_DATA_REQ :: <login>".
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            ' The current method is passed so the log names this handler. The exception ends here
            ' and is not rethrown, so the raising window gets no failure signal and no activity
            ' line is written.
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the NCDEX and MCX client-wise windows. Both flags are False, as in every
    ''' ShowActivity relay in this module.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NCDEX_ShowActivity(ByVal Msg As String) Handles oFrmOMM_OI_ClientWiseNew_NCDEX.ShowActivity, oFrmOMM_OI_ClientWiseNew_MCX.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region
#Region "MCX CM => Trans & TM Utils => MCX-OMM-CP-Approve & Reconciliation"
    ''' <summary>
    ''' The reconciliation table goes out through SendDt2Server with no report code and no session
    ''' ID. ReportCode therefore stays 0, and MsgCode becomes the report code on every piece.
    ''' </summary>
    Private Sub ofrmTradeReconcileNew_DataReconcile(ByVal dt As System.Data.DataTable, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes) Handles ofrmTradeReconcileNew.DataReconcile
        Try

            SendDt2Server(dt, MsgCode)

        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Closing the trade-reconcile window re-enables its entry under the MCX transactions menu.
    ''' </summary>
    Private Sub ofrmTradeReconcileNew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmTradeReconcileNew.FormClosed
        g_objMDIMain.mnuCMTMUtils_Transactions_MCX_TradeReconcile.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends the reconcile window's ClientDataNEW request unchanged under MsgCode. This is the
    ''' structure path; table data from the same window takes the DataReconcile path instead.
    ''' </summary>
    Private Sub ofrmTradeReconcileNew_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmTradeReconcileNew.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the trade-reconcile window's status text to the shared activity display.
    ''' </summary>
    Private Sub ofrmTradeReconcileNew_ShowActivity(ByVal Msg As String) Handles ofrmTradeReconcileNew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
    ''' <summary>
    ''' Follows the same path as trade reconciliation: the approval table is sent through
    ''' SendDt2Server, and MsgCode doubles as the report code.
    ''' </summary>
    Private Sub ofrmCPApproval_DataReconcile(ByVal dt As System.Data.DataTable, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes) Handles ofrmCPApproval.DataReconcile
        Try
            SendDt2Server(dt, MsgCode)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Closing the CP approval window re-enables its MCX transactions menu entry.
    ''' </summary>
    Private Sub ofrmCPApproval_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmCPApproval.FormClosed
        g_objMDIMain.mnuCMTMUtils_Transactions_MCX_CPApprove.Enabled = True
    End Sub

    ''' <summary>
    ''' Also handles requests from the non-stock updation window. Both windows share these
    ''' send-and-log steps, so any change here affects both.
    ''' </summary>
    Private Sub ofrmCPApproval_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmCPApproval.ReportReq, ofrmNonStockUpdation.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Receives activity text from both the CP approval and the non-stock updation windows.
    ''' </summary>
    Private Sub ofrmCPApproval_ShowActivity(ByVal Msg As String) Handles ofrmCPApproval.ShowActivity, ofrmNonStockUpdation.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub

#End Region
#Region "SendDt2Server"
    ''' <summary>
    ''' Sends a DataTable as a series of file chunks. The table is compressed with
    ''' clsFileIO.CompressDataTable. Each pass copies up to 10000 bytes into a new buffer, fills one
    ''' FileData record and sends that record at once. An empty compressed result skips the loop, so
    ''' nothing is sent.
    ''' </summary>
    Private Sub SendDt(ByVal dt As System.Data.DataTable, ByVal MsgCd As MessageCodes)
        Try
            Dim objClsFileIO As New ClassLibrary.clsFileIO

            Dim inByt() As Byte = objClsFileIO.CompressDataTable(dt)

            Dim NoBytes As Long = inByt.Length
            ' The array gets NoBytes \ 9999 + 1 slots, which is never fewer than the number of
            ' 10000-byte chunks needed. For example, 25000 bytes gives 25000 \ 9999 = 2, so slots
            ' 0 to 2 hold the three chunks that 25000 bytes need.
            Dim arrFileData(CInt(NoBytes \ 9999)) As FileData
            Dim NoOfRec As Integer = 0
            Dim AccCount As Long = 0
            Do While AccCount < NoBytes
                ' oAry(9999) has indices 0 to 9999, so each chunk holds 10000 bytes. A new array
                ' is made on each pass because the record keeps a reference to it as FileContent.
                ' Records already stored in arrFileData would otherwise share the buffer and see
                ' later bytes.
                Dim oAry(9999) As Byte
                ' Copies from the start of inByt. A short last chunk leaves the rest of the buffer
                ' zero, and NoOfBytes records how many bytes are valid.
                Array.Copy(inByt, oAry, Math.Min(oAry.Length, inByt.Length))
                arrFileData(NoOfRec).NoOfBytes = Math.Min(oAry.Length, inByt.Length)
                AccCount += arrFileData(NoOfRec).NoOfBytes
                arrFileData(NoOfRec).SeqNo = NoOfRec
                arrFileData(NoOfRec).FileSize = NoBytes
                arrFileData(NoOfRec).FileName = "MyDt1"
                arrFileData(NoOfRec).FileContent = oAry
                ' The second equals sign is a comparison, not an assignment. Only the chunk that
                ' brings AccCount up to NoBytes is flagged DownloadComplete.
                arrFileData(NoOfRec).DownloadComplete = AccCount = NoBytes
                ' ChopOff is called with the chunk length only while more than one buffer's worth
                ' remains. On the last chunk inByt is left as it is.
                If inByt.Length > oAry.Length Then
                    inByt = ClientServer.mdlCommon.ChopOff(inByt, oAry.Length)
                End If
                ' Each chunk is sent as soon as it is built. SeqNo counts from 0, FileSize carries
                ' the full compressed length, and every piece has the fixed name MyDt1.
                SendData2Server(arrFileData(NoOfRec), MsgCd, -1)
                NoOfRec += 1
            Loop
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub
    ''' <summary>
    ''' Public entry point for sending a DataTable. dt2byteData turns the table into an array of
    ''' ByteData pieces. Each piece is wrapped in a ByteDatanew that carries the report code and
    ''' session ID, serialized with Struct2Bytes and sent as one message under MsgCd. A Nothing
    ''' table is ignored with no log entry, and an empty piece array is logged as a compression
    ''' error with nothing sent.
    ''' </summary>
    Public Sub SendDt2Server(ByVal dt As System.Data.DataTable, ByVal MsgCd As MessageCodes, Optional ByVal ReportCode As Int32 = 0, Optional ByVal sSessionID As String = "")
        Try
            If Not dt Is Nothing Then
                Dim objSendRecv As New ClientServer.clsSendRecv
                Dim SendDtMsg As ByteData() = objSendRecv.dt2byteData(dt, True)
                If SendDtMsg.Length > 0 Then
                    Dim FD As New ByteDatanew
                    FD.ReportCode = ReportCode
                    FD.SessionID = ClassLibrary.mdlCommon.Conv2Str(sSessionID)
                    ' A ReportCode of 0 counts as "not given", so the numeric value of the message
                    ' code is used instead. The reconcile handlers never pass one, so their pieces
                    ' carry MsgCode as the report code. This also means an explicit report code of
                    ' 0 cannot be sent.
                    If ReportCode = 0 Then FD.ReportCode = MsgCd
                    ' The same FD is refilled for each piece, and only oByteData changes. Each
                    ' piece is serialized before the next one overwrites it, so the messages go
                    ' out in index order, each with its own bytes.
                    For I As Int32 = 0 To SendDtMsg.Length - 1
                        FD.oByteData = SendDtMsg(I)
                        SendMsg2SERVER(ClientServer.mdlCommon.Struct2Bytes(FD), MsgCd)
                    Next
                Else
                    Dim oPTracer As MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
                    ErrorLog_Common(oPTracer, "Error in Compression : " & MsgCd)
                End If
            Else
            End If
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub
#End Region

#Region "NSECOMM => Commodity => NSE-COMMO->NCDEX->LATest SPAN"

    ''' <summary>
    ''' Closing the NCDEX latest SPAN window re-enables its commodity menu entry.
    ''' </summary>
    Private Sub ofrmNCDEXLatestSPANnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmNCDEXLatestSPANnew.FormClosed
        g_objMDIMain.mnuCommodity_NCDEX_LATESTSPAN.Enabled = True
    End Sub

    ''' <summary>
    ''' Sends a newly built ClientPosnRequest rather than ReqStru. The login comes from
    ''' GetLoginIDForDataReq, trimmed; the segment is fixed to NCDEX; and only Expiry and
    ''' DataWithZero are copied from the window's request. No other ReqStru field reaches the
    ''' server.
    ''' </summary>
    Private Sub ofrmNCDEXLatestSPANnew_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmNCDEXLatestSPANnew.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.NCDEX
            objReqGridData.Expiry = ReqStru.Expiry
            objReqGridData.DataWithZero = ReqStru.DataWithZero
            SendData2Server(objReqGridData, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the NCDEX SPAN window's status text with both flags False.
    ''' </summary>
    Private Sub ofrmNCDEXLatestSPANnew_ShowActivity(ByVal Msg As String) Handles ofrmNCDEXLatestSPANnew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region

#Region "NSECOMM => Commodity =>NSE COMMODITY->LAtestSPAN"

    ''' <summary>
    ''' Closing the NSE commodity latest SPAN window re-enables its menu entry.
    ''' </summary>
    Private Sub ofrmNSECOMMLatestSPANnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmNSECOMMLatestSPANnew.FormClosed
        g_objMDIMain.mnuCommodity_NseCommodity_LatestSPAN.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlike the NCDEX and MCX SPAN handlers, this one takes the segment from ReqStru.Segment, so
    ''' the window decides which segment is requested. Expiry and the zero-data flag are copied the
    ''' same way.
    ''' </summary>
    Private Sub ofrmNSECOMMLatestSPANnew_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmNSECOMMLatestSPANnew.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim

            objReqGridData.Seg = ReqStru.Segment
            objReqGridData.Expiry = ReqStru.Expiry
            objReqGridData.DataWithZero = ReqStru.DataWithZero
            SendData2Server(objReqGridData, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the NSE commodity SPAN window's status text.
    ''' </summary>
    Private Sub ofrmNSECOMMLatestSPANnew_ShowActivity(ByVal Msg As String) Handles ofrmNSECOMMLatestSPANnew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region

#Region "BSECOMM=>Commodity=>BSE COMMODITY->Latest SPAN"

    ''' <summary>
    ''' Closing the BSE commodity latest SPAN window re-enables its menu entry.
    ''' </summary>
    Private Sub ofrmBSECOMMLatestSPANnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmBSECOMMLatestSPANnew.FormClosed
        g_objMDIMain.mnuCommodity_BseCommodity_LatestSPAN.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the same request as the NSE commodity SPAN handler, with the segment taken from
    ''' ReqStru.Segment rather than a fixed value.
    ''' </summary>
    Private Sub ofrmBSECOMMLatestSPANnew_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmBSECOMMLatestSPANnew.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = ReqStru.Segment
            objReqGridData.Expiry = ReqStru.Expiry
            objReqGridData.DataWithZero = ReqStru.DataWithZero
            SendData2Server(objReqGridData, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the BSE commodity SPAN window's status text.
    ''' </summary>
    Private Sub ofrmBSECOMMLatestSPANnew_ShowActivity(ByVal Msg As String) Handles ofrmBSECOMMLatestSPANnew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region
#Region "Commodity => MCX Latest SPAn"

    ''' <summary>
    ''' Closing the MCX latest SPAN window re-enables its commodity menu entry.
    ''' </summary>
    Private Sub ofrmMCXLatestSPANnew_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles ofrmMCXLatestSPANnew.FormClosed
        g_objMDIMain.mnuCommodity_MCX_LATESTSPAN.Enabled = True
    End Sub

    ''' <summary>
    ''' Builds the same request as the NCDEX SPAN handler, but with the segment fixed to MCX.
    ''' </summary>
    Private Sub ofrmmcxatestSPANnew_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles ofrmMCXLatestSPANnew.ReportReq
        Try

            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.MCX
            objReqGridData.Expiry = ReqStru.Expiry
            objReqGridData.DataWithZero = ReqStru.DataWithZero
            SendData2Server(objReqGridData, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the MCX SPAN window's status text.
    ''' </summary>
    Private Sub ofrmmcxatestSPANnew_ShowActivity(ByVal Msg As String) Handles ofrmMCXLatestSPANnew.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region
#Region "NSECOMM => Online Monitoring -MSg Eventd TB"
    ''' <summary>
    ''' Closing the NSECOMM online monitor re-enables its CP reports menu entry.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_NSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOnlineMonitorNew_NSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring.Enabled = True
    End Sub

    ''' <summary>
    ''' Opens or refreshes the commodity position or margin window for one client, then requests
    ''' that client's data. Any other message code is ignored. In both branches the window is shown
    ''' and brought to the front before SendData2Server runs.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_NSECOMM_OpenForm(ByVal ReqStru As ClientDataNEW, ByVal MsgCodes As xCommonStruct.mdlStructures1.MessageCodes)
        Try

            Select Case MsgCodes
                Case MessageCodes.CMTM_CLIENT_POSN_DATA_REQ  'sending report
                    ' OrElse stops after the first test when the window is Nothing or disposed, so
                    ' Visible is read only on a live window. A live window that is hidden also
                    ' fails the test, and the field is pointed at a new window.
                    If (Not ofrmCommodityPosnNew Is Nothing AndAlso Not ofrmCommodityPosnNew.IsDisposed) = False OrElse ofrmCommodityPosnNew.Visible = False Then
                        ' The segment is set when the window is built. A visible window created
                        ' by the BSECOMM monitor is reused below and switched to this segment,
                        ' because both monitors share this variable.
                        ofrmCommodityPosnNew = New frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.eCMTMClientPosn, MsgCodes, xCommonStruct.Custom.ExchSegment.NSECOMM)
                        ofrmCommodityPosnNew.MdiParent = g_objMDIMain
                        ofrmCommodityPosnNew.Title = "Commodity Client Position"

                        ofrmCommodityPosnNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityPosnNew.Show()
                        ofrmCommodityPosnNew.BringToFront()
                        SendData2Server(ReqStru, MsgCodes, -1)
                    Else
                        ' Reuse path: the client code is overwritten, a minimized window is
                        ' restored to Normal and the segment is set before the new request goes
                        ' out.
                        ofrmCommodityPosnNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityPosnNew.Show()
                        ofrmCommodityPosnNew.BringToFront()
                        ofrmCommodityPosnNew.WindowState = FormWindowState.Normal
                        ofrmCommodityPosnNew.Seg = xCommonStruct.Custom.ExchSegment.NSECOMM
                        SendData2Server(ReqStru, MsgCodes, -1)
                    End If
                ' Applies the same create-or-reuse rule to the margin window, using the
                ' eCMClientMargin view type and the margin title.
                Case MessageCodes.CMTM_CLIENT_MRG_DATA_REQ  'sending report
                    If (Not ofrmCommodityMarginNew Is Nothing AndAlso Not ofrmCommodityMarginNew.IsDisposed) = False OrElse ofrmCommodityMarginNew.Visible = False Then
                        ofrmCommodityMarginNew = New frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.eCMClientMargin, MsgCodes, xCommonStruct.Custom.ExchSegment.NSECOMM)
                        ofrmCommodityMarginNew.MdiParent = g_objMDIMain
                        ofrmCommodityMarginNew.Title = "Commodity Client Margin"

                        ofrmCommodityMarginNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityMarginNew.Show()
                        ofrmCommodityMarginNew.BringToFront()
                        SendData2Server(ReqStru, MsgCodes, -1)
                    Else
                        ' Reuse path for the margin window: its client code and segment are
                        ' replaced and the window is restored before the request is sent.
                        ofrmCommodityMarginNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityMarginNew.Show()
                        ofrmCommodityMarginNew.BringToFront()
                        ofrmCommodityMarginNew.WindowState = FormWindowState.Normal
                        ofrmCommodityMarginNew.Seg = xCommonStruct.Custom.ExchSegment.NSECOMM
                        SendData2Server(ReqStru, MsgCodes, -1)
                    End If


            End Select

        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the NSECOMM, MCX and NCDEX online monitor windows. Each request is sent with
    ''' ReqStru as given, under the raising window's MsgCode.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_NSECOMM_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOnlineMonitorNew_NSEComm.ReportReq, oFrmOnlineMonitorNew_MCX.ReportReq, oFrmOnlineMonitorNew_NCDEX.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.NSECOMM
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' One activity relay serves all three online monitor windows.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_NSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOnlineMonitorNew_NSEComm.ShowActivity, oFrmOnlineMonitorNew_MCX.ShowActivity, oFrmOnlineMonitorNew_NCDEX.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region

#Region "NSECOMM => OMM-OI => TM-Wise -MSg Eventd TB"
    ''' <summary>
    ''' Closing the NSECOMM TM-wise OMM-OI window re-enables its menu entry.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_NSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOMM_OI_TMNew_NSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM.Enabled = True
    End Sub
    ''' <summary>
    ''' Shared by the NSECOMM, MCX and NCDEX TM-wise windows. Each sends its own ReqStru under its
    ''' own MsgCode.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_NSECOMM_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOMM_OI_TMNew_NSEComm.ReportReq, oFrmOMM_OI_TMNew_MCX.ReportReq, oFrmOMM_OI_TMNew_NCDEX.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.NSECOMM
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' One activity relay serves all three TM-wise windows.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_NSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOMM_OI_TMNew_NSEComm.ShowActivity, oFrmOMM_OI_TMNew_MCX.ShowActivity, oFrmOMM_OI_TMNew_NCDEX.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region
    ''' <summary>
    ''' Closing the NSECOMM client-wise OMM-OI window re-enables its menu entry.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOMM_OI_ClientWiseNew_NSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise.Enabled = True
    End Sub
    ''' <summary>
    ''' Handles only the NSECOMM client-wise window. Its NCDEX and MCX counterparts share the
    ''' earlier handler instead.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NSECOMM_ReqportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOMM_OI_ClientWiseNew_NSEComm.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim

            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.NSECOMM
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub
    ''' <summary>
    ''' Relays the NSECOMM client-wise window's status text.
    ''' </summary>
    Private Sub oFrmOMM_OI_ClientWiseNew_NSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOMM_OI_ClientWiseNew_NSEComm.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub

#Region "BSECOMM => Online Monitoring"
    ''' <summary>
    ''' Closing the BSECOMM online monitor re-enables its CP reports menu entry.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_BSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOnlineMonitorNew_BSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirrors the NSECOMM OpenForm with BSECOMM as the segment. Because both routines share the
    ''' window fields, whichever one runs last decides the segment of a reused window.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_BSECOMM_OpenForm(ByVal ReqStru As ClientDataNEW, ByVal MsgCodes As xCommonStruct.mdlStructures1.MessageCodes)
        Try
            Select Case MsgCodes
                Case MessageCodes.CMTM_CLIENT_POSN_DATA_REQ  'sending report
                    ' Same reuse rule as the NSECOMM monitor. A visible window built for NSECOMM
                    ' is reused and switched to the BSECOMM segment here.
                    If (Not ofrmCommodityPosnNew Is Nothing AndAlso Not ofrmCommodityPosnNew.IsDisposed) = False OrElse ofrmCommodityPosnNew.Visible = False Then
                        ofrmCommodityPosnNew = New frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.eCMTMClientPosn, MsgCodes, xCommonStruct.Custom.ExchSegment.BSECOMM)
                        ofrmCommodityPosnNew.MdiParent = g_objMDIMain
                        ofrmCommodityPosnNew.Title = "Commodity Client Position"

                        ofrmCommodityPosnNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityPosnNew.Show()
                        ofrmCommodityPosnNew.BringToFront()
                        SendData2Server(ReqStru, MsgCodes, -1)
                    Else
                        ' On reuse, the client code, window state and segment are all overwritten
                        ' before the request goes out.
                        ofrmCommodityPosnNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityPosnNew.Show()
                        ofrmCommodityPosnNew.BringToFront()
                        ofrmCommodityPosnNew.WindowState = FormWindowState.Normal
                        ofrmCommodityPosnNew.Seg = xCommonStruct.Custom.ExchSegment.BSECOMM
                        SendData2Server(ReqStru, MsgCodes, -1)
                    End If

                ' Margin window, opened or reused under the same rule as the position window, with
                ' the segment set to BSECOMM.
                Case MessageCodes.CMTM_CLIENT_MRG_DATA_REQ  'sending report
                    If (Not ofrmCommodityMarginNew Is Nothing AndAlso Not ofrmCommodityMarginNew.IsDisposed) = False OrElse ofrmCommodityMarginNew.Visible = False Then
                        ofrmCommodityMarginNew = New frmDevxReportsNew(GetLoginIDForDataReq().Trim, eReportViewType.eCMClientMargin, MsgCodes, xCommonStruct.Custom.ExchSegment.BSECOMM)
                        ofrmCommodityMarginNew.MdiParent = g_objMDIMain
                        ofrmCommodityMarginNew.Title = "Commodity Client Margin"

                        ofrmCommodityMarginNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityMarginNew.Show()
                        ofrmCommodityMarginNew.BringToFront()
                        SendData2Server(ReqStru, MsgCodes, -1)
                    Else
                        ofrmCommodityMarginNew.ClientCode = ReqStru.ClientCode
                        ofrmCommodityMarginNew.Show()
                        ofrmCommodityMarginNew.BringToFront()
                        ofrmCommodityMarginNew.WindowState = FormWindowState.Normal
                        ofrmCommodityMarginNew.Seg = xCommonStruct.Custom.ExchSegment.BSECOMM
                        SendData2Server(ReqStru, MsgCodes, -1)
                    End If
            End Select
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub
    ''' <summary>
    ''' The BSECOMM online monitor has its own request handler rather than sharing the NSECOMM one.
    ''' The request is sent under MsgCode with ReqStru as the window filled it.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_BSECOMM_ReportReq(ByVal ReqStru As ClientDataNEW, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal ReportTitle As String) Handles oFrmOnlineMonitorNew_BSEComm.ReportReq
        Try
            Dim objReqGridData As ClientPosnRequest
            objReqGridData = New ClientPosnRequest()
            objReqGridData.LoginID = GetLoginIDForDataReq().Trim
            objReqGridData.Seg = xCommonStruct.Custom.ExchSegment.BSECOMM
            SendData2Server(ReqStru, MsgCode, -1)
            ShowActivity(Now.TimeOfDay.ToString + ": " + MsgCode.ToString + " :: " + ReqStru.LoginID, False, False)
        Catch ex As Exception
            Dim oPTracer As System.Reflection.MethodBase = System.Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, oPTracer)
        End Try
    End Sub

    ''' <summary>
    ''' Relays the BSECOMM online monitor's status text.
    ''' </summary>
    Private Sub oFrmOnlineMonitorNew_BSECOMM_ShowActivity(ByVal Msg As String) Handles oFrmOnlineMonitorNew_BSEComm.ShowActivity
        ShowActivity(Msg, False, False)
    End Sub
#End Region

#Region "BSECOMM => OMM-OI => TM-Wise"
    ''' <summary>
    ''' Only the close event of the BSECOMM TM-wise window is handled here, and it re-enables that
    ''' window's menu entry.
    ''' </summary>
    Private Sub oFrmOMM_OI_TMNew_BSECOMM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles oFrmOMM_OI_TMNew_BSEComm.FormClosed
        g_objMDIMain.mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM.Enabled = True
    End Sub


#End Region
End Module
End Namespace
