''' <summary>
''' Buffers text log lines in a StringBuilder and writes them to a file in batches, when 250
''' messages have been added or when a 3-second timer ticks. At construction it resumes the
''' highest-numbered existing split, found with clsWriteBytes.SplitNoOf. Before each write it rolls
''' over to name_n.ext once the tracked length passes 99 MB. SoftAdd holds text that the next Add
''' puts in front of its message, and FileHdr is written first into any file that does not yet
''' exist. A buffer lock guards the builder swap, and a write lock serializes file writes from the
''' timer and from Add.
''' </summary>
Public Class clsWriteLog

    Private m_sLogFile As String = String.Empty
    Private m_sOrigLogFileName As String ' orig log file
    Private m_SplitNo As Integer = 0
    Private m_FileLen As Long = 0
    Private m_sbLogMsgs As Text.StringBuilder
    Private m_iMsgs As Integer
    Private m_bLockUpd As Boolean = False
    Private m_timer As Timers.Timer
    Private m_sSoftLogMsg As String = String.Empty
    Private m_sFileHdr As String = String.Empty
    Private ReadOnly m_oBufLock As New Object
    Private ReadOnly m_oWriteLock As New Object

''' <summary>
''' Current target, which changes when resuming a split at startup and at each rollover.
''' </summary>
Public ReadOnly Property FileName() As String
    Get
        Return m_sLogFile
    End Get
End Property
''' <summary>
''' Character count tracked in memory, not re-read from disk after startup.
''' </summary>
Public ReadOnly Property FileLen() As Long
    Get
        Return m_FileLen
    End Get
End Property
''' <summary>
''' Takes effect only for files created after it is set; a file already on disk gets no header,
''' while each rollover file does.
''' </summary>
Public Property FileHdr() As String
    Get
        Return m_sFileHdr
    End Get
    Set(ByVal value As String)
        m_sFileHdr = value
    End Set
End Property
''' <summary>
''' A failure creating the folder falls to the outer Catch, so the buffer and timer are not created.
''' </summary>
Public Sub New(ByVal sLogFile As String)


    Try
        ' create folder if it does not exist
        Dim sFolder As String
        sFolder = GetFolder(sLogFile)
        If Not System.IO.Directory.Exists(sFolder) Then System.IO.Directory.CreateDirectory(sFolder)
        m_sLogFile = sLogFile
        m_sOrigLogFileName = sLogFile
        ' Set variables
        SetSplitNo_FileLen()

        ' create sb
        m_sbLogMsgs = New Text.StringBuilder

        ' timer stuff
        m_timer = New Timers.Timer
        AddHandler m_timer.Elapsed, AddressOf TriggerWrite2File
        m_timer.Enabled = True
        m_timer.Interval = 3000
    Catch ex As Exception : ErrorLog(ex) : End Try

End Sub

''' <summary>
''' Same resume logic as clsWriteBytes: only names SplitNoOf accepts are kept, sorted by number, and
''' writing continues in the highest split with its current length.
''' </summary>
Private Sub SetSplitNo_FileLen()
    Try
        If System.IO.File.Exists(m_sLogFile) Then
            Dim aList() As String
            Dim sFolderPath As String = GetFolder(m_sLogFile)
            Dim sFileNamePrefix As String = System.IO.Path.GetFileNameWithoutExtension(m_sLogFile)
            Dim sExt As String = System.IO.Path.GetExtension(m_sLogFile)
            aList = System.IO.Directory.GetFiles(sFolderPath, sFileNamePrefix & "*")
            aList = Array.FindAll(aList, Function(s) clsWriteBytes.SplitNoOf(s, sFileNamePrefix, sExt) >= 0)
            If aList.Length > 0 Then
                If aList.Length = 1 Then    ' there is only 1 file, no splits.
                    m_SplitNo = 0
                    Dim VBfiInfo As System.IO.FileInfo
                    VBfiInfo = My.Computer.FileSystem.GetFileInfo(aList(0))
                    m_FileLen = VBfiInfo.Length
                ElseIf aList.Length >= 2 Then    ' there are files after a split
                    Array.Sort(aList, New Comparison(Of String)(Function(a, b) clsWriteBytes.SplitNoOf(a, sFileNamePrefix, sExt).CompareTo(clsWriteBytes.SplitNoOf(b, sFileNamePrefix, sExt))))
                    Dim sLastFile As String = aList(aList.Length - 1)
                    m_SplitNo = clsWriteBytes.SplitNoOf(sLastFile, sFileNamePrefix, sExt)
                    Dim VBfiInfo As System.IO.FileInfo
                    VBfiInfo = My.Computer.FileSystem.GetFileInfo(sLastFile)
                    m_FileLen = VBfiInfo.Length
                    m_sLogFile = sLastFile
                End If
            End If
        End If
    Catch ex As Exception : ErrorLog(ex) : End Try
