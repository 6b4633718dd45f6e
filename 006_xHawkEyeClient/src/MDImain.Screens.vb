Imports System.Reflection
Imports xCommonStruct.mdlStructures1
Imports UTIL.mdlRes_NewDTHandling

Namespace xHawkEyeClient
''' <summary>
''' The entry screens the menu opens (kits, limit approval, CTCL activation, payout request, Greek
''' calculator, mail) and the server's table replies that go back to the screen that asked.
''' </summary>
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Private m_ofrmTabKitTransaction As frmTabKitTransaction
    Private m_ofrmKitAcceptReject As frmKitAcceptReject
    Private m_ofrmLimitApproval As frmLimitApproval
    Private m_ofrmCTCL As frmCTCL
    Private m_ofrmWithdrawlfrmDP As frmWithdrawlfrmDP

    ''' <summary>Reply code to the screen whose request it answers.</summary>
    Private ReadOnly m_dictScreenReplies As New Dictionary(Of MessageCodes, Form)

    ''' <summary>
    ''' Shows the screen (a new one when it was closed) as a child captioned as its menu item, which
    ''' waits for this window to close; a window already open (another item's) is only brought up.
    ''' </summary>
    Private Sub OpenScreen(Of T As {Form, New})(ByRef oForm As T, ByVal oMenu As ToolStripMenuItem)
        Try
            If oForm Is Nothing OrElse oForm.IsDisposed Then oForm = New T
            If Not oForm.Visible Then
                oForm.MdiParent = Me
                oForm.Text = oMenu.Text
                Add2HT(oForm, oMenu)
                oMenu.Enabled = False
            End If
            oForm.Show()
            oForm.Activate()
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub mnuKitTransaction_KitDetails_NewKitEntry_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKitTransaction_KitDetails_NewKitEntry.Click
        OpenScreen(m_ofrmTabKitTransaction, mnuKitTransaction_KitDetails_NewKitEntry)
    End Sub

    Private Sub mnuKitTransaction_KitDetails_ApproveRejectKit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuKitTransaction_KitDetails_ApproveRejectKit.Click
        OpenScreen(m_ofrmKitAcceptReject, mnuKitTransaction_KitDetails_ApproveRejectKit)
    End Sub

    Private Sub mnuLimit_LimitApproval_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuLimit_LimitApproval.Click
        OpenScreen(m_ofrmLimitApproval, mnuLimit_LimitApproval)
    End Sub

    Private Sub mnuMoreUtilities_CTCLActivation_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMoreUtilities_CTCLActivation.Click
        OpenScreen(m_ofrmCTCL, mnuMoreUtilities_CTCLActivation)
    End Sub

    Private Sub mnuPayout_ReqPout_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuPayout_ReqPout.Click
        OpenScreen(m_ofrmWithdrawlfrmDP, mnuPayout_ReqPout)
    End Sub

    Private Sub mnuMarginReports_OptionITMOTM_GreekCalculator_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarginReports_OptionITMOTM_GreekCalculator.Click
        OpenScreen(oFrmGreekCalculator, mnuMarginReports_OptionITMOTM_GreekCalculator)
    End Sub

    ''' <summary>The mail window, sending through the mail host of the server's e-mail details.</summary>
    Private Sub mnuUtilities_Mail_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUtilities_Mail.Click
        OpenScreen(ofrmMail, mnuUtilities_Mail)
        If Not ofrmMail.IsDisposed Then ofrmMail.HttpHost = gblVar.stEmailDetails.Host
    End Sub

    ''' <summary>Sends a screen's request (a structure, or a table of one row); its reply goes to the screen's PopulateData.</summary>
    Public Sub SendScreenRequest(ByVal oForm As Form, ByVal oRequest As Object, ByVal iCode As MessageCodes, ByVal ParamArray aiReplyCodes() As MessageCodes)
        For Each iReplyCode As MessageCodes In aiReplyCodes
            m_dictScreenReplies(iReplyCode) = oForm
        Next
        If TypeOf oRequest Is DataTable Then SendData2Server(CType(oRequest, DataTable), iCode) Else SendData2Server1(oRequest, iCode, -1)
    End Sub

    ''' <summary>A table reply of an entry screen's request: once whole, named after its code, to the screen's PopulateData.</summary>
    Public Sub ShowScreenReply(ByVal Bytes2Process() As Byte, ByVal iMsgCode As MessageCodes)
        Try
            Dim oForm As Form = Nothing
            If Not m_dictScreenReplies.TryGetValue(iMsgCode, oForm) Then Exit Sub
            Dim stRet As stRetDataDt = ProcessDtData(Bytes2Process, eRetType.COMPRESS_FLAG_MC, MessageCodes.MC_DRV)
            If Not stRet.SendComp OrElse oForm.IsDisposed Then Exit Sub
            stRet.dt.TableName = iMsgCode.ToString
            oForm.Invoke(New Action(Sub() CallByName(oForm, "PopulateData", CallType.Method, stRet.dt)))
        Catch ex As Exception
            UTIL.mdlLog.ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
