Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The entry screens with rules of their own, opened from their menu items after a real login (ho1)
''' against the server stand-in: kit punching and verification, limit approval, the Greek calculator,
''' the utility entries.
''' </summary>
Public Class ScreenTests
    Implements IClassFixture(Of StartTests.UiThread)

    Private ReadOnly m_oUi As StartTests.UiThread

    Public Sub New(ByVal oUi As StartTests.UiThread)
        m_oUi = oUi
        m_oUi.Run(
            Sub()
                If g_objMDIMain.Visible Then Exit Sub
                If objfrmLogin.IsDisposed Then objfrmLogin = New frmClientLoginNew
                If g_objMDIMain.IsDisposed Then g_objMDIMain = New MDImain
                objfrmLogin.Show()
                objfrmLogin.Controls.Find("xtbLogin", True)(0).Text = "ho1"
                objfrmLogin.Controls.Find("xtbPassword", True)(0).Text = "demo@123"
                g_sSERVERIP = "127.0.0.1"
                g_iServerPort = m_oUi.Port
                If g_objclient.IsConnected Then objfrmLogin.ServerConnAccepted() Else Assert.True(Connect2Server())
                Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
                m_oUi.WaitFor(Function() g_objMDIMain.Visible)
            End Sub)
    End Sub

    ''' <summary>A member of the window, Friend or not (its controls and menu items).</summary>
    Private Shared Function Member(ByVal o As Object, ByVal sName As String) As Object
        Return o.GetType.GetProperty(sName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(o, Nothing)
    End Function

    Private Function OpenFromMenu(ByVal sItem As String, ByVal sForm As String) As Form
        DirectCast(Member(g_objMDIMain, sItem), ToolStripMenuItem).PerformClick()
        m_oUi.WaitFor(Function() Array.Exists(g_objMDIMain.MdiChildren, Function(f) f.Name = sForm AndAlso f.Visible))
        Return Array.Find(g_objMDIMain.MdiChildren, Function(f) f.Name = sForm)
    End Function

    Private Shared Sub Click(ByVal oForm As Form, ByVal sButton As String)
        DirectCast(Member(oForm, sButton), Button).PerformClick()
    End Sub

    ''' <summary>Types the keys into the box one by one through its own key handling (its mask); the text it ends with.</summary>
    Private Shared Function Typed(ByVal oBox As Object, ByVal sKeys As String) As String
        Dim oText As TextBox = DirectCast(oBox, TextBox)
        oText.Text = ""
        For Each c As Char In sKeys
            Dim e As New KeyPressEventArgs(c)
            GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(oText, New Object() {e})
            If Not e.Handled Then oText.Text &= c : oText.SelectionStart = oText.Text.Length
        Next
        Return oText.Text
    End Function

    <Fact>
    Public Sub CtclAndKitVerificationBoxesTakeNamesAddressesAndPansAsTyped()
        m_oUi.Run(
            Sub()
                Dim oCtcl As Form = OpenFromMenu("mnuMoreUtilities_CTCLActivation", "frmCTCL")
                Assert.Equal("Mrs", Typed(Member(oCtcl, "xtbTitle"), "Mrs"))
                For Each sBox As String In {"xtbFirstName", "xtbFLastName", "xtbNameOfBroker"}
                    Assert.Equal("Asha Verma", Typed(Member(oCtcl, sBox), "Asha Verma"))
                Next
                Assert.Equal("12 Park Street", Typed(Member(oCtcl, "xtbAddress1"), "12 Park Street"))
                Assert.Equal("ABCDE1234F", Typed(Member(oCtcl, "xtbPanNo"), "ABCDE1234F"))
                Dim oVerify As Form = OpenFromMenu("mnuKitTransaction_KitDetails_ApproveRejectKit", "frmKitAcceptReject")
                Assert.Equal("pune", Typed(Member(oVerify, "xtbCity"), "pune"))
                Assert.Equal("ABCDE1234F", Typed(Member(oVerify, "xtbPanNo"), "ABCDE1234F"))
                oCtcl.Close() : oVerify.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub KitIsPunchedWithItsMandatoryFieldThenApprovedAtVerification()
        m_oUi.Run(
            Sub()
                Dim oPunch As Form = OpenFromMenu("mnuKitTransaction_KitDetails_NewKitEntry", "frmTabKitTransaction")
                Click(oPunch, "btnSubmit")
                Assert.Equal("Fields marked as * are mandatory: First Name", m_oUi.NextMessage())
                Member(oPunch, "xtbRefNo").Text = "K2001"
                Member(oPunch, "xtbFirstName").Text = "Asha"
                Member(oPunch, "xtbLastName").Text = "Verma"
                Click(oPunch, "btnSubmit")
                Assert.Equal("Kit K2001 submitted for Asha Verma", m_oUi.NextMessage())

                Dim oVerify As Form = OpenFromMenu("mnuKitTransaction_KitDetails_ApproveRejectKit", "frmKitAcceptReject")
                Dim grd As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(Member(oVerify, "C1FlexGrid1"), C1.Win.C1FlexGrid.C1FlexGrid)
                m_oUi.WaitFor(Function() grd.Rows.Count - grd.Rows.Fixed = 3)
                DirectCast(Member(oVerify, "tbcKitTransaction"), TabControl).SelectedTab = DirectCast(Member(oVerify, "tbcpClientDetails"), TabPage)
                Click(oVerify, "btnView")
                Assert.Equal("Enter the reference no. of the kit", m_oUi.NextMessage())
                Member(oVerify, "xtbRefNo").Text = "K2001"
                Click(oVerify, "btnView")
                Click(oVerify, "btnApprove")
                m_oUi.WaitFor(Function() CStr(grd(grd.Rows.Count - 1, "Status")) = "Approved")
                Assert.Equal("ho1", CStr(grd(grd.Rows.Count - 1, "StatusChangeBy")))
                oPunch.Close() : oVerify.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub LimitApprovalListsPendingRequestsAndApprovesThePickedOne()
        m_oUi.Run(
            Sub()
                Dim oForm As Form = OpenFromMenu("mnuLimit_LimitApproval", "frmLimitApproval")
                Dim grd As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(Member(oForm, "c1fgLimitRequest"), C1.Win.C1FlexGrid.C1FlexGrid)
                m_oUi.WaitFor(Function() grd.Rows.Count - grd.Rows.Fixed = 2)
                grd.Row = -1
                Click(oForm, "btnSave")
                Assert.Equal("Select a row first.", m_oUi.NextMessage())
                grd.Row = grd.Rows.Fixed
                Assert.Equal("1", CStr(grd(grd.Row, "RequestNo")))
                Click(oForm, "btnSave")
                m_oUi.WaitFor(Function() grd.Rows.Count - grd.Rows.Fixed = 1)
                Assert.Equal("2", CStr(grd(grd.Rows.Fixed, "RequestNo")))
                Assert.Contains("1|C001|B01|NSEFO|Cheque|482211|State Bank|150000|Approved|ho1|", File.ReadAllText(Path.Combine(Server.mdlMain.g_oData.DataDir, "stores", "LimitRequests.txt")))
                oForm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub GreekCalculatorNeedsItsFiguresThenPricesTheOptions()
        m_oUi.Run(
            Sub()
                Dim oForm As Form = OpenFromMenu("mnuMarginReports_OptionITMOTM_GreekCalculator", "frmGreekCalculator")
                Click(oForm, "btnShow")
                Assert.Equal("Enter spot price, strike price and the call and put volatilities.", m_oUi.NextMessage())
                For Each asSet As String() In {New String() {"txtSpotPrice", "100"}, New String() {"txtRate", "10"}, New String() {"txtYield", "0"},
                                               New String() {"txtDays", "365"}, New String() {"txtC", "20"}, New String() {"txtP", "20"}}
                    Member(oForm, asSet(0)).Text = asSet(1)
                Next
                DirectCast(Member(oForm, "tscStrikePrice"), ToolStripComboBox).Text = "100"
                Click(oForm, "btnShow")
                Assert.Equal("13.27", Member(oForm, "txtCT").Text)
                Assert.Equal("3.75", Member(oForm, "txtPT").Text)
                Assert.Equal("0.7257", Member(oForm, "txtDeltaC").Text)
                oForm.Close()
            End Sub)
    End Sub

    <Fact>
    Public Sub JVEntryNeedsItsAmountAndClientThenIsSavedAsPending()
        m_oUi.Run(
            Sub()
                Dim oForm As Form = OpenFromMenu("mnuUtilities_JV_Entry", "frmUtility")
                Dim grd As C1.Win.C1FlexGrid.C1FlexGrid = DirectCast(Member(oForm, "c1fgUtility"), C1.Win.C1FlexGrid.C1FlexGrid)
                m_oUi.WaitFor(Function() grd.Rows.Count - grd.Rows.Fixed = 2)
                Click(oForm, "btnJVSave")
                Assert.Equal("Enter Amount", m_oUi.NextMessage())
                Member(oForm, "XtbJVAmt").Text = "2500"
                Member(oForm, "XtbJVClientCode").Text = "C003"
                Click(oForm, "btnJVSave")
                Assert.Equal("JV Entry 3 saved: Pending", m_oUi.NextMessage())
                Assert.Equal("C003", CStr(grd(grd.Rows.Count - 1, "ClientCode")))
                oForm.Close()
            End Sub)
    End Sub
End Class
