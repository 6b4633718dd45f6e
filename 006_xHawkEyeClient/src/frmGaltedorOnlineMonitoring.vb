' Requests online margin data from a server and shows the returned tables in two DevExpress grids.
' Clicking Retrieve updates the caption, sets the wait cursor and sends a refresh request. The
' public Populate methods may be called from a non-UI thread, so each one checks InvokeRequired
' and re-enters itself on the UI thread. There it rebinds a grid to the new table, fits the
' columns, makes them read-only and restores the caption and cursor. Title holds the base caption
' that every status helper builds on.
Imports System.Threading
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports xHawkEyeStructures.mdlStructures
Imports ClassLibrary.mdlCommon
Imports xHawkEyeClient.mdlCommon
Imports xHawkEyeClient.mdlRes_ClientCommon
Namespace xHawkEyeClient
Public Class frmGaltedorOnlineMonitoring
    Inherits DevExpress.XtraEditors.XtraForm

    Private m_ReportView As eReportViewType
    Private m_sTitle As String
    ''' <summary>
    ''' An empty table, sent only as the request payload in btnRetrieve_Click; nothing in this form
    ''' fills it.
    ''' </summary>
    Dim dt As New DataTable

    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal Value As eReportViewType)
            m_ReportView = Value
        End Set
    End Property

    ''' <summary>
    ''' Setting Title also sets the caption. The status helpers start from Title, so if it is never
    ''' set their text begins with an empty string.
    ''' </summary>
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal Value As String)
            m_sTitle = Value
            Me.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Keeps the wait cursor on until UpdateTitlePopulateDone resets it, which happens only at the
    ''' end of a Populate method.
    ''' </summary>
    Sub UpdateTitleStartRequest()
        Try
            Me.Text = Title + " : Data Requested.... "
            Me.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Sub UpdateTitlePopulatingData()
        Try

            Me.Text = Title + " : Populating Data.... "
            Me.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Sub UpdateTitlePopulateDone()
        Try
            Me.Text = Title
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Delegate Sub dgDisplayCounter(ByVal ipktCnt As Int32)

    ''' <summary>
    ''' Off the UI thread, this re-invokes itself through Invoke, which blocks the caller until the
    ''' UI update finishes. For example, 12 gives the caption Title + "::- Data Remaining :12
    ''' Packets.", while 0 restores the plain Title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal ipktCnt As Int32)
        Try
            If Me.InvokeRequired Then
                Dim MyDelegate As New dgDisplayCounter(AddressOf DisplayCounter)
                Me.Invoke(MyDelegate, ipktCnt)
            Else
                Me.Text = Title + "::- Data Remaining :" + CStr(ipktCnt) + " Packets."
                If ipktCnt = 0 Then
                    Me.Text = Title
                End If
            End If

        Catch ex As Exception
            ErrorLog(ex)

        End Try
    End Sub

    Private Sub frmGaltedorOnlineMonitoring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            GridView1.Name = "Margin Monitoring"
            GridControl1.Name = "Margin Monitoring"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnRetrieve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrieve.Click

        Try
            UpdateTitleStartRequest()
            ' Sends the request and returns at once. The caption and wait cursor set above stay
            ' until a Populate method completes.
            SendData2Server(dt, MessageCodes.exRefreshOnlineMarginMonitor, -1)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Sub
    Private Delegate Sub dg_PopulateOnlineMarginMonitor(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Shows results in GridControl1, and so does PopulateClientPosition. Whichever of the two runs
    ''' last replaces what the grid shows.
    ''' </summary>
    Public Sub PopulateOnlineMarginMonitor(ByVal dtNew As DataTable)
        Try
            If Me.InvokeRequired Then
                Dim MyDelegate As New dg_PopulateOnlineMarginMonitor(AddressOf PopulateOnlineMarginMonitor)
                Me.Invoke(MyDelegate, dtNew)
            Else

                UpdateTitlePopulatingData()
                ' The old columns are cleared and an empty table is bound before dtNew. This makes
                ' the grid build its columns from dtNew's schema instead of keeping the previous
                ' result's columns.
                GridView1.Columns.Clear()

                GridView1.PopulateColumns(New Object)

                GridControl1.DataSource = New DataTable
                GridControl1.RefreshDataSource()
                GridControl1.ShowOnlyPredefinedDetails = False
                GridControl1.DataSource = dtNew
                GridControl1.RefreshDataSource()
                ' Best-fit runs after the final bind, so column widths follow dtNew's actual cell
                ' contents.
                GridView1.BestFitColumns()
                UpdateTitlePopulateDone()

                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Online Margin Monitor", False, False)
                ' The loop runs after binding, so it reaches every column generated for dtNew and
                ' makes all of them read-only.
                GridView1.OptionsView.ShowAutoFilterRow = True
                Dim iCount As Integer
                For iCount = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(iCount).OptionsColumn.AllowEdit = False
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Delegate Sub dg_PopulateScripMarginClient(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Follows the same rebind sequence as PopulateOnlineMarginMonitor but targets GridControl2 and
    ''' GridView2. It therefore leaves the first grid untouched.
    ''' </summary>
    Public Sub PopulateScripMarginClient(ByVal dtNew As DataTable)
        Try
            If Me.InvokeRequired Then
                Dim MyDelegate As New dg_PopulateScripMarginClient(AddressOf PopulateScripMarginClient)
                Me.Invoke(MyDelegate, dtNew)
            Else

                UpdateTitlePopulatingData()
                GridView2.Columns.Clear()

                GridView2.PopulateColumns(New Object)

                GridControl2.DataSource = New DataTable
                GridControl2.RefreshDataSource()
                GridControl2.ShowOnlyPredefinedDetails = False
                GridControl2.DataSource = dtNew
                GridControl2.RefreshDataSource()
                GridView2.BestFitColumns()
                UpdateTitlePopulateDone()

                ' The activity text is the same as in the other Populate methods, so the log does
                ' not show which grid was filled.
                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Online Margin Monitor", False, False)
                GridView2.OptionsView.ShowAutoFilterRow = True
                Dim iCount As Integer
                For iCount = 0 To GridView2.Columns.Count - 1
                    GridView2.Columns(iCount).OptionsColumn.AllowEdit = False
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    Private Delegate Sub dg_PopulateClientPosition(ByVal dtNew As DataTable)
    ''' <summary>
    ''' Follows the same steps on GridControl1 as PopulateOnlineMarginMonitor. A client-position
    ''' result replaces any margin-monitor rows shown there, and the reverse is also true.
    ''' </summary>
    Public Sub PopulateClientPosition(ByVal dtNew As DataTable)
        Try
            If Me.InvokeRequired Then
                Dim MyDelegate As New dg_PopulateClientPosition(AddressOf PopulateClientPosition)
                Me.Invoke(MyDelegate, dtNew)
            Else

                UpdateTitlePopulatingData()
                GridView1.Columns.Clear()

                GridView1.PopulateColumns(New Object)

                GridControl1.DataSource = New DataTable
                GridControl1.RefreshDataSource()
                GridControl1.ShowOnlyPredefinedDetails = False
                GridControl1.DataSource = dtNew
                GridControl1.RefreshDataSource()
                GridView1.BestFitColumns()
                UpdateTitlePopulateDone()

                ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> Online Margin Monitor", False, False)
                GridView1.OptionsView.ShowAutoFilterRow = True
                Dim iCount As Integer
                For iCount = 0 To GridView1.Columns.Count - 1
                    GridView1.Columns(iCount).OptionsColumn.AllowEdit = False
                Next
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

End Class
End Namespace
