Imports System.IO
Imports System.Windows.Forms
Imports System.Reflection

''' <summary>
''' The paged-packets report window (frmdevx2) through the real login as ho1 and the main menu: it asks
''' for its report as it opens and shows the rows of the stand-in's packets; a report the stand-in holds
''' nothing for shows the server's message.
''' </summary>
<Collection("Client")>
Public Class PagedReportTests

    Private ReadOnly m_oUi As StartTests.UiThread

    Public Sub New(ByVal oUi As StartTests.UiThread)
        m_oUi = oUi
    End Sub

    <Fact>
    Public Sub LongShortReportShowsItsRowsAndAReportWithoutDataShowsTheServersMessage()
        m_oUi.Run(
            Sub()
                StartTests.NewClient()
                m_oUi.StartLogin("ho1")
                Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
                m_oUi.WaitFor(Function() g_objMDIMain.Visible)
                Dim Item As Func(Of String, ToolStripItem) = Function(sName) GetType(MDImain).GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g_objMDIMain)
                Dim oLongShort As ToolStripItem = Item("mnuMoreReports_LongShort_ClientWiseScripWiseLongShort")

                oLongShort.PerformClick()
                Dim oUpper As Object = ofrmClientWiseScripWiseLongShort.Controls.Find("GridControl1", True)(0)
                Dim oLower As Object = ofrmClientWiseScripWiseLongShort.Controls.Find("GridControl2", True)(0)
                m_oUi.WaitFor(Function() oUpper.DataSource IsNot Nothing AndAlso oUpper.DataSource.Rows.Count = 3 AndAlso oLower.DataSource IsNot Nothing AndAlso oLower.DataSource.Rows.Count = 3)
                Assert.Equal("C002", oUpper.DataSource.Rows(1)("ClientCode"))
                Assert.False(oLongShort.Enabled)
                ofrmClientWiseScripWiseLongShort.Close()
                m_oUi.WaitFor(Function() oLongShort.Enabled)

                Dim sDataDir As String = StartTests.ServerDataDir()
                File.Delete(Path.Combine(sDataDir, "reports", "ScripWisePhysicalDelivery.txt"))
                Item("mnuMoreReports_ScripWisePhysicalDeliveryReport").PerformClick()
                Assert.StartsWith("No data held for ", m_oUi.NextMessage())
                StartTests.NewClient()
            End Sub)
    End Sub
End Class
