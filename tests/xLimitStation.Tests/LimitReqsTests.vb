''' <summary>The rules of the station's day store, clsLimitReqs.</summary>
Public Class LimitReqsTests

    Private Function Morning(ByVal sClient As String, ByVal sngM2MCash As Single, ByVal sLimitClosed As String) As ArrayList
        Dim st As New InitLimits
        ReDim st.Data(InitLimits.cNoOfRecs - 1)
        st.Data(0).ClientCode = sClient
        st.Data(0).LimitClosed = sLimitClosed
        st.Data(0).InitLimit.M2MLimitCash = sngM2MCash
        Return New ArrayList From {st}
    End Function

    Private Function Req(ByVal sClient As String, ByVal iReqID As Integer, ByVal sSeg As String, ByVal sngAmt As Single, ByVal eSt As eStatus, ByVal sBy As String, ByVal iAppTime As Long) As ReqLimitData
        Dim st As New ReqLimitData
        st.ClientCode = sClient : st.ClientReqID = iReqID : st.Segment = sSeg : st.Status = eSt
        st.RequestedBy = sBy : st.ApprovedBy = sBy : st.iAppDateTime = iAppTime
        If sSeg = "C" Then st.ReqLimit.M2MlimitFno = sngAmt : st.AppLimit.M2MlimitFno = sngAmt Else st.ReqLimit.M2MLimitCash = sngAmt : st.AppLimit.M2MLimitCash = sngAmt
        Return st
    End Function

    <Fact>
    Public Sub MaxLimitIsTheLatestApprovalElseTheMorningLimit()
        Dim oReqs As New clsLimitReqs
        oReqs.AddInitialLimit(Morning("C1", 1000, ""))
        Assert.Equal(1000.0F, oReqs.GetMaxM2MLimitCash("C1"))
        oReqs.AddLimitReq(Req("C1", 5, "E", 50000, eStatus.Approved, "u1", 100))
        oReqs.AddLimitReq(Req("C1", 6, "E", 20000, eStatus.Approved, "u1", 200))
        ' The later approval counts, though it is the smaller one.
        Assert.Equal(20000.0F, oReqs.GetMaxM2MLimitCash("C1"))
    End Sub

    <Fact>
    Public Sub DayApprovedAmountCountsOnlyOwnApprovalsBySegment()
        Dim oReqs As New clsLimitReqs
        oReqs.AddInitialLimit(Morning("C1", 0, ""))
        mdlCommon.gblVar.UserID = "u1"
        oReqs.AddLimitReq(Req("C1", 1, "E", 1000, eStatus.Approved, "u1", 10))
        oReqs.AddLimitReq(Req("C1", 2, "C", 300, eStatus.Approved, "u1", 11))
        oReqs.AddLimitReq(Req("C1", 3, "E", 5000, eStatus.Pending, "u1", 0))
        oReqs.AddLimitReq(Req("C1", 4, "E", 7000, eStatus.Approved, "u2", 12))
        Assert.Equal(1300L, oReqs.GetDayAppAmt())
        ' The overload for a named login adds the cash amount of every segment.
        Assert.Equal(1000L, oReqs.GetDayAppAmt("u1"))
    End Sub

    <Fact>
    Public Sub ImageAttachedBeforeTheRequestIsKeptAndClosedLimitIsLC()
        Dim oReqs As New clsLimitReqs
        oReqs.AddInitialLimit(Morning("C1", 0, "LC"))
        oReqs.AddInitialLimit(Morning("C2", 0, ""))
        Assert.True(oReqs.IsClCdLimitClosed("C1"))
        Assert.False(oReqs.IsClCdLimitClosed("C2"))
        oReqs.AddChequeImage("C1", 9, New Byte() {1, 2, 3}, "chq.bmp")
        oReqs.AddLimitReq(Req("C1", 9, "E", 10, eStatus.Pending, "u1", 0))
        Assert.Equal(New Byte() {1, 2, 3}, oReqs.GetChqImage("C1", 9))
        Assert.Equal(-1, oReqs.GetNewReqID("nobody"))
        Dim iNew As Integer = oReqs.GetNewReqID("C1")
        Assert.False(oReqs.GetLimitReqs("C1").Contains(iNew))
    End Sub

    <Fact>
    Public Sub ClientWithoutMorningLimitGetsItsImageByDocketAndNoIdZero()
        Dim oReqs As New clsLimitReqs
        Dim st As ReqLimitData = Req("C1", 5, "E", 10, eStatus.Pending, "u1", 0)
        st.DocketNo = 77
        oReqs.AddLimitReq(st)
        oReqs.AddChequeImage(77, New Byte() {4, 5})
        Assert.Equal(New Byte() {4, 5}, oReqs.GetChqImage("C1", 5))
        ' Key 0 is the morning limit's, so a new request never gets it.
        Assert.NotEqual(0, oReqs.GetNewReqID("C1"))
    End Sub

    <Fact>
    Public Sub HoPreviewForAddCountsTheCurrentMaxLimit()
        Dim oOld As clsLimitReqs = g_objLimitReqs
        g_objLimitReqs = New clsLimitReqs
        g_objLimitReqs.AddInitialLimit(Morning("H1", 1000, ""))
        Dim f As New frmReqApproveByHo
        Try
            f.Show()
            ' The mode starts at ADD: the client's max 1000 plus the entered 1000 (no margin).
            CType(f.Controls.Find("cmbClientCode", True)(0), Windows.Forms.ComboBox).SelectedIndex = 0
            Assert.Equal("2000", f.Controls.Find("lblMarginAmt", True)(0).Text)
        Finally
            f.Dispose()
            g_objLimitReqs = oOld
        End Try
    End Sub
End Class
