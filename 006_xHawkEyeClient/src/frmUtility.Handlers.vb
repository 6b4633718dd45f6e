Imports xCommonStruct.mdlStructures1

Namespace xHawkEyeClient
Partial Public Class frmUtility
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per utility (eUtilityType order): the request that saves an entry, the one that lists them, the
    ''' list's reply, and the one that approves or rejects an entry (circulars have none).
    ''' </summary>
    Private Shared ReadOnly m_aiCodes As MessageCodes()() = {
        New MessageCodes() {MessageCodes.Util_CirUploadReq, MessageCodes.Util_SearchReq, MessageCodes.Util_SearchCircResp},
        New MessageCodes() {MessageCodes.Util_SavePaymentReq, MessageCodes.Util_PendingReqHO, MessageCodes.Util_PendingRespHO, MessageCodes.Util_ClearPaymentReq},
        New MessageCodes() {MessageCodes.Util_saveJVEntry, MessageCodes.Util_PendingJVReqHO, MessageCodes.Util_PendingJVRespHO, MessageCodes.Util_AccRejJV},
        New MessageCodes() {MessageCodes.Util_saveJournal, MessageCodes.Util_PendingJoReqHO, MessageCodes.Util_PendingJoRespHO, MessageCodes.Util_AccRejJournal},
        New MessageCodes() {MessageCodes.Util_SaveAsset, MessageCodes.Util_PendingAssetReq, MessageCodes.Util_PendingAssetResp, MessageCodes.Util_AccRejAsset},
        New MessageCodes() {MessageCodes.Util_CMSSaveReq, MessageCodes.Util_CMSPendingReq, MessageCodes.Util_CMSPendingResp, MessageCodes.Util_AccRejCMS},
        New MessageCodes() {MessageCodes.Util_VchrSaveReq, MessageCodes.Util_GetUnCheckedVchrsReq, MessageCodes.Util_GetUnCheckedVchrsResp, MessageCodes.Util_AccRejVchr}}

    ''' <summary>The entry just saved ("" a new one, else its number), told back when the server's list comes; Nothing when none.</summary>
    Private m_sSaved As String

    ''' <summary>Entry, verification or report; set before FormType, which lays the window out for it.</summary>
    Public Property Mode As clsUtilityStructures.eUtilityMode

    ''' <summary>
    ''' The utility the window is for: the list of its entries, which is asked for, and below it (but
    ''' for a report) only its section, whose Reject shows for verification; its required fields are
    ''' those whose label m_slReqFields names.
    ''' </summary>
    Public Property FormType() As clsUtilityStructures.eUtilityType
        Get
            Return m_FormType
        End Get
        Set(ByVal value As clsUtilityStructures.eUtilityType)
            Try
                m_FormType = value
                Dim aoSections As Control() = {grpCircular, grpChequeRequest, grpJvEntry, grpJournals, pnlAssetReg, grpCMS, grpVoucher}
                For Each oSection As Control In aoSections
                    oSection.Visible = oSection Is aoSections(value) AndAlso Mode <> clsUtilityStructures.eUtilityMode.Report
                Next
                For Each oReject As Control In New Control() {btnRej, btnJVRej, btnJRej, btnAssetRej, btnCMSRej}
                    oReject.Visible = Mode = clsUtilityStructures.eUtilityMode.Verification
                Next
                aoSections(value).Location = New Point(grpCirculars.Left, grpCirculars.Bottom + 6)
                Dim oLast As Control = If(aoSections(value).Visible, aoSections(value), grpCirculars)
                Me.ClientSize = New Size(Math.Max(grpCirculars.Right, oLast.Right) + 6, oLast.Bottom + 6)
                m_slReqFields = New SortedList
                For Each oReq As KeyValuePair(Of Label, Control) In RequiredFields()
                    m_slReqFields.Add(oReq.Key.Text.Trim(" :".ToCharArray), oReq.Value)
                Next
                g_objMDIMain.SendScreenRequest(Me, New DataTable("Utility"), m_aiCodes(value)(1), m_aiCodes(value)(2))
            Catch ex As Exception
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
            End Try
        End Set
    End Property

    ''' <summary>The labels of the fields an entry of this utility cannot go without.</summary>
    Private Function RequiredFields() As Dictionary(Of Label, Control)
        Select Case m_FormType
            Case clsUtilityStructures.eUtilityType.Circulars
                Return New Dictionary(Of Label, Control) From {{lblCircTitle, XtbCircTitle}, {lblCircDetails, xtbCircDetails}}
            Case clsUtilityStructures.eUtilityType.ChequeRequest
                Return New Dictionary(Of Label, Control) From {{lblPartyName, XtbPartyName}, {lblPaymentAmt, XtbAmount}}
            Case clsUtilityStructures.eUtilityType.JVEntry
                Return New Dictionary(Of Label, Control) From {{lblJVClientCode, XtbJVClientCode}, {lblJVAmount, XtbJVAmt}}
            Case clsUtilityStructures.eUtilityType.Journals
                Return New Dictionary(Of Label, Control) From {{lblDrClient, XtbDrClient}, {lblCrClient, XtbCrClient}, {lblJournalAmt, XtbJournalAmt}}
            Case clsUtilityStructures.eUtilityType.AssetRegister
                Return New Dictionary(Of Label, Control) From {{lblAssetDesc, xtbAssetDesc}, {lblAssetQty, xtbAssetQty}}
            Case clsUtilityStructures.eUtilityType.CMS
                Return New Dictionary(Of Label, Control) From {{lblCMSAmt, xtbCMSAmt}}
            Case Else
                Return New Dictionary(Of Label, Control) From {{lblVchrEmpCd, xtbVchrEmpCd}, {lblVchrAmt, xtbVchrAmt}}
        End Select
    End Function

    ''' <summary>The entry's columns (the server's store names them) and the fields they are read from.</summary>
    Private Function EntryFields() As Dictionary(Of String, Control)
        Select Case m_FormType
            Case clsUtilityStructures.eUtilityType.Circulars
                Return New Dictionary(Of String, Control) From {{"CircularNo", XtbCircNo}, {"CircularType", cmbCircType}, {"Title", XtbCircTitle}, {"Details", xtbCircDetails}, {"FileName", XtbFilePath}}
            Case clsUtilityStructures.eUtilityType.ChequeRequest
                Return New Dictionary(Of String, Control) From {{"ReqNo", xtbPUSrNo}, {"PaymentType", cmbPaymentType}, {"PartyName", XtbPartyName}, {"Amount", XtbAmount}, {"LastDate", dtLastDatePayment}, {"Branch", XtbBranch}}
            Case clsUtilityStructures.eUtilityType.JVEntry
                Return New Dictionary(Of String, Control) From {{"JVNo", xtbJVNo}, {"ClientCode", XtbJVClientCode}, {"JVDate", dtJVDate}, {"Amount", XtbJVAmt}, {"Reason", cmbJVReasons}, {"CreditFrom", dtJVCreditFrom}, {"CreditTo", dtJVCreditTo}, {"Remarks", XtbJVRemark}}
            Case clsUtilityStructures.eUtilityType.Journals
                Return New Dictionary(Of String, Control) From {{"JournalNo", xtbJno}, {"DebitClient", XtbDrClient}, {"CreditClient", XtbCrClient}, {"JournalDate", dtJournals}, {"Amount", XtbJournalAmt}, {"Remarks", XtbJournalRemarks}}
            Case clsUtilityStructures.eUtilityType.AssetRegister
                Return New Dictionary(Of String, Control) From {{"AssetId", xtbAssetId}, {"AssetGroup", cmbGroup}, {"SubGroup", cmbSubGroup}, {"Description", xtbAssetDesc}, {"Supplier", xtbSupplier}, {"Make", xtbMake}, {"Model", xtbAssetModel}, {"Quantity", xtbAssetQty}, {"MfrNo", xtbMfrSer}, {"Condition", cmbCondn}, {"Location", xtbLoc}, {"PurchasedOn", dtpPurchasedOn}, {"BillNo", xtbBillNo}, {"Holder", xtbAssetBranch}}
            Case clsUtilityStructures.eUtilityType.CMS
                Return New Dictionary(Of String, Control) From {{"ReqNo", xtbCMSReqNo}, {"Amount", xtbCMSAmt}, {"Balance", xtbCMSBal}}
            Case Else
                Return New Dictionary(Of String, Control) From {{"VoucherNo", xtbVchrNo}, {"Expenditure", cmbVchrExpd}, {"AccountType", cmbVchrAccType}, {"EmployeeCode", xtbVchrEmpCd}, {"Amount", xtbVchrAmt}, {"Remarks", xtbVchrRemarks}}
        End Select
    End Function

    ''' <summary>
    ''' Saves the section's entry once its required fields are filled (at verification, approves the
    ''' entry picked in the list); the server's list comes back.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click, btnCircSave.Click, btnJVSave.Click, btnJourSave.Click, btnAssetSave.Click, btnCMSSave.Click, btnVchrSave.Click
        Try
            If Mode = clsUtilityStructures.eUtilityMode.Verification Then SetStatus("Approved") : Exit Sub
            For Each sField As String In m_slReqFields.Keys
                If CType(m_slReqFields(sField), Control).Text.Trim = "" Then
                    MessageBox.Show(Me, "Enter " & sField, Me.Text) : CType(m_slReqFields(sField), Control).Focus() : Exit Sub
                End If
            Next
            Dim dt As New DataTable("Utility")
            Dim lstValues As New List(Of Object)
            For Each oField As KeyValuePair(Of String, Control) In EntryFields()
                dt.Columns.Add(oField.Key)
                lstValues.Add(If(TypeOf oField.Value Is DateTimePicker, CType(oField.Value, DateTimePicker).Value.ToString("yyyy-MM-dd"), oField.Value.Text.Trim))
            Next
            dt.Rows.Add(lstValues.ToArray)
            m_sSaved = ""
            g_objMDIMain.SendScreenRequest(Me, dt, m_aiCodes(m_FormType)(0), m_aiCodes(m_FormType)(2))
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnRej_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRej.Click, btnJVRej.Click, btnJRej.Click, btnAssetRej.Click, btnCMSRej.Click
        SetStatus("Rejected")
    End Sub

    ''' <summary>Verification: the entry picked in the list (by its number) gets the status; the server's list comes back.</summary>
    Private Sub SetStatus(ByVal sStatus As String)
        Try
            If Not IsDataRowPicked(Me, c1fgUtility, c1fgUtility.Row) Then Exit Sub
            Dim sKey As String = EntryFields().Keys.First
            Dim dt As New DataTable("Utility")
            dt.Columns.Add(sKey) : dt.Columns.Add("Status")
            m_sSaved = CStr(c1fgUtility(c1fgUtility.Row, sKey))
            dt.Rows.Add(m_sSaved, sStatus)
            g_objMDIMain.SendScreenRequest(Me, dt, m_aiCodes(m_FormType)(3), m_aiCodes(m_FormType)(2))
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The utility's entries in the list; after a save, the saved entry's number and status.</summary>
    Public Sub PopulateData(ByVal dt As DataTable)
        Try
            ShowTableInFlexGrid(Me, c1fgUtility, dt, Me.Text, Sub() Me.Cursor = Cursors.Default)
            If m_sSaved Is Nothing Then Exit Sub
            Dim oRow As DataRow = dt.Rows.Cast(Of DataRow).LastOrDefault(Function(r) m_sSaved = "" OrElse CStr(r(0)) = m_sSaved)
            m_sSaved = Nothing
            If oRow IsNot Nothing Then MessageBox.Show(Me, Me.Text & " " & CStr(oRow(0)) & " saved: " & CStr(oRow("Status")), Me.Text)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnCircClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCircClose.Click
        Me.Close()
    End Sub

    Private Sub btnJVClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJVClose.Click
        Me.Close()
    End Sub

    Private Sub btnJourClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnJourClose.Click
        Me.Close()
    End Sub

    Private Sub btnAssetClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssetClose.Click
        Me.Close()
    End Sub

    Private Sub btnCMSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCMSClose.Click
        Me.Close()
    End Sub

    Private Sub btnVchrClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVchrClose.Click
        Me.Close()
    End Sub

End Class
End Namespace
