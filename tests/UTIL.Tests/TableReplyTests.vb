Imports ClassLibrary.mdlCommon
Imports UTIL.mdlRes_NewDTHandling
Imports xCommonStruct.mdlStructures1
Imports Xunit

''' <summary>
''' Table replies come as ByteDatanew records, each holding one chunk that ClientServer's
''' dt2byteData made, as the client sends its own tables (SendDt2Server).
''' </summary>
Public Class TableReplyTests

    Private Function Records(ByVal dt As DataTable, ByVal iReportCode As Integer, ByVal iTables As Integer, ByVal iTableNo As Integer) As List(Of Byte())
        Dim lst As New List(Of Byte())
        For Each chunk As ByteData In New ClientServer.clsSendRecv().dt2byteData(dt, True)
            Dim rec As New ByteDatanew
            rec.ReportCode = iReportCode
            rec.TotalDtcount = iTables
            rec.DtNO = iTableNo
            rec.SessionID = "S1"
            rec.oByteData = chunk
            lst.Add(ClientServer.mdlCommon.Struct2Bytes(rec))
        Next
        Return lst
    End Function

    Private Function MakeTable(ByVal sName As String, ByVal iRows As Integer) As DataTable
        Dim dt As New DataTable(sName)
        dt.Columns.Add("ClientCode", GetType(String))
        dt.Columns.Add("Value", GetType(Double))
        Dim rnd As New Random(iRows)
        For i As Integer = 1 To iRows
            dt.Rows.Add(Guid.NewGuid().ToString() & i, rnd.NextDouble())
        Next
        Return dt
    End Function

    <Fact>
    Public Sub TableSentInSeveralChunksComesBackWhenTheLastArrives()
        Dim dt As DataTable = MakeTable("Posn", 3000)
        Dim recs As List(Of Byte()) = Records(dt, 17, 1, 1)
        Assert.True(recs.Count > 1)
        Dim ret As stRetDataDt
        For i As Integer = 0 To recs.Count - 1
            ret = ProcessDtData(recs(i), eRetType.DataTable, CType(19472, MessageCodes))
            Assert.Equal(i = recs.Count - 1, ret.SendComp)
        Next
        Assert.Equal(17, ret.ReportCode)
        Assert.Equal(3000, ret.dt.Rows.Count)
        Assert.Equal(dt.Rows(2999)("ClientCode"), ret.dt.Rows(2999)("ClientCode"))
    End Sub

    <Fact>
    Public Sub ReplyOfSeveralTablesComesBackAsOneDataSetInTableOrder()
        Dim recs As New List(Of Byte())
        recs.AddRange(Records(MakeTable("Second", 2), 5, 2, 2))
        recs.AddRange(Records(MakeTable("First", 1), 5, 2, 1))
        Dim ret As stRetDataDt = ProcessDtData(recs(0), eRetType.DataTable, CType(19472, MessageCodes))
        Assert.False(ret.SendComp)
        ret = ProcessDtData(recs(1), eRetType.DataTable, CType(19472, MessageCodes))
        Assert.True(ret.SendComp)
        Assert.Null(ret.dt)
        Assert.Equal({"First", "Second"}, ret.ds.Tables.Cast(Of DataTable).Select(Function(t) t.TableName).ToArray())
    End Sub

End Class
