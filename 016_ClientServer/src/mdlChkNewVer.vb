' Implements both sides of a version check and file update over sockets. The server half starts at
' ProcessBytesRecd, and the client half uses the public senders plus the Process handlers, which
' return an eEvent. The client sends its update number or its local file details, and the server
' compares them with g_objChkNewVer. The server then replies with an alert, a completion notice,
' or file packets taken from g_objChkNewVer by file name. On the client, m_alFiles holds the queue
' of names still to fetch, so ProcessFiles must run before ProcessNextFileReq.
Imports System.IO
Imports ClientServer.mdlCustom
Imports ClassLibrary.mdlCommon
Imports ClassLibrary.mdlValidate
Imports ClientServer.mdlCustom.FileData


Public Module mdlChkNewVer
    Public g_objChkNewVer As clsChkNewVer = New clsChkNewVer   'Object initialised to get UpdNo and also compare between new versions.
    ''' <summary>
    ''' Used as a first-in, first-out queue: ProcessFiles appends and ProcessNextFileReq removes
    ''' index 0. Nothing in this module clears it, so names left over from an earlier list stay at
    ''' the front.
    ''' </summary>
    Private m_alFiles As ArrayList = New ArrayList 'Stores the names of the files to be downloaded.

    ''' <summary>
    ''' Server-side entry point that routes a payload by its message code. Codes not listed here are
    ''' dropped without any reply.
    ''' </summary>
    Public Sub ProcessBytesRecd(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte, ByVal MsgCd As MessageCodesCS)
        Try


            Select Case MsgCd
                Case MessageCodesCS.VerNo_CS
                    ProcessUpdNo(objServer, BytesRecd)
                Case MessageCodesCS.MsgRecd_RequestNewVer
                    ProcessReqNewVer(objServer, BytesRecd)
                Case MessageCodesCS.MsgRecd_RequestNewVerGrt
                    ProcessReqNewVerNew(objServer, BytesRecd)
                Case MessageCodesCS.MsgRecd_RequestFile
                    ProcessReqFile(objServer, BytesRecd)
                Case MessageCodesCS.MsgRecd_RequestNextPkt
                    ProcessNextPkt(objServer, BytesRecd)
            End Select
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ProcessUpdNo(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte)
        Try


            Dim stUpdNo As UpdateNo = New UpdateNo
            ' The New instance only supplies the runtime type that Bytes2Struct fills, and the
            ' result is assigned back over it.
            stUpdNo = Bytes2Struct(BytesRecd, stUpdNo.GetType())

            ' Example: with server UpdNo 12, a client at 10 gets a new-version alert. A client at
            ' 12 or 14 gets an alert with UpdateNo 0 and no compulsory flag, sent under VerNo_CS.
            If (g_objChkNewVer.UpdNo > stUpdNo.UpdNo) Then
                SendVerReq(objServer, stUpdNo.UpdNo) 'Send Msg in format that version is greater
                Return
            End If

            Dim stNewVerAlert As NewVerAlert = New NewVerAlert
            stNewVerAlert.CompulsoryDwnld = False
            stNewVerAlert.UpdateNo = 0

            SendMsg2Client(objServer, Struct2Bytes(stNewVerAlert), MessageCodesCS.VerNo_CS) 'Send Msg in format that version is the same or lesser
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ProcessReqNewVer(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte)
        Try


            Dim stReqdFiles As New ReqdFiles
            ' Pre-sizes Data to 100 entries, indices 0 to 99, so the copy loop below has a slot
            ' for each entry read from a 5800-byte payload.
            stReqdFiles.Data = New FileDet(99) {}

            ' A payload of exactly 5800 bytes is deserialized separately, and its FileName,
            ' _Version and _ModfDate are copied into the 100-slot array. Any other length is
            ' deserialized straight over stReqdFiles, replacing the pre-sized array.
            If BytesRecd.Length = 5800 Then
                Dim stReqdFilesOld As New ReqdFiles
                stReqdFilesOld = DirectCast(Bytes2Struct(BytesRecd, stReqdFilesOld.GetType()), ReqdFiles)
                For i As Integer = 0 To stReqdFilesOld.Data.Length - 1
                    stReqdFiles.Data(i).FileName = stReqdFilesOld.Data(i).FileName
                    stReqdFiles.Data(i)._Version = stReqdFilesOld.Data(i)._Version
                    stReqdFiles.Data(i)._ModfDate = stReqdFilesOld.Data(i)._ModfDate
                Next
            Else
                stReqdFiles = DirectCast(Bytes2Struct(BytesRecd, stReqdFiles.GetType()), ReqdFiles)
            End If

            chknSendNewVer(objServer, stReqdFiles)
        Catch ex As Exception
            ErrorLog(ex)
            Return

        End Try
    End Sub

    ''' <summary>
    ''' Compares the server's file list with the client's through CompareReqdFiles. If any names
    ''' come back, it streams every packet of those files and then sends DwnldOver. Otherwise it
    ''' replies with the same zeroed NewVerAlert used when the update numbers match.
    ''' </summary>
    Private Function chknSendNewVer(ByVal objServer As clsWorkerSockets, ByVal stReqdFiles As ReqdFiles) As Boolean
        Try

            Dim asFiles() As String
            asFiles = g_objChkNewVer.CompareReqdFiles(g_objChkNewVer.ReqdFiles, stReqdFiles)

            If asFiles.Length > 0 Then 'Checks for files that need to be uploaded and accordingly sends a request.
                Dim bSend As Boolean = SendFiles2Client(objServer, asFiles)

                ' DwnldOver is built only after SendFiles2Client has returned, so it follows every
                ' packet sent by that call. RestartReqd is set regardless of whether that call hit
                ' an error.
                Dim stDwnldOver As New DwnldOver
                stDwnldOver.RestartReqd = True ' Send Msg in format that version is different
                SendMsg2Client(objServer, Struct2Bytes(stDwnldOver), MessageCodesCS.MsgRecd_DwnldOver)
            Else
                Dim stNewVerAlert As NewVerAlert = New NewVerAlert ' Send Msg in format that version is the same or lesser
                stNewVerAlert.CompulsoryDwnld = False
                stNewVerAlert.UpdateNo = 0
                SendMsg2Client(objServer, Struct2Bytes(stNewVerAlert), MessageCodesCS.VerNo_CS)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    'if compulsory download -> then download and also install compulsarilly.
    'Since it is compulsory for the new version to be installed.
    Public Function SendVerReq(ByVal objServer As clsWorkerSockets, ByVal iClientUpdateNo As UInteger) As Boolean
        Try


            Dim stNewVerAlert As New NewVerAlert
            ' The compulsory flag starts from IsComp and is forced on when the client is older
            ' than the last compulsory update. With LastCompUpdNo 7, a client at 5 must download
            ' even if IsComp is False, while a client at 7 follows IsComp.
            stNewVerAlert.CompulsoryDwnld = g_objChkNewVer.IsComp

            If g_objChkNewVer.LastCompUpdNo > iClientUpdateNo Then
                stNewVerAlert.CompulsoryDwnld = True
            End If

            ' Carries the server's update number, not the client's, so the alert tells the client
            ' which update is on offer.
            stNewVerAlert.UpdateNo = CUInt(g_objChkNewVer.UpdNo)
            SendMsg2Client(objServer, Struct2Bytes(stNewVerAlert), MessageCodesCS.MsgRecd_NewVerAlert)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Private Sub ProcessReqNewVerNew(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte)
        Dim byChk() As Byte
        Dim stReqdFiles As ReqdFiles
        Dim stVerDet As New VerDet


        Try


            ' The whole payload is read as VerDet first, and only its oReqdFiles part is passed on
            ' below.
            stVerDet = DirectCast(Bytes2Struct(BytesRecd, stVerDet.GetType()), VerDet) 'Gets byte array as nos not lesser than the current version

            ' For a 5804-byte payload, the first 4 bytes are skipped. ReDim to upper bound Length
            ' - 5 (5799) gives exactly 5800 bytes, which are then read as ReqdFiles.
            If BytesRecd.Length = 5804 Then 'Old version gets a smaller Byte Array.
                ReDim byChk(BytesRecd.Length - 5)
                Array.Copy(BytesRecd, 4, byChk, 0, byChk.Length)

                stReqdFiles = New ReqdFiles
                stReqdFiles = DirectCast(Bytes2Struct(byChk, stReqdFiles.GetType()), ReqdFiles)

                ' Writes into stVerDet.oReqdFiles.Data by the same index, so it relies on that
                ' array, from the first deserialization, having at least as many entries as
                ' stReqdFiles.Data.
                For i As Integer = 0 To stReqdFiles.Data.Length - 1
                    stVerDet.oReqdFiles.Data(i).FileName = stReqdFiles.Data(i).FileName
                    stVerDet.oReqdFiles.Data(i)._Version = stReqdFiles.Data(i)._Version
                    stVerDet.oReqdFiles.Data(i)._ModfDate = stReqdFiles.Data(i)._ModfDate
                Next
            End If

            chknSendNewVer(objServer, stVerDet.oReqdFiles)
        Catch ex As Exception
            ErrorLog(ex)
            Return
        End Try
    End Sub

    Private Sub ProcessReqFile(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte)
        Try


            Dim stReqdFile As New ReqdFile
            ' A single-file request takes the same directory check and packet streaming path as a
            ' full update list.
            stReqdFile = DirectCast(Bytes2Struct(BytesRecd, stReqdFile.GetType()), ReqdFile)
            SendFiles2Client(objServer, New String() {stReqdFile.FileName})
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ProcessNextPkt(ByVal objServer As clsWorkerSockets, ByVal BytesRecd() As Byte)
        Try


            Dim stPktRecd As New PktRecd
            Dim aoData() As FileData

            stPktRecd = DirectCast(Bytes2Struct(BytesRecd, stPktRecd.GetType()), PktRecd)
            ' A name that resolves outside the ReqdFiles folder under the startup path gets no
            ' reply.
            If Not IsInsideDir(Application.StartupPath & "\ReqdFiles\", stPktRecd.FileName) Then
                Return
            End If
            aoData = g_objChkNewVer(stPktRecd.FileName) 'Gets the item from the List
            ' Replies with the packet after the one the client acknowledged: SeqNo 3 sends
            ' aoData(4). Acknowledging the last packet indexes past the array, which throws and is
            ' only logged, so nothing is sent.
            SendMsg2Client(objServer, Struct2Bytes(aoData(stPktRecd.SeqNo + 1)), MessageCodesCS.MsgRecd_SendNextPkt) 'Sends the next packet of the file.
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Function SendFiles2Client(ByVal objServer As clsWorkerSockets, ByVal aFiles() As String) As Boolean
        Try


            Dim bSend As Boolean = False
            Dim sReqdDir As String
            sReqdDir = Application.StartupPath & "\ReqdFiles\"

            ' Files are sent in list order, and each file's packets in index order. Names that
            ' fail IsInsideDir are skipped without notice.
            For Each sFile As String In aFiles
                If Not IsInsideDir(sReqdDir, sFile) Then
                    Continue For
                End If
                Dim aoData() As FileData 'Packets of the file, kept so that the next packet exists when the client requests it.
                aoData = g_objChkNewVer(sFile)
                For i As Integer = 0 To aoData.GetUpperBound(0)
                    SendMsg2Client(objServer, Struct2Bytes(aoData(i)), MessageCodesCS.MsgRecd_SendNextPkt) 'Packet sent from Server to client
                    ' A 1 ms pause between packets spaces out the socket writes, so a large file
                    ' takes at least one millisecond per packet.
                    Threading.Thread.Sleep(1)
                Next
            Next

        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    Private Function IsInsideDir(ByVal sBaseDir As String, ByVal sFile As String) As Boolean
        ' Null or empty names are rejected before any path handling, and any path that GetFullPath
        ' throws on also yields False.
        If String.IsNullOrEmpty(sFile) Then
            Return False
        End If
        Try
            Dim sBase As String = Path.GetFullPath(sBaseDir)
            ' The trailing separator makes the prefix test match whole folder names, so
            ' C:\App\ReqdFiles2\a.dll is not accepted as inside C:\App\ReqdFiles.
            If Not sBase.EndsWith(Path.DirectorySeparatorChar.ToString()) Then
                sBase &= Path.DirectorySeparatorChar
            End If
            ' Relative segments are resolved here: "..\x.dll" against C:\App\ReqdFiles\ becomes
            ' C:\App\x.dll and fails the test. A rooted sFile replaces the base in Path.Combine
            ' and is judged by its own location.
            Dim sFull As String = Path.GetFullPath(Path.Combine(sBase, sFile))
            ' Ordinal comparison ignoring case treats C:\APP\REQDFILES\ and C:\App\ReqdFiles\ as
            ' the same prefix.
            Return sFull.StartsWith(sBase, StringComparison.OrdinalIgnoreCase)
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function IsExecutable(ByVal sFile As String) As Boolean
        Try


            ' This is a case-sensitive substring test anywhere in the name, so "a.exe.txt" passes
            ' and "A.EXE" does not. A null name throws, gets logged, and the function returns the
            ' default False.
            If sFile.Contains(".exe") = False AndAlso sFile.Contains(".dll") = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Sub SendChkVerReq(ByVal objClient As clsClient)
        Try

            Dim stUpdateNo As New UpdateNo
            ' The server answers this in ProcessUpdNo with either a new-version alert or a zeroed
            ' alert under VerNo_CS.
            stUpdateNo.UpdNo = Conv2UInt(g_objChkNewVer.ReadUpdateNo(Application.StartupPath))
            SendMsg2Server(objClient, Struct2Bytes(stUpdateNo), MessageCodesCS.VerNo_CS)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub SendChkVerReqNew(ByVal objClient As clsClient)
        Try

            Dim stVerDet As New VerDet
            ' Sends the update number and local file details together under RequestNewVerGrt. The
            ' server handles them in ProcessReqNewVerNew and answers through chknSendNewVer.
            stVerDet.UpdateNo = Conv2UInt(g_objChkNewVer.ReadUpdateNo(Application.StartupPath))
            Dim stReqdFiles As ReqdFiles = g_objChkNewVer.GetExecInfo(Application.StartupPath)
            stVerDet.oReqdFiles = stReqdFiles
            SendMsg2Server(objClient, Struct2Bytes(stVerDet), MessageCodesCS.MsgRecd_RequestNewVerGrt)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ReqNewVer(ByVal objClient As clsClient, ByVal stReqdFiles As ReqdFiles)
        Try


            SendMsg2Server(objClient, Struct2Bytes(stReqdFiles), MessageCodesCS.MsgRecd_RequestNewVer)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Sub ReqFile(ByVal objClient As clsClient, ByVal stReqdFile As ReqdFile)
        Try

            SendMsg2Server(objClient, Struct2Bytes(stReqdFile), MessageCodesCS.MsgRecd_RequestFile)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Results handed back by the client-side handlers. A handler that reaches its end without an
    ''' explicit Return yields None, the enum's default value 0.
    ''' </summary>
    Public Enum eEvent As Short
        None = 0
        SocketConnected = 1
        RestartApp = 2
        ShowPrg = 3
    End Enum

    Public Sub SendUpdPropPkt(ByVal objClient As clsClient, ByVal bXtremServer As Boolean, ByVal bComprUsedByClient As Boolean)
        Try

            Dim stPropValues As New PropValues
            stPropValues.XtremServer = bXtremServer
            stPropValues.ComprUsedByClient = bComprUsedByClient
            ' Four fixed bytes are prefixed to the serialized PropValues. The result goes through
            ' SendAsIs, which, unlike SendMsg2Server, is given no message code.
            Dim aby() As Byte = AddUp(New Byte() {&HFF, &HF4, &H44, &H6B}, Struct2Bytes(stPropValues))
            objClient.SendAsIs(aby)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Function ProcessUpdateNo(ByVal BytesRecd() As Byte) As eEvent
        Try


            Dim stUpdateNo As New UpdateNo
            stUpdateNo = DirectCast(Bytes2Struct(BytesRecd, stUpdateNo.GetType()), UpdateNo)
            ' Only an update number of zero returns SocketConnected. Any other value, or a parse
            ' that throws, returns None.
            If stUpdateNo.UpdNo = 0 Then
                Return eEvent.SocketConnected
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Function ProcessNewVerAlert(ByVal objClient As clsClient, ByVal BytesRecd() As Byte) As eEvent
        Try


            Dim stNewVerAlert As New NewVerAlert
            stNewVerAlert = DirectCast(Bytes2Struct(BytesRecd, stNewVerAlert.GetType()), NewVerAlert)

            Dim bDwnLd As Boolean = False

            ' A compulsory alert skips the prompt, so the user cannot decline it.
            If stNewVerAlert.CompulsoryDwnld Then
                bDwnLd = True
            Else
                Dim sMessage As String = "New version available on Server. Download now?"
                Dim eStyle As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
                bDwnLd = (MsgBox(sMessage, eStyle) = MsgBoxResult.Yes)
            End If

            ' Choosing to download sends the local file details under RequestNewVer and returns
            ' None. Declining a non-compulsory alert returns SocketConnected.
            If bDwnLd Then
                Dim stReqdFiles As ReqdFiles = g_objChkNewVer.GetExecInfo(Application.StartupPath)
                ReqNewVer(objClient, stReqdFiles)
            ElseIf Not bDwnLd AndAlso stNewVerAlert.CompulsoryDwnld = False Then
                Return eEvent.SocketConnected
            End If
        Catch ex As Exception
        End Try
    End Function

    Public Sub ProcessFiles(ByVal objClient As clsClient, ByVal BytesRecd() As Byte)
        Try
            Dim stReqdFiles As New ReqdFiles

            ' Handles a 5800-byte payload the same way as ProcessReqNewVer on the server, giving a
            ' 100-entry array.
            If BytesRecd.Length = 5800 Then
                Dim stReqdFilesOld As New ReqdFiles
                stReqdFilesOld = DirectCast(Bytes2Struct(BytesRecd, stReqdFilesOld.GetType()), ReqdFiles)
                stReqdFiles.Data = New FileDet(99) {}
                For i As Integer = 0 To stReqdFilesOld.Data.Length - 1
                    stReqdFiles.Data(i).FileName = stReqdFilesOld.Data(i).FileName
                    stReqdFiles.Data(i)._Version = stReqdFilesOld.Data(i)._Version
                    stReqdFiles.Data(i)._ModfDate = stReqdFilesOld.Data(i)._ModfDate
                Next
            Else
                stReqdFiles = DirectCast(Bytes2Struct(BytesRecd, stReqdFiles.GetType()), ReqdFiles)
            End If


            ' Scans at most 100 entries and stops at the first empty FileName, so names after a
            ' gap are ignored. It needs Data to hold 100 entries, which the 5800-byte path
            ' guarantees.
            For i As Integer = 0 To 99 'Process all the files the pc needs
                If stReqdFiles.Data(i).FileName = "" Then
                    Exit For
                End If

                m_alFiles.Add(stReqdFiles.Data(i).FileName) 'Add To Arraylist
            Next

            ' Only the head name is requested now; the rest follow one at a time as
            ' ProcessNextFileReq runs.
            If m_alFiles.Count > 0 Then 'Send Request Once Again
                Dim stReqdFile As New ReqdFile
                stReqdFile.FileName = m_alFiles(0).ToString
                ReqFile(objClient, stReqdFile)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Public Function ProcessNextFileReq(ByVal objClient As clsClient) As eEvent
        Try
            ' Expects the head to be the file just finished. On an empty list RemoveAt throws, the
            ' error is logged, and None is returned.
            m_alFiles.RemoveAt(0) 'Removes the file name from the List as it has been downloaded fully
            If m_alFiles.Count > 0 Then
                Dim stReqdFile As New ReqdFile
                stReqdFile.FileName = m_alFiles(0).ToString
                ReqFile(objClient, stReqdFile)
            Else
                ' Restart is signalled only once every queued file has been removed.
                Return eEvent.RestartApp
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function ProcessDwnldOver(ByVal BytesRecd() As Byte) As eEvent
        Try


            Dim stDwnldOver As New DwnldOver
            stDwnldOver = DirectCast(Bytes2Struct(BytesRecd, stDwnldOver.GetType()), DwnldOver)
            ' Parse failures are swallowed without logging and, like a false RestartReqd, return
            ' None.
            If stDwnldOver.RestartReqd = True Then
                Return eEvent.RestartApp
            End If
        Catch ex As Exception
        End Try
    End Function

End Module
