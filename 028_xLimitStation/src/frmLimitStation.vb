' Lets a branch user raise a margin-limit request for one client and follows that client's
' requests in the cfgParams grid. Setup waits until the grid-settings object raises AfterFormLoad,
' and client data is read through g_objLimitReqs. The save button builds a ReqLimitData, stores it
' locally with any cheque image bytes kept in xtbFilePath.Tag, and sends it to the server. Server
' replies reach the public methods on other threads and are re-run on the UI thread through
' Invoke, where they add or restyle grid rows and fill the bank list. The fields m_Margin and
' m_iMaxlimitAmt are refreshed whenever the client or segment changes and feed the total shown in
' lblMarginAmt.
Imports xtb
Imports LimitStructure
Imports LimitStructure.mdlStructureServer
Imports ClassLibrary

Public Class frmLimitStation

    Private m_ReportType As eViewReportType
    Private m_sTitle As String
    Private iTotalFields As Integer
    ''' <summary>
    ''' Set to 1 once Browse has loaded a cheque image and to 2 after a click on the picture removes
    ''' it; picImageUploaded_Click only acts at 1, so a second click does nothing until another
    ''' image is loaded.
    ''' </summary>
    Private iFlag As Integer
    Private iCurrCol As Integer
    Private m_reqtype As Integer

    Private m_totalLimit As Long
    ''' <summary>
    ''' The selected client's current maximum M2M limit for the chosen segment: the cash figure for
    ''' equity, the FNO figure for commodity.
    ''' </summary>
    Private m_iMaxlimitAmt As Long
    Private m_iDeposit As Long
    ''' <summary>
    ''' The client's approved margin for the chosen segment; it is added with m_iMaxlimitAmt and the
    ''' typed amount to give lblMarginAmt.
    ''' </summary>
    Private m_Margin As Long
    ''' <summary>
    ''' One shared instance, so each change of btnSave.Enabled replaces the button's tooltip text
    ''' instead of adding another ToolTip.
    ''' </summary>
    Private m_SaveToolTip As New ToolTip
    ''' <summary>
    ''' Maps each bank name shown in cmbBankName to its bank code; AddBankToCmb fills it and
    ''' btnSave_Click reads it, where the &amp; "" turns an unknown name into an empty code.
    ''' </summary>
    Private m_htBankCodes As New Hashtable
#Region "Properties"

    Public Property ReportView() As eViewReportType
        Get
            Return m_ReportType
        End Get
        Set(ByVal Value As eViewReportType)
            m_ReportType = Value
        End Set
    End Property
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal Value As String)
            m_sTitle = Value
            ' The title also becomes the window caption.
            Me.Text = Value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Binds saved form and grid layouts to the logged-in user; the grid name comes from
    ''' cfgParams.Tag, so that Tag must be set before construction or ToString fails here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Dim objFormSetting As New FormSettings.clsFormSettings
        With objFormSetting
            .ParentForm = Me
            .FormName = Me.Name
            .UserId = gblVar.UserID
        End With
        Dim objGridSettings As New GridSettings.clsGridSettings
        With objGridSettings
            .ParentForm = Me
            .Grid = cfgParams
            .GridName = cfgParams.Tag.ToString.Trim
            .UserId = gblVar.UserID
            .CloseOnEscapeKey = False
        End With
        ' Combo and grid setup is deferred to AfterFormload, which runs only when the
        ' grid-settings object raises AfterFormLoad.
        AddHandler objGridSettings.AfterFormLoad, AddressOf AfterFormload

    End Sub

