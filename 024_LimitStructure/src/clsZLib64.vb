''' <summary>
''' Same wrapper as clsZLib, bound instead to zlib64.dll, whose exports take Long lengths, with the
''' same zLibResult reporting and the same buffer sizing. GetBytes2Process and CompressData use it
''' whenever the OS bitness they are given is anything other than Bit32.
''' </summary>
Public Class clsZLib64
    Public Declare Function compress Lib "zlib64.dll" (ByVal dest() As Byte, _
                                                        ByRef destLen As Long, _
                                                        ByVal src() As Byte, _
                                                        ByVal srcLen As Long) As Integer
    Public Declare Function uncompress Lib "zlib64.dll" (ByVal dest() As Byte, _
                                                       ByRef destLen As Long, _
                                                       ByVal src() As Byte, _
                                                       ByVal srcLen As Long) As Integer

    Public Structure zLibResult
        Public iResult As enumzLibResult
        Public byteResult() As Byte
        Public excResult As Exception
    End Structure

    Public Enum enumzLibResult
        Z_NEED_DICT = 2
        Z_STREAM_END = 1
        Z_OK = 0
        Z_ERRNO = -1
        Z_STREAM_ERROR = -2
        Z_DATA_ERROR = -3
        Z_MEM_ERROR = -4
        Z_BUF_ERROR = -5
        Z_VERSION_ERROR = -6
        Exception_Raised = -9
    End Enum

    ''' <summary>
    ''' iOrigSize must be the exact uncompressed length; the returned array always has that size,
    ''' whatever length uncompress reports back.
    ''' </summary>
    Public Function DecompByteArray64(ByVal SourceBytes() As Byte, ByVal iOrigSize As Integer) As zLibResult
        Dim oRslt As New zLibResult

        Try
            ReDim oRslt.byteResult(iOrigSize - 1)
            oRslt.iResult = uncompress(oRslt.byteResult, iOrigSize, SourceBytes, SourceBytes.Length)
            Return oRslt
        Catch exc As Exception
            oRslt.iResult = enumzLibResult.Exception_Raised
            oRslt.excResult = exc
            Return oRslt
        Finally
            ' The returned copy of the structure keeps its array reference; only the local copy is
            ' cleared here.
            Erase oRslt.byteResult
            oRslt = Nothing
        End Try
    End Function

    Public Function CompByteArray64(ByVal SourceBytes() As Byte) As zLibResult
        Dim iLen As Integer
        Dim iReqLen As Integer
        Dim oRslt As New zLibResult

        Try
            iLen = SourceBytes.Length
            ' Capacity is the input length plus one percent plus 12, rounded by Convert.ToInt32:
            ' 200 input bytes give an upper bound of 214 and so a 215-byte buffer.
            ReDim oRslt.byteResult(Convert.ToInt32(iLen + (iLen * 0.01) + 12))
            iReqLen = oRslt.byteResult.Length

            oRslt.iResult = compress(oRslt.byteResult, iReqLen, SourceBytes, SourceBytes.Length)

            ' iReqLen now holds the compressed size that compress reported, and the array is
            ' trimmed to it.
            ReDim Preserve oRslt.byteResult(iReqLen - 1)

            Return oRslt
        Catch exc As Exception
            oRslt.iResult = enumzLibResult.Exception_Raised
            oRslt.excResult = exc
            Return oRslt
        Finally
            Erase oRslt.byteResult
            oRslt = Nothing
        End Try
    End Function

End Class
