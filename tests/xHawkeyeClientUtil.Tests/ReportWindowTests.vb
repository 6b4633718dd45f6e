Imports System.IO
Imports System.Linq
Imports DevExpress.XtraGrid
Imports Xunit
Imports xHawkeyeClientUtil
Imports eReportViewType = xHawkEyeStructures.mdlStructures.eReportViewType

''' <summary>
''' The report windows show what the host hands them: the dual report's upper grid the reply's MAIN table, the
''' settings dialog the report's header and body fonts, and it saves the body font picked there. A drill-down
''' child's button reaches its parent's buttonClick.
''' </summary>
Public Class ReportWindowTests
    Private ReadOnly m_sLogin As String = "t026_" & Guid.NewGuid().ToString("N").Substring(0, 8)

    <Fact>
    Public Sub DualReportShowsTheMainTableOfTheReplyWhereverItStands()
        Dim frm As New frmDualDynamincReport(m_sLogin, eReportViewType.PMLA, xCommonStruct.mdlStructures1.MessageCodes.MC_PMLANEW, xCommonStruct.Custom.ExchSegment.ALL, 5)
        Try
            frm.Show()
            Dim ds As New DataSet()
            Dim dtTotal As DataTable = ds.Tables.Add("Total")
            dtTotal.Columns.Add("Msg")
            dtTotal.Rows.Add("2 clients")
            Dim dtMain As DataTable = ds.Tables.Add("MAIN")
            dtMain.Columns.Add("ClientCode")
            dtMain.Columns.Add("Amount", GetType(Decimal))
            dtMain.Rows.Add("C1", 10D)
            dtMain.Rows.Add("C2", 20D)
            frm.PopulateData1(ds, 5)

            Dim grd As GridControl = DirectCast(frm.Controls.Find("grdUpperGrid", True)(0), GridControl)
            Dim dtShown As DataTable = DirectCast(grd.DataSource, DataTable)
            Assert.Equal(2, dtShown.Rows.Count)
            Assert.Equal("C2", dtShown.Rows(1)("ClientCode"))
        Finally
            frm.Dispose()
            If Directory.Exists(Path.Combine(Application.StartupPath, m_sLogin)) Then Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub

    <Fact>
    Public Sub DrillDownChildButtonReachesTheParentsButtonClick()
        Dim dtMenu As New DataTable()
        For Each sCol As String In {"menutype", "reportcode", "ReportDesc", "Reportparam", "parentid", "displayTitle", "displayName", "Seg", "ProcName"}
            dtMenu.Columns.Add(sCol)
        Next
        dtMenu.Rows.Add(1, 10, "Positions", "", 0, "Positions", "mnuPositions", "0", "usp_Posn")
        dtMenu.Rows.Add(1, 11, "Client Positions", "<<BUTTON|Square|Square Off>>", 10, "Client Positions", "mnuClientPositions", "0", "usp_ClientPosn")
        Dim frm As New frmDynamincReport(m_sLogin, eReportViewType.DYNAMIC_REPORT, xCommonStruct.mdlStructures1.MessageCodes.MESS_DYNMAIC_DATA, xCommonStruct.Custom.ExchSegment.ALL, 10)
        frm.menuDt = dtMenu
        Dim sClicked As String = Nothing
        AddHandler frm.ReportReq, Sub(r, m, t) Return
        AddHandler frm.ShowActivity, Sub(m) Return
        AddHandler frm.buttonClick, Sub(dt, m, iCode, sCtrl) sClicked = iCode & ":" & sCtrl
        Try
            frm.Show()
            frm.Controls.Find("grdJobs", True)(0).ContextMenuStrip.Items("mnuClientPositions").PerformClick()
            Dim child As Form = Application.OpenForms.OfType(Of frmDynamincReport)().First(Function(f) f IsNot frm)
            DirectCast(child.Controls.Find("btnSquare", True)(0), Button).PerformClick()
            child.Dispose()
            Assert.Equal("11:btnSquare", sClicked)
        Finally
            frm.Dispose()
            If Directory.Exists(Path.Combine(Application.StartupPath, m_sLogin)) Then Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub

    <Fact>
    Public Sub SettingsDialogNamesTheHeaderFont()
        Dim oReport As New clsReport(m_sLogin, 0, eReportViewType.Dynamic)
        oReport.m_oReportSettings.Header_Font = New Font("Courier New", 10)
        Dim frm As New frmReportSettings(oReport, False)
        Try
            frm.Show()
            Dim txt As TextBox = DirectCast(frm.Controls.Find("txtHeaderFont", True)(0), TextBox)
            Assert.Equal(txt.Font.Name, txt.Text)
        Finally
            frm.Dispose()
            If Directory.Exists(Path.Combine(Application.StartupPath, m_sLogin)) Then Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub

    <Fact>
    Public Sub SettingsDialogShowsAndSavesTheBodyFont()
        Dim oReport As New clsReport(m_sLogin, 0, eReportViewType.Dynamic)
        oReport.m_oReportSettings.Content_Font = New Font("Courier New", 10)
        Dim frm As New frmReportSettings(oReport, False)
        Try
            frm.Show()
            Dim txt As TextBox = DirectCast(frm.Controls.Find("txtBodyFont", True)(0), TextBox)
            Assert.Equal(10.0F, txt.Font.Size)
            txt.Font = New Font("Courier New", 12)
            DirectCast(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
            Assert.Equal(12.0F, frm.m_oclsReport.m_oReportSettings.Content_Font.Size)
        Finally
            frm.Dispose()
            If Directory.Exists(Path.Combine(Application.StartupPath, m_sLogin)) Then Directory.Delete(Path.Combine(Application.StartupPath, m_sLogin), True)
        End Try
    End Sub
End Class
