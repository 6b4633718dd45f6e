Option Strict On
Partial Public Class clsFileIO

    ''' <summary>
    ''' Writes the whole byte array to sFile. With CreateNew False the file is opened in Append
    ''' mode, which adds Data to the end of the file or creates the file if it does not exist. With
    ''' CreateNew True any existing content is truncated. Other processes may read the file while it
    ''' is open. Returns True only after the writer has been closed without error.
    ''' </summary>
    Public Function Write2Bin(ByVal sFile As String, ByVal Data As Byte(), Optional ByVal CreateNew As Boolean = False) As Boolean

        Dim bw As IO.BinaryWriter = Nothing
        Try

            If CreateNew = False Then
                bw = New IO.BinaryWriter(IO.File.Open(sFile, IO.FileMode.Append, IO.FileAccess.Write, IO.FileShare.Read))
            Else
                bw = New IO.BinaryWriter(IO.File.Open(sFile, IO.FileMode.Create, IO.FileAccess.ReadWrite, IO.FileShare.Read))
            End If

            bw.Write(Data)

        Catch ex As IO.DirectoryNotFoundException
            Return False
        Catch ex As Exception
            ErrorLog(ex)
            If Not IsNothing(bw) Then
                Try : bw.Close() : Catch : End Try
            End If
            Return False
        End Try

        bw.Close()
        Return True

 
    End Function
    ''' <summary>
    ''' Returns the entire file content, or Nothing when the file does not exist, is empty, or an
    ''' error is logged while reading.
    ''' </summary>
    Public Function ReadFromBin(ByVal sFile As String) As Byte()

        Dim br As IO.BinaryReader = Nothing
        Dim bytBuffer() As Byte = Nothing
        Try
            If IO.File.Exists(sFile) Then
                Dim f As New IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.Read)
                br = New IO.BinaryReader(f)
                If f.Length > 0 Then
                    ' The VB upper bound is inclusive, so a 10-byte file gives bytBuffer(9), which
                    ' holds 10 elements.
                    ReDim bytBuffer(CInt(f.Length - 1))
                    br.Read(bytBuffer, 0, CInt(f.Length))
                End If
            Else : Return Nothing
            End If

        Catch ex As Exception
            ErrorLog(ex)

        Finally
            If Not IsNothing(br) Then br.Close()
        End Try
        Return bytBuffer

    End Function
    ''' <summary>
    ''' Joins every line of the text file with vbCrLf and puts no separator before the first line or
    ''' after the last. An empty file leaves AllLog as Nothing. A missing file makes ReadFile return
    ''' Nothing, so the ReadLine call throws, the error is logged, and the result is an empty
    ''' string.
    ''' </summary>
    Public Function ReadLog(ByVal sFile As String) As String
        Try
            Dim t As IO.StreamReader = ReadFile(sFile)
            Dim strIn As String
            Dim AllLog As String
            strIn = t.ReadLine
            AllLog = strIn
            ' The first line was read before the loop, so each pass reads the next line and
            ' appends it only if it is not Nothing.
            Do Until strIn Is Nothing
                strIn = t.ReadLine
                If strIn IsNot Nothing Then AllLog = AllLog & vbCrLf & strIn
            Loop
            t.Close()
            Return AllLog
        Catch ex As Exception
            ErrorLog(ex)
            Return ""
        End Try


    End Function

    ''' <summary>
    ''' Returns an open reader that the caller must close, as ReadLog does. Returns Nothing when the
    ''' file is absent or cannot be opened.
    ''' </summary>
    Public Function ReadFile(ByVal sFile As String) As IO.StreamReader
        Try
            If IO.File.Exists(sFile) Then
                Return IO.File.OpenText(sFile)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing

    End Function

    ''' <summary>
    ''' Returns True only when the file existed and File.Delete did not throw. A missing file
    ''' returns False without logging.
    ''' </summary>
    Public Function DeleteFile(ByVal sFile As String) As Boolean
        Dim bRet As Boolean = False
        Try
            If IO.File.Exists(sFile) Then
                IO.File.Delete(sFile)
                bRet = True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return bRet
    End Function


    ''' <summary>
    ''' Appends a timestamped line to a log file kept in a logs folder under the application startup
    ''' path, creating the folder on first use. The file name includes the current date in yyyyMMdd
    ''' form, so each calendar day gets its own file.
    ''' </summary>
    Public Function UserActivityLog(ByVal sMsg As String) As Boolean
        Try
            Dim sFolder As String = Windows.Forms.Application.StartupPath & "\logs"
            Dim sLogDir As New IO.DirectoryInfo(sFolder)
            If sLogDir.Exists = False Then sLogDir.Create()
            WriteToFile(sFolder & "\UserActivityLog" & Format(Now, "yyyyMMdd") & ".txt", CStr(Now) & " : " & sMsg, False)
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
        Return True


    End Function


    ''' <summary>
    ''' Reads the whole file into memory and returns it GZip-compressed, or returns Nothing after
    ''' logging any failure, including a short read.
    ''' </summary>
    Public Function CompressFile(ByVal sFile As String) As Byte()

        Try


            Dim bytSource As Byte()


            'Input File
            Dim fsinput As New IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)

            'redim array
            ReDim bytSource(CInt(fsinput.Length - 1))

            'Read data to array
            Dim dataRead As Integer = fsinput.Read(bytSource, 0, bytSource.Length)

            ' A single Read call may return fewer bytes than requested. That case is treated as a
            ' failure rather than compressing part of the file.
            If Not dataRead = bytSource.Length Then
                fsinput.Close()
                Throw New Exception("Test Failed: Unable to read data from file")
            End If
            fsinput.Close()

            Dim ms As New IO.MemoryStream
            ' leaveOpen True keeps ms usable after gzs is closed. Close must come before ToArray
            ' because closing writes the final compressed block and the GZip footer.
            Dim gzs As New IO.Compression.GZipStream(ms, IO.Compression.CompressionMode.Compress, True)

            gzs.Write(bytSource, 0, bytSource.Length)

            gzs.Close()
            Return ms.ToArray

        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
 
    End Function

    ''' <summary>
    ''' Serializes the DataSet in binary remoting format and then raw-Deflate compresses it.
    ''' DecompressDataSet reverses this, but the result cannot be read as the GZip output of
    ''' CompressFile. Any error is logged and the function returns Nothing.
    ''' </summary>
    Public Function CompressDataSet(ByVal ds As DataSet) As Byte()
        Dim m_objBinary As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim objMemStream As New IO.MemoryStream
        Try
            ' Setting this property changes the caller's DataSet object, not a copy.
            ds.RemotingFormat = SerializationFormat.Binary
            m_objBinary.Serialize(objMemStream, ds)
            Dim bytSource() As Byte = objMemStream.ToArray()
            Dim compressedDataStream As New IO.MemoryStream
            Dim compressor As New IO.Compression.DeflateStream(compressedDataStream, IO.Compression.CompressionMode.Compress)
            compressor.Write(bytSource, 0, bytSource.Length)
            compressor.Flush()
            ' Closing the compressor flushes the last block. It also closes compressedDataStream,
            ' but MemoryStream.ToArray still works on a closed stream.
            compressor.Close()
            Return compressedDataStream.ToArray()

        Catch ex As Exception
            ErrorLog(ex)
        Finally
            objMemStream.Close()
            objMemStream = Nothing
            m_objBinary = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Applies the same serialize-then-Deflate steps as CompressDataSet, applied to a single
    ''' DataTable. DecompressDataTable is its counterpart.
    ''' </summary>
    Public Function CompressDataTable(ByVal dt As DataTable) As Byte()
        Dim m_objBinary As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
        Dim objMemStream As New IO.MemoryStream
        Try
            dt.RemotingFormat = SerializationFormat.Binary
            m_objBinary.Serialize(objMemStream, dt)
            Dim bytSource() As Byte = objMemStream.ToArray()
            Dim compressedDataStream As New IO.MemoryStream
            Dim compressor As New IO.Compression.DeflateStream(compressedDataStream, IO.Compression.CompressionMode.Compress)
            compressor.Write(bytSource, 0, bytSource.Length)
            compressor.Flush()
            compressor.Close()
            Return compressedDataStream.ToArray()

        Catch ex As Exception
            ErrorLog(ex)
        Finally
            objMemStream.Close()
            objMemStream = Nothing
            m_objBinary = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Inflates the Deflate bytes and deserializes them into a DataSet, setting len to the
    ''' uncompressed byte count. When the inflated data is empty, a new empty DataSet is returned.
    ''' After a logged error the result is Nothing, and len keeps any value assigned before the
    ''' failure.
    ''' </summary>
    Public Function DecompressDataSet(ByVal bytDs As Byte(), ByRef len As Integer) As DataSet
        Try
            Debug.Write(bytDs.Length.ToString())
            Dim ds As New Data.DataSet
            Dim ms As New IO.MemoryStream(bytDs)
            ms.Seek(0, IO.SeekOrigin.Begin)

            Dim bytSource As Byte() 'The source byte array.

            ' leaveOpen True leaves ms open after d is closed. ReadFullStream drains the
            ' decompressor until its end.
            Dim d As New IO.Compression.DeflateStream(ms, IO.Compression.CompressionMode.Decompress, True)
            bytSource = ReadFullStream(d)
            d.Flush()
            d.Close()

            Dim uncompressedStream As New IO.MemoryStream(bytSource)
            uncompressedStream.Seek(0, IO.SeekOrigin.Begin)

            ds.RemotingFormat = SerializationFormat.Binary

            Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            len = CInt(uncompressedStream.Length)
            If uncompressedStream.Length > 0 Then
                ds = CType(bf.Deserialize(uncompressedStream), DataSet)
            End If
            Return ds
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Performs the DataTable inverse of CompressDataTable. Empty inflated data gives a new empty
    ''' DataTable, and a logged error gives Nothing.
    ''' </summary>
    Public Function DecompressDataTable(ByVal bytDs As Byte()) As DataTable
        Try
            Dim dt As New Data.DataTable
            Dim ms As New IO.MemoryStream(bytDs)
            ms.Seek(0, IO.SeekOrigin.Begin)

            Dim bytSource As Byte() 'The source byte array.

            Dim d As New IO.Compression.DeflateStream(ms, IO.Compression.CompressionMode.Decompress, True)
            bytSource = ReadFullStream(d)
            d.Flush()
            d.Close()

            Dim uncompressedStream As New IO.MemoryStream(bytSource)
            uncompressedStream.Seek(0, IO.SeekOrigin.Begin)

            dt.RemotingFormat = SerializationFormat.Binary

            Dim bf As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
            If uncompressedStream.Length > 0 Then
                dt = CType(bf.Deserialize(uncompressedStream), DataTable)
            End If
            Return dt
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function


    ''' <summary>
    ''' Copies a stream from its current position to its end and returns the bytes. Reads stop only
    ''' when Read returns zero or less, so short reads are handled.
    ''' </summary>
    Public Function ReadFullStream(ByVal stream As IO.Stream) As Byte()

        ' Upper bound 32768 makes a 32769-byte buffer. If each read fills the buffer, 70000 bytes
        ' arrive as 32769, 32769 and 4462.
        Dim chunk(32768) As Byte
        Dim ms As New IO.MemoryStream()
        Try
            Using ms

                Do
                    Dim bytesRead As Integer = stream.Read(chunk, 0, chunk.Length)
                    If bytesRead <= 0 Then
                        Exit Do
                    End If
                    ms.Write(chunk, 0, bytesRead)
                Loop

            End Using
        Catch ex As Exception
            Throw
        End Try
        ' ToArray is called after Using has disposed ms; MemoryStream still returns its contents
        ' after disposal.
        Return ms.ToArray()
    End Function 'ReadFullStream

    ''' <summary>
    ''' Writes Obj with BinaryFormatter into FileName, creating the file or overwriting it. Failures
    ''' are only logged, so the caller gets no signal of them.
    ''' </summary>
    Public Sub Serialize2File(ByVal Obj As Object, ByVal FileName As String)
        Try
            Dim fs As New IO.FileStream(FileName, IO.FileMode.Create)
            Try
                Dim bFormatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                bFormatter.Serialize(fs, Obj)
            Finally
                fs.Close()
            End Try
        Catch ex As Exception
            ErrorLog(ex)
        End Try


    End Sub
    ''' <summary>
    ''' Reads back one object written by Serialize2File. The file is closed in every case, and
    ''' Nothing is returned after a logged error.
    ''' </summary>
    Public Function Deserialize2Obj(ByVal sFileName As String) As Object
        Try

            Dim fs As New IO.FileStream(sFileName, IO.FileMode.Open)
            Try
                Dim bFormatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                Return bFormatter.Deserialize(fs)
            Finally
                fs.Close()
            End Try


        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try


    End Function

    ''' <summary>
    ''' An ArrayList argument binds to this overload, and CObj routes the call to the Object
    ''' overload instead of back here.
    ''' </summary>
    Public Sub Serialize2File(ByVal ArrList As ArrayList, ByVal FileName As String)
        ' Written the same way as any other object.
        Serialize2File(CObj(ArrList), FileName)
    End Sub
    ''' <summary>
    ''' On success ArrList is replaced by the deserialized list. On any failure ArrList is left
    ''' unchanged and False is returned. A missing file is not logged. Opening the stream sits
    ''' outside the Try, so an error while opening reaches the caller rather than ErrorLog.
    ''' </summary>
    Public Function ReadBinaryFile(ByVal sFile As String, ByRef ArrList As ArrayList) As Boolean

        If IO.File.Exists(sFile) = True Then
            Dim fs As New IO.FileStream(sFile, IO.FileMode.Open)
            Try
                Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
                ' If the file holds some other type, CType throws. The error is logged and the
                ' result is False.
                ArrList = CType(formatter.Deserialize(fs), ArrayList)
                fs.Close()
                Return True
            Catch ex As Exception
                ErrorLog(ex)
                fs.Close()
                Return False
            End Try
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes the list in the BinaryFormatter form that ReadBinaryFile and ReadFile2ArrList read,
    ''' replacing any existing file.
    ''' </summary>
    Public Overloads Function SaveArrList2File(ByVal ArrList As ArrayList, ByVal sFile As String) As Boolean
        Try
            Dim fs As IO.FileStream = IO.File.Create(sFile)
            Try
                Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter()
                formatter.Serialize(fs, ArrList)
            Finally
                fs.Close()
            End Try
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Follows the same contract as ReadBinaryFile, except that a deserialization or cast failure
    ''' returns False without calling ErrorLog.
    ''' </summary>
    Public Function ReadFile2ArrList(ByVal sFile As String, ByRef ArrList As ArrayList) As Boolean

        If IO.File.Exists(sFile) Then
            Dim fs As New IO.FileStream(sFile, IO.FileMode.Open)
            Try
                Dim formatter As New Runtime.Serialization.Formatters.Binary.BinaryFormatter
                ArrList = CType(formatter.Deserialize(fs), ArrayList)
                fs.Close()
                Return True
            Catch
                fs.Close()
                Return False
            End Try
        Else
            Return False
        End If
    End Function
End Class
