Imports System.Data

Public Class SendRecvTests

    <Fact>
    Public Sub DataTableSurvivesChunksSentOutOfOrder()
        Dim dt As New DataTable("Positions")
        dt.Columns.Add("ClientCode", GetType(String))
        dt.Columns.Add("Qty", GetType(Integer))
        dt.Columns.Add("Rate", GetType(Double))
        Dim rnd As New Random(3)
        For i As Integer = 1 To 1500
            dt.Rows.Add("CL" & rnd.Next(100000, 999999), rnd.Next(-500, 500), Math.Round(rnd.NextDouble() * 1000, 2))
        Next

        Dim sr As New clsSendRecv
        Dim aData As ByteData() = sr.dt2byteData(dt)
        Assert.True(aData.Length > 1)

        ' Each chunk crosses the wire as a marshalled structure; they arrive last first.
        Dim rcv As New clsSendRecv
        For i As Integer = aData.Length - 1 To 0 Step -1
            Dim bytes As Byte() = ClientServer.mdlCommon.Struct2Bytes(aData(i))
            rcv.Add(CType(ClientServer.mdlCommon.Bytes2Struct(bytes, GetType(ByteData)), ByteData))
            Assert.Equal(i = 0, rcv.SendComp)
        Next

        Dim dtBack As DataTable = rcv.GetDT()
        Assert.Equal("Positions", dtBack.TableName)
        Assert.Equal(dt.Rows.Count, dtBack.Rows.Count)
        For i As Integer = 0 To dt.Rows.Count - 1
            Assert.Equal(dt.Rows(i).ItemArray, dtBack.Rows(i).ItemArray)
        Next
    End Sub

End Class
