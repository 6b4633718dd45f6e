Option Strict On
Option Explicit On

Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary

Public Module FileIO
#Region "XML IO Functions"
    Public Function WriteToFile(ByVal sFile As String, ByVal sFileData As String, Optional ByVal CreateNew As Boolean = False) As Boolean
        ' Writes the data to a new file when CreateNew is set, otherwise appends it to the file
        Dim oWrite As StreamWriter = Nothing
        Try
            If (CreateNew) Then
                oWrite = File.CreateText(sFile)
            Else
                oWrite = File.AppendText(sFile)
            End If
            oWrite.Write(sFileData)
        Catch ex0 As System.IO.DirectoryNotFoundException
            Return False
        Catch ex1 As Exception
            Return False
        Finally
            If oWrite IsNot Nothing Then oWrite.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' This Routines saves the byte data to a binary file.
    ''' </summary>
    ''' <param name="sFile">The file to save the data to</param>
    ''' <param name="Data">The data to be saved in the file</param>
    ''' <param name="CreateNew">Should we create a new file</param>
    ''' <returns>true/false if file was saved</returns>
    Public Function Write2Bin(ByVal sFile As String, ByVal Data() As Byte, Optional ByVal CreateNew As Boolean = False) As Boolean
        ' Writes the data to a new file when CreateNew is set, otherwise appends it to the file
        Dim oWrite As BinaryWriter = Nothing
        Try
            If (CreateNew = False) Then
                oWrite = New BinaryWriter(File.Open(sFile, FileMode.Append))
            Else
                oWrite = New BinaryWriter(File.Open(sFile, FileMode.Create))
            End If
            oWrite.Write(Data)
        Catch ex0 As System.IO.DirectoryNotFoundException
            Return False
        Catch ex1 As Exception
            MsgBox(ex1.Message)
            Return False
        Finally
            If oWrite IsNot Nothing Then oWrite.Close()
        End Try
        Return True
    End Function
    ''' <summary>
    ''' Reads the binary file and return the array of bytes.
    ''' </summary>
    ''' <param name="sFile">The file to be opened</param>
    ''' <returns>the data of the file as byte array</returns>
    Public Function ReadFromBin(ByVal sFile As String) As Byte()
        Dim br As BinaryReader = Nothing
        Dim data() As Byte = Nothing
        Try
            If (File.Exists(sFile)) Then
                Dim fs As New FileStream(sFile, FileMode.Open, FileAccess.Read)
                br = New BinaryReader(fs)
                If (fs.Length > 0) Then
                    ReDim data(CInt(fs.Length) - 1)
                    br.Read(data, 0, CInt(fs.Length))
                End If
            Else
                Return Nothing
            End If
        Catch ex As Exception
            ErrorLog(ex)
        Finally
            If (IsNothing(br) = False) Then
                br.Close()
            End If
        End Try
        Return data
    End Function


    Public Function ReadLog(ByVal sFile As String) As String
        Dim sText As String
        Dim sr As StreamReader = Nothing
        Try
            sr = ReadFile(sFile)
            Dim l As String = sr.ReadLine
            sText = l
            While Not l Is Nothing
                l = sr.ReadLine
                If l IsNot Nothing Then sText &= Environment.NewLine & l
            End While
            sr.Close()
            Return (sText)
        Catch ex As Exception
            ErrorLog(ex)
            sText = ""
        Finally
            If sr IsNot Nothing Then sr.Close()
        End Try
        Return (sText)
    End Function
    Public Function ReadFile(ByVal sFile As String) As StreamReader
        Try
            If File.Exists(sFile) Then
                Return File.OpenText(sFile)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return Nothing
    End Function


    Public Function DeleteFile(ByVal sFile As String) As Boolean
        Dim bSuccess As Boolean = False
        Try
            ' Ensure the file exists.
            If File.Exists(sFile) Then
                File.Delete(sFile)
                bSuccess = True
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return bSuccess
    End Function
    ''' <summary>
    ''' GZip the data as Bytes
    ''' </summary>
    ''' <param name="sFile">The file to be compressed</param>
    ''' <returns>The compressed data as a byte array</returns>
    Public Function CompressFile(ByVal sFile As String) As Byte()
        Dim sourceStream As System.IO.FileStream = Nothing
        Try
            ' Create the stream.
            sourceStream = New System.IO.FileStream(sFile, IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.Read)
            ' Read the file to be compressed into a byte array.
            Dim Decompressed(CInt(sourceStream.Length - 1)) As Byte
            Dim numBytesToRead As Integer = Decompressed.Length
            ' Read the entire file into the byte array.
            Dim numBytesRead As Integer = sourceStream.Read(Decompressed, 0, numBytesToRead)
            ' Ensure that we read all of the bytes.
            If (numBytesRead <> Decompressed.Length) Then
                sourceStream.Close()
                Throw New Exception("Test Failed: Unable to read data from file")
            End If
            sourceStream.Close()

            ' Compress the data read into the byte array.
            ' Create in-memory stream to hold compressed data.
            Dim memoryStream As New System.IO.MemoryStream
            Dim zipStream As New System.IO.Compression.GZipStream(memoryStream, IO.Compression.CompressionMode.Compress, True)
            ' Compress the data into the memoryStream.
            zipStream.Write(Decompressed, 0, Decompressed.Length)
            ' Close the stream first so that all remaining data is flushed to the stream.
            zipStream.Close()
            Return (memoryStream.ToArray)
        Catch ex As Exception
            ErrorLog(ex)
            If sourceStream IsNot Nothing Then sourceStream.Close()
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Here this will compress the Dataset through Appling the Deflate Compression 
    ''' </summary>
    ''' <param name="ds">Dataset as input</param>
    ''' <returns>Compressed data as Byte Array</returns>
    Public Function CompressDataSet(ByVal ds As DataSet) As Byte()
        Try
            'This Lines of code sets the property of the 
            'Dataset which informs the RemotingFormat Property 
            'which dataset to be in Binary format otherwise it 
            'will be in XML format

            'Set to binary serialization before binary serializing
            ds.RemotingFormat = SerializationFormat.Binary
            'Creating a Binary Format
            Dim binFor As New BinaryFormatter
            Dim bytDs() As Byte
            'Creating a Memory Stream
            Dim ms1 As New MemoryStream
            'Serialize the DataSet to Retrieve the more efficient data as binaries.
            binFor.Serialize(ms1, ds)
            bytDs = ms1.ToArray
            'Now Compressing the DataSet with the help of Compressing Features of .NET 

            ' So Here we apply the DeflateStream to Compress the Dataset as a byte Array.
            Dim ms2 As New MemoryStream()

            'Here will auto close the Underlying Stream 
            Dim dfStream As New DeflateStream(ms2, CompressionMode.Compress)

            dfStream.Write(bytDs, 0, bytDs.Length)
            'Close the stream first so that all remaining data is flushed to the stream.
            dfStream.Flush()
            dfStream.Close()
            Return (ms2.ToArray)

        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Will Decompress the Data as DataSet from Compressed Byte array
    ''' </summary>
    ''' <param name="bytDs">Input the bytes in compressed format</param>
    ''' <returns>Returns the DataSet after Decompress</returns>
    Public Function DecompressDataSet(ByVal bytDs() As Byte, ByRef len As Integer) As DataSet
        Try
            System.Diagnostics.Debug.Write(bytDs.Length.ToString)
            Dim ds As New DataSet
            'Memory Stream initialized with Byte array
            Dim ms As New MemoryStream(bytDs)

            ms.Seek(0, SeekOrigin.Begin)
            'Here we have to seek to the earliest possible location
            ' For DeflateStream, if we don't seek to the first byte 
            ' We will get an invalid Byte Exception or lossing Data 

            ' Now Decompress the Byte array of Dataset as we have compressed with the same compressing characteristic
            Dim dfStream2 As New DeflateStream(ms, CompressionMode.Decompress, True)

            Dim bu() As Byte = ReadFullStream(dfStream2)

            dfStream2.Flush()

            dfStream2.Close()

            'Hold the Uncompresed byte stream
            Dim ms2 As New MemoryStream(bu)

            ms2.Seek(0, SeekOrigin.Begin)

            ds.RemotingFormat = SerializationFormat.Binary
            Dim binFor As New BinaryFormatter
            len = CInt(ms2.Length)
            If ms2.Length > 0 Then
                ds = DirectCast(binFor.Deserialize(ms2, Nothing), DataSet)
            End If
            Return (ds)

        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Reads the stream data as byte array
    ''' </summary>
    Public Function ReadFullStream(ByVal stream As Stream) As Byte()
        Dim buff(&H8000) As Byte
        ' 32K temporary read buffer
        Dim destination As MemoryStream = New MemoryStream()
        Try
            Using destination
                While True
                    Dim read As Integer = stream.Read(buff, 0, buff.Length)
                    If (read <= 0) Then Exit While
                    destination.Write(buff, 0, read)
                End While
            End Using
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
        Return destination.ToArray
    End Function
#End Region
End Module