#Region "Button Clicks"

    ''' <summary>
    ''' Picks a bmp, gif or jpg cheque image, refuses files above 50 KB, then reads the file's bytes
    ''' into xtbFilePath.Tag and shows a tick icon.
    ''' </summary>
    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        Try

            Dim fileToOpen As New OpenFileDialog()
            Dim objtooltip As New ToolTip()
            fileToOpen.Title = "Upload Cheque Image, Size not more than 50kb"
            fileToOpen.Filter = "Bitmap (*.bmp)|*.bmp|Gif (*.gif)|*.gif|JPEG (*.jpg)|*.jpg"
            fileToOpen.RestoreDirectory = True
            If fileToOpen.ShowDialog() = DialogResult.OK Then
                Dim information As New System.IO.FileInfo(fileToOpen.FileName)
                ' Size is measured in KB as bytes/1024: a file of 51200 bytes gives exactly 50 and
                ' is accepted, one of 51300 bytes gives about 50.1 and is refused.
                If (information.Length / 1024) > 50 Then
                    MsgBox("File size of image should be less than 50kb")
                    Exit Sub
                End If
                xtbFilePath.Text() = fileToOpen.FileName()
            End If
            ' Also runs when the dialog is cancelled, re-reading whatever path is already shown;
            ' an empty path makes ConvertImageFiletoBytes throw, which lands in the Catch and
            ' leaves the picture as it was.
            If Not IsNothing(ConvertImageFiletoBytes(xtbFilePath.Text)) Then
                picImageUploaded.Image = New Bitmap(Application.StartupPath & "\tick.png")
                objtooltip.SetToolTip(picImageUploaded, "Click on Image to Remove Cheque Image")
                ' Arms the picture so a click on it can remove the image.
                iFlag = 1
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the new request from the form, chooses between direct update and sending to head
    ''' office, records it locally, then sends it with the NewLimit message code.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Dim LimitReq As New LimitStructure.mdlStructureServer.ReqLimitData
            ' Disabled at once; it is turned back on only when CheckValidation runs again on a
            ' later focus loss or mode change.
            btnSave.Enabled = False
            LimitReq.ClientCode = cmbClientCode.SelectedItem.ToString
            ' DocketNo starts at -1; grid rows show the docket under ReqID, and FindReqIDRow
            ' matches later server updates on it.
            LimitReq.DocketNo = -1
            ' ClientCode and ClientReqID together are the local key used by AddLimitReq and by the
            ' cheque-image lookups in cfgParams_CellButtonClick.
            LimitReq.ClientReqID = g_objLimitReqs.GetNewReqID(LimitReq.ClientCode)
            ' The mode index follows the order set by CreateCmbMode: 0 M2M, 1 INTERNET_TRANSFER, 2
            ' BANK CHEQUE.
            LimitReq.RequestMode = cmbMode.SelectedIndex
            If cmbMode.SelectedIndex = 2 Then
                LimitReq.BankCode = m_htBankCodes(cmbBankName.Text) & ""
                LimitReq.ChequeNo = xtbChequeNo.Text.Trim
                LimitReq.ChqDate = dtpForBankCheque.Value
                ' Trim matters here: removing an image through the picture leaves a single space
                ' in the path box, and that counts as no image.
                LimitReq.isChqImageAdded = xtbFilePath.Text.Trim.Length > 0
            End If
            ' The amount typed in xtbLimitAmount goes to the FNO limit for commodity (segment "C")
            ' and to the cash limit for equity (segment "E").
            If radCommodity.Checked Then
                LimitReq.Segment = "C"
                LimitReq.ReqLimit.M2MlimitFno = Conv2Sng(xtbLimitAmount.Text.Trim)
            Else
                LimitReq.Segment = "E"
                LimitReq.ReqLimit.M2MLimitCash = Conv2Sng(xtbLimitAmount.Text.Trim)
            End If
            LimitReq.BranchRemarks = xtbBranchRemarks.Text.Trim
            LimitReq.Status = eStatus.Pending
            LimitReq.RequestedBy = gblVar.UserID
            LimitReq.GroupID = g_objLimitReqs.GetGroupID(LimitReq.ClientCode)
            ' A client whose limit is closed always gets a SendTOHo request, whatever the amount or
            ' the login's cap.
            If g_objLimitReqs.IsClCdLimitClosed(cmbClientCode.Text.Trim) Then
                LimitReq.LimitReqType = eLimitReqType.SendTOHo
            Else
                ' A return of -1 means the login sends this request as a direct update and
                ' approves it itself, whatever the amount.
                Dim LoginIDWiseTotalLimitAmt As Long = GetLoginIDWiseLimitUpdatedAmt()
                If LoginIDWiseTotalLimitAmt = -1 Then
                    LimitReq.LimitReqType = eLimitReqType.DirectUpdate
                    LimitReq.ApprovedBy = gblVar.UserID.Trim
                ElseIf radEquity.Checked Then
                    ' A request above the amount still open to this login is marked SendTOHo rather
                    ' than refused. For example, 100000 left and 150000 asked gives SendTOHo, while
                    ' exactly 100000 asked still gets DirectUpdate.
                    If LoginIDWiseTotalLimitAmt < LimitReq.ReqLimit.M2MLimitCash Then
                        LimitReq.LimitReqType = eLimitReqType.SendTOHo
                    Else
                        LimitReq.LimitReqType = eLimitReqType.DirectUpdate
                        LimitReq.ApprovedBy = gblVar.UserID.Trim
                    End If
                Else
                    If LoginIDWiseTotalLimitAmt < LimitReq.ReqLimit.M2MlimitFno Then
                        LimitReq.LimitReqType = eLimitReqType.SendTOHo
                    Else
                        LimitReq.LimitReqType = eLimitReqType.DirectUpdate
                        LimitReq.ApprovedBy = gblVar.UserID.Trim
                    End If
                End If
            End If
            ' MarginValue is the client's current maximum for the segment, plus the requested
            ' amount only on a direct update; e.g. a maximum of 200000 and a request of 50000 give
            ' 250000 for DirectUpdate and 200000 for SendTOHo.
            If radEquity.Checked Then
                If LimitReq.LimitReqType = eLimitReqType.DirectUpdate Then
                    LimitReq.ReqLimit.MarginValue = g_objLimitReqs.GetMaxM2MLimitCash(LimitReq.ClientCode) + LimitReq.ReqLimit.M2MLimitCash
                Else
                    LimitReq.ReqLimit.MarginValue = g_objLimitReqs.GetMaxM2MLimitCash(LimitReq.ClientCode)
                End If

            Else
                If LimitReq.LimitReqType = eLimitReqType.DirectUpdate Then
                    LimitReq.ReqLimit.MarginValue = g_objLimitReqs.GetMaxM2MlimitFno(LimitReq.ClientCode) + LimitReq.ReqLimit.M2MlimitFno
                Else
                    LimitReq.ReqLimit.MarginValue = g_objLimitReqs.GetMaxM2MlimitFno(LimitReq.ClientCode)
                End If
            End If
            ' The image bytes stay with the local copy only (Nothing when no image was loaded);
            ' just the LimitReq structure is serialised and sent below.
            Dim oChqImgReq As New DayReqWithChqImage
            oChqImgReq.LimitReq = LimitReq
            oChqImgReq.ImageData = xtbFilePath.Tag
            g_objLimitReqs.AddLimitReq(LimitReq.ClientCode, LimitReq.ClientReqID, oChqImgReq)
            If SendData2Server(Struct2Bytes(LimitReq), MessageCodes.NewLimit) Then
                MsgBox("Request sent to server")
            Else
                MsgBox("Error sending Request sent to server")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the save button's tooltip in step with whether the form currently passes validation.
    ''' </summary>
    Private Sub btnSave_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.EnabledChanged
        Try

            Dim oToolTip As ToolTip = m_SaveToolTip
            If btnSave.Enabled = True Then
                oToolTip.SetToolTip(btnSave, "Click On Save To Forward Limit Request")
            Else
                oToolTip.SetToolTip(btnSave, "Please Fill Correct Data In All the Desired Fields")
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try

    End Sub

#End Region

