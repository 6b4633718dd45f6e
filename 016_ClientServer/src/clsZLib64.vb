''' <summary>
''' Mirrors the 32-bit wrapper for zlib64.dll. It compresses into a buffer sized from the input and
''' trimmed to the length zlib reports, or decompresses into a buffer of the size the caller gives.
''' Status, bytes and any caught exception come back in a zLibResult. The Long length parameters are
''' the only difference between the two classes. mdlCommon picks one of them by the eOSBit value it
''' is given.
''' </summary>
Public Class clsZLib64

    ' Lengths are Long: zlib's uLong is 64-bit on 64-bit Linux (on Windows only the low half is read).
    Public Declare Function compress Lib "zlib64.dll" (ByVal dest As Byte(), ByRef destLen As Long, ByVal src As Byte(), ByVal srcLen As Long) As Integer
    Public Declare Function uncompress Lib "zlib64.dll" (ByVal dest As Byte(), ByRef destLen As Long, ByVal src As Byte(), ByVal srcLen As Long) As Integer

    Public Function DecompByteArray(ByVal SourceBytes As Byte(), iOrigSize As Integer) As zLibResult
        Dim stResults As New zLibResult
        Try
            stResults.byteResult = New Byte(iOrigSize - 1) {}
            ' iOrigSize is an Integer but destLen is ByRef Long, so VB passes a widened temporary
            ' and copies the updated length back. The output array keeps its full iOrigSize length
            ' either way.
            stResults.iResult = uncompress(stResults.byteResult, iOrigSize, SourceBytes, SourceBytes.Length)
            Return stResults
        Catch Exc As Exception
            stResults.iResult = enumzLibResult.Exception_Raised
            stResults.excResult = Exc
            Return stResults
        Finally
            stResults.byteResult = Nothing
            stResults = Nothing
        End Try
    End Function

    Public Function CompByteArray(ByVal SourceBytes As Byte()) As zLibResult
        Dim stResult As New zLibResult
        Dim iOSz As Integer
        Dim iCSz As Integer
        Try
            iCSz = SourceBytes.Length
            ' Same headroom rule as the 32-bit class: a 200-byte input gives an upper bound of
            ' CInt(214), which is a 215-byte buffer.
            stResult.byteResult = New Byte(CInt(iCSz + (iCSz * 0.01) + 12)) {}
            iOSz = stResult.byteResult.Length
            stResult.iResult = compress(stResult.byteResult, iOSz, SourceBytes, SourceBytes.Length)
            ' iOSz comes back narrowed from the Long that compress rewrote, so this trim uses the
            ' real compressed size.
            ReDim Preserve stResult.byteResult(iOSz - 1)

            Return stResult
        Catch Exc As Exception
            stResult.iResult = enumzLibResult.Exception_Raised
            stResult.excResult = Exc
            Return stResult
        Finally
            stResult.byteResult = Nothing
            stResult = Nothing
        End Try
    End Function

End Class
