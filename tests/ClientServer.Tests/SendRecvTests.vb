Imports System.Data
Imports System.IO
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary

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

    <Serializable>
    Public Class NotATable
        Public Shared Built As Integer
        <OnDeserialized>
        Private Sub Done(ByVal ctx As StreamingContext)
            Built += 1
        End Sub
    End Class

    <Fact>
    Public Sub ReceivedBytesOfAnotherTypeAreNotBuilt()
        Dim ms As New MemoryStream
        Call New BinaryFormatter().Serialize(ms, New NotATable)
        Assert.ThrowsAny(Of Exception)(Function() New clsSendRecv().bytes2dt(ms.ToArray, False))
        Assert.Equal(0, New clsSendRecvDT().bytes2dt(ms.ToArray, False).Columns.Count)
        Assert.Equal(0, NotATable.Built)
    End Sub

End Class
