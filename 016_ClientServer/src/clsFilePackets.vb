Option Explicit On
Option Strict On

Imports System.IO
Imports System.Net.Sockets
Imports System.Threading
Imports ClassLibrary

''' <summary>
''' Collects numbered chunks of incoming files, keyed by file name. Once a file's chunks are ready,
''' it rebuilds the bytes and writes the file into the program's startup folder.
''' </summary>
Public Class clsFilePackets

    ''' <summary>
    ''' Holds one file's chunks. al keeps each received FileData in arrival order. sl maps each
    ''' sequence number to its chunk bytes, sorted by key, so a repeated sequence number is found by
    ''' key lookup.
    ''' </summary>
    Private Structure stFilePacket : Dim al As ArrayList : Dim sl As SortedList : End Structure
    ''' <summary>
    ''' Raised by WriteFile when no gap-free byte sequence can be assembled, or when writing the
    ''' file throws.
    ''' </summary>
    Public Event DownloadFailure(ByVal socClient As Socket, ByVal sFile As String)

    ''' <summary>
    ''' Maps file name to its stFilePacket. Every method that reads or changes it holds SyncLock on
    ''' it.
    ''' </summary>
    Private m_ht As New Hashtable
    Private m_bInProcess As Boolean
    ''' <summary>
    ''' Packets that arrive while earlier ones are still waiting are appended here. ProcessQueue
    ''' takes them out oldest first.
    ''' </summary>
    Private m_alQueue As ArrayList
    ''' <summary>
    ''' Running total of NoOfBytes for the chunks currently held. It rises once per newly stored
    ''' chunk and falls in Clear by every chunk of the removed file.
    ''' </summary>
    Private m_iBytesRecd As Integer = 0

    Public ReadOnly Property BytesRecd() As Integer
        Get
            Return m_iBytesRecd
        End Get
    End Property

    Public Sub New()
        m_ht = New Hashtable
        m_alQueue = New ArrayList
    End Sub

    ''' <summary>
    ''' An empty queue means the packet is stored at once; otherwise it waits behind earlier
    ''' packets. Monitor is reentrant, so the nested ProcessQueue call on this thread can take the
    ''' same lock again. Returns True after handing off, or the default False if an exception is
    ''' caught.
    ''' </summary>
    Public Function Add(ByVal stFileData As mdlCustom.FileData) As Boolean
        Try
            Monitor.Enter(m_alQueue)
            If m_alQueue.Count = 0 Then
                ProcessFilePkt(stFileData)
            Else
                m_alQueue.Add(stFileData)
            End If
            Monitor.Exit(m_alQueue)
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            m_bInProcess = False
        End Try
    End Function

    ''' <summary>
    ''' Stores a chunk under its file name. A chunk whose SeqNo is already present is ignored, so a
    ''' resent chunk neither duplicates bytes nor raises BytesRecd. Example: chunks 0, 1, 1 leave
    ''' keys 0 and 1 and add NoOfBytes twice.
    ''' </summary>
    Private Sub ProcessFilePkt(ByVal stFileData As mdlCustom.FileData)
        Try
            Dim stFP As stFilePacket
            SyncLock m_ht
                If m_ht.Contains(stFileData.FileName) Then
                    stFP = CType(m_ht(stFileData.FileName), stFilePacket)
                    If Not stFP.sl.ContainsKey(stFileData.SeqNo) Then
                        stFP.al.Add(stFileData)
                        stFP.sl.Add(stFileData.SeqNo, stFileData.FileContent)
                        m_iBytesRecd += stFileData.NoOfBytes
                    End If
                    ' stFilePacket is a Structure, so the copy read from the hashtable is written
                    ' back; the two lists inside it are shared references.
                    m_ht(stFileData.FileName) = stFP
                Else
                    stFP = New stFilePacket
                    stFP.al = New ArrayList
                    stFP.sl = New SortedList
                    stFP.al.Add(stFileData)
                    stFP.sl.Add(stFileData.SeqNo, stFileData.FileContent)
                    m_ht.Add(stFileData.FileName, stFP)
                    m_iBytesRecd += stFileData.NoOfBytes
                End If
            End SyncLock
            ' After each store, one queued packet is processed. That call returns here, so the
            ' queue drains by recursion.
            ProcessQueue()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub ProcessQueue()
        Try
            If m_alQueue.Count > 0 Then
                Monitor.Enter(m_alQueue)
                ' The oldest packet is taken and removed under the queue lock, then processed
                ' after the lock is released.
                Dim stFileData As mdlCustom.FileData = CType(m_alQueue(0), mdlCustom.FileData)
                m_alQueue.RemoveAt(0)
                Monitor.Exit(m_alQueue)
                ProcessFilePkt(stFileData)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the file and writes it, keeping any earlier copy as name_old until the write is
    ''' known to succeed. The Finally block always drops the file's chunks. Returns True only when
    ''' WriteAllBytes completed.
    ''' </summary>
    Public Function WriteFile(ByVal socClient As Socket, ByVal stFileData As mdlCustom.FileData) As Boolean
        Try
            Dim aSeq() As String = New String() {}
            Dim aBytes() As Byte = GetAllBytes(stFileData.FileName, aSeq)
            ' An empty result means the file is unknown or its sequence numbers have a gap. ReDim
            ' Preserve below also pads with zero bytes when fewer than FileSize bytes arrived.
            If aBytes.Length > 0 Then
                'some times more filler data than required gets received, 
                'ensure size of file bytes is equal to file data size.
                ReDim Preserve aBytes(0 To stFileData.FileSize - 1)
                Dim strFile As String = Application.StartupPath & "\" & stFileData.FileName
                ' A name such as "..\x" whose full path leaves the startup folder is rejected
                ' before any file is renamed or deleted.
                If Not IsInStartupFolder(strFile) Then
                    Throw New IOException("File name resolves outside the program folder: " & stFileData.FileName)
                End If
                ' The backup name is given without a folder because RenameFile takes only a new
                ' name and keeps the file in its current folder.
                Dim strOldFile As String = stFileData.FileName & "_old"
                If File.Exists(Application.StartupPath & "\" & strOldFile) Then
                    File.Delete(Application.StartupPath & "\" & strOldFile)
                End If
                If File.Exists(strFile) Then
                    My.Computer.FileSystem.RenameFile(strFile, strOldFile)
                End If
                Try
                    File.WriteAllBytes(strFile, aBytes)
                    WriteFile = True
                Catch err As Exception
                    ' On failure, the partial file is removed and the backup is renamed back to
                    ' the original name.
                    ErrorLog(err)
                    RaiseEvent DownloadFailure(socClient, stFileData.FileName)
                    If File.Exists(strFile) Then File.Delete(strFile)
                    My.Computer.FileSystem.RenameFile(Application.StartupPath & "\" & strOldFile, stFileData.FileName)
                End Try
                ' Reached after a successful write, when the backup is no longer needed.
                If File.Exists(Application.StartupPath & "\" & strOldFile) Then
                    File.Delete(Application.StartupPath & "\" & strOldFile)
                End If
            Else
                RaiseEvent DownloadFailure(socClient, stFileData.FileName)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        Finally
            Clear(stFileData.FileName)
        End Try
    End Function

    Private Function IsInStartupFolder(ByVal sPath As String) As Boolean
        ' The base path ends with exactly one separator, so a sibling folder whose name merely
        ' starts with the same text does not match. The comparison ignores case.
        Dim sBase As String = Path.GetFullPath(Application.StartupPath).TrimEnd(Path.DirectorySeparatorChar) & Path.DirectorySeparatorChar
        Return Path.GetFullPath(sPath).StartsWith(sBase, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Joins the chunks in key order. The i-th key must equal i, so sequence numbers must run 0, 1,
    ''' 2 and so on. Example: keys 0, 1, 3 fail at i = 2 and an empty array is returned. aSeq
    ''' receives one "index, key, length" line per chunk. al and sl always gain entries together, so
    ''' al.Count bounds sl's indexes.
    ''' </summary>
    Public Function GetAllBytes(ByVal sFile As String, ByRef aSeq() As String) As Byte()
        Dim abRet(-1) As Byte
        Try
            Dim stFP As stFilePacket
            SyncLock m_ht
            If m_ht.Contains(sFile) Then
                stFP = CType(m_ht(sFile), stFilePacket)
                If Not stFP.sl Is Nothing AndAlso stFP.sl.Count > 0 Then
                    ReDim aSeq(0 To stFP.al.Count - 1)
                    Dim i As Integer
                    For i = 0 To stFP.al.Count - 1
                        If i <> Conv2Int(stFP.sl.GetKey(i)) Then
                            Return New Byte() {}
                        End If
                        Dim aBytes() As Byte = CType(stFP.sl.GetByIndex(i), Byte())
                        abRet = AddUp(abRet, aBytes)
                        aSeq(i) = i & ", " & stFP.sl.GetKey(i).ToString & ", " & aBytes.Length
                    Next
                End If
            End If
            End SyncLock
        Catch ex As Exception
            ErrorLog(ex)
            m_bInProcess = False
        End Try
        Return abRet
    End Function

    ''' <summary>
    ''' Subtracts each stored chunk's NoOfBytes from BytesRecd and removes the entry. An unknown
    ''' name changes nothing and still returns True.
    ''' </summary>
    Public Function Clear(ByVal sFile As String) As Boolean
        Try
            SyncLock m_ht
                If m_ht.Contains(sFile) Then
                    Dim stFP As stFilePacket = CType(m_ht(sFile), stFilePacket)
                    For Each o As Object In stFP.al
                        m_iBytesRecd -= CType(o, mdlCustom.FileData).NoOfBytes
                    Next
                    m_ht.Remove(sFile)
                End If
            End SyncLock
            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Private Sub WriteSeq2File(ByVal sFile As String, ByVal aSeq() As String)
        Try
            Dim strFile As String = String.Join(vbCrLf, aSeq)
            Dim objFileIO As New clsFileIO
            objFileIO.WriteToFile(Application.StartupPath & "\" & "Seq-" & sFile & ".txt", strFile, True)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


#Region "no longer used"
    Private Function Looop() As Boolean
        Try
            Dim i As Integer = 0
            ' Spins while m_bInProcess is set, returning False after 100000 passes and True once
            ' the flag clears.
            While m_bInProcess
                i += 1
                If i > 100000 Then Return False
            End While
            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
#End Region

End Class
