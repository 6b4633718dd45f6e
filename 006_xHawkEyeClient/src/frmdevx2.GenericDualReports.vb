Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ' The report code a reply hands over after its table (see ShowReportCode).
    Private m_sReportCode As String = ""

#Region "Properties the menu handlers set"
    ''' <summary>
    ''' The window caption; the packet counter and populate steps append to it.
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
    ''' Which dual report this window shows; the grid formatting branches on it.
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

#Region "Packet counter, report code, errors"
    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    ''' <summary>
    ''' Takes the report code a reply carries after its tables and shows it in the caption.
    ''' </summary>
    Public Sub ShowReportCode(ByVal sReportCode As String)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PopulateDorlalixtimer(AddressOf ShowReportCode), sReportCode)
                Exit Sub
            End If
            m_sReportCode = If(sReportCode, "").Trim
            If m_sReportCode <> "" Then Me.Text = Title & " : " & m_sReportCode
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub ShowErrMsg(ByVal sErrMsg As String)
        ShowReportError(Me, Title, sErrMsg)
    End Sub
#End Region

#Region "Generic upper / lower grid"
    ''' <summary>
    ''' Shows a reply table in the upper grid (GridControl1), read-only with a footer.
    ''' </summary>
    Public Sub PopulateUpperGrid(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf PopulateUpperGrid), dtNew)
            Exit Sub
        End If
        Try
            m_dt = dtNew
            BindReportGrid(GridControl1, GridView1, dtNew)
            ShowNumericColumnSums(GridControl1, GridView1)
            If g_bCanReq4Data = False Then g_bCanReq4Data = True
            UpdateTitlePopulateDone()
            ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> " & Title, False, False)
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows a reply table (the details of the upper grid) in the lower grid (GridControl2).
    ''' </summary>
    Public Sub PopulateLowerGrid(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf PopulateLowerGrid), dtNew)
            Exit Sub
        End If
        Try
            BindReportGrid(GridControl2, GridView2, dtNew)
            ShowNumericColumnSums(GridControl2, GridView2)
            UpdateTitlePopulateDone()
            ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> " & Title & " Details", False, False)
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>A reply that no arm routes comes back to the window that asked: the upper grid shows it.</summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

#End Region

#Region "Named dual reports"
    Public Sub PopulateORSDoubleGrid(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateDorlalixDualReportuppergrid(ByVal dt As DataTable)
        PopulateUpperGrid(dt)
    End Sub

    Public Sub PopulateDorlalixDualReportlowergrid(ByVal dt As DataTable)
        PopulateLowerGrid(dt)
    End Sub

    Public Sub PopulateNewAgeingData(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateLedgerBalDate(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateofrmCircuitObservation2(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulatePledge1Details(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulatePledge2Details(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulatePledgeReportIII(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulatePledgeReportIIIDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateUnPledgeReportI(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateUnPledgeReportIDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub
#End Region

End Class
End Namespace
