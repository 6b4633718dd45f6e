Imports System.IO
Imports System.Threading

''' <summary>A limit request from the station's own classes to the limit server stand-in and back.</summary>
Public Class RoundTripTests

    Private Function WaitFor(ByVal cond As Func(Of Boolean)) As Boolean
        For i As Integer = 1 To 100
            If cond() Then Return True
            Thread.Sleep(100)
        Next
        Return False
    End Function

    <Fact>
    Public Sub NewRequestAboveTheLoginsCapComesBackPendingWithADocket()
        ' The server runs on its own copy of the shipped data files.
        Dim sData As String = Path.Combine(Path.GetTempPath(), "limitsrv" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(sData)
        For Each sFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(sFile, Path.Combine(sData, Path.GetFileName(sFile)))
        Next
        ' A port no other run holds.
        Dim oProbe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        oProbe.Start()
        Dim iPort As Integer = CType(oProbe.LocalEndpoint, Net.IPEndPoint).Port
        oProbe.Stop()
        Dim oServer As New Thread(Sub() LimitServer.mdlMain.Main(New String() {iPort.ToString, sData}))
        oServer.IsBackground = True
        oServer.Start()
        Thread.Sleep(500)

        g_objMDIMain = New MDIMain
        g_objfrmLogin = New frmLogin
        gblVar.UserID = "br01"
        gblVar.Password = "br01"
        g_objclient.Connect("127.0.0.1", iPort, False)
        ' Login, then the morning limits of the branch's clients and the login's cap arrive.
        Assert.True(WaitFor(Function() g_objLimitReqs.GetClientName("C1002") <> "" AndAlso GetLoginIDWiseLimitAmt() = 100000))
        Assert.Equal("", g_objLimitReqs.GetClientName("C2001"))

        Dim stReq As New ReqLimitData
        stReq.ClientCode = "C1002"
        stReq.DocketNo = -1
        stReq.ClientReqID = g_objLimitReqs.GetNewReqID("C1002")
        stReq.Segment = "E"
        stReq.ReqLimit.M2MLimitCash = 150000
        stReq.RequestMode = eRequestBasis.INTERNET_TRANSFER
        stReq.BranchRemarks = "test"
        stReq.Status = eStatus.Pending
        stReq.RequestedBy = gblVar.UserID
        stReq.LimitReqType = If(GetLoginIDWiseLimitUpdatedAmt() < 150000, eLimitReqType.SendTOHo, eLimitReqType.DirectUpdate)
        Assert.True(SendData(stReq, MessageCodes.NewLimit, g_oCurrOSBit))

        Dim stBack As ReqLimitData
        Assert.True(WaitFor(Function()
                                Dim ht As Hashtable = g_objLimitReqs.GetLimitReqs("C1002")
                                If Not ht.Contains(stReq.ClientReqID) Then Return False
                                stBack = CType(ht(stReq.ClientReqID), mdlCommon.DayReqWithChqImage).LimitReq
                                Return stBack.DocketNo > 0
                            End Function))
        Assert.Equal(eStatus.Pending, stBack.Status)
        Assert.Equal(150000.0F, stBack.ReqLimit.M2MLimitCash)
        Assert.Contains("|C1002|E|150000|INTERNET_TRANSFER|Pending|SendTOHo|br01|", File.ReadAllText(Path.Combine(sData, "requests.txt")))
        g_Exit = True           ' as the station does when it closes: no reconnect prompt
        g_objclient.Disconnect("test over")
    End Sub
    <Fact>
    Public Sub SendWithoutAConnectionReportsFailure()
        ' The station's sender sits in a module of its own assembly; it is reached by name.
        Dim miSendData2Server As Reflection.MethodInfo = GetType(MDIMain).Assembly.GetType("xLimitStation.mdlRequests").GetMethod("SendData2Server")
        Assert.False(g_objclient.IsConnected)
        Assert.False(CBool(miSendData2Server.Invoke(Nothing, New Object() {LimitStructure.mdlCommon.Struct2Bytes(New ViewChqImageReq), MessageCodes.ImageView})))
        Assert.False(SendData(New ViewChqImageReq, MessageCodes.ImageView, g_oCurrOSBit))
    End Sub

    <Fact>
    Public Sub HeadOfficeDecisionOnACommodityRequestShowsItsFnoM2M()
        gblVar.UserID = "ho01"
        Dim frm As New frmViewAllLimit
        Try
            ' The grids' columns come from the station's default layout beside the tests.
            Dim sGst As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "xLimitStation_def.gst")
            For Each sField As String In New String() {"m_objGridViewAllLimits", "m_objGridSingleClient"}
                CType(GetType(frmViewAllLimit).GetField(sField, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(frm), GridSettings.clsGridSettings).FileName = sGst
            Next
            frm.Show()
            Dim cfgOne As C1.Win.C1FlexGrid.C1FlexGrid = CType(frm.Controls.Find("cfgSingleClient", True)(0), C1.Win.C1FlexGrid.C1FlexGrid)

            ' Head office's decision on a commodity request shown in the lower grid: its F&O M2M.
            Dim rOne As C1.Win.C1FlexGrid.Row = cfgOne.Rows.Add()
            rOne("ReqID") = 7
            Dim stUpd As New UpdateStatusHo
            stUpd.DocketNo = 7 : stUpd.Segment = "C" : stUpd.status = eStatus.Approved : stUpd.HORemarks = "ok"
            stUpd.AppLimit.M2MlimitFno = 700
            frm.UpdateLimit(stUpd)
            Assert.Equal(700.0F, CSng(rOne("AppM2M")))
        Finally
            frm.Dispose()
        End Try
    End Sub
End Class
