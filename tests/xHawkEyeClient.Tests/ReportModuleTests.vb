Imports System.IO
Imports System.Windows.Forms
Imports System.Reflection

''' <summary>
''' The report modules' routing of server messages (mdlRes_ClientCommon.PerformErrorAction) through the real
''' login as ho1 and the main menu: the server's message for a report's request reaches the window that asked.
''' </summary>
<Collection("Client")>
Public Class ReportModuleTests

    Private ReadOnly m_oUi As StartTests.UiThread

    Public Sub New(ByVal oUi As StartTests.UiThread)
        m_oUi = oUi
    End Sub

    <Fact>
    Public Sub ServerMessageForClientWiseScripWiseVarMgnReachesItsWindow()
        MessageOfAReportWithoutDataReachesItsWindow("ClientWiseScripWiseVarMgn", "mnuMyReports_ClientWiseScripWiseVarMgn", Function() oFrmClientWiseScripWiseVarMgn)
    End Sub

    ''' <summary>RiskMonitoring's message goes to the Risk Monitoring window, not to Commodity RMS Snap Shot.</summary>
    <Fact>
    Public Sub ServerMessageForRiskMonitoringReachesItsWindow()
        MessageOfAReportWithoutDataReachesItsWindow("RiskMonitoring", "mnuMyReports_RiskMonitoring", Function() oFrmRiskMonitoring)
    End Sub

    ''' <summary>
    ''' Logs in as ho1, takes the report's data file from the stand-in and opens the report from its menu item:
    ''' the server's "No data held" message shows and stands in the status bar of the window that asked.
    ''' </summary>
    Private Sub MessageOfAReportWithoutDataReachesItsWindow(ByVal sReport As String, ByVal sMenuItem As String, ByVal fWindow As Func(Of Form))
        m_oUi.Run(
            Sub()
                StartTests.NewClient()
                m_oUi.StartLogin("ho1")
                m_oUi.WaitFor(Function() g_objMDIMain.Visible)
                Dim sFile As String = Path.Combine(StartTests.ServerDataDir(), "reports", sReport & ".txt")
                Dim sKept As String = File.ReadAllText(sFile)
                Try
                    File.Delete(sFile)
                    Dim oItem As ToolStripItem = GetType(MDImain).GetProperty(sMenuItem, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(g_objMDIMain)
                    oItem.PerformClick()
                    Dim sMsg As String = m_oUi.NextMessage()
                    If sMsg.StartsWith("Do you want to keep this machine") Then sMsg = m_oUi.NextMessage()
                    Assert.StartsWith("No data held for ", sMsg)
                    Dim oStatus As StatusStrip = fWindow().Controls.Find("stsReports", True)(0)
                    Assert.Equal(sMsg, oStatus.Items("stlActivity").Text)
                    fWindow().Close()
                Finally
                    File.WriteAllText(sFile, sKept)
                    StartTests.NewClient()
                End Try
            End Sub)
    End Sub
End Class
