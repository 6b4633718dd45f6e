' Drives the report form's periodic data refresh and auto-save by attaching RefreshReports to the
' shared timers g_Timer (refresh) and g_TimerAutoSave (save), and to the form's own MyTimer. Each
' tick runs on a timer thread. It checks and clears the shared g_bCanReq4Data gate, then sends the
' request set for the current ReportView, reaching the UI thread through Invoke. Starting
' auto-save turns off a running auto-refresh first. Setting ReportView also re-derives the segment
' code through SetSegBasedonReports.
#Region "Imports"

Imports xHawkEyeClient.UTIL
Imports xHawkEyeClient.crCommon
Imports System.Reflection
Imports DevExpress.XtraGrid.Columns
Imports xHawkEyeStructures.mdlStructures

#End Region

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Objects And Variables"

#Region "Objects"

    Private WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
#End Region

#Region "Variables"

    'System.Timers.Timer object for AutoRefresh
    Public Event UpdLineCount As UpdLineCountEventHandler
    ''' <summary>
    ''' RefreshReports is bound to this timer's Elapsed through its Handles clause, in addition to
    ''' the shared timers it is attached to at runtime.
    ''' </summary>
    Public WithEvents MyTimer As New System.Timers.Timer

    'objects for Authorisation if in case for saproject
#End Region

#End Region

