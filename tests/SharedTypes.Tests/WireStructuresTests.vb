Imports System.Runtime.InteropServices
Imports ClientServer
Imports xCommonStruct.Custom
Imports xHawkEyeStructures.mdlStructures

Public Class WireStructuresTests

    ''' <summary>
    ''' The login reply as the client decodes it (Bytes2Struct of the payload), and the segments it
    ''' grants as the master screens offer them.
    ''' </summary>
    <Fact>
    Public Sub LoginReplyDecodesAndGrantsItsSegments()
        Dim res As New ClientLoginResponse
        res.Success = True
        res.Msg = "Welcome"
        res.isIDBound = 1
        res.BranchID = "BR01"
        res.ClientType = "BRANCH"
        res.Seg4Viewing = (1L << ExchSegment.NSEFO) Or (1L << ExchSegment.MCX)
        Dim bytes As Byte() = mdlCommon.Struct2Bytes(res)
        Assert.Equal(Marshal.SizeOf(GetType(ClientLoginResponse)), bytes.Length)

        Dim got As ClientLoginResponse = CType(mdlCommon.Bytes2Struct(bytes, GetType(ClientLoginResponse)), ClientLoginResponse)
        Assert.True(got.Success)
        Assert.Equal("Welcome", got.Msg)
        Assert.Equal("BR01", got.BranchID)
        Assert.Equal(1, got.isIDBound)
        Assert.Equal("", got.AppName)

        Dim gbl As New xCommonStruct.mdlCommon.GlobalVars With {.Seg4Viewing = got.Seg4Viewing}
        Dim segs As ExchSegment() = GetAllSegmentsAllowed(gbl).Select(Function(p) CType(CType(p, ClassLibrary.clsValDescPair).Value, ExchSegment)).ToArray()
        Assert.Equal(New ExchSegment() {ExchSegment.NSEFO, ExchSegment.MCX}, segs)
    End Sub

    ''' <summary>
    ''' Every fixed layout (Pack 2) of the two structure libraries marshals, and fits one frame of
    ''' the client/server protocol, whose lengths are 16-bit (payload at most 65,531 bytes).
    ''' </summary>
    <Fact>
    Public Sub EveryFixedLayoutMarshalsAndFitsOneFrame()
        Dim tooBig As New List(Of String)
        For Each asm In {GetType(ClientLoginResponse).Assembly, GetType(ExchSegment).Assembly}
            For Each t As Type In asm.GetTypes()
                If Not t.IsValueType OrElse t.IsEnum OrElse t.IsGenericType Then Continue For
                Dim sl = t.StructLayoutAttribute
                If sl Is Nothing OrElse sl.Pack <> 2 Then Continue For
                Dim n As Integer = Marshal.SizeOf(t)
                If n > 65531 Then tooBig.Add(t.Name & " " & n)
            Next
        Next
        Assert.Empty(tooBig)
    End Sub

    ''' <summary>The SPAN/RMS code names a segment by exchange and type, and back.</summary>
    <Fact>
    Public Sub SegmentFromExchangeAndTypeAndBack()
        Assert.Equal(ExchSegment.NSE_CD, xHawkEyeStructures.Custom.GetSegment("NSE", "CD"))
        Assert.Equal(ExchSegment.MCD_FO, xHawkEyeStructures.Custom.GetSegment(" mcd ", "fo"))
        Assert.Equal(ExchSegment.ANY, xHawkEyeStructures.Custom.GetSegment("XYZ", "FO"))
        Assert.Equal("BSE", xHawkEyeStructures.Custom.GetExch(ExchSegment.BSE_CD))
        Assert.Equal("CD", xHawkEyeStructures.Custom.GetExchType(ExchSegment.BSE_CD))
    End Sub

End Class
