Namespace xHawkEyeClient
Partial Public Class frmRMSReports
    Inherits System.Windows.Forms.Form

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>A report window opened for one report view (the drill-down menus).</summary>
    Public Sub New(ByVal oReportView As eReportViewType)
        Me.New()
        m_ReportView = oReportView
        cfgReport.Tag = oReportView.ToString
    End Sub

    ''' <summary>The window caption.</summary>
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
    ''' Asks the server for the report of this view (the message code named like the view, else
    ''' the client position request), for the client in the client code box.
    ''' </summary>
    Public Sub SendClientReq2Server()
        Try
            Dim oCode As xCommonStruct.mdlStructures1.MessageCodes = xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST
            If Not [Enum].TryParse(m_ReportView.ToString, oCode) Then oCode = xCommonStruct.mdlStructures1.MessageCodes.NORMAL_POSIITON_REQUEST
            Me.Text = Title & " : Data Requested.... "
            SendClientPosnRequest(xtbClientCode.Text.Trim, oCode, , , Me)
            ShowActivity(Now.TimeOfDay.ToString & ": " & Title & " Request :: " & xtbClientCode.Text.Trim, False, False)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub btnRetrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrive.Click, cmnuRefresh.Click
        SendClientReq2Server()
    End Sub

    ''' <summary>As the window opens the grid takes its menu (Refresh, the drill-downs) and the report is asked for.</summary>
    Private Sub frmRMSReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            cfgReport.ContextMenuStrip = cmnuClntRealTime
            SendClientReq2Server()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>True when the drill-down row (m_iCurrRow) is a data row of cfgReport; otherwise the user is told to pick one.</summary>
    Private Function validselect() As Boolean
        Return IsDataRowPicked(Me, cfgReport, m_iCurrRow)
    End Function

    ''' <summary>
    ''' Shows a server reply table in the report grid (read-only, columns sized to the data).
    ''' </summary>
    Public Sub PopulateDtData(ByVal dtNew As DataTable)
        ShowTableInFlexGrid(Me, cfgReport, dtNew, Title, Sub() ShowCaption(Me, Title, Cursors.Default))
    End Sub

    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

End Class
End Namespace
