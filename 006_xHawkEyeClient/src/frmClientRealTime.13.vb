Namespace xHawkEyeClient
Partial Public Class frmClientRealTime
    Inherits System.Windows.Forms.Form

#Region "Properties the openers set"
    ''' <summary>
    ''' The window caption; the request and populate steps append their state to it.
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
    ''' Which report this window shows; SendSummaryRquest sends the request of this view.
    ''' </summary>
    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal value As eReportViewType)
            m_ReportView = value
        End Set
    End Property
#End Region

#Region "Retrieve"
    ''' <summary>
    ''' Sends the request of the report view (drill-down windows call this after setting the
    ''' client code, the Retrieve button does the same).
    ''' </summary>
    Public Sub PerformRetriveData()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PerformRetriveData(AddressOf PerformRetriveData))
            Else
                SendSummaryRquest()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub btnRetrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrive.Click
        PerformRetriveData()
    End Sub
#End Region

    ''' <summary>
    ''' A double click takes the grid row under the cursor as the row the drill-down menus act on.
    ''' </summary>
    Private Sub c1fgClientRealTime_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c1fgClientRealTime.DoubleClick
        Try
            If c1fgClientRealTime.Row >= c1fgClientRealTime.Rows.Fixed Then MouseRow = c1fgClientRealTime.Row
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows the client's ledger balances (kept in the g_*ledBal fields) in the status bar.
    ''' </summary>
    Public Sub PopulateLedBal()
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PopulateLedBal(AddressOf PopulateLedBal))
                Exit Sub
            End If
            tlpCashLedBal.Text = "Cash LedBal : " & g_CashledBal.ToString("##,##0.00")
            tlpFNOLedBal.Text = "FNO LedBal : " & g_FNOledBal.ToString("##,##0.00")
            tlpCombLedBal.Text = "Combined LedBal : " & g_CombinedledBal.ToString("##,##0.00")
            tlpCurrencyLedBal.Text = "Currency LedBal : " & g_CurrledBal.ToString("##,##0.00")
            tlpNCDEXLedBal.Text = "NCDEX LedBal : " & g_NCDEXledBal.ToString("##,##0.00")
            tlpMCXLedbal.Text = "MCX LedBal : " & g_MCXledBal.ToString("##,##0.00")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>True when the drill-down row (MouseRow) is a data row of c1fgClientRealTime; otherwise the user is told to pick one.</summary>
    Private Function validselect() As Boolean
        If MouseRow >= c1fgClientRealTime.Rows.Fixed AndAlso MouseRow < c1fgClientRealTime.Rows.Count Then Return True
        MessageBox.Show(Me, "Select a row first.", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Return False
    End Function

End Class
End Namespace