#Region "Functions And Methods"

    ''' <summary>
    ''' Each listed view sets m_sSeg to "SN". Any other view leaves m_sSeg as it was, so switching
    ''' from a listed view to an unlisted one keeps "SN".
    ''' </summary>
    Private Sub SetSegBasedonReports()
        Try
            Select Case m_ReportView
                Case eReportViewType.SumPosn, eReportViewType.SumPosnSpan, eReportViewType.SumPosnSnapshot, eReportViewType.SumPosnSnapshotNew, eReportViewType.SumPEX,
                    eReportViewType.CombinedPosn, eReportViewType.CommPosn, eReportViewType.CommPosnSX,
                    eReportViewType.CommPosnSnapShot, eReportViewType.CommPosnSnapShotNew, eReportViewType.ProfitLoss,
                    eReportViewType.ClientColatral, eReportViewType.ClosingPosition,
                    eReportViewType.CommodityMargin, eReportViewType.ClientDetails, eReportViewType.SumPosnSnapShot,
                    eReportViewType.ExchangeSnapshot, eReportViewType.RMSSnapShot, eReportViewType.ClientSumPosn,
                    eReportViewType.PosnFundsexposur, eReportViewType.RMSExposure, eReportViewType.Approvedlimits,
                    eReportViewType.LimitApprovalForm, eReportViewType.PJRMSSnapshot, eReportViewType.MTMandSubStatus,
                    eReportViewType.MarginShortfall, eReportViewType.Marginselect, eReportViewType.Clientmasterreport,
                    eReportViewType.Marginsetting, eReportViewType.CommRMSSnapShot, eReportViewType.IndividualCommoPorfolio,
                    eReportViewType.MISClientMargin, eReportViewType.MISOurMargin, eReportViewType.MarginDeatails,
                    eReportViewType.NetExposure, eReportViewType.RateDifference, eReportViewType.CommPosnLimit,
                    eReportViewType.CommPosnLimitnew, eReportViewType.RMSCommodityLimit, eReportViewType.PJCommPosn,
                    eReportViewType.PJCommPosnSnapshot, eReportViewType.PJClosingPostion, eReportViewType.PJSumPosn,
                    eReportViewType.PJSumPosnDetails, eReportViewType.PJSumPosnSnapShot, eReportViewType.PJCombinedPosn,
                    eReportViewType.PJFunds_MCX, eReportViewType.ClientwisePositionSnapShot, eReportViewType.ClientPositio,
                    eReportViewType.ClientwiseSumPosnSnapshot, eReportViewType.ClientwiseSumPosnSnapshotNew, eReportViewType.RMSExposureNew,
                    eReportViewType.CashArbitrage, eReportViewType.FundReltnPJ, eReportViewType.RMSComplSumPosnSnap,
                    eReportViewType.ClientSumPosnSnapShot, eReportViewType.RMSComplSumPosn, eReportViewType.CommPosnDetailsLimit,
                    eReportViewType.CommPosnDetailsNs, eReportViewType.MISPositionSquareOffReport,
                    eReportViewType.MISPositionSquareOffReportSeg, eReportViewType.MISComboPositionSquareOffReport,
                    eReportViewType.ClosingPositionSnapSX, eReportViewType.MISDeliveryDetailedPosn, eReportViewType.MISDeliveryPosn,
                    eReportViewType.AddedSaudaDetial, eReportViewType.SumPosnMgn, eReportViewType.Sumposn_SnapDtl,
                    eReportViewType.MISPositionSquareOff
                    m_sSeg = "SN"
            End Select
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Only a negative obligation gets the payout style, and zero counts as pay-in. For example,
    ''' -100 returns m_PayoutStyle while 0 or 250 return m_PayinStyle.
    ''' </summary>
    Private Function ApplyStyle(ByVal dNetObligation As Double) As C1.Win.C1FlexGrid.CellStyle
        Try
            If dNetObligation < 0 Then
                Return m_PayoutStyle
            Else
                Return m_PayinStyle
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
            Return Nothing
        End Try
    End Function

    Public Property EnableAutoRefresh() As Boolean
        Get
            Return m_bEnableAutoRefresh
        End Get
        Set(ByVal value As Boolean)
            ' The stored flag comes from the global g_bAutoRefreshEnabled, and value only chooses
            ' start or stop. StartAutoRefresh therefore arms the timer only when that global is
            ' True.
            m_bEnableAutoRefresh = g_bAutoRefreshEnabled
            If value = True Then
                ' Reopens the request gate, so the first tick after enabling can send a request
                ' even if an earlier tick left it False.
                g_bCanReq4Data = True
                ' Now start the refresh thread.
                Call StartAutoRefresh()
            Else
                Call StopAutoRefresh()
            End If
        End Set
    End Property

    Public Property EnableAutoSave() As Boolean
        Get
            Return m_bEnableAutoSave
        End Get
        Set(ByVal value As Boolean)
            m_bEnableAutoSave = value
            If value = True Then
                If g_bCanReq4Data = False Then
                    g_bCanReq4Data = True
                End If
                Call StartAutoSave()
            Else
                Call StopAutoSave()
            End If
        End Set
    End Property

    ''' <summary>
    ''' Arms g_Timer so that RefreshReports runs every g_iAutoRefreshIntvl milliseconds. It does
    ''' nothing beyond resetting the flag when m_bEnableAutoRefresh is False.
    ''' </summary>
    Public Sub StartAutoRefresh()
        Try
            If m_bEnableAutoRefresh = True Then

                'Assign Elapsed handler
                RemoveHandler g_Timer.Elapsed, AddressOf RefreshReports
                ' Removing the handler before adding it keeps a single subscription when this is
                ' called repeatedly. Removing a handler that is not attached has no effect.
                AddHandler g_Timer.Elapsed, AddressOf RefreshReports

                ' System.Timers.Timer rejects an interval of zero or less. Such a setting leaves
                ' the timer stopped while m_bEnableAutoRefresh stays True.
                If g_iAutoRefreshIntvl > 0 Then
                    With g_Timer
                        .Interval = g_iAutoRefreshIntvl
                        .Enabled = True
                        .Start()
                    End With
                End If
            Else
                m_bEnableAutoRefresh = False
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub StartAutoSave()
        Try
            ' Auto-save takes over here: g_Timer is stopped and the auto-refresh flag is cleared
            ' before g_TimerAutoSave is armed with the same tick handler.
            If m_bEnableAutoRefresh = True Then
                m_bEnableAutoRefresh = False
                Call StopAutoRefresh()
            End If


            If g_bCanReq4Data = False Then
                g_bCanReq4Data = True
            End If

            'Assign Elapsed handler
            RemoveHandler g_TimerAutoSave.Elapsed, AddressOf RefreshReports
            AddHandler g_TimerAutoSave.Elapsed, AddressOf RefreshReports

            If g_iAutoSaveIntvl > 0 Then
                With g_TimerAutoSave
                    ' For CommPosnDetails with client type MINEZO, the interval comes from
                    ' m_AutoSaveTimeDt in minutes instead of from g_iAutoSaveIntvl.
                    ' g_iAutoSaveIntvl must still be positive to reach this branch.
                    If ReportView = eReportViewType.CommPosnDetails And g_sClientType.Trim = "MINEZO" Then
                        Dim l_Time As Integer
                        Dim j As Short
                        ' Every row is scanned. The Time of the last row whose ReportName matches
                        ' any of the three names wins.
                        For j = 0 To m_AutoSaveTimeDt.Rows.Count - 1
                            If m_AutoSaveTimeDt.Rows(j).Item("ReportName").ToString = "eReportViewType.CommPosnDetails" Then
                                l_Time = CInt(m_AutoSaveTimeDt.Rows(j).Item("Time"))
                            End If
                            If m_AutoSaveTimeDt.Rows(j).Item("ReportName").ToString = "eReportViewType.CommRMSSnapShot" Then
                                l_Time = CInt(m_AutoSaveTimeDt.Rows(j).Item("Time"))
                            End If
                            If m_AutoSaveTimeDt.Rows(j).Item("ReportName").ToString = "eReportViewType.KNARMSSnapShotNew" Then
                                l_Time = CInt(m_AutoSaveTimeDt.Rows(j).Item("Time"))
                            End If
                        Next
                        ' Converts minutes to milliseconds, so a Time of 5 gives 5 * 60000 =
                        ' 300000 ms. If no row matched, l_Time stays 0, the interval setter
                        ' throws, and the catch logs it with the timer not started.
                        .Interval = l_Time * 60000
                    Else
                        .Interval = g_iAutoSaveIntvl
                    End If
                    .Enabled = True
                    .Start()
                End With
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Stopping also detaches the Elapsed handler from the timer.
    ''' </summary>
    Public Sub StopAutoSave()
        Try
            With g_TimerAutoSave
                .Enabled = False
                .Stop()
            End With
            RemoveHandler g_TimerAutoSave.Elapsed, AddressOf RefreshReports
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Unlike StopAutoSave, this leaves RefreshReports attached to g_Timer. StartAutoRefresh's
    ''' remove-then-add keeps it from being attached twice on restart.
    ''' </summary>
    Public Sub StopAutoRefresh()
        Try
            With g_Timer
                .Enabled = False
                .Stop()
            End With
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    'How many Requests we send for a report depends
    'on the report type.It can be one or more
    'For eg for Funds-Client it is 2 whereas for Limit
    'it may be 4 or more
    Public Sub SendReq4ReportsRefresh()
        Try
            ' Timer Elapsed events arrive on a thread-pool thread, so the method calls itself
            ' again on the UI thread through Invoke. That call blocks the timer thread until both
            ' requests have been sent.
            If Me.InvokeRequired Then
                Dim dgSendReq As New dg_SendReq4ReportsRefresh(AddressOf SendReq4ReportsRefresh)
                Me.Invoke(dgSendReq)
            Else
                ' The server request is sent before the client request.
                SendReq2Serv()
                SendClientReq2Serv()
            End If

        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' A single tick handler is shared by MyTimer, g_Timer and g_TimerAutoSave. The sender is not
    ''' inspected, so every source follows the same gate and dispatch by ReportView.
    ''' </summary>
    Private Sub RefreshReports(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs) Handles MyTimer.Elapsed
        Try

            Debug.Print(ReportView.ToString)
            ' Each tick clears the flag before requesting, so later ticks skip until it is set
            ' True again. EnableAutoRefresh, EnableAutoSave, StartAutoSave and the skipped PEX
            ' case below set it here.
            If g_bCanReq4Data = True Then
                g_bCanReq4Data = False
                SetDataFormat()
                ' The focused row is read through Invoke because GridView1 belongs to the UI
                ' thread. It is saved in m_iPreRefreshRow before any request goes out.
                m_iPreRefreshRow = CInt(Me.Invoke(New Func(Of Integer)(Function() GridView1.FocusedRowHandle)))
                ' m_bRefresh is set only when g_Timer is running and auto-refresh is enabled. A
                ' tick from the auto-save timer with g_Timer stopped leaves it unchanged.
                If g_Timer.Enabled = True Then
                    If m_bEnableAutoRefresh = True Then
                        m_bRefresh = True
                    End If
                End If
                If ReportView = eReportViewType.Groupmaster Then
                    ShowAllCheckChanged()
                ElseIf ReportView = eReportViewType.MyReports Then
                    MyReportsDataReq()
                ElseIf ReportView = eReportViewType.ClientRms Then
                    ' ClientRms sends only the client request. It skips SendReq2Serv and the
                    ' UI-thread marshalling done in SendReq4ReportsRefresh.
                    SendClientReq2Serv()
                ElseIf ReportView = eReportViewType.PEXSumPosnSnapShotNew Then

                    ' For this report, when g_AutoRefresh is not 1 the tick ends with no request
                    ' sent. g_bCanReq4Data is set True again so later ticks can still request.
                    If g_AutoRefresh = 1 Then
                        SendReq4ReportsRefresh()
                    Else
                        g_bCanReq4Data = True
                        Exit Sub
                    End If
                Else
                    ' All remaining views send both the server and client requests through the
                    ' marshalled path.
                    SendReq4ReportsRefresh()
                End If


            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            ' Also sets the window caption, so the title shown always matches the stored value.
            Me.Text = value
        End Set
    End Property

    Public Property PerformAction() As Boolean
        Get
            Return m_bPerformAction
        End Get
        Set(ByVal value As Boolean)
            m_bPerformAction = value
        End Set
    End Property

    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal value As eReportViewType)
            m_ReportView = value
            ' Every assignment re-runs SetSegBasedonReports, which sets m_sSeg to "SN" when the
            ' new view is in the listed set.
            SetSegBasedonReports()
        End Set
    End Property


#End Region

End Class
End Namespace
