' Lets head office raise and approve a limit request for one client in a single step. Choosing a
' client or changing radEquity loads that client's current maximum M2M limit, deposit and applied
' margin into the form's fields. The margin box and the add/update combo then reuse those cached
' figures to recompute the displayed margin total. The approve button builds an already-approved
' ReqLimitData, converts it to bytes and sends it to the server under the BothReqApproveByHo
' message code.
Imports ClassLibrary.mdlCommon
Imports LimitStructure.mdlCommon
Imports LimitStructure.mdlStructureServer
Public Class frmReqApproveByHo
    ''' <summary>
    ''' Delegates matching BkgdProc and ClearFields, so each can re-call itself through Invoke on
    ''' the UI thread.
    ''' </summary>
    Private Delegate Sub dgBkgdProc(ByVal state As Object) ' Define the delegate
    Private Delegate Sub dg_ClearFields(ByVal bMcast As Boolean)
    Private m_sTitle As String
    ''' <summary>
    ''' Setting the title also updates the window caption.
    ''' </summary>
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            Me.Text = value
        End Set
    End Property
    ''' <summary>
    ''' Cached figures for the selected client and segment. They are loaded by
    ''' cmbClientCode_SelectedIndexChanged and radEquity_CheckedChanged, then read whenever the
    ''' margin total label is recomputed.
    ''' </summary>
    Dim m_iMaxlimitAmt As Long
    Dim m_iDeposit As Long
    Dim m_Margin As Long

    ''' <summary>
    ''' When bMcast is True, nothing is cleared; only the False path resets the inputs and labels.
    ''' </summary>
    Public Sub ClearFields(ByVal bMcast As Boolean)
        ' Clears all fields
        Try
            Dim oArgs(0) As Object
            ' When called from a worker thread, Invoke runs this same method on the UI thread and
            ' waits for it, and Exit Sub stops the worker thread from touching the controls
            ' itself.
            If Me.InvokeRequired Then
                oArgs(0) = bMcast
                Me.Invoke(New dg_ClearFields(AddressOf ClearFields), oArgs)
                Exit Sub
            End If
            With Me
                If bMcast = False Then
                    .xtbMargin.Text = 0
                    .cmbClientCode.Text = ""
                    .lblBranchName.Text = ""
                    .lblClientName.Text = ""
                    .lblDepositAmt.Text = 0
                    .lblMarginAmt.Text = 0
                End If
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Marshals the call onto the UI thread through Invoke when called from another thread.
    ''' </summary>
    Private Sub BkgdProc(ByVal state As Object)
        Try
            If Me.InvokeRequired Then
                Dim oArgs(0) As Object
                oArgs(0) = state
                Me.Invoke(New dgBkgdProc(AddressOf BkgdProc), oArgs)
            Else
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnApprove_Click(sender As Object, e As EventArgs) Handles btnApprove.Click
        Try

            ' Disabled at once so a second click cannot send the request twice. It is re-enabled
            ' only by xtbMargin losing focus or a change of the add/update combo, so it stays off
            ' after a failed send.
            btnApprove.Enabled = False
            Dim structReqData As New ReqLimitData

            ' With no client selected, SelectedItem is Nothing, so this line throws, the error is
            ' logged and nothing is sent.
            structReqData.ClientCode = cmbClientCode.SelectedItem.ToString

            structReqData.DocketNo = -1
            structReqData.ClientReqID = g_objLimitReqs.GetNewReqID(structReqData.ClientCode)
            ' The cash and FNO amounts are zeroed, so only the chosen segment's M2M limit and
            ' MarginValue carry amounts.
            structReqData.ReqLimit.CashBuy = Conv2Sng(0)
            structReqData.ReqLimit.CashSell = Conv2Sng(0)
            structReqData.ReqLimit.FNOExposure = Conv2Sng(0)
            structReqData.ReqLimit.FNOOption = Conv2Sng(0)


            If radCommodity.Checked = True Then
                structReqData.Segment = "C"
                structReqData.ReqLimit.M2MlimitFno = Conv2Sng(xtbMargin.Text.Trim)
                ' In ADD mode the entered amount is added to the client's current maximum. For
                ' example, 5000 entered against a current 20000 sends 25000. Any other mode sends
                ' the entered amount alone.
                If (cmbAddUpdate.Text = "ADD") Then
                    structReqData.ReqLimit.MarginValue = Conv2Sng(xtbMargin.Text.Trim) + CLng(g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim()))
                Else
                    structReqData.ReqLimit.MarginValue = Conv2Sng(xtbMargin.Text.Trim)

                End If
            Else
                structReqData.Segment = "E"
                structReqData.ReqLimit.M2MLimitCash = Conv2Sng(xtbMargin.Text.Trim)
                If (cmbAddUpdate.Text = "ADD") Then
                    structReqData.ReqLimit.MarginValue = Conv2Sng(xtbMargin.Text.Trim) + CLng(g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim()))
                Else
                    structReqData.ReqLimit.MarginValue = Conv2Sng(xtbMargin.Text.Trim)
                End If
            End If

            If (cmbAddUpdate.SelectedItem.ToString.ToUpper = "ADD") Then
                structReqData.iAdHocLimit = 3
            Else
                structReqData.iAdHocLimit = 2
            End If
            ' Status APPROVED, with the same user as both requester and approver, is what makes
            ' this a single-step request and approval by head office.
            structReqData.RequestMode = eRequestBasis.FRESH_LIMIT
            structReqData.BranchRemarks = "Both Request and Response By HO "
            structReqData.Status = eStatus.APPROVED
            structReqData.RequestedBy = gblVar.UserID.Trim
            structReqData.ApprovedBy = gblVar.UserID.Trim
          
            structReqData.GroupID = g_objLimitReqs.GetGroupID(cmbClientCode.SelectedItem.ToString.Trim)
            ' The structure is converted to bytes and sent, and the user is told whether the send
            ' succeeded.
            If (SendData2Server(Struct2Bytes(structReqData), MessageCodes.BothReqApproveByHo) = True) Then
                MsgBox("Request sent to server")
            Else
                MsgBox("Error sending Request sent to server")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub

    Private Sub cmbClientCode_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbClientCode.SelectedIndexChanged
        Try

            ' GetBranchName reads the combo text itself, so the argument passed here is not what
            ' it looks up.
            Me.lblBranchName.Text = GetBranchName(cmbClientCode.Text.Trim)
            Me.lblClientName.Text = g_objLimitReqs.GetClientName(cmbClientCode.Text)


            If (radEquity.Checked = True) Then
                m_iMaxlimitAmt = CLng(g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim))
                m_iDeposit = CLng(g_objLimitReqs.GetCashDepositAmt(cmbClientCode.Text.Trim))
                m_Margin = CLng(g_objLimitReqs.GetAppMargin(cmbClientCode.Text.Trim()))

            Else
                m_iMaxlimitAmt = CLng(g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim))

                m_iDeposit = CLng(g_objLimitReqs.GetFnoDepositAmt(cmbClientCode.Text.Trim))

                m_Margin = CLng(g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text.Trim))
            End If
            ' Setting the margin box to the current maximum also fires xtbMargin_TextChanged,
            ' which recomputes the total before the next lines run.
            xtbMargin.Text = m_iMaxlimitAmt.ToString
            lblDepositAmt.Text = CStr(m_iDeposit)
            ' Example: max limit 20000 and margin 3000 put 20000 in the margin box. ADD then shows
            ' 20000 + 3000 + 20000 = 43000, and any other mode shows 0 + 3000 + 20000 = 23000.
            lblMarginAmt.Text = CStr(If(cmbAddUpdate.Text.ToUpper = "ADD", m_iMaxlimitAmt, 0) + m_Margin + Conv2Sng(xtbMargin.Text))
            ' The "Limit Closed" label is shown only when the lookup reports the client's limit as
            ' closed.
            lblLimitClosed.Visible = g_objLimitReqs.IsClCdLimitClosed(cmbClientCode.Text.Trim)
            lblLimitClosed.Text = "Limit Closed"
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmReqApproveByHo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closing the form re-enables the main window's request-and-approve menu entry.
            g_objMDIMain.mnuRequestAndApprove.Enabled = True

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmReqApproveByHo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            lblBranchName.Text = ""
            lblClientName.Text = ""
            ' Checking equity here fires radEquity_CheckedChanged before any client codes are
            ' loaded.
            radEquity.Checked = True
            Me.Show()
            Me.cmbClientCode.AutoCompleteMode = AutoCompleteMode.SuggestAppend
            Me.cmbClientCode.AutoCompleteSource = AutoCompleteSource.ListItems
            Dim asClientCodes As String() = g_objLimitReqs.GetClientCodes()
            cmbClientCode.Items.AddRange(asClientCodes)

            ' Selecting the first mode fires cmbAddUpdate_SelectedIndexChanged, which sets the
            ' button's enabled state and the total.
            cmbAddUpdate.SelectedIndex = 0

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub xtbMargin_LostFocus(sender As Object, e As EventArgs) Handles xtbMargin.LostFocus
        Try
            ' Leaving the margin box enables approval only when xtbFilled's conditions all hold.
            btnApprove.Enabled = xtbFilled()
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the total as the user types. With max 20000, margin 3000 and 5000 typed, ADD
    ''' shows 28000 and any other mode shows 8000.
    ''' </summary>
    Private Sub xtbMargin_TextChanged(sender As Object, e As EventArgs) Handles xtbMargin.TextChanged
        Try
            If (cmbAddUpdate.Text.ToUpper = "ADD") Then
                lblMarginAmt.Text = (m_iMaxlimitAmt + m_Margin + Conv2Sng(xtbMargin.Text))
            Else
                lblMarginAmt.Text = (m_Margin + Conv2Sng(xtbMargin.Text))
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try

    End Sub
    Private Function GetBranchName(sClientCode As String) As String
        Try
            Return g_objLimitReqs.GetBranchName(cmbClientCode.Text)

        Catch ex As Exception
            ErrorLog(ex)
            ' Logs the failure and returns an empty string, so the branch label goes blank instead
            ' of the handler failing.
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Returns True only for an amount above zero with both a client and a mode selected.
    ''' Otherwise, or if a check throws, it falls through to the Boolean default of False.
    ''' </summary>
    Private Function xtbFilled() As Boolean
        Try
            If Conv2Sng(xtbMargin.Text) > 0 AndAlso cmbClientCode.SelectedIndex <> -1 AndAlso cmbAddUpdate.SelectedIndex <> -1 Then
                Return True
            End If
        Catch ex As Exception

            ErrorLog(ex)
        End Try
    End Function

    Private Sub cmbAddUpdate_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbAddUpdate.SelectedIndexChanged
        Try
            ' A mode change re-checks whether approval is allowed and recomputes the total, since
            ' ADD adds the cached maximum and other modes do not.
            btnApprove.Enabled = xtbFilled()
            If (cmbAddUpdate.Text.ToUpper = "ADD") Then
                lblMarginAmt.Text = (m_iMaxlimitAmt + m_Margin + Conv2Sng(xtbMargin.Text))
            Else
                lblMarginAmt.Text = (m_Margin + Conv2Sng(xtbMargin.Text))
            End If
        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

    ''' <summary>
    ''' Runs on each change of radEquity's checked state, on or off, and reloads the cached figures
    ''' for the segment now selected. It then resets the margin box and total in the same way as a
    ''' client change.
    ''' </summary>
    Private Sub radEquity_CheckedChanged(sender As Object, e As EventArgs) Handles radEquity.CheckedChanged
        Try
            If (radEquity.Checked = True) Then
                m_iMaxlimitAmt = CLng(g_objLimitReqs.GetMaxM2MLimitCash(cmbClientCode.Text.Trim))

                m_iDeposit = CLng(g_objLimitReqs.GetCashDepositAmt(cmbClientCode.Text.Trim))

                m_Margin = CLng(g_objLimitReqs.GetAppMargin(cmbClientCode.Text.Trim))

            Else
                m_iMaxlimitAmt = CLng(g_objLimitReqs.GetMaxM2MlimitFno(cmbClientCode.Text.Trim))

                m_iDeposit = CLng(g_objLimitReqs.GetFnoDepositAmt(cmbClientCode.Text.Trim))

                m_Margin = CLng(g_objLimitReqs.GetAppMarginFNO(cmbClientCode.Text.Trim))
            End If

            xtbMargin.Text = m_iMaxlimitAmt.ToString
            lblDepositAmt.Text = CStr(m_iDeposit)
            lblMarginAmt.Text = CStr(If(cmbAddUpdate.Text.ToUpper = "ADD", m_iMaxlimitAmt, 0) + m_Margin + Conv2Sng(xtbMargin.Text))
            ' Refreshes the closed-limit flag for the current client after the segment changes.
            lblLimitClosed.Visible = g_objLimitReqs.IsClCdLimitClosed(cmbClientCode.Text.Trim)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    
End Class
