Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' A frmClientRealTime report opened through its menu item after a real login: the window asks for
''' its report, shows the stand-in's rows, closing it gives the item back, and without data it shows the
''' server's message.
''' </summary>
<Collection("Client")>
Public Class RealTimeReportTests

    Private ReadOnly m_oUi As StartTests.UiThread

    Public Sub New(ByVal oUi As StartTests.UiThread)
        m_oUi = oUi
    End Sub

    <Fact>
    Public Sub BulkDealMenuOpensWindowWithItsRowsAndClosingGivesItemBack()
        m_oUi.Run(
            Sub()
                LoggedOut()
                m_oUi.StartLogin("ho1")
                m_oUi.WaitFor(Function() g_objMDIMain.Visible)

                Dim oItem As ToolStripItem = MenuItem(g_objMDIMain.MainMenuStrip.Items, "mnuMoreReports_BulkDeal")
                oItem.PerformClick()
                Dim grd As C1.Win.C1FlexGrid.C1FlexGrid = CType(ofrmBulkDeal.Controls.Find("c1fgClientRealTime", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
                m_oUi.WaitFor(Function() grd.Rows.Count - grd.Rows.Fixed = 3)
                Assert.Equal("Bulk Deal", ofrmBulkDeal.Text)
                Assert.False(oItem.Enabled)
                ofrmBulkDeal.Close()
                m_oUi.WaitFor(Function() oItem.Enabled)

                Dim sDataDir As String = StartTests.ServerDataDir()
                File.Delete(Path.Combine(sDataDir, "reports", "BulkDeal.txt"))
                oItem.PerformClick()
                Dim sMsg As String = m_oUi.NextMessage()
                If sMsg.StartsWith("Do you want to keep this machine") Then sMsg = m_oUi.NextMessage()
                Assert.Equal("No data held for BulkDeal", sMsg)
                ofrmBulkDeal.Close()
                LoggedOut()
            End Sub)
    End Sub

    <Fact>
    Public Sub PhysicalDeliveryCountsTheRowsItShows()
        m_oUi.Run(
            Sub()
                LoggedOut()
                Dim oMID As New ClassLibrary.clsMachineID
                Dim bBound As Boolean = Server.mdlMain.g_oData.IsBound("ho1", oMID.GetMachineID, oMID.GetHDDSrNo, oMID.GetMACAddress)
                m_oUi.StartLogin("ho1")
                If Not bBound Then Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
                m_oUi.WaitFor(Function() g_objMDIMain.Visible)

                MenuItem(g_objMDIMain.MainMenuStrip.Items, "mnuMoreReports_PhysicalDelivery").PerformClick()
                Dim grd As C1.Win.C1FlexGrid.C1FlexGrid = CType(oFrmPhysicalDelivery.Controls.Find("c1fgUpperGrid", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)
                Dim lbl As Control = oFrmPhysicalDelivery.Controls.Find("lblFilter1", True)(0)
                m_oUi.WaitFor(Function() lbl.Text.StartsWith("Total Records"))
                Assert.Equal(3, grd.Rows.Count - grd.Rows.Fixed)
                Assert.Equal("Total Records : 3", lbl.Text)
                oFrmPhysicalDelivery.Close()
                LoggedOut()
            End Sub)
    End Sub

    ''' <summary>The client as before any login (the other tests of the run start from there).</summary>
    Private Shared Sub LoggedOut()
        If Not objfrmLogin.IsDisposed Then Exit Sub
        g_objclient.Disconnect("next test")
        g_objMDIMain.Dispose()
        g_objMDIMain = New MDImain
        objfrmLogin = New frmClientLoginNew
    End Sub

    Private Shared Function MenuItem(ByVal oItems As ToolStripItemCollection, ByVal sName As String) As ToolStripItem
        For Each oItem As ToolStripMenuItem In oItems.OfType(Of ToolStripMenuItem)()
            If oItem.Name = sName Then Return oItem
            Dim oFound As ToolStripItem = MenuItem(oItem.DropDownItems, sName)
            If oFound IsNot Nothing Then Return oFound
        Next
        Return Nothing
    End Function
End Class
