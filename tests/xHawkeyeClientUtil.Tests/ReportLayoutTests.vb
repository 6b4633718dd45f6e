Imports System.IO
Imports System.Linq
Imports DevExpress.Data
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports Xunit
Imports xHawkeyeClientUtil
Imports eReportViewType = xHawkEyeStructures.mdlStructures.eReportViewType

''' <summary>
''' clsReport keeps a report grid's layout per user and report (StartupPath\login\view_code) and its settings
''' beside it; a report window opened later gets both back.
''' </summary>
Public Class ReportLayoutTests
    Private ReadOnly m_sLogin As String = "t026_" & Guid.NewGuid().ToString("N").Substring(0, 8)

    Private Shared Function NewGrid(ByVal frm As Form) As GridView
        Dim dt As New DataTable()
        dt.Columns.Add("Client", GetType(String))
        dt.Columns.Add("Qty", GetType(Integer))
        dt.Columns.Add("Rate", GetType(Decimal))
        dt.Rows.Add("C1", 10, 2.5D)
        Dim grd As New GridControl With {.Dock = DockStyle.Fill}
        Dim gv As New GridView(grd)
        grd.MainView = gv
        frm.Controls.Add(grd)
        grd.DataSource = dt
        gv.PopulateColumns()
        Return gv
    End Function

    <Fact>
    Public Sub SavedLayoutComesBackOnTheNextWindow()
        Dim frm1 As New Form(), frm2 As New Form()
        Try
            Dim gv1 As GridView = NewGrid(frm1)
            gv1.Columns("Client").Caption = "Client Code"
            gv1.Columns("Rate").VisibleIndex = 0
            gv1.Columns("Client").VisibleIndex = 1
            gv1.Columns("Qty").Visible = False
            gv1.Columns("Rate").Width = 140
            Dim colAmt As New DevExpress.XtraGrid.Columns.GridColumn With {.FieldName = "Amt", .UnboundType = UnboundColumnType.Decimal, .UnboundExpression = "[Qty] * [Rate]"}
            gv1.Columns.Add(colAmt)
            colAmt.VisibleIndex = 3
            Dim rep1 As New clsReport(m_sLogin, 7, eReportViewType.Dynamic)
            rep1.SaveLayout(gv1)
            Assert.True(File.Exists(Path.Combine(Application.StartupPath, m_sLogin, "Dynamic_7")))

            Dim gv2 As GridView = NewGrid(frm2)
            Dim rep2 As New clsReport(m_sLogin, 7, eReportViewType.Dynamic)
            rep2.RestoreLayoutXML(gv2)
            Assert.Equal("Client Code", gv2.Columns("Client").Caption)
            Assert.False(gv2.Columns("Qty").Visible)
            Assert.Equal(140, gv2.Columns("Rate").Width)
            Assert.Equal({0, 1}, {gv2.Columns("Rate").VisibleIndex, gv2.Columns("Client").VisibleIndex})
            Assert.Equal("[Qty] * [Rate]", gv2.Columns("Amt").UnboundExpression)
            Assert.Equal(UnboundColumnType.Decimal, gv2.Columns("Amt").UnboundType)
            Assert.False(gv2.OptionsBehavior.Editable)

            ' Another report code of the same view keeps its own layout.
            Dim gv3 As GridView = NewGrid(New Form())
            Call New clsReport(m_sLogin, 8, eReportViewType.Dynamic).RestoreLayoutXML(gv3)
            Assert.Equal("Client", gv3.Columns("Client").Caption)
            Assert.Null(gv3.Columns("Amt"))
        Finally
            frm1.Dispose() : frm2.Dispose()
            Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub

    <Fact>
    Public Sub SavedSettingsComeBackOnTheNextReport()
        Try
            Dim rep1 As New clsReport(m_sLogin, 0, eReportViewType.Dynamic)
            Assert.Equal(1, rep1.m_oReportSettings.AmountdivideFactor)
            rep1.m_oReportSettings.AmountdivideFactor = 1000
            rep1.m_oReportSettings.ShowDecimal = True
            rep1.m_oReportSettings.AutoRefresh_StartStop = True
            rep1.m_oReportSettings.AutoRefresh_Interval = 2
            rep1.SaveSettings()

            Dim rep2 As New clsReport(m_sLogin, 0, eReportViewType.Dynamic)
            Assert.Equal(1000, rep2.m_oReportSettings.AmountdivideFactor)
            Assert.True(rep2.m_oReportSettings.ShowDecimal)
            Assert.True(rep2.m_oReportSettings.m_autoRefreshStatus)
            Assert.Equal(2, rep2.m_oReportSettings.AutoRefresh_Interval)
        Finally
            Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub

    ''' <summary>Hide Columns: the column dialog lists the grid's columns ticked as shown; a column unticked there is hidden.</summary>
    <Fact>
    Public Sub HideColumnsDialogHidesTheUntickedColumn()
        Dim frm As New Form()
        Dim gv As GridView = NewGrid(frm)
        Dim listed As New List(Of String)
        Dim t As New Timer With {.Interval = 200}
        AddHandler t.Tick, Sub()
                               Dim dlg As Form = Application.OpenForms.OfType(Of GridSettings.frmGridCols)().FirstOrDefault()
                               If dlg Is Nothing Then Return
                               t.Stop()
                               Dim lst As CheckedListBox = CType(dlg.Controls.Find("clstColumns", True)(0), CheckedListBox)
                               For n As Integer = 0 To lst.Items.Count - 1
                                   listed.Add(lst.Items(n).ToString() & "=" & lst.GetItemChecked(n).ToString())
                               Next
                               lst.SetItemChecked(lst.Items.IndexOf("Qty"), False)
                               CType(dlg.Controls.Find("btnOK", True)(0), Button).PerformClick()
                           End Sub
        t.Start()
        clsReport.HideUnhideColumns(gv, GridSettings.frmGridCols.eAction.HideColumns)
        frm.Dispose()
        Assert.Equal({"Client=True", "Qty=True", "Rate=True"}, listed.ToArray())
        Assert.False(gv.Columns("Qty").Visible)
        Assert.True(gv.Columns("Client").Visible And gv.Columns("Rate").Visible)
    End Sub
End Class
