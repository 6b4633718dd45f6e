''' <summary>
''' Queues byte records and appends them in batches, at 250 records, every 3 seconds or at Close,
''' rolling over to numbered files past 99 MB.
''' </summary>
Public Class clsWriteBytes

    ''' <summary>
    ''' Current target path; starts as the given file, moves to the newest split at startup and to
    ''' each new split in LargeFileCheck.
    ''' </summary>
    Private m_sRawFile As String = String.Empty ' file to write.
    ''' <summary>
    ''' Base for every split name, so splits are numbered raw_1, raw_2 and never raw_1_2.
    ''' </summary>
    Private m_sOrigFile As String ' orig log file
    Private m_SplitNo As Integer = 0
    ''' <summary>
    ''' Length tracked in memory: read from disk once at startup, then advanced by each batch
    ''' written.
    ''' </summary>
    Private m_FileLen As Long = 0
    ''' <summary>
    ''' Raised while the queue is copied and cleared; Add spins until it drops, and the timer
    ''' handler skips its tick while it is set.
    ''' </summary>
    Private m_bLockUpd As Boolean = False
    Private m_timer As Timers.Timer
    Private m_alBytes As ArrayList
    ''' <summary>
    ''' Guards m_alBytes and serializes the threshold flush, the timer flush and Close, so one batch
    ''' is written at a time.
    ''' </summary>
    Private ReadOnly m_oLock As New Object
    Private m_aSep() As Byte = System.Text.Encoding.ASCII.GetBytes("Xtrem")
    Private m_bUseSep As Boolean = True
    ''' <summary>
    ''' When set, each record is preceded by its length as a 4-byte Int32 from BitConverter.
    ''' </summary>
    Private m_bLenAsHdr As Boolean = False

    Public Sub New(ByVal sRawFile As String, Optional ByVal bUseSep As Boolean = True, Optional ByVal bLenAsHdr As Boolean = False)
        Try
            m_bUseSep = bUseSep
            m_bLenAsHdr = bLenAsHdr
            ' create folder if it does not exist
            Dim sFolder As String
            sFolder = GetFolder(sRawFile)
            ' Folder creation has its own Try, so a failure is logged and construction goes on
            ' with the same path.
            Try
                If Not System.IO.Directory.Exists(sFolder) Then System.IO.Directory.CreateDirectory(sFolder)
            Catch ex As Exception : ErrorLog(ex) : End Try
            m_sRawFile = sRawFile
            m_sOrigFile = sRawFile
            ' Set variables
            SetSplitNo_FileLen()

            ' create AL
            m_alBytes = New ArrayList

            ' timer stuff
            m_timer = New Timers.Timer
            ' Timers.Timer raises Elapsed on a thread-pool thread, so flushes run alongside Add;
            ' m_oLock keeps them apart.
            AddHandler m_timer.Elapsed, AddressOf TriggerWrite2File
            m_timer.Enabled = True
            ' Setting Interval on an enabled timer restarts the count, so the first tick comes 3
            ' seconds after construction.
            m_timer.Interval = 3000

        Catch ex As Exception : ErrorLog(ex) : End Try

    End Sub

    Private Sub SetSplitNo_FileLen()
        Try
            ' Runs only when the original file exists; otherwise writing starts at split 0 with
            ' length 0.
            If System.IO.File.Exists(m_sRawFile) Then
                Dim aList() As String
                Dim sFolderPath As String = GetFolder(m_sRawFile)
                Dim sFileNamePrefix As String = System.IO.Path.GetFileNameWithoutExtension(m_sRawFile)
                Dim sExt As String = System.IO.Path.GetExtension(m_sRawFile)
                ' The wildcard also matches names such as the prefix plus "data", which the filter
                ' drops by keeping only names SplitNoOf accepts.
                aList = System.IO.Directory.GetFiles(sFolderPath, sFileNamePrefix & "*")
                aList = Array.FindAll(aList, Function(s) SplitNoOf(s, sFileNamePrefix, sExt) >= 0)
                If aList.Length > 0 Then
                    If aList.Length = 1 Then    ' there is only 1 file, no splits.
                        m_SplitNo = 0
                        Dim VBfiInfo As System.IO.FileInfo
                        VBfiInfo = My.Computer.FileSystem.GetFileInfo(aList(0))
                        m_FileLen = VBfiInfo.Length
                    ElseIf aList.Length >= 2 Then    ' there are files after a split
                        ' Sorted by split number, not text, so raw_10 follows raw_2. Example:
                        ' raw.bin, raw_2.bin and raw_10.bin sort as 0, 2, 10; writing resumes in
                        ' raw_10.bin and the next rollover is raw_11.bin.
                        Array.Sort(aList, New Comparison(Of String)(Function(a, b) SplitNoOf(a, sFileNamePrefix, sExt).CompareTo(SplitNoOf(b, sFileNamePrefix, sExt))))
                        Dim sLastFile As String = aList(aList.Length - 1)
                        m_SplitNo = SplitNoOf(sLastFile, sFileNamePrefix, sExt)
                        Dim VBfiInfo As System.IO.FileInfo
                        VBfiInfo = My.Computer.FileSystem.GetFileInfo(sLastFile)
                        m_FileLen = VBfiInfo.Length
                        m_sRawFile = sLastFile
                    End If
                End If
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try
    End Sub

    ''' <summary>
    ''' NumberStyles.None rejects signs and spaces, the CStr round trip rejects leading zeros, and
    ''' overflow fails TryParse. With prefix "raw" and ".bin": raw_12.bin gives 12, while
    ''' raw_012.bin and raw_0.bin give -1.
    ''' </summary>
    Friend Shared Function SplitNoOf(ByVal sFile As String, ByVal sPrefix As String, ByVal sExt As String) As Integer
        ' 0 for the original file, n for a split named prefix_n plus extension, -1 otherwise.
        Dim sName As String = System.IO.Path.GetFileName(sFile)
        If String.Equals(sName, sPrefix & sExt, StringComparison.OrdinalIgnoreCase) Then Return 0
        ' The length test rejects an empty number part, as in raw_.bin (8 characters against 3 + 1
        ' + 4).
        If sName.Length <= sPrefix.Length + 1 + sExt.Length OrElse Not sName.StartsWith(sPrefix & "_", StringComparison.OrdinalIgnoreCase) OrElse Not sName.EndsWith(sExt, StringComparison.OrdinalIgnoreCase) Then Return -1
        Dim sNum As String = sName.Substring(sPrefix.Length + 1, sName.Length - sPrefix.Length - 1 - sExt.Length)
        Dim iNo As Integer
        If Integer.TryParse(sNum, System.Globalization.NumberStyles.None, System.Globalization.CultureInfo.InvariantCulture, iNo) AndAlso iNo > 0 AndAlso CStr(iNo) = sNum Then Return iNo
        Return -1
    End Function

    Public Sub Add(ByVal Bytes() As Byte)
        Try
            Do Until Not m_bLockUpd
            Loop
            SyncLock m_oLock
            m_alBytes.Add(Bytes)
            ' At 250 records the batch is written inside the lock with the timer off, so a tick
            ' cannot flush at the same moment; other Add callers wait for the disk write.
            If m_alBytes.Count >= 250 Then
                m_timer.Enabled = False
                m_bLockUpd = True
                Dim alNewBytes As New ArrayList(m_alBytes)
                m_alBytes.Clear()
                m_bLockUpd = False
                Write2File(alNewBytes)
                m_timer.Enabled = True
            End If
            End SyncLock

        Catch ex As Exception
            ' Clears the flag and restarts the timer so that a failed flush does not stop later
            ' timed writes.
            ErrorLog(ex) : m_bLockUpd = False : m_timer.Enabled = True
        End Try
    End Sub

    Public Sub TriggerWrite2File(ByVal sender As Object, ByVal e As System.Timers.ElapsedEventArgs)
        Try
            SyncLock m_oLock
            ' While the flag is up the tick is skipped; the timer stays enabled and tries again
            ' next tick.
            If Not m_bLockUpd Then
                m_timer.Enabled = False
                If m_alBytes.Count > 0 Then
                    m_bLockUpd = True
                    Dim alNewBytes As New ArrayList(m_alBytes)
                    m_alBytes.Clear()
                    m_bLockUpd = False
                    Write2File(alNewBytes)
                End If
                ' Re-enabling and resetting Interval starts the next 3-second wait after the write
                ' has finished.
                m_timer.Enabled = True
                m_timer.Interval = 3000
            End If
            End SyncLock
        Catch ex As Exception : ErrorLog(ex) : m_bLockUpd = False : m_timer.Enabled = True : End Try
    End Sub
    ''' <summary>
    ''' For an owner that is done with the writer: stops the timer and writes the records still
    ''' queued, which would otherwise wait for a tick or be lost when the process ends.
    ''' </summary>
    Public Sub Close()
        Try
            SyncLock m_oLock
            ' The timer is left off, so no timed flush follows Close.
            m_timer.Enabled = False
            If m_alBytes.Count > 0 Then
                Dim alNewBytes As New ArrayList(m_alBytes)
                m_alBytes.Clear()
                Write2File(alNewBytes)
            End If
            End SyncLock
        Catch ex As Exception : ErrorLog(ex) : End Try
    End Sub
    Private Sub Write2File(ByVal al As ArrayList)
        Try
            ' Rollover is checked before writing, so a file can pass 99 MB by up to one batch
            ' before writing moves on.
            LargeFileCheck()
            'Collect total length required
            Dim i As Integer = 0
            Dim iLen As Integer = 0
            For i = 0 To al.Count - 1
                iLen += CType(al(i), Byte()).Length
            Next
            ' Example: records of 10 and 3 bytes with separator and length header need 13 + 2 × 5
            ' + 2 × 4 = 31 bytes.
            If m_bUseSep Then iLen += al.Count * m_aSep.Length
            If m_bLenAsHdr Then iLen += al.Count * 4
            ' One buffer per batch, so the batch goes out in a single Write2Bin call; the total
            ' must fit an Integer.
            Dim aAllBytes(iLen - 1) As Byte
            Dim index As Integer = 0
            ' Copy over each byte()
            For Each aBytes() As Byte In al
                ' Write out length 
                If m_bLenAsHdr Then
                    ' Record layout: optional 4-byte length, then the payload, then the optional
                    ' separator.
                    Array.Copy(BitConverter.GetBytes(aBytes.Length), 0, aAllBytes, index, 4)
                    index += 4
                End If


                Array.Copy(aBytes, 0, aAllBytes, index, aBytes.Length)
                index += aBytes.Length
                If m_bUseSep Then
                    Array.Copy(m_aSep, 0, aAllBytes, index, m_aSep.Length)
                    index += m_aSep.Length
                End If
            Next
            Dim fsz As New clsFileIO
            ' Advanced before the write, so the next LargeFileCheck sees the size including this
            ' batch.
            m_FileLen += aAllBytes.Length
            fsz.Write2Bin(m_sRawFile, aAllBytes, False)
            fsz = Nothing
        Catch ex As Exception : ErrorLog(ex) : End Try
    End Sub
    Private Function GetFolder(ByVal sFile As String) As String

        Try
            ' Splits at the last backslash only; a path with none resolves to the application
            ' startup folder.
            If sFile.Contains("\") Then
                Dim iIndex As Integer = sFile.LastIndexOf("\")
                Return sFile.Substring(0, iIndex)
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try

        Return System.Windows.Forms.Application.StartupPath

    End Function
    Private Sub LargeFileCheck()
        Try
            ' 99 × 1024 × 1024 = 103,809,024 bytes; the product fits an Integer.
            If m_FileLen > 99 * 1024 * 1024 Then ' >99Mb
                m_SplitNo += 1
                m_FileLen = 0
                Dim iDot As Integer = m_sOrigFile.Length - System.IO.Path.GetExtension(m_sOrigFile).Length
                ' Example: with C:\logs\raw.bin at split 0 the next file is C:\logs\raw_1.bin;
                ' with no extension the suffix goes at the end.
                m_sRawFile = (m_sOrigFile.Substring(0, iDot)) & "_" & CStr(m_SplitNo) & m_sOrigFile.Substring(iDot)
            End If
        Catch ex As Exception : ErrorLog(ex) : End Try

    End Sub


End Class
