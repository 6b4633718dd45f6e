Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' The frmDevXReport commands through the real forms: a report opened from its menu item after the
''' login, then a drill-down and Save As CSV on its grid. They share StartTests' windows thread and
''' server; the login happens once (ho1 when no test has logged in yet), so the start test, which
''' logs in itself, runs first.
''' </summary>
<TestCaseOrderer("xHawkEyeClient.Tests.StartTests+StartTestFirst", "xHawkEyeClient.Tests")>
Partial Public Class StartTests

    <Fact>
    Public Sub ClientDetailsDrillDownOpensTheFocusedRowsClientOnly()
        m_oUi.Run(
            Sub()
                Dim oGrid As DevExpress.XtraGrid.GridControl = OpenFnoPeakMargin()
                Dim oView As DevExpress.XtraGrid.Views.Grid.GridView = oGrid.MainView
                oView.FocusedRowHandle = DirectCast(oGrid.DataSource, DataTable).Rows.IndexOf(DirectCast(oGrid.DataSource, DataTable).Select("ClientCode = 'C003'")(0))
                oGrid.ContextMenuStrip.Items("cmnuClientDetails").PerformClick()
                m_oUi.WaitFor(Function() ofrmclientDetails IsNot Nothing AndAlso RowsOf(ofrmclientDetails) > 0)
                Dim dtDetails As DataTable = GridOf(ofrmclientDetails).DataSource
                Assert.Equal(1, dtDetails.Rows.Count)
                Assert.Equal("C003", dtDetails.Rows(0)("ClientCode"))
                ofrmclientDetails.Close()
                oFrmPeakMarginReport.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveAsCsvWritesTheGridsRows()
        m_oUi.Run(
            Sub()
                Dim oGrid As DevExpress.XtraGrid.GridControl = OpenFnoPeakMargin()
                DirectCast(oGrid.ContextMenuStrip.Items("cmnuSaveAs"), ToolStripMenuItem).DropDownItems("mnuSaveCSV").PerformClick()
                Dim sFile As String
                Do
                    sFile = m_oUi.NextMessage()
                Loop Until sFile.StartsWith("File Created On :")
                sFile = sFile.Substring("File Created On :".Length)
                Dim asLines As String() = File.ReadAllLines(sFile)
                Assert.Equal(RowsOf(oFrmPeakMarginReport) + 1, asLines.Length)
                Assert.Contains("ClientCode", asLines(0))
                Assert.Contains("C001", asLines(1))
                File.Delete(sFile)
                oFrmPeakMarginReport.Close()
                Assert.True(FnoPeakMarginItem().Enabled)
            End Sub)
    End Sub

    ''' <summary>Logs in (once) and opens FNO Peak Margin Report from its menu item; its grid once filled.</summary>
    Private Function OpenFnoPeakMargin() As DevExpress.XtraGrid.GridControl
        If Not objfrmLogin.IsDisposed Then
            m_oUi.StartLogin("ho1")
            Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
            m_oUi.WaitFor(Function() g_objMDIMain.Visible)
        End If
        FnoPeakMarginItem().PerformClick()
        m_oUi.WaitFor(Function() oFrmPeakMarginReport IsNot Nothing AndAlso RowsOf(oFrmPeakMarginReport) > 0)
        Return GridOf(oFrmPeakMarginReport)
    End Function

    Private Shared Function FnoPeakMarginItem() As ToolStripItem
        Dim oItem As ToolStripMenuItem = g_objMDIMain.MainMenuStrip.Items("mnuMarginReports")
        oItem = oItem.DropDownItems("mnuMarginReports_PeakMarginReport")
        Return oItem.DropDownItems("mnuMarginReports_PeakMarginReport_FNOPeakMgnReport")
    End Function

    Private Shared Function RowsOf(ByVal oForm As Form) As Integer
        Return DirectCast(GridOf(oForm).MainView, DevExpress.XtraGrid.Views.Grid.GridView).RowCount
    End Function

    ''' <summary>The test that logs in through a fresh login window first, the others by name.</summary>
    Public Class StartTestFirst
        Implements Xunit.Sdk.ITestCaseOrderer

        Public Function OrderTestCases(Of TTestCase As Xunit.Abstractions.ITestCase)(ByVal testCases As IEnumerable(Of TTestCase)) As IEnumerable(Of TTestCase) Implements Xunit.Sdk.ITestCaseOrderer.OrderTestCases
            Return testCases.OrderBy(Function(t) Not t.TestMethod.Method.Name.StartsWith("WrongPassword")).ThenBy(Function(t) t.TestMethod.Method.Name)
        End Function
    End Class

    Private Shared Function GridOf(ByVal oForm As Form) As DevExpress.XtraGrid.GridControl
        Return oForm.Controls.Find("grdCtrlRMSReport", True)(0)
    End Function
End Class