#Region "ComboBox Events"

    ''' <summary>
    ''' Handles both KeyDown and KeyUp so the branch label follows the code as it is typed.
    ''' </summary>
    Private Sub cmbClientCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbClientCode.KeyDown, cmbClientCode.KeyUp
        Try
            lblBranch.Text = GetBranchName(cmbClientCode.Text)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switching client resets the entry fields, reloads the request grid and the client's figures,
    ''' and puts the mode back to internet transfer.
    ''' </summary>
    Private Sub cmbClientCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbClientCode.SelectedIndexChanged
        Try
            cmbBankName.Enabled = True
            cmbBankName.Items.Clear()
            ' ClearFields sets xtbLimitAmount to "0", which fires xtbLimitAmount_TextChanged with
            ' the previous client's figures; the final line below recomputes the label once the
            ' new figures are loaded.
            ClearFields()
            cmbBankName.Refresh()
            lblBranch.Text = GetBranchName(cmbClientCode.Text)
            PopulateParamGrid(g_objLimitReqs.GetLimitReqs(cmbClientCode.Text))
            lblclientname.Text = g_objLimitReqs.GetClientName(cmbClientCode.Text)
            ' Index 1 is INTERNET_TRANSFER; cmbMode_SelectedIndexChanged runs only if the index
            ' actually changes, which is why the bank combo is cleared and disabled here as well.
            cmbMode.SelectedIndex = 1
            cmbBankName.Text = ""
            cmbBankName.Enabled = False
            lblLimitClosed.Visible = g_objLimitReqs.IsClCdLimitClosed(cmbClientCode.Text.Trim)
            lblLimitClosed.Text = "Limit Closed"
            If radEquity.Checked = True Then
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetCashDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMargin(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMargin(cmbClientCode.Text.Trim)
            Else
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetFnoDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text.Trim)
            End If
            ' The label shows margin + typed amount + current maximum; e.g. 10000 + 5000 + 20000
            ' gives 35000, and the sum becomes text on assignment.
            lblMarginAmt.Text = m_Margin + Conv2Sng(xtbLimitAmount.Text) + m_iMaxlimitAmt

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only index 2 (bank cheque) enables the cheque controls; leaving it discards any loaded
    ''' image, and entering it empties the bank list and asks the server for the client's banks.
    ''' </summary>
    Private Sub cmbMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMode.SelectedIndexChanged
        Try
            Dim isEnabled As Boolean = cmbMode.SelectedIndex = 2

            lblBankName.Enabled = isEnabled
            lblChequeNo.Enabled = isEnabled
            dtpForBankCheque.Enabled = isEnabled
            xtbChequeNo.Enabled = isEnabled
            cmbBankName.Enabled = isEnabled
            lblChequeDate.Enabled = isEnabled
            btnBrowse.Enabled = isEnabled
            lblUploadChequeImage.Enabled = isEnabled
            picImageUploaded.Enabled = isEnabled
            btnBrowse.Enabled = isEnabled
            If Not isEnabled Then
                picImageUploaded.Image = Nothing
                xtbFilePath.Text = ""
                xtbFilePath.Tag = Nothing
            Else
                cmbBankName.Items.Clear()
                ' The reply arrives later through AddBankToCmb, so the bank list is empty until
                ' then.
                GetBankName()
            End If
            btnSave.Enabled = CheckValidation()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' On leaving any of the three combos the form revalidates, drops typed client text that
    ''' matches no list item, and refreshes the segment figures for the client.
    ''' </summary>
    Private Sub cmb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbBankName.LostFocus, cmbClientCode.LostFocus, cmbMode.LostFocus
        Try
            btnSave.Enabled = CheckValidation()
            ' SelectedIndex is -1 when the typed text matches no item, and such text is wiped so
            ' later lookups get an empty code.
            If cmbClientCode.SelectedIndex = -1 Then cmbClientCode.Text = ""
            If radEquity.Checked Then
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetCashDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMargin(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMargin(cmbClientCode.Text.Trim)
            Else
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetFnoDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text.Trim)
            End If
            lblMarginAmt.Text = m_Margin + Conv2Sng(xtbLimitAmount.Text) + m_iMaxlimitAmt
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Sends a cancel request for the docket number in the selected row's ReqID cell; a
    ''' ViewChqImageReq structure carries the docket, with the CancelAddLimitReq message code.
    ''' </summary>
    Private Sub cmnuCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmnuCancel.Click
        Try
            Dim iRowOfGrid As Integer
            Dim iReqId As Integer
            iRowOfGrid = cfgParams.RowSel
            iReqId = cfgParams.Rows(iRowOfGrid)("ReqID")
            Dim oChequeImageReq As New ViewChqImageReq
            oChequeImageReq.DocketNo = iReqId
            g_objMDIMain.ShowActivity("Request for Limit Cancel Request")
            If Not SendData2Server(Struct2Bytes(oChequeImageReq), MessageCodes.CancelAddLimitReq) Then
                MsgBox("Error in sending Limit Cancel Request")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the cheque image for the clicked row from the local store when its bytes are already
    ''' held; otherwise asks the server for it by docket with the ImageView code. Rows without an
    ''' image only show a message.
    ''' </summary>
    Private Sub cfgParams_CellButtonClick(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.RowColEventArgs) Handles cfgParams.CellButtonClick
        Try
            Dim rowSelected As C1.Win.C1FlexGrid.Row
            rowSelected = cfgParams.Rows(e.Row)
            If g_objLimitReqs.IsChqImgAdded(rowSelected("ClientCode"), rowSelected("ClientReqID")) Then
                Dim sChqImgData As Byte()
                sChqImgData = g_objLimitReqs.GetChqImage(rowSelected("ClientCode"), rowSelected("ClientReqID"))
                If sChqImgData Is Nothing OrElse sChqImgData.Length = 0 Then
                    Dim ochqImgReq As New ViewChqImageReq
                    ochqImgReq.DocketNo = rowSelected("ReqID")
                    g_objMDIMain.ShowActivity("Request For View Cheque Image")
                    If Not SendData2Server(Struct2Bytes(ochqImgReq), MessageCodes.ImageView) Then
                        MsgBox("Error in sending View Cheque Image  Request")
                    End If
                Else
                    g_objMDIMain.DispChqImg(sChqImgData)
                    g_objMDIMain.ShowActivity("Cheque Image Displayed")
                End If
            Else
                MsgBox("Image Not Available")

            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