End Sub

    Public Sub Add(ByVal sLogMsg As String)
        Try
            Do Until Not m_bLockUpd
            Loop
            SyncLock m_oBufLock
            ' SoftAdd always ends its text with CrLf, so any pending soft text passes this test.
            ' Example: SoftAdd("Step 1") then Add("done") buffers "Step 1", CrLf, "done", CrLf.
            If m_sSoftLogMsg.Contains(vbCrLf) Then sLogMsg = m_sSoftLogMsg & sLogMsg
            m_sSoftLogMsg = String.Empty
            m_sbLogMsgs.AppendLine(sLogMsg)
            m_iMsgs += 1
            End SyncLock
            ' The flush reuses the timer handler with Nothing for its event arguments, so it takes
            ' the same write lock as a tick.
            If m_iMsgs >= 250 Then
                m_iMsgs = 0
                TriggerWrite2File(Me, Nothing)
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try
    End Sub
    Public Sub SoftAdd(ByVal sLogMsg As String)
        ' adds to msg and does not terminate it with crlf.
        ' Next call to Add() will append the msg to the soft-msg.
        Try
            m_sSoftLogMsg &= sLogMsg & vbCrLf
        Catch ex As Exception : ErrorLog(ex) : End Try
    End Sub

    Public Sub TriggerWrite2File(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Try
            If Not m_bLockUpd Then
                m_timer.Enabled = False
                ' The write lock is held across the disk write, but the buffer lock is released
                ' first, so Add can keep appending to the fresh builder during the write.
                SyncLock m_oWriteLock
                Dim sNewLogMsgs As String = String.Empty
                SyncLock m_oBufLock
                If m_sbLogMsgs.Length > 0 Then
                    m_iMsgs = 0
                    m_bLockUpd = True
                    sNewLogMsgs = m_sbLogMsgs.ToString
                    ' A fresh builder replaces the old one, so the taken string is the only copy
                    ' of these messages.
                    m_sbLogMsgs = New Text.StringBuilder
                    m_bLockUpd = False
                End If
                End SyncLock
                If sNewLogMsgs.Length > 0 Then Write2File(sNewLogMsgs)
                End SyncLock
                m_timer.Enabled = True
                ' Resetting Interval makes the next tick come 3 seconds after this write.
                m_timer.Interval = 3000

            End If
        Catch ex As Exception
            ErrorLog(ex) : m_bLockUpd = False : m_timer.Enabled = True
        End Try
    End Sub
        Private Sub Write2File(ByVal sLogMsgs As String)
            Try
                LargeFileCheck()
                Dim flog As New clsFileIO
                ' The header goes only into a file that does not exist yet, which includes every
                ' new split file.
                If Not System.IO.File.Exists(m_sLogFile) AndAlso m_sFileHdr <> "" Then
                    flog.WriteToFile(m_sLogFile, m_sFileHdr & vbCrLf, False)
                    m_FileLen += m_sFileHdr.Length
                End If
                flog.WriteToFile(m_sLogFile, sLogMsgs, False)
                m_FileLen += sLogMsgs.Length
                flog = Nothing
            Catch ex As Exception : ErrorLog(ex) : End Try
        End Sub
    Private Function GetFolder(ByVal sFile As String) As String

        Try
            If sFile.Contains("\") Then
                Dim iIndex As Integer = sFile.LastIndexOf("\")
                Return sFile.Substring(0, iIndex)
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try

        Return System.Windows.Forms.Application.StartupPath

    End Function
    Private Sub LargeFileCheck()
        Try
            ' 99 × 1024 × 1024 = 103,809,024; it is compared with the character counts added in
            ' Write2File.
            If m_FileLen > 99 * 1024 * 1024 Then ' >99Mb
                m_SplitNo += 1
                m_FileLen = 0
                Dim iDot As Integer = m_sOrigLogFileName.Length - System.IO.Path.GetExtension(m_sOrigLogFileName).Length
                ' Example: C:\logs\app.log at split 1 becomes C:\logs\app_1.log, built from the
                ' original name each time.
                m_sLogFile = (m_sOrigLogFileName.Substring(0, iDot)) & "_" & CStr(m_SplitNo) & m_sOrigLogFileName.Substring(iDot)
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try

    End Sub

End Class
