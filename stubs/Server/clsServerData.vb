' Part of the stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had):
' its data, held in the files of the data folder (see data/README.txt there). Every change is written
' back at once. Sessions run on socket threads, so every member locks.
Imports xCommonStruct.Custom

Public Class clsServerData
    Private ReadOnly m_sDir As String
    Private ReadOnly m_oLock As New Object
    Private m_tUsers As clsTextTable
    Private m_tMachines As clsTextTable
    Private m_tBranches As clsTextTable
    Private m_tScrips As clsTextTable
    Private m_tCaptions As clsTextTable

    Public ReadOnly Property DataDir As String
        Get
            Return m_sDir
        End Get
    End Property

    Public Sub New(ByVal sDir As String)
        m_sDir = sDir
        m_tUsers = New clsTextTable(Path.Combine(sDir, "users.txt"))
        m_tMachines = New clsTextTable(Path.Combine(sDir, "machines.txt"))
        m_tBranches = New clsTextTable(Path.Combine(sDir, "branches.txt"))
        m_tScrips = New clsTextTable(Path.Combine(sDir, "scrips.txt"))
        m_tCaptions = New clsTextTable(Path.Combine(sDir, "menucaptions.txt"))
    End Sub

    ''' <summary>A copy of the user's row, or Nothing for an unknown login.</summary>
    Public Function GetUser(ByVal sLoginID As String) As Dictionary(Of String, String)
        SyncLock m_oLock
            Dim oRow As Dictionary(Of String, String) = m_tUsers.Find("LoginID", sLoginID)
            If oRow Is Nothing Then Return Nothing
            Return New Dictionary(Of String, String)(oRow, StringComparer.OrdinalIgnoreCase)
        End SyncLock
    End Function

    ''' <summary>The segments column (ExchSegment names) as the bit set Seg4Viewing: bit n for segment n.</summary>
    Public Shared Function SegmentBits(ByVal sSegments As String) As Long
        Dim lBits As Long = 0
        For Each sSeg As String In sSegments.Split(","c)
            Dim oSeg As ExchSegment
            If [Enum].TryParse(sSeg.Trim, True, oSeg) AndAlso CInt(oSeg) < 63 Then lBits = lBits Or (1L << CInt(oSeg))
        Next
        Return lBits
    End Function

    ''' <summary>Whether the machine (MachineID, HDD serial and MAC all the same) is one the login has bound.</summary>
    Public Function IsBound(ByVal sLoginID As String, ByVal sMachineID As String, ByVal sHDD As String, ByVal sMAC As String) As Boolean
        SyncLock m_oLock
            For Each oRow As Dictionary(Of String, String) In m_tMachines.Rows
                If String.Compare(oRow("LoginID"), sLoginID.Trim, True) = 0 AndAlso oRow("MachineID") = sMachineID.Trim _
                    AndAlso oRow("HDDSrNo") = sHDD.Trim AndAlso oRow("MACAddress") = sMAC.Trim Then Return True
            Next
            Return False
        End SyncLock
    End Function

    Public Sub BindMachine(ByVal sLoginID As String, ByVal sMachineID As String, ByVal sHDD As String, ByVal sMAC As String)
        SyncLock m_oLock
            If IsBound(sLoginID, sMachineID, sHDD, sMAC) Then Exit Sub
            m_tMachines.AddRow(sLoginID.Trim, sMachineID.Trim, sHDD.Trim, sMAC.Trim, Now.ToString("yyyy-MM-dd HH:mm:ss"))
            m_tMachines.Save()
        End SyncLock
    End Sub

    ''' <summary>Sets one column of the user's row and writes the users file.</summary>
    Public Sub SetUserValue(ByVal sLoginID As String, ByVal sColumn As String, ByVal sValue As String)
        SyncLock m_oLock
            Dim oRow As Dictionary(Of String, String) = m_tUsers.Find("LoginID", sLoginID)
            If oRow Is Nothing Then Exit Sub
            oRow(sColumn) = sValue
            m_tUsers.Save()
        End SyncLock
    End Sub

    ''' <summary>Checks the old password hash and stores the new one; returns "" or the reason it was refused.</summary>
    Public Function ChangePassword(ByVal sLoginID As String, ByVal sOldHash As String, ByVal sNewHash As String) As String
        SyncLock m_oLock
            Dim oRow As Dictionary(Of String, String) = m_tUsers.Find("LoginID", sLoginID)
            If oRow Is Nothing Then Return "Invalid login id " & sLoginID
            If String.Compare(oRow("PasswordHash"), sOldHash.Trim, True) <> 0 Then Return "Old password is wrong"
            If String.Compare(sOldHash.Trim, sNewHash.Trim, True) = 0 Then Return "New password cannot be the same as the old one"
            oRow("PasswordHash") = sNewHash.Trim.ToLower
            oRow("MustChangePwd") = "0"
            m_tUsers.Save()
            Return ""
        End SyncLock
    End Function

    ''' <summary>The branches the user sees: all for head office, else the user's own.</summary>
    Public Function GetBranches(ByVal oUser As Dictionary(Of String, String)) As DataTable
        Dim dt As New DataTable("BranchInfo")
        For Each sCol As String In New String() {"BranchCode", "BranchName", "Region", "City"}
            dt.Columns.Add(sCol, GetType(String))
        Next
        SyncLock m_oLock
            For Each oRow As Dictionary(Of String, String) In m_tBranches.Rows
                If oUser("IsHO") = "1" OrElse String.Compare(oRow("BranchCode"), oUser("BranchID"), True) = 0 Then
                    dt.Rows.Add(oRow("BranchCode"), oRow("BranchName"), oRow("Region"), oRow("City"))
                End If
            Next
        End SyncLock
        Return dt
    End Function

    ''' <summary>The scrips of the permitted segments changed after lFromDate (seconds since 1980).</summary>
    Public Function GetScripsSince(ByVal lSegBits As Long, ByVal lFromDate As Long) As DataTable
        Dim dt As New DataTable("ScripMaster")
        dt.Columns.Add("Segment", GetType(Integer))
        dt.Columns.Add("SegmentName", GetType(String))
        dt.Columns.Add("Token", GetType(Integer))
        dt.Columns.Add("Symbol", GetType(String))
        dt.Columns.Add("Series", GetType(String))
        dt.Columns.Add("Expiry", GetType(String))
        dt.Columns.Add("Strike", GetType(Double))
        dt.Columns.Add("OptionType", GetType(String))
        dt.Columns.Add("LotSize", GetType(Integer))
        dt.Columns.Add("UpdateDt", GetType(Long))
        SyncLock m_oLock
            For Each oRow As Dictionary(Of String, String) In m_tScrips.Rows
                Dim lSeg As Long = SegmentBits(oRow("Segment"))
                Dim lUpd As Long = ClassLibrary.mdlCommon.D2N(Date.Parse(oRow("Updated"), Globalization.CultureInfo.InvariantCulture))
                If (lSeg And lSegBits) = 0 OrElse lUpd <= lFromDate Then Continue For
                Dim oSeg As ExchSegment = CType([Enum].Parse(GetType(ExchSegment), oRow("Segment"), True), ExchSegment)
                dt.Rows.Add(CInt(oSeg), oSeg.ToString, CInt(oRow("Token")), oRow("Symbol"), oRow("Series"), oRow("Expiry"),
                            Val(oRow("Strike")), oRow("OptionType"), CInt(Val(oRow("LotSize"))), lUpd)
            Next
        End SyncLock
        Return dt
    End Function

    ''' <summary>The menu captions for the login: its own rows, and the rows for every login (*) it has none of.</summary>
    Public Function GetMenuCaptions(ByVal sLoginID As String) As DataTable
        Dim dt As New DataTable("MenuNames")
        dt.Columns.Add("MenuName", GetType(String))
        dt.Columns.Add("Caption", GetType(String))
        dt.PrimaryKey = New DataColumn() {dt.Columns("MenuName")}
        SyncLock m_oLock
            For Each sWho As String In New String() {sLoginID.Trim, "*"}
                For Each oRow As Dictionary(Of String, String) In m_tCaptions.Rows
                    If String.Compare(oRow("LoginID"), sWho, True) = 0 AndAlso dt.Rows.Find(oRow("MenuName")) Is Nothing Then
                        dt.Rows.Add(oRow("MenuName"), oRow("Caption"))
                    End If
                Next
            Next
        End SyncLock
        dt.PrimaryKey = Nothing
        Return dt
    End Function

    ''' <summary>The report files (data\reports\*.txt) that answer a request code, read afresh each time.</summary>
    Public Function GetReports(ByVal iCode As MessageCodes) As List(Of clsReportFile)
        Dim lstFiles As New List(Of clsReportFile)
        Dim sDir As String = Path.Combine(m_sDir, "reports")
        If Not Directory.Exists(sDir) Then Return lstFiles
        SyncLock m_oLock
            For Each sFile As String In Directory.GetFiles(sDir, "*.txt")
                Dim oFile As New clsReportFile(sFile)
                If oFile.RequestCodes.Contains(CInt(iCode)) Then lstFiles.Add(oFile)
            Next
        End SyncLock
        Return lstFiles
    End Function
End Class
