Imports System
Imports System.IO
Imports System.IO.Compression
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO.MemoryStream
Imports mdlCommon
Imports System.Data

Public Class clsSendRecv
	
	''' <summary>
	''' Received packets are kept ordered by Key, so GetAllBytes walks them in ascending key order
	''' whatever order they arrived in.
	''' </summary>
	Dim m_sdct As SortedDictionary(Of Long, ByteData)
	''' <summary>
	''' Total payload length, taken from the packet added last. Bytes2ByteData gives every packet of
	''' one transfer the same TotalSize.
	''' </summary>
	Dim m_TotBytes As Integer
	Dim m_BytesRecd As Integer
	Dim m_Name As String
	''' <summary>
	''' Set once any added packet carries the final-packet flag, and stays set until Clear.
	''' </summary>
	Dim m_SendComp As Boolean
	''' <summary>
	''' True only when the final packet has arrived and the summed NoOfBytes has reached the
	''' announced total, so a last packet that arrives early does not report completion on its own.
	''' </summary>
	Public ReadOnly Property SendComp As Boolean
		Get
			Return m_SendComp AndAlso m_BytesRecd >= m_TotBytes
		End Get
	End Property
	Public ReadOnly Property Count As Integer
		Get
			Return m_sdct.Count
		End Get
	End Property
	Sub New()
		m_sdct = New SortedDictionary(Of Long, ByteData)
	End Sub
	''' <summary>
	''' Add to the dictionary of bytes received
	''' </summary>
	''' <param name="stData">Data being sent</param>
	Public Sub Add(stData As ByteData )
		Try
			m_TotBytes = stData.TotalSize
			' SortedDictionary.Add throws on a key already present, so a repeated packet surfaces
			' as an exception here instead of being counted twice.
			m_sdct.Add ( stData.Key, stData)
			m_BytesRecd = m_BytesRecd + stData.NoOfBytes
			If stData.SendComp Then
				m_SendComp = True
			End if 
			' The name of the latest packet, which Bytes2File uses to build the output file name.
			m_Name = stData.Name
		
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
	End Sub
	
	''' <summary>
	''' bCompr must match the flag the sender passed to dt2bytes or dt2byteData. The bytes are
	''' rebuilt from every stored packet, so call this only once SendComp is true.
	''' </summary>
	Public Function GetDT(Optional bCompr As Boolean = True) As System.Data.DataTable
		Try
		    Dim aBytes() As Byte = GetAllBytes()
		    Return bytes2dt(aBytes, bCompr)
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
	End Function 
	''' <summary>
	''' Always decompresses, matching ds2bytes, which always compresses.
	''' </summary>
	Public Function GetDS() As System.Data.DataSet
		Try
		    Dim aBytes() As Byte = GetAllBytes()
		    Return bytes2ds(aBytes)
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
	End Function 
	''' <summary>
	''' Concatenate the bytes received to return a byte array
	''' </summary>
	''' <returns>Byte array of bytes received from client</returns>
	Private Function GetAllBytes() As Byte()
		Dim aBytes()  As Byte
		Try
			' Create array of total required length
			ReDim aBytes(m_TotBytes -1)
			' Running write offset, so each packet lands right after the previous one; e.g.
			' packets of 8000 and 4000 bytes fill offsets 0 to 7999 and 8000 to 11999.
			Dim nStart As Integer = 0
			For Each kv As KeyValuePair(Of Long, ByteData) In m_sdct
				' and copy each to the required location
				Array.Copy(kv.Value.Content, 0, aBytes, nStart, kv.Value.NoOfBytes)
				nStart = nStart + kv.Value.NoOfBytes
			Next
			Return aBytes
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
	End Function 

	''' <summary>
	''' Serializes the table with BinaryFormatter and, when bCompress is set, deflates the result.
	''' This is the input bytes2dt expects with the same flag.
	''' </summary>
	Public Function dt2bytes(dt As System.Data.DataTable, Optional bCompress As Boolean = True) As Byte()
		Dim serializer As New BinaryFormatter ' basically convert to binary format
		Dim ms As New MemoryStream  ' where we serialize it to
		Try
			' The binary remoting format makes the DataTable serialize its content in binary
			' rather than XML form.
			dt.RemotingFormat = SerializationFormat.Binary
			serializer.Serialize(ms, dt)
			Dim aBytes As Byte() = ms.ToArray
			If bCompress Then 
			    Dim MemStreamC As New MemoryStream
			    Dim CompStream As New DeflateStream(MemStreamC, CompressionMode.Compress)
			    Try
			        CompStream.Write(aBytes, 0, aBytes.Length)
				    CompStream.Flush
			        ' Closing the deflate stream writes its final block. ToArray on a MemoryStream
			        ' still works after it is closed, so the returned array holds the complete
			        ' compressed data.
			        CompStream.Close
			    Catch ex As Exception
					Throw New Exception(ex.Message,ex.InnerException)
			    End Try
			    Return MemStreamC.ToArray
			Else
				Return ms.ToArray
			End If
		Catch ex As Exception
			Throw new Exception (ex.Message,ex.InnerException)
		Finally
			ms.Close
			ms = Nothing
			serializer =  Nothing
		End Try
	End Function 
	''' <summary>
	''' Serializes the table, then splits it into packets named after the table.
	''' </summary>
	Public Function dt2byteData(dt As System.Data.DataTable, Optional bCompress As Boolean = true) As ByteData()
		Dim aByteData() As ByteData = {}
		Try
		    Dim aBytes() = dt2bytes(dt,bCompress)
		    aByteData = Bytes2ByteData(aBytes,dt.TableName)
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
		Return  aByteData
	End Function 

	''' <summary>
	''' Reverses dt2bytes by inflating when bCompressed is set and then deserializing. An empty
	''' decompressed result, or Nothing in the uncompressed branch, returns the new empty table.
	''' </summary>
	Public Function bytes2dt(bytes() As Byte, Optional bCompressed As Boolean=True) As System.Data.DataTable 
		Dim dt As New System.Data.DataTable 
		Dim MemStream As MemoryStream
		Try
			If bCompressed Then
	   	    	MemStream = New MemoryStream(bytes)
	        	MemStream.Seek(0, SeekOrigin.Begin)
				Dim aCompBytes() As Byte
			    ' The True argument leaves MemStream open when the deflate stream is closed.
			    Dim CompStream As New DeflateStream(MemStream, CompressionMode.Decompress, True)
	  		    aCompBytes = ReadFullStream(CompStream)
			    CompStream.Flush
	    	    CompStream.Close
				If Not IsNothing(aCompBytes) Then
			    Dim MemStreamC As New MemoryStream(aCompBytes)
					MemStreamC.Seek(0, SeekOrigin.Begin)
	
	        		dt.RemotingFormat = SerializationFormat.Binary
					Dim serializer As New BinaryFormatter With {.Binder = New TableDeserializationBinder}
	
					If MemStreamC.Length > 0 Then dt = CType(serializer.Deserialize(MemStreamC, Nothing), System.Data.DataTable)
				End If
			Else
				' Not compressed 
				If Not IsNothing(bytes) Then
					Dim ms As New MemoryStream(bytes)
					ms.Seek(0, SeekOrigin.Begin)
	
	        		dt.RemotingFormat = SerializationFormat.Binary
					Dim serializer As New BinaryFormatter With {.Binder = New TableDeserializationBinder}
	
					If ms.Length > 0 Then dt = CType(serializer.Deserialize(ms, Nothing), System.Data.DataTable)
				End If
			End If
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try

		Return dt
	End Function 
   ''' <summary>
   ''' Keeps reading until Read returns zero, appending each chunk, because a decompressing stream
   ''' may return fewer bytes than requested per call. A buffer declared with upper bound 32768
   ''' holds 32769 bytes.
   ''' </summary>
   Private Function ReadFullStream(ByVal stream As Stream) As Byte()
	Try
		Using ms As New MemoryStream()
				Dim buffer(32768) As Byte
				While (True)
					Dim read As Integer = stream.Read(buffer, 0, buffer.Length)
					If (read <= 0) Then Return ms.ToArray()
			  
					ms.Write(buffer, 0, read)
				End While
		End Using
   	Catch ex As Exception
		Throw New Exception(ex.Message,ex.InnerException)
    End Try
   End Function
	

	''' <summary>
	''' Splits a byte array into packets that share one ID, TotalSize and Name. Each packet gets its
	''' own SeqNo, and only the last carries the final-packet flag.
	''' </summary>
	Private Function Bytes2ByteData(Bytes2Send() As Byte, sName As string) As ByteData()
		Dim aByteData() As ByteData = {}
		Try
			Dim nBytes As Integer = Bytes2Send.Length
			Dim NoOfPackets As Integer
			Dim PacketNo As Integer = 0
	
			'  Split into portions of 8000 bytes 
			Dim stData As New ByteData
			stData.TotalSize = nBytes
			' Integer division plus one. With nBytes = 0 this gives one empty packet, and an exact
			' multiple of cLEN leaves a zero-byte last packet; e.g. 2*cLEN bytes give three
			' packets.
			NoOfPackets = nBytes \ ByteData.cLEN + 1
			' Dimension whole bytedata array
			ReDim aByteData(NoOfPackets - 1)
	
			' Create an ID that is reasonably likely to be unique for the day
			stData.ID = New Random(Now.Millisecond).Next(0,9999)
	
			While PacketNo < NoOfPackets
				' A fresh buffer is made for each packet, so each packet's Content refers to its
				' own array.
				Dim aBytes(7999) As Byte ' byte array to send
				' The bytes in this packet are the smaller of the 8000-byte buffer and what
				' remains. If cLEN is 8000, 20000 bytes split as 8000, 8000 and 4000.
				stData.NoOfBytes = Math.Min(aBytes.Length, nBytes - (PacketNo * ByteData.cLEN))
				Array.Copy(Bytes2Send, PacketNo * ByteData.cLEN, aBytes, 0, stData.NoOfBytes)
	
				stData.SeqNo = PacketNo
				PacketNo = PacketNo + 1
				stData.Name = sName
				stData.Content = aBytes
				' PacketNo has already been incremented, so this is true only for the last packet.
				stData.SendComp = (PacketNo = NoOfPackets)
	
				aByteData(PacketNo - 1) = stData
			End While

		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
		Return aByteData
	End Function 
	Private _rnd As New Random
	''' <summary>
	''' Picks random number within given range
	''' </summary>
	''' <param name="low">Lowest in range</param>
	''' <param name="high">Highest in range</param>
	''' <returns>Random number</returns>
	Public Function RandomNumber(low As Integer, high As Integer) As Integer
		' Random.Next excludes high, so the result lies from low to high - 1.
		Return _rnd.Next(low, high)
	End Function	
	''' <summary>
	''' Resets all received state so the instance can collect another transfer.
	''' </summary>
	Public Sub Clear
		Try
			m_sdct.Clear
			m_TotBytes = 0 
			m_BytesRecd = 0
			m_Name = String.Empty
			m_SendComp = false
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
	End Sub 
	
	''' <summary>
	''' Works like dt2bytes for a DataSet, except that compression is always applied.
	''' </summary>
	Public Function ds2bytes(ds As System.Data.DataSet) As Byte()
		Dim serializer As New BinaryFormatter ' basically convert to binary format
		Dim ms As New MemoryStream  ' where we serialize it to
		Try
			ds.RemotingFormat = SerializationFormat.Binary
			serializer.Serialize(ms, ds)
	        Dim aBytes As Byte() = ms.ToArray
	        Dim MemStreamC As New MemoryStream
	        Dim CompStream As New DeflateStream(MemStreamC, CompressionMode.Compress)
	        Try
	            CompStream.Write(aBytes, 0, aBytes.Length)
		        CompStream.Flush
	            CompStream.Close
	        Catch ex As Exception
				Throw New Exception(ex.Message,ex.InnerException)
	        End Try
	        Return MemStreamC.ToArray
		Catch ex As Exception
			Throw new Exception (ex.Message,ex.InnerException)
		Finally
			ms.Close
			ms = Nothing
			serializer =  Nothing
		End Try
	End Function
	
	''' <summary>
	''' The packets are named after the DataSet.
	''' </summary>
	Public Function ds2byteData(ds As System.Data.DataSet) As ByteData()
		Dim aByteData() As ByteData = {}
		Try
		    Dim aBytes() = ds2bytes(ds)
		    aByteData = Bytes2ByteData(aBytes,ds.DataSetName)
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
		Return  aByteData
	End Function 
	
	''' <summary>
	''' Counterpart of ds2bytes: it always inflates, then deserializes. An empty decompressed result
	''' returns the new empty DataSet.
	''' </summary>
	Public Function bytes2ds(bytes() As Byte) As System.Data.DataSet 
		Dim ds As New System.Data.DataSet 
		Try
	   	    Dim MemStream = New MemoryStream(bytes)
	        MemStream.Seek(0, SeekOrigin.Begin)
			Dim aCompBytes() As Byte
		    Dim CompStream As New DeflateStream(MemStream, CompressionMode.Decompress, True)
	  	    aCompBytes = ReadFullStream(CompStream)
		    CompStream.Flush
	    	CompStream.Close
			If Not IsNothing(aCompBytes) Then
				Dim MemStreamC As New MemoryStream(aCompBytes)
				MemStreamC.Seek(0, SeekOrigin.Begin)
	
				ds.RemotingFormat = SerializationFormat.Binary
				Dim serializer As New BinaryFormatter With {.Binder = New TableDeserializationBinder}
	
				If MemStreamC.Length > 0 Then ds = CType(serializer.Deserialize(MemStreamC, Nothing), System.Data.DataSet)
			End If
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try

		Return ds
	End Function 
	
	Public Function File2Bytes (sFile As String) As Byte()
		Dim bytes() As Byte = {}
		Try
			' FileShare.ReadWrite lets the file be read while another process has it open for
			' writing.
			Using fs As New System.IO.FileStream(sFile, _
			    IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite)
			    Using BR As New IO.BinaryReader(fs)
					bytes = BR.ReadBytes(fs.Length)
				    End Using
			End Using
		Catch ex As Exception
			Throw new Exception (ex.Message,ex.InnerException)
		End Try
		Return bytes
	End Function
	Public Function File2ByteData(sFile As String) As ByteData()
		Dim aByteData() As ByteData = {}
		Try
			' Keeps the text from the last backslash on, backslash included. With no backslash,
			' LastIndexOf gives -1 and Max turns it into 0, so the whole path is used; Bytes2File
			' later reduces it with Path.GetFileName.
			Dim sName As String = sFile.Substring(Math.Max(sFile.LastIndexOf("\"), 0))
		    Dim aBytes() = File2Bytes(sFile)
		    aByteData = Bytes2ByteData(aBytes,sName)
		Catch ex As Exception
			Throw New Exception(ex.Message,ex.InnerException)
		End Try
		Return   aByteData
	End Function
	''' <summary>
	''' Writes into folder sPath, using the file-name part of the last received packet's name, so
	''' Add must have been called first. WriteAllBytes overwrites an existing file.
	''' </summary>
	Public Function Bytes2File(aBytes() As byte, sPath As String) As Boolean 
		Try
	    	' Ensures a separator comes before the file name that is appended next.
	    	If Not sPath.EndsWith("\") Then sPath = sPath & "\"
	    	sPath = sPath & Path.GetFileName(m_Name)
	    	System.IO.File.WriteAllBytes(sPath, aBytes)
	    	Return True
	    Catch ex As Exception
			Throw new Exception (ex.Message,ex.InnerException)
	    End Try
	End Function 
	
End Class
