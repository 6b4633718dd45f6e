Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Runtime.Remoting.Messaging
Imports System.IO.Compression
Imports System.Windows.Forms

''' <summary>
''' Moves DataTables, DataSets, ArrayLists and files across a channel as numbered ByteData pieces
''' and rebuilds them on the receiving side. To send, an object is serialized with BinaryFormatter,
''' optionally Deflate-compressed, and cut by Bytes2ByteData into pieces that share one ID, carry
''' sequence numbers and flag the last piece. To receive, each piece goes to Add, which keys it into
''' a SortedList and counts its bytes. Once SendComp is True, GetDT, GetDS or GetAL join the pieces
''' in key order and undo the compression and serialization. The compression setting must match on
''' both ends, and Clear resets the collected state before an instance is reused. Most methods log
''' exceptions through ErrorLog and return an empty or default result instead of throwing.
''' </summary>
Public Class clsSendRecvDT
    ''' <summary>
    ''' Received pieces keyed by ByteData.Key; GetAllBytes joins them in the SortedList's key order.
    ''' </summary>
    Private m_sl As SortedList

    ''' <summary>
    ''' Total payload size, taken from the most recently added piece; it sizes the buffer in
    ''' GetAllBytes.
    ''' </summary>
    Private m_TotBytes As Integer
    Private m_BytesRecd As Integer
    Private m_Name As String
    Private m_SendComp As Boolean
    Private _rnd As Random = New Random()

    ''' <summary>
    ''' Needs both the last-piece flag and the full byte count, so a final piece that arrives before
    ''' earlier ones does not report completion early. Example: total 20000 bytes, flagged piece
    ''' brings the count to 4000, so this stays False until 16000 more arrive.
    ''' </summary>
    Public ReadOnly Property SendComp() As Boolean
        Get
            Return m_SendComp AndAlso m_BytesRecd >= m_TotBytes
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Return m_sl.Count
        End Get
    End Property

    Public Sub New()
        m_sl = New SortedList
    End Sub

    Public Overloads Sub Add(ByVal stData As ByteData)
        Try
            ' The total is set before the list insert. A duplicate key makes SortedList.Add throw,
            ' which still updates the total but leaves m_BytesRecd, m_SendComp and m_Name
            ' unchanged, so a resent piece is not counted twice.
            m_TotBytes = stData.TotalSize
            m_sl.Add(stData.Key, stData)
            m_BytesRecd += stData.NoOfBytes
            If stData.SendComp Then m_SendComp = True
            m_Name = stData.Name
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' bCompr must match what the sender passed to dt2bytes; GetDS always decompresses and GetAL
    ''' always treats the data as compressed.
    ''' </summary>
    Public Function GetDT(Optional ByVal bCompr As Boolean = True) As DataTable
        Try
            Return bytes2dt(GetAllBytes(), bCompr)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetDS() As DataSet
        Try
            Return bytes2ds(GetAllBytes())
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetAL() As ArrayList
        Try
            Return Bytes2Al(GetAllBytes())
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Private Function GetAllBytes() As Byte()
        Try
            ' The buffer is exactly m_TotBytes long, and a zero total gives an empty array (upper
            ' bound -1). If the pieces hold more bytes than that, Array.Copy throws and the Catch
            ' returns an empty array.
            Dim allBytes(m_TotBytes - 1) As Byte
            Dim pos As Integer = 0
            For Each de As DictionaryEntry In m_sl
                Dim data As ByteData = CType(de.Value, ByteData)
                ' Only NoOfBytes of each Content buffer is copied, because a piece's buffer can be
                ' longer than its real data.
                System.Array.Copy(data.Content, 0, allBytes, pos, data.NoOfBytes)
                pos += data.NoOfBytes
            Next
            Return allBytes
        Catch ex As Exception
            ErrorLog(ex)
            Return New Byte() {}
        End Try
    End Function

    ''' <summary>
    ''' Serializes the table in binary remoting format and deflates the result when bCompress is
    ''' True; on OutOfMemoryException the work is redone through a temporary file by dt2bytesByFile.
    ''' </summary>
    Public Function dt2bytes(ByVal dt As DataTable, Optional ByVal bCompress As Boolean = True) As Byte()
        Dim oBFormatter As New BinaryFormatter
        Dim ms As New MemoryStream()
        Dim output As Byte()
        Try
            Dim objClone As DataTable
            Dim dBytes As Byte()
            Dim msBytes As Byte()
            Dim zipStream As MemoryStream
            Dim DefStream As DeflateStream
            Try
                objClone = dt.Clone
                ' The format is set on the caller's own table, so it stays changed after the call.
                dt.RemotingFormat = SerializationFormat.Binary
                oBFormatter.Serialize(ms, dt)
                dBytes = ms.ToArray
                If bCompress Then
                    zipStream = New MemoryStream
                    DefStream = New DeflateStream(zipStream, CompressionMode.Compress)
                    Try
                        DefStream.Write(dBytes, 0, dBytes.Length)
                        DefStream.Flush()
                        ' Closing the DeflateStream writes its final compressed block and also
                        ' closes zipStream; ToArray still returns a closed MemoryStream's
                        ' contents.
                        DefStream.Close()
                    Catch ex As Exception
                        ErrorLog(ex)
                    End Try
                    output = zipStream.ToArray
                Else
                    output = dBytes
                End If
            Catch ex As Exception
                If TypeOf ex Is OutOfMemoryException Then
                    ' The fallback runs inside the Catch block, so anything it throws escapes
                    ' dt2bytes and reaches the caller, such as dt2byteData.
                    Return dt2bytesByFile(dt, bCompress)
                Else
                    ErrorLog(ex)
                    Return (New Byte() {})
                End If
            End Try
        Finally
            ms.Close()
            ms = Nothing
            oBFormatter = Nothing
        End Try
        Return output
    End Function

    ''' <summary>
    ''' Gives the same output as dt2bytes, but streams the serialized and optionally deflated bytes
    ''' to a temp file instead of a MemoryStream, then reads the file back into one array.
    ''' </summary>
    Private Function dt2bytesByFile(ByVal dt As DataTable, Optional ByVal bCompress As Boolean = True) As Byte()
        Dim dBytes As Byte() = Nothing
        Dim TmpFile As String = System.IO.Path.GetTempFileName

        Try
            dt.RemotingFormat = SerializationFormat.Binary
            Dim binaryFormatter As New BinaryFormatter()
            Using fileStream As FileStream = New FileStream(TmpFile, FileMode.Create, System.IO.FileAccess.Write)
                If bCompress Then
                    ' leaveOpen is True so the Using block keeps ownership of the file stream;
                    ' closing defStream first flushes its last compressed block into the file.
                    Dim defStream As New DeflateStream(fileStream, CompressionMode.Compress, True)
                    binaryFormatter.Serialize(defStream, dt)
                    defStream.Close()
                Else
                    binaryFormatter.Serialize(fileStream, dt)
                End If
            End Using

            Using srcStream As New FileStream(TmpFile, FileMode.Open, System.IO.FileAccess.Read)
                Dim nBytes As Integer = CType(srcStream.Length, Integer)
                ReDim dBytes(nBytes - 1)
                Dim nAtATime As Integer = nBytes
                Dim RdBytes As Integer
                Dim tmpPos As Integer = 0
                ' Read may return fewer bytes than requested, so the loop advances tmpPos and
                ' shrinks the remaining count until the whole file length is in dBytes.
                Do
                    RdBytes = srcStream.Read(dBytes, tmpPos, nAtATime)
                    tmpPos += RdBytes
                    nAtATime -= RdBytes
                Loop While nAtATime > 0
            End Using
        Catch ex As Exception
            Throw ex
        Finally
            ' The temp file is deleted whether reading succeeded or threw.
            File.Delete(TmpFile)
        End Try
        Return dBytes
    End Function

    ''' <summary>
    ''' The table name travels as the piece name; an empty array comes back if serializing or
    ''' splitting throws.
    ''' </summary>
    Public Function dt2byteData(ByVal dt As DataTable, Optional ByVal bCompress As Boolean = True) As ByteData()
        Dim TmpByteData As ByteData() = New ByteData() {}
        Try
            Dim bytes As Byte() = dt2bytes(dt, bCompress)
            TmpByteData = Bytes2ByteData(bytes, dt.TableName)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return TmpByteData
    End Function

    ''' <summary>
    ''' Returns a new empty DataTable when the input is empty or any step fails, so a failure never
    ''' shows up as Nothing.
    ''' </summary>
    Public Function bytes2dt(ByVal bytes As Byte(), Optional ByVal bCompressed As Boolean = True) As DataTable
        Dim dt As New DataTable
        Try
            If bCompressed Then
                Dim UnzipStream As New MemoryStream(bytes)
                UnzipStream.Seek(0, SeekOrigin.Begin)
                ' The data is fully inflated into memory before deserializing; if ReadFullStream
                ' returns Nothing, deserialization is skipped and the empty table is returned.
                Dim zipStream As New DeflateStream(UnzipStream, CompressionMode.Decompress, True)

                Dim TmpByte As Byte() = ReadFullStream(zipStream)

                zipStream.Flush()
                zipStream.Close()
                If Not IsNothing(TmpByte) Then
                    Dim ms As New MemoryStream(TmpByte)
                    ms.Seek(0, SeekOrigin.Begin)
                    dt.RemotingFormat = SerializationFormat.Binary
                    ' Type resolution during deserialization goes through
                    ' TableDeserializationBinder.
                    Dim bf As BinaryFormatter = New BinaryFormatter With {.Binder = New TableDeserializationBinder}
                    If ms.Length > 0 Then dt = DirectCast(bf.Deserialize(ms, Nothing), DataTable)
                End If
            Else
                If Not IsNothing(bytes) Then
                    Dim ms As New MemoryStream(bytes)
                    ms.Seek(0, SeekOrigin.Begin)
                    dt.RemotingFormat = SerializationFormat.Binary
                    Dim bf As BinaryFormatter = New BinaryFormatter With {.Binder = New TableDeserializationBinder}
                    If ms.Length > 0 Then dt = DirectCast(bf.Deserialize(ms, Nothing), DataTable)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dt
    End Function

    ''' <summary>
    ''' Copies a stream to its end in chunks and returns the bytes; the VB upper bound 32768 gives a
    ''' 32769-byte buffer. Returns Nothing on any read error.
    ''' </summary>
    Private Function ReadFullStream(ByVal stream As Stream) As Byte()
        Try
            Using addrStream As New MemoryStream()
                Dim addrBuffer(32768) As Byte
                Do While True
                    Dim bytesRead As Integer = stream.Read(addrBuffer, 0, addrBuffer.Length)
                    ' A Read result of zero marks the end of the stream and is the loop's only
                    ' normal exit.
                    If bytesRead <= 0 Then Return addrStream.ToArray()
                    addrStream.Write(addrBuffer, 0, bytesRead)
                Loop
            End Using
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Splits a payload into mdlCommon.ByteData.cLEN-sized steps, with length \ cLEN + 1 pieces, so
    ''' an exact multiple gets a trailing zero-byte piece. An empty payload yields one zero-byte
    ''' piece with SendComp set, which the receiver reports complete with an empty result.
    ''' </summary>
    Private Function Bytes2ByteData(ByVal Bytes2Send() As Byte, ByVal sName As String) As ByteData()
        Dim ByteData() As ByteData = New ByteData() {}
        Try
            Dim ArraySize As Integer = Bytes2Send.Length
            Dim iCnt As Integer = 0
            Dim TmpByteData As New ByteData
            TmpByteData.TotalSize = ArraySize
            Dim NoOfArrays As Integer = (ArraySize \ mdlCommon.ByteData.cLEN) + 1
            ReDim ByteData(NoOfArrays - 1)
            ' One ID from 0 to 9998, drawn once from a generator seeded with the current
            ' millisecond, is shared by every piece of this payload.
            TmpByteData.ID = New Random(Now.Millisecond).Next(0, 9999)
            While iCnt < NoOfArrays
                Dim tmpArr() As Byte = New Byte(7999) {}
                ' The byte count is capped by what remains of the payload; Content is always a
                ' fresh 8000-byte array, with unused bytes left zero.
                TmpByteData.NoOfBytes = Math.Min(tmpArr.Length, ArraySize - (iCnt * mdlCommon.ByteData.cLEN))
                System.Array.Copy(Bytes2Send, iCnt * mdlCommon.ByteData.cLEN, tmpArr, 0, TmpByteData.NoOfBytes)
                TmpByteData.SeqNo = iCnt
                iCnt += 1
                TmpByteData.Name = sName
                TmpByteData.Content = tmpArr
                ' iCnt has already been incremented, so this is True only for the final piece.
                TmpByteData.SendComp = (iCnt = NoOfArrays)
                ByteData(iCnt - 1) = TmpByteData
            End While
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return ByteData
    End Function

    ''' <summary>
    ''' The upper bound is exclusive, as with Random.Next, and every call on an instance uses the
    ''' same generator.
    ''' </summary>
    Public Function RandomNumber(ByVal low As Integer, ByVal high As Integer) As Integer
        Return _rnd.Next(low, high)
    End Function

    ''' <summary>
    ''' Call this between transfers, or pieces and counters from the previous payload mix into the
    ''' next.
    ''' </summary>
    Public Sub Clear()
        Try
            m_sl.Clear()
            m_TotBytes = 0
            m_BytesRecd = 0
            m_Name = String.Empty
            m_SendComp = False
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike dt2bytes, this always compresses and has no temp-file fallback; bytes2ds always
    ''' decompresses to match. Returns an empty array on failure.
    ''' </summary>
    Public Function ds2bytes(ByVal ds As DataSet) As Byte()
        Dim oBFormatter As New BinaryFormatter

        Dim ms As New MemoryStream()
        Try
            Dim dBytes As Byte()
            ds.RemotingFormat = SerializationFormat.Binary
            oBFormatter.Serialize(ms, ds)
            dBytes = ms.ToArray

            Dim zipStream As New MemoryStream()
            Dim DefStream As New DeflateStream(zipStream, CompressionMode.Compress)
            Try
                DefStream.Write(dBytes, 0, dBytes.Length)
                DefStream.Flush()
                DefStream.Close()
            Catch ex As Exception
                ErrorLog(ex)
            End Try
            Return zipStream.ToArray
        Catch ex As Exception
            ErrorLog(ex)
        Finally
            ms.Close()
            ms = Nothing
            oBFormatter = Nothing
        End Try
        Return (New Byte() {})
    End Function

    Public Function ds2byteData(ByVal ds As DataSet) As ByteData()
        Dim TmpByteData As ByteData() = New ByteData() {}
        Try
            Dim bytes As Byte() = ds2bytes(ds)
            TmpByteData = Bytes2ByteData(bytes, ds.DataSetName)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return TmpByteData
    End Function

    ''' <summary>
    ''' Returns a new empty DataSet when the input is empty or any step fails.
    ''' </summary>
    Public Function bytes2ds(ByVal bytes As Byte()) As DataSet
        Dim ds As New DataSet
        Try
            Dim UnzipStream As New MemoryStream(bytes)
            UnzipStream.Seek(0, SeekOrigin.Begin)
            Dim zipStream As New DeflateStream(UnzipStream, CompressionMode.Decompress, True)

            Dim TmpByte As Byte() = ReadFullStream(zipStream)

            zipStream.Flush()
            zipStream.Close()
            If Not IsNothing(TmpByte) Then
                Dim ms As New MemoryStream(TmpByte)
                ms.Seek(0, SeekOrigin.Begin)
                ds.RemotingFormat = SerializationFormat.Binary
                Dim bf As BinaryFormatter = New BinaryFormatter With {.Binder = New TableDeserializationBinder}
                If ms.Length > 0 Then ds = DirectCast(bf.Deserialize(ms, Nothing), DataSet)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return ds
    End Function

    ''' <summary>
    ''' FileShare.ReadWrite lets the file be read while another process has it open for writing.
    ''' Returns an empty array on failure.
    ''' </summary>
    Public Function File2Bytes(ByVal sFile As String) As Byte()
        Dim outBytes() As Byte = New Byte() {}
        Try
            Using fs As New FileStream(sFile, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
                Using br As New BinaryReader(fs)
                    outBytes = br.ReadBytes(fs.Length)
                End Using
            End Using
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return outBytes
    End Function

    Public Function File2ByteData(ByVal sFile As String) As ByteData()
        Dim TmpByteData As ByteData() = New ByteData() {}
        Try
            ' Keeps everything from the last backslash on, including the backslash. With no
            ' backslash, LastIndexOf gives -1, Max turns it into 0, and the whole string is kept.
            ' Example: C:\data\a.txt gives \a.txt.
            Dim sName As String = sFile.Substring(Math.Max(sFile.LastIndexOf("\"), 0))
            Dim FileBytes As Byte() = File2Bytes(sFile)
            TmpByteData = Bytes2ByteData(FileBytes, sName)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return TmpByteData
    End Function

    ''' <summary>
    ''' Writes into directory sPath under the file-name part of the name from the last received
    ''' piece; Path.GetFileName drops the leading backslash that File2ByteData leaves. On failure it
    ''' falls through and returns the Boolean default, False.
    ''' </summary>
    Public Function Bytes2File(ByVal aBytes As Byte(), ByVal sPath As String) As Boolean
        Try
            If Not sPath.EndsWith("\") Then sPath += "\"
            sPath += Path.GetFileName(m_Name)
            File.WriteAllBytes(sPath, aBytes)
            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function

    Public Function al2Bytes(ByVal al As ArrayList, Optional ByVal bCompress As Boolean = True) As Byte()
        Dim oBFormatter As New BinaryFormatter
        Dim ms As New MemoryStream()
        Try
            oBFormatter.Serialize(ms, al)
            Dim dBytes As Byte() = ms.ToArray
            If bCompress Then
                Dim zipStream As New MemoryStream()
                Dim DefStream As New DeflateStream(zipStream, CompressionMode.Compress)
                Try
                    DefStream.Write(dBytes, 0, dBytes.Length)
                    DefStream.Flush()
                    DefStream.Close()
                Catch ex As Exception
                    ErrorLog(ex)
                End Try
                Return zipStream.ToArray
            Else
                Return dBytes
            End If

        Catch ex As Exception
            ErrorLog(ex)
        Finally
            ms.Close()
            ms = Nothing
            oBFormatter = Nothing
        End Try
        Return (New Byte() {})
    End Function

    Public Function al2byteData(ByVal al As ArrayList, Optional ByVal bCompress As Boolean = True) As ByteData()
        Dim TmpByteData As ByteData() = New ByteData() {}
        Try
            Dim bytes As Byte() = al2Bytes(al, bCompress)
            ' Lists have no name of their own, so their pieces carry String.Empty.
            TmpByteData = Bytes2ByteData(bytes, String.Empty)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return TmpByteData
    End Function

    ''' <summary>
    ''' Compressed input is inflated and passed back through this function with bCompressed False. A
    ''' Nothing result from ReadFullStream then skips deserialization and returns an empty
    ''' ArrayList.
    ''' </summary>
    Public Function Bytes2Al(ByVal bytes As Byte(), Optional ByVal bCompressed As Boolean = True) As ArrayList
        Dim al As New ArrayList
        Try
            If bCompressed Then
                Dim UnzipStream As New MemoryStream(bytes)
                UnzipStream.Seek(0, SeekOrigin.Begin)
                Dim zipStream As New DeflateStream(UnzipStream, CompressionMode.Decompress, True)

                Dim TmpByte As Byte() = ReadFullStream(zipStream)

                zipStream.Flush()
                zipStream.Close()
                al = Bytes2Al(TmpByte, False)
            Else
                If Not IsNothing(bytes) Then
                    Dim ms As MemoryStream = New MemoryStream
                    Dim bf As BinaryFormatter = New BinaryFormatter With {.Binder = New TableDeserializationBinder}

                    ms.Write(bytes, 0, bytes.Length)
                    ' Rewinds after writing so Deserialize starts at the first byte.
                    ms.Position = 0
                    If ms.Length > 0 Then al = DirectCast(bf.Deserialize(ms), ArrayList)
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return al

    End Function
End Class