#Region "Form & Button Load"

    ''' <summary>
    ''' Re-enables the main window's New Limit menu item when the form closes.
    ''' </summary>
    Private Sub frmLimitStation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            g_objMDIMain.mnuLimit_New.Enabled = True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the status strip with the login's total limit, the amount already approved today, and
    ''' the difference; e.g. 500000 total and 120000 availed show 380000 available.
    ''' </summary>
    Private Sub frmLimitStation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            Dim totalLimitAvailed As Long = g_objLimitReqs.GetDayAppAmt
            Dim m_totalLimit As Long = GetLoginIDWiseLimitAmt()
            ' Appends to the designer text, so the label keeps its caption prefix.
            tlpTotalLimit.Text = tlpTotalLimit.Text + m_totalLimit.ToString
            tlpLimitAvailed.Text = "Limit Availed : " & totalLimitAvailed.ToString
            tlpAvailableLimit.Text = "Limit Available :" & (m_totalLimit - totalLimitAvailed).ToString
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Removes a loaded cheque image: shows the remove icon, blanks the path and drops the bytes,
    ''' then sets iFlag to 2 so further clicks do nothing until Browse loads another image.
    ''' </summary>
    Private Sub picImageUploaded_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picImageUploaded.Click
        Dim obj As New ToolTip
        If iFlag = 1 Then
            picImageUploaded.Image = New Bitmap(Application.StartupPath & "\remove.png")
            xtbFilePath.Text = " "
            xtbFilePath.Tag = Nothing
            obj.SetToolTip(picImageUploaded, "Image Removed. Click on Browse button to Select Cheque Image")
            iFlag = 2
        End If

    End Sub

    ''' <summary>
    ''' Leaving any of these text boxes re-runs validation to enable or disable Save.
    ''' </summary>
    Private Sub xtb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles xtbCashBuy.LostFocus, xtbCashSell.LostFocus, xtbM2M.LostFocus, xtbChequeNo.LostFocus, xtbFnoExposure.LostFocus, xtbFnoOption.LostFocus, xtbBranchRemarks.LostFocus
        Try
            btnSave.Enabled = CheckValidation()
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Runs the deferred setup: mode list first, so its indexes exist before a client is selected;
    ''' then the client list, whose index 0 starts loading the first client; then the equity segment
    ''' and the grid row styles.
    ''' </summary>
    Private Sub AfterFormload()
        Try
            CreateCmbMode()
            PopCmbClCd()
            ' Checking equity runs radEquity_CheckedChanged, which loads the segment figures for
            ' the current client.
            radEquity.Checked = True
            btnSave.Enabled = False
            SetToolTip()
            Dim style As C1.Win.C1FlexGrid.CellStyle
            ' PopulateParamGrid and UpdateLimit look these styles up by name, so the names must
            ' match; each copies Normal and changes only the colours.
            style = cfgParams.Styles.Add("Approved", cfgParams.Styles("Normal"))
            style.ForeColor = System.Drawing.Color.Black
            style.BackColor = System.Drawing.Color.Yellow
            style = cfgParams.Styles.Add("PartlyApproved", cfgParams.Styles("Normal"))
            style.ForeColor = System.Drawing.Color.Black
            style.BackColor = System.Drawing.Color.YellowGreen
            style = cfgParams.Styles.Add("Rejected", cfgParams.Styles("Normal"))
            style.ForeColor = System.Drawing.Color.Black
            style.BackColor = System.Drawing.Color.Red
            style = cfgParams.Styles.Add("MorningLimit", cfgParams.Styles("Normal"))
            style.ForeColor = System.Drawing.Color.Black
            style.BackColor = System.Drawing.Color.DarkViolet
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets help tooltips on a separate ToolTip instance; the btnSave text here is replaced by
    ''' btnSave_EnabledChanged whenever the button's state changes.
    ''' </summary>
    Private Sub SetToolTip()
        Dim mytoolTip As New ToolTip
        mytoolTip.SetToolTip(xtbCashBuy, "Enter Amount for Cash Buy Limit Approval")
        mytoolTip.SetToolTip(xtbCashSell, "Enter Amount for Cash Sell Limit Approval")
        mytoolTip.SetToolTip(xtbM2M, "Enter Amount for M2M Limit Approval")
        mytoolTip.SetToolTip(xtbChequeNo, "Enter Cheque Number or Internet Transfer ID. Max 20 chars")
        mytoolTip.SetToolTip(xtbFnoExposure, "Enter Amount For FNO Exposure Limit Approval")
        mytoolTip.SetToolTip(xtbFnoOption, "Enter Amount For FNO Option Limit Approval")
        mytoolTip.SetToolTip(xtbBranchRemarks, "Enter Remarks. Max 200 Chars")
        mytoolTip.SetToolTip(xtbFilePath, "Path of the Seleted Cheque File")
        mytoolTip.SetToolTip(cmbBankName, "Name of the Bank on which Cheque is issued")
        mytoolTip.SetToolTip(cmbClientCode, "Select Client Code ")
        mytoolTip.SetToolTip(cmbMode, "Basis for Limit Request")
        mytoolTip.SetToolTip(btnSave, "Please fill Correct Data in all the required Fields")

    End Sub

#End Region

    ''' <summary>
    ''' Resets the entry fields: amount boxes to "0", text to empty, and the cheque path, bytes and
    ''' picture cleared; iFlag is left unchanged.
    ''' </summary>
    Public Sub ClearFields()
        Try
            xtbBranchRemarks.Text = ""
            xtbFnoOption.Text = "0"
            xtbCashBuy.Text = "0"
            xtbCashSell.Text = "0"
            xtbM2M.Text = "0"
            xtbFnoExposure.Text = "0"
            xtbLimitAmount.Text = "0"
            xtbValue.Text = "0"
            xtbChequeNo.Text = ""
            xtbFilePath.Text = ""
            xtbFilePath.Tag = Nothing
            lblMarginAmt.Text = "0"
            picImageUploaded.Image = Nothing

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends a bank-details request for the selected client; with no client selected, SelectedItem
    ''' is Nothing and the exception is logged.
    ''' </summary>
    Public Sub GetBankName()
        Try
            Dim objBankInfoReq As New ClientBankInfoReq
            objBankInfoReq.ClientCode = cmbClientCode.SelectedItem.ToString
            If Not SendData2Server(Struct2Bytes(objBankInfoReq), MessageCodes.BankDetails) Then
                MsgBox("Error in sending Get Bank Details Request")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the client codes with autocomplete from the list; setting index 0 fires
    ''' cmbClientCode_SelectedIndexChanged for the first client, and an empty list makes that
    ''' assignment throw, which is logged.
    ''' </summary>
    Public Sub PopCmbClCd()
        Try


            cmbClientCode.Items.AddRange(g_objLimitReqs.GetClientCodes)
            cmbClientCode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            cmbClientCode.AutoCompleteSource = AutoCompleteSource.ListItems
            cmbClientCode.SelectedIndex = 0
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the branch for the text currently in cmbClientCode, or an empty string after logging
    ''' any failure.
    ''' </summary>
    Private Function GetBranchName(ByVal sClientCode As String) As String
        Try
            Return g_objLimitReqs.GetBranchName(cmbClientCode.Text)
        Catch ex As Exception
            ErrorLog(ex)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' The order of Add calls fixes the indexes used across the form (2 = bank cheque). Only the
    ''' third item has its underscore replaced, so SetCmbMode can still select INTERNET_TRANSFER by
    ''' its enum text.
    ''' </summary>
    Private Sub CreateCmbMode()
        Try
            cmbMode.Items.Add(eRequestBasis.M2M.ToString())
            cmbMode.Items.Add(eRequestBasis.INTERNET_TRANSFER.ToString())
            cmbMode.Items.Add(eRequestBasis.BANK_CHEQUE.ToString().Replace("_", " "))
            cmbMode.SelectedIndex = 0
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Function GetXtbNames(ByVal xtbrights As String) As ArrayList
        Dim objarraylist As New ArrayList
        Try
            Dim xtbnames() As String
            xtbnames = xtbrights.Split("|"c)
            For icount As Integer = 0 To xtbnames.GetUpperBound(0)
                If extb.xtbCashBuy = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbCashBuy.ToString)
                If extb.xtbCashSell = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbCashSell.ToString)
                If extb.xtbM2M = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbM2M.ToString)
                If extb.xtbFnoExposure = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbFnoExposure.ToString)
                If extb.xtbFnoOption = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbFnoOption.ToString)
                If extb.xtbMargin = CInt(xtbnames(icount)) Then objarraylist.Add(extb.xtbMargin.ToString)

            Next
            Return objarraylist
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the client's request table: key 0 holds the morning InitLimitData,
    ''' other keys hold DayReqWithChqImage entries. Hashtable order is not defined, so rows are not
    ''' sorted by key; a Nothing table leaves the grid untouched.
    ''' </summary>
    Private Sub PopulateParamGrid(ByVal ht As Hashtable)
        Try
            If Not ht Is Nothing Then
                Dim igridrow As Integer
                With cfgParams
                    ' Dropping to the fixed rows first discards old rows, so the new rows start
                    ' blank and unstyled.
                    .Rows.Count = .Rows.Fixed
                    .Rows.Count = .Rows.Fixed + ht.Count
                    igridrow = .Rows.Fixed
                    Dim enumEntries As IDictionaryEnumerator = ht.GetEnumerator()
                    While enumEntries.MoveNext()
                        Dim entry As System.Collections.DictionaryEntry = CType(enumEntries.Current, System.Collections.DictionaryEntry)
                        If CInt(entry.Key) = 0 Then
                            Dim objLimitInitReq As InitLimitData = CType(entry.Value, InitLimitData)
                            PopulateParamGrid(objLimitInitReq, .Rows(igridrow))
                        Else
                            Dim objLimitReq As DayReqWithChqImage = CType(entry.Value, DayReqWithChqImage)
                            Dim stLimitReq As ReqLimitData = objLimitReq.LimitReq
                            PopulateParamGrid(stLimitReq, .Rows(igridrow))
                        End If
                        igridrow = igridrow + 1
                    End While
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Fills a row for the client's morning limit with the MorningLimit style; iAppDateTime of 0
    ''' means no approval time and the cell stays empty.
    ''' </summary>
    Private Sub PopulateParamGrid(ByVal stInitLimit As InitLimitData, ByVal gr As C1.Win.C1FlexGrid.Row)
        Try

            gr.Style = cfgParams.Styles("MorningLimit")
            gr("Status") = eStatus.MorningLimit.ToString
            gr("CashBuy") = stInitLimit.InitLimit.CashBuy
            gr("CashSell") = stInitLimit.InitLimit.CashSell
            gr("M2MLimitCash") = stInitLimit.InitLimit.M2MLimitCash
            gr("M2MLimitFNO") = stInitLimit.InitLimit.M2MlimitFno
            gr("MarginFNO") = stInitLimit.InitLimit.MarginFno
            gr("MarginCash") = stInitLimit.InitLimit.MarginCash
            gr("FNOExposure") = stInitLimit.InitLimit.FNOExposure
            gr("FNOOption") = stInitLimit.InitLimit.FNOOption
            gr("LEDGER") = stInitLimit.Ledger
            gr("Holding") = stInitLimit.Holding
            gr("ClientGroup") = stInitLimit.ClientGRP
            If stInitLimit.iAppDateTime <> 0 Then
                ' The column key "LimitApproved " includes a trailing space and must be written
                ' exactly so.
                gr("LimitApproved ") = N2D(stInitLimit.iAppDateTime)
            End If
            cfgParams.AutoSizeCols(1, cfgParams.Cols.Count - 2, 3)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region "PopulateParamGrid"

    ''' <summary>
    ''' Fills a row from a branch request: the style follows the status (pending keeps the default),
    ''' and the segment decides which limit is shown and how AppM2M is built.
    ''' </summary>
    Private Sub PopulateParamGrid(ByVal stReqLimit As ReqLimitData, ByVal gr As C1.Win.C1FlexGrid.Row)
        Try
            If stReqLimit.Status.ToString = eStatus.APPROVED.ToString Then gr.Style = cfgParams.Styles("Approved")
            If stReqLimit.Status.ToString = eStatus.PartlyApproved.ToString Then gr.Style = cfgParams.Styles("PartlyApproved")
            If stReqLimit.Status.ToString = eStatus.REJECTED.ToString Then gr.Style = cfgParams.Styles("Rejected")
            If stReqLimit.Segment.Trim = "C" Then
                gr("segment") = "Commodity"
                gr("M2MLimitCash") = stReqLimit.ReqLimit.M2MlimitFno
                ' AppM2M is the approved margin plus the approved limit for the segment; e.g.
                ' margin 10000 and approved 40000 show 50000.
                gr("AppM2M") = g_objLimitReqs.GetAppMarginFNO(stReqLimit.ClientCode.Trim) + stReqLimit.AppLimit.M2MlimitFno
            End If
            If stReqLimit.Segment.Trim = "E" Then
                gr("segment") = "Equity"
                gr("M2MLimitCash") = stReqLimit.ReqLimit.M2MLimitCash
                gr("AppM2M") = g_objLimitReqs.GetAppMargin(stReqLimit.ClientCode.Trim) + stReqLimit.AppLimit.M2MLimitCash
            End If
            gr("Status") = stReqLimit.Status.ToString
            gr("ReqID") = stReqLimit.DocketNo
            gr("ClientCode") = stReqLimit.ClientCode
            gr("ClientReqID") = stReqLimit.ClientReqID
            gr("HORemarks") = stReqLimit.HORemarks
            gr("BranchRemarks") = stReqLimit.BranchRemarks
            gr("FNOExposure") = stReqLimit.ReqLimit.FNOExposure
            gr("FNOOption") = stReqLimit.ReqLimit.FNOOption
            gr("RequestMode") = stReqLimit.RequestMode.ToString
            gr("ClientGroup") = g_objLimitReqs.GetClientGroup(stReqLimit.ClientCode)
            ' Editing follows whether a cheque image was attached; with ComboList "..." and
            ' ShowButtons Always, the cells carry the ellipsis button that raises
            ' cfgParams_CellButtonClick.
            gr.AllowEditing = stReqLimit.isChqImageAdded
            gr.ComboList = "..."
            If stReqLimit.iAppDateTime <> 0 Then
                gr("LimitApproved ") = N2D(stReqLimit.iAppDateTime)
            End If
            gr("MarginValue") = stReqLimit.ReqLimit.MarginValue
            gr("MarginCash") = stReqLimit.ReqLimit.MarginCash
            gr("AppMargin") = stReqLimit.AppLimit.MarginCash
            gr("CashBuy") = stReqLimit.ReqLimit.CashBuy
            gr("CashSell") = stReqLimit.ReqLimit.CashSell
            gr("LEDGER") = g_objLimitReqs.GetLedger(stReqLimit.ClientCode)
            gr("Holding") = g_objLimitReqs.GetHolding(stReqLimit.ClientCode)
            gr("F&OMargin") = stReqLimit.FNOLiVeMargin
            cfgParams.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Always
            cfgParams.AutoSizeCols(0, cfgParams.Cols.Count - 2, 3)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Row filler used for requests coming from head office; it matches the ReqLimitData overload
    ''' except that AppMargin is taken from ReqLimit.MarginCash.
    ''' </summary>
    Private Sub PopulateParamGrid1(ByVal stReqLimit As ReqLimitData, ByVal gr As C1.Win.C1FlexGrid.Row)
        Try
            If stReqLimit.Status.ToString = eStatus.APPROVED.ToString Then gr.Style = cfgParams.Styles("Approved")
            If stReqLimit.Status.ToString = eStatus.PartlyApproved.ToString Then gr.Style = cfgParams.Styles("PartlyApproved")
            If stReqLimit.Status.ToString = eStatus.REJECTED.ToString Then gr.Style = cfgParams.Styles("Rejected")
            If stReqLimit.Segment.Trim = "C" Then
                gr("segment") = "Commodity"
                gr("M2MLimitCash") = stReqLimit.ReqLimit.M2MlimitFno
                gr("AppM2M") = g_objLimitReqs.GetAppMarginFNO(stReqLimit.ClientCode.Trim) + stReqLimit.AppLimit.M2MlimitFno
            End If
            If stReqLimit.Segment.Trim = "E" Then
                gr("segment") = "Equity"
                gr("M2MLimitCash") = stReqLimit.ReqLimit.M2MLimitCash
                gr("AppM2M") = g_objLimitReqs.GetAppMargin(stReqLimit.ClientCode.Trim) + stReqLimit.AppLimit.M2MLimitCash
            End If
            gr("Status") = stReqLimit.Status.ToString
            gr("ReqID") = stReqLimit.DocketNo
            gr("ClientCode") = stReqLimit.ClientCode
            gr("ClientReqID") = stReqLimit.ClientReqID
            gr("HORemarks") = stReqLimit.HORemarks
            gr("BranchRemarks") = stReqLimit.BranchRemarks
            gr("ClientGroup") = g_objLimitReqs.GetClientGroup(stReqLimit.ClientCode)
            gr("RequestMode") = stReqLimit.RequestMode.ToString
            gr.AllowEditing = stReqLimit.isChqImageAdded
            gr.ComboList = "..."
            If stReqLimit.iAppDateTime <> 0 Then
                gr("LimitApproved ") = N2D(stReqLimit.iAppDateTime)
            End If
            gr("MarginCash") = stReqLimit.ReqLimit.MarginCash
            gr("AppMargin") = stReqLimit.ReqLimit.MarginCash
            gr("MarginValue") = stReqLimit.ReqLimit.MarginValue
            gr("CashBuy") = stReqLimit.ReqLimit.CashBuy
            gr("CashSell") = stReqLimit.ReqLimit.CashSell
            gr("FNOExposure") = stReqLimit.ReqLimit.FNOExposure
            gr("FNOOption") = stReqLimit.ReqLimit.FNOOption
            gr("LEDGER") = g_objLimitReqs.GetLedger(stReqLimit.ClientCode)
            gr("Holding") = g_objLimitReqs.GetHolding(stReqLimit.ClientCode)
            gr("F&OMargin") = stReqLimit.FNOLiVeMargin
            cfgParams.ShowButtons = C1.Win.C1FlexGrid.ShowButtonsEnum.Always
            cfgParams.AutoSizeCols(0, cfgParams.Cols.Count - 2, 3)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Save is allowed only when a client is chosen and the six amount boxes add up to more than
    ''' zero; bank cheque mode also needs a cheque number and a cheque date that is not in the
    ''' future and fewer than six months back.
    ''' </summary>
    Private Function CheckValidation() As Boolean
        Try
            If cmbClientCode.SelectedIndex = -1 Then Return False
            Dim Totalamt As Double
            Totalamt = Conv2Dbl(xtbCashBuy.Text) + Conv2Dbl(xtbCashSell.Text) + Conv2Dbl(xtbM2M.Text) + Conv2Dbl(xtbFnoExposure.Text) + Conv2Dbl(xtbFnoOption.Text) + Conv2Dbl(xtbLimitAmount.Text)
            If Totalamt <= 0 Then Return False
            If cmbMode.SelectedIndex = 2 Then
                ' DateDiff by month counts month boundaries crossed: a cheque dated 31 Jan checked
                ' on 1 Jul gives 6 and fails, one dated 1 Feb checked on 31 Jul gives 5 and
                ' passes.
                If cmbMode.SelectedIndex <> -1 AndAlso xtbChequeNo.Text.Trim.Length > 0 AndAlso DateDiff(DateInterval.Month, dtpForBankCheque.Value, Now()) < 6 AndAlso dtpForBankCheque.Value.Date <= Now.Date Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Reads the whole image file into a byte array and, as a side effect, stores it in
    ''' xtbFilePath.Tag for btnSave_Click.
    ''' </summary>
    Public Function ConvertImageFiletoBytes(ByVal ImageFilePath As String) As Byte()
        Dim imageBytes As Byte() = Nothing
        If String.IsNullOrEmpty(ImageFilePath) Then
            ' Thrown before the Try, so an empty path reaches the caller's handler instead of
            ' returning Nothing.
            Throw New ArgumentNullException("Image File Name Cannot be Null or Empty", "ImageFilePath")
        End If
        Try


            ' Open file and store it in BinaryReader
            Dim fileInfo As New System.IO.FileInfo(ImageFilePath)
            Dim numBytes As Long = fileInfo.Length
            Dim fStream As New System.IO.FileStream(ImageFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read)
            Dim br As New System.IO.BinaryReader(fStream)

            imageBytes = br.ReadBytes(Convert.ToInt32(numBytes))

            ' Cleanup
            fileInfo = Nothing
            numBytes = Nothing
            fStream.Close()
            fStream.Dispose()
            br.Close()

            Me.xtbFilePath.Tag = imageBytes
            Return imageBytes

        Catch ex As Exception
            ' Any read failure, including a length too large for Convert.ToInt32, returns Nothing
            ' and leaves Tag unchanged.
            Return Nothing
        End Try

    End Function

    ''' <summary>
    ''' Searches the ReqID column for the docket number as text, starting at row 0; UpdateLimit
    ''' treats -1 as not found.
    ''' </summary>
    Public Function FindReqIDRow(ByVal ReqID As Integer) As Integer
        Try
            Dim iIndexOfCol As Short = cfgParams.Cols("ReqID").Index
            Return cfgParams.FindRow(CStr(ReqID), 0, iIndexOfCol, False, True, False)

        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function

    ''' <summary>
    ''' Sets the Status text on every row from index 1 whose ReqID equals ReqId; row styles are not
    ''' changed.
    ''' </summary>
    Public Sub UpdateStatusInGrid(ByVal Status As String, ByVal ReqId As Integer)
        Try
            Dim i As Integer
            For i = 1 To cfgParams.Rows.Count - 1
                If CInt(cfgParams.Rows(i)("ReqID")) = ReqId Then
                    cfgParams.Rows(i)("Status") = Status
                End If

            Next
        Catch ex As Exception
            ErrorLog(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Server replies arrive off the UI thread; this re-runs on the form's thread through Invoke
    ''' before touching controls.
    ''' </summary>
    Public Sub OnLimitResponse()
        Try
            If InvokeRequired Then
                Invoke(New dgOnLimitResponse(AddressOf OnLimitResponse))
            Else
                ClearFields()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cheque image in a modal frmUploadCheque on the UI thread.
    ''' </summary>
    Public Sub ShowImage(ByVal arChqImg() As Byte, ByVal sFilename As String)
        Try
            If InvokeRequired Then
                Invoke(New dg_ShowImage(AddressOf ShowImage), New Object() {arChqImg, sFilename})
            Else
                Dim ochqImgFrm As New frmUploadCheque(arChqImg, sFilename)
                ochqImgFrm.ShowDialog()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub CancelNewLimitReq(ByVal idock As Integer)
        Try
            If InvokeRequired Then
                Invoke(New dg_CancelNewLimitReq(AddressOf CancelNewLimitReq), New Object() {idock})
            Else

            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Adds a row for a newly recorded request only when it belongs to the client now selected,
    ''' then clears the entry fields.
    ''' </summary>
    Public Sub UpdateNewLimit(ByVal stLimitReq As ReqLimitData)
        Try
            If InvokeRequired Then
                Invoke(New dgUpdateNewLimit(AddressOf UpdateNewLimit), New Object() {stLimitReq})
            Else
                Dim sSelectedCode As String = cmbClientCode.Items(cmbClientCode.SelectedIndex).ToString
                If String.Equals(stLimitReq.ClientCode, sSelectedCode) Then
                    PopulateParamGrid(stLimitReq, cfgParams.Rows.Add())
                    ClearFields()
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same as UpdateNewLimit for requests from head office, but entry fields are kept when the
    ''' request was approved directly by the administrator.
    ''' </summary>
    Public Sub UpdateNewLimitByHo(ByVal stLimitReq As ReqLimitData)
        Try
            If InvokeRequired Then
                Invoke(New dg_UpdateNewLimitByHo(AddressOf UpdateNewLimitByHo), New Object() {stLimitReq})
            Else
                Dim sSelectedCode As String = cmbClientCode.Items(cmbClientCode.SelectedIndex).ToString

                If String.Equals(stLimitReq.ClientCode, sSelectedCode) Then
                    PopulateParamGrid1(stLimitReq, cfgParams.Rows.Add())
                    If Not stLimitReq.isDirectAppByadmin Then ClearFields()
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selects internet transfer by its text, which also runs cmbMode_SelectedIndexChanged.
    ''' </summary>
    Public Sub SetCmbMode()
        Try
            If InvokeRequired Then
                Invoke(New dgSetCmbMode(AddressOf SetCmbMode), New Object() {})
            Else
                cmbMode.SelectedItem = eRequestBasis.INTERNET_TRANSFER.ToString
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds every bank in each server reply to the combo and maps its name to its code; blank names
    ''' and names whose first character is NUL are skipped. A repeated name is listed twice but
    ''' keeps only the last code.
    ''' </summary>
    Public Sub AddBankToCmb(ByVal stbankData As ArrayList)
        Try
            If InvokeRequired Then
                Invoke(New dgAddBankToCmb(AddressOf AddBankToCmb), New Object() {stbankData})
            Else
                Dim BankRow As ClientBankInfoRes
                For iBankCount As Integer = 0 To stbankData.Count - 1
                    BankRow = CType(stbankData.Item(iBankCount), ClientBankInfoRes)
                    For iBankinfoCount As Integer = 0 To BankRow.Data.GetUpperBound(0)
                        If BankRow.Data(iBankinfoCount).BankName.Trim <> "" AndAlso Asc(BankRow.Data(iBankinfoCount).BankName.Trim) <> 0 Then
                            With cmbBankName
                                .Items.Add(BankRow.Data(iBankinfoCount).BankName)
                                m_htBankCodes(BankRow.Data(iBankinfoCount).BankName) = BankRow.Data(iBankinfoCount).BankCode
                            End With
                        End If
                    Next
                Next

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Applies a head-office decision to the row with the matching docket, only when that request
    ''' belongs to the client now selected: restyles by status and rewrites the approved figures,
    ''' remarks and approval time.
    ''' </summary>
    Public Sub UpdateLimit(ByVal stLimitReq As UpdateStatusHo)
        Try
            If InvokeRequired Then
                Invoke(New dgUpdateLimit(AddressOf UpdateLimit), New Object() {stLimitReq})
            Else
                Dim irowNo As Integer = FindReqIDRow(stLimitReq.DocketNo)
                If irowNo <> -1 AndAlso cmbClientCode.SelectedItem.ToString = stLimitReq.ClientCode Then
                    If stLimitReq.status.ToString = eStatus.APPROVED.ToString Then cfgParams.Rows(irowNo).Style = cfgParams.Styles("Approved")
                    If stLimitReq.status.ToString = eStatus.PartlyApproved.ToString Then cfgParams.Rows(irowNo).Style = cfgParams.Styles("PartlyApproved")
                    If stLimitReq.status.ToString = eStatus.REJECTED.ToString Then cfgParams.Rows(irowNo).Style = cfgParams.Styles("Rejected")
                    If stLimitReq.Segment = "C" Then
                        ' As in the row fillers, AppM2M is the approved limit plus the approved
                        ' margin for the segment.
                        cfgParams.Rows(irowNo)("AppM2M") = stLimitReq.AppLimit.M2MlimitFno + g_objLimitReqs.GetAppMarginFNO(stLimitReq.ClientCode.Trim)
                    Else
                        cfgParams.Rows(irowNo)("AppM2M") = stLimitReq.AppLimit.M2MLimitCash + g_objLimitReqs.GetAppMargin(stLimitReq.ClientCode.Trim)
                    End If
                    cfgParams.Rows(irowNo)("AppMargin") = stLimitReq.AppLimit.MarginCash
                    cfgParams.Rows(irowNo)("MarginValue") = stLimitReq.AppLimit.MarginValue
                    cfgParams.Rows(irowNo)("Status") = stLimitReq.status.ToString
                    cfgParams.Rows(irowNo)("HORemarks") = stLimitReq.HORemarks
                    cfgParams.Rows(irowNo)("LimitApproved ") = N2D(stLimitReq.iAppDateTime)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when equity is checked and when it is cleared, so this one handler
    ''' also covers switching to commodity.
    ''' </summary>
    Private Sub radEquity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radEquity.CheckedChanged
        Try


            If radEquity.Checked Then
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetCashDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMargin(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMargin(cmbClientCode.Text.Trim)
            Else
                tlpDepositCash.Text = "Deposit Cash :" & g_objLimitReqs.GetFnoDepositAmt(cmbClientCode.Text).ToString & " "
                tlpDepositFNO.Text = "Margin :" & g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text).ToString & " "
                m_iMaxlimitAmt = g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim)
                m_Margin = g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text.Trim)
            End If
            lblMarginAmt.Text = m_Margin + Conv2Sng(xtbLimitAmount.Text) + m_iMaxlimitAmt
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the figures cached by the client and segment handlers, so typing does no lookups.
    ''' </summary>
    Private Sub xtbLimitAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xtbLimitAmount.TextChanged
        Try
            lblMarginAmt.Text = m_Margin + Conv2Sng(xtbLimitAmount.Text) + m_iMaxlimitAmt
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region "Delegates"

    ''' <summary>
    ''' Delegate signatures match the methods they re-invoke on the UI thread.
    ''' </summary>
    Private Delegate Sub dgOnLimitResponse()
    Private Delegate Sub dg_ShowImage(ByVal arChqImg() As Byte, ByVal sFilename As String)
    Private Enum extb As Short
        xtbCashBuy = 1
        xtbCashSell = 2
        xtbM2M = 3
        xtbFnoExposure = 4
        xtbFnoOption = 5
        xtbMargin = 6
    End Enum
    Private Delegate Sub dgUpdateLimit(ByVal stLimitReq As UpdateStatusHo)
    Private Delegate Sub dgUpdateNewLimit(ByVal stLimitReq As ReqLimitData)
    Private Delegate Sub dg_UpdateNewLimitByHo(ByVal stLimitReq As ReqLimitData)
    Private Delegate Sub dgSetCmbMode()
    Private Delegate Sub dgAddBankToCmb(ByVal stbankData As ArrayList)
    Private Delegate Sub dg_CancelNewLimitReq(ByVal idock As Integer)
#End Region

End Class
