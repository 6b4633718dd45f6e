' Stand-in for the limit server's database (028_xLimitStation's server cannot be had): the logins,
' clients with their morning limits, client bank accounts and the limit requests, kept in the
' pipe-separated files of the data folder. Requests are written back to requests.txt on every change.
Imports ClassLibrary.mdlCommon

Public Class clsLimitData
    Private m_sDataDir As String
    Private m_htUsers As New Hashtable      ' login id -> fields of users.txt
    Private m_alClients As New ArrayList    ' fields of clients.txt
    Private m_alBanks As New ArrayList      ' fields of banks.txt
    Private m_alRequests As New ArrayList   ' ReqLimitData, in docket order

    Public Sub New(ByVal sDataDir As String)
        m_sDataDir = sDataDir
        For Each f As String() In ReadRows("users.txt")
            m_htUsers(f(0)) = f
        Next
        m_alClients.AddRange(ReadRows("clients.txt"))
        m_alBanks.AddRange(ReadRows("banks.txt"))
        For Each f As String() In ReadRows("requests.txt")
            m_alRequests.Add(RowToReq(f))
        Next
    End Sub

    Private Function ReadRows(ByVal sFile As String) As ArrayList
        Dim al As New ArrayList
        Dim sPath As String = Path.Combine(m_sDataDir, sFile)
        If Not File.Exists(sPath) Then Return al
        For Each sLine As String In File.ReadAllLines(sPath)
            If sLine.Trim = "" OrElse sLine.StartsWith("#") Then Continue For
            al.Add(sLine.Split("|"c))
        Next
        Return al
    End Function

    ''' <summary>Nothing when the login is unknown.</summary>
    Public Function GetUser(ByVal sLoginID As String) As String()
        Return CType(m_htUsers(sLoginID.Trim), String())
    End Function

    Public Function IsHO(ByVal sLoginID As String) As Boolean
        Dim f As String() = GetUser(sLoginID)
        Return f IsNot Nothing AndAlso f(4).Trim.ToUpper = "HO"
    End Function

    ''' <summary>A head-office login sees every client; a branch login the clients of its branch.</summary>
    Public Function CanSee(ByVal sLoginID As String, ByVal sClientCode As String) As Boolean
        If IsHO(sLoginID) Then Return True
        Dim fUser As String() = GetUser(sLoginID)
        Dim fClient As String() = GetClient(sClientCode)
        Return fUser IsNot Nothing AndAlso fClient IsNot Nothing AndAlso fUser(3) = fClient(2)
    End Function

    Public Function GetClient(ByVal sClientCode As String) As String()
        For Each f As String() In m_alClients
            If f(0) = sClientCode.Trim Then Return f
        Next
        Return Nothing
    End Function

    ''' <summary>The morning limits of the clients this login sees, 100 to a packet.</summary>
    Public Function GetInitLimits(ByVal sLoginID As String) As ArrayList
        Dim alPkts As New ArrayList
        Dim stPkt As InitLimits = NewInitLimits()
        Dim iCount As Integer = 0
        For Each f As String() In m_alClients
            If Not CanSee(sLoginID, f(0)) Then Continue For
            Dim st As New InitLimitData
            st.ClientCode = f(0) : st.ClientName = f(1) : st.BranchCode = f(2) : st.BranchName = f(3)
            st.GroupID = f(4) : st.ClientGRP = f(5) : st.ClientCategory = f(6) : st.LimitClosed = f(7)
            st.ExptAndViolation = ""
            st.InitLimit.DepositCash = Conv2Sng(f(8)) : st.InitLimit.DepositFno = Conv2Sng(f(9))
            st.InitLimit.MarginCash = Conv2Sng(f(10)) : st.InitLimit.MarginFno = Conv2Sng(f(11))
            st.InitLimit.M2MLimitCash = Conv2Sng(f(12)) : st.InitLimit.M2MlimitFno = Conv2Sng(f(13))
            st.Ledger = Conv2Sng(f(14)) : st.Holding = Conv2Sng(f(15))
            stPkt.Data(iCount) = st
            iCount += 1
            stPkt.PktCount = iCount
            If iCount = InitLimits.cNoOfRecs Then
                alPkts.Add(stPkt) : stPkt = NewInitLimits() : iCount = 0
            End If
        Next
        If iCount > 0 OrElse alPkts.Count = 0 Then alPkts.Add(stPkt)
        Return alPkts
    End Function

    Private Function NewInitLimits() As InitLimits
        Dim st As New InitLimits
        ReDim st.Data(InitLimits.cNoOfRecs - 1)
        Return st
    End Function

    ''' <summary>Today's requests of the clients this login sees, 15 to a packet.</summary>
    Public Function GetDayLimits(ByVal sLoginID As String) As ArrayList
        Dim alPkts As New ArrayList
        Dim stPkt As RequestedLimits = NewRequestedLimits()
        Dim iCount As Integer = 0
        SyncLock m_alRequests
            For Each st As ReqLimitData In m_alRequests
                If N2D(st.iReqDateTime).Date <> Today OrElse Not CanSee(sLoginID, st.ClientCode) Then Continue For
                stPkt.Data(iCount) = st
                iCount += 1
                stPkt.PktCount = iCount
                If iCount = RequestedLimits.cNoOfRecs Then
                    alPkts.Add(stPkt) : stPkt = NewRequestedLimits() : iCount = 0
                End If
            Next
        End SyncLock
        If iCount > 0 Then alPkts.Add(stPkt)
        Return alPkts
    End Function

    Private Function NewRequestedLimits() As RequestedLimits
        Dim st As New RequestedLimits
        ReDim st.Data(RequestedLimits.cNoOfRecs - 1)
        Return st
    End Function

    ''' <summary>
    ''' The login's own cap and what it has approved itself today (requests it both raised and
    ''' approved), the figures the station weighs a direct approval against.
    ''' </summary>
    Public Function GetLoginIDWiseLimitAmt(ByVal sLoginID As String) As LoginIdWiseLimitAmt
        Dim st As New LoginIdWiseLimitAmt
        ReDim st.Data(LoginIdWiseLimitAmt.cNoOfRecs - 1)
        Dim f As String() = GetUser(sLoginID)
        If f Is Nothing Then Return st
        Dim sngApproved As Single = 0
        SyncLock m_alRequests
            For Each r As ReqLimitData In m_alRequests
                If r.Status = eStatus.Approved AndAlso r.RequestedBy = f(0) AndAlso r.ApprovedBy = f(0) AndAlso N2D(r.iAppDateTime).Date = Today Then
                    sngApproved += GetAmount(r.ReqLimit, r.Segment)
                End If
            Next
        End SyncLock
        st.Data(0).LoginId = f(0)
        st.Data(0).LimitAmt = Conv2Sng(f(5))
        st.Data(0).DayLimitAppAmt = sngApproved
        st.Data(0).UpdatationTime = D2N(Now)
        st.PktCount = 1
        Return st
    End Function

    ''' <summary>The bank accounts of a client; Data is empty when it has none.</summary>
    Public Function GetBanks(ByVal sClientCode As String, ByRef iCount As Integer) As ClientBankInfoRes
        Dim st As New ClientBankInfoRes
        ReDim st.Data(ClientBankInfoRes.cNoOfRecs - 1)
        iCount = 0
        For Each f As String() In m_alBanks
            If f(0) <> sClientCode.Trim OrElse iCount = ClientBankInfoRes.cNoOfRecs Then Continue For
            st.Data(iCount).ClientCode = f(0)
            st.Data(iCount).BankCode = f(1)
            st.Data(iCount).BankName = f(2)
            iCount += 1
        Next
        st.PktCount = iCount
        Return st
    End Function

    ''' <summary>
    ''' Takes in a request from a station: it gets the next docket number and the request time. A
    ''' request the station approved within its own cap, or one raised and approved by head office,
    ''' is approved at once for the amount asked; any other waits for head office.
    ''' </summary>
    Public Function AddRequest(ByVal st As ReqLimitData, ByVal sLoginID As String) As ReqLimitData
        SyncLock m_alRequests
            Dim iDocket As Integer = 1
            For Each r As ReqLimitData In m_alRequests
                If r.DocketNo >= iDocket Then iDocket = r.DocketNo + 1
            Next
            st.DocketNo = iDocket
            st.iReqDateTime = D2N(Now)
            st.RequestedBy = sLoginID
            If st.Status = eStatus.Approved OrElse st.LimitReqType = eLimitReqType.DirectUpdate Then
                st.Status = eStatus.Approved
                st.ApprovedBy = sLoginID
                st.AppLimit = st.ReqLimit
                st.iAppDateTime = st.iReqDateTime
            Else
                st.Status = eStatus.Pending
                st.ApprovedBy = ""
                st.iAppDateTime = 0
            End If
            If st.GroupID = "" AndAlso GetClient(st.ClientCode) IsNot Nothing Then st.GroupID = GetClient(st.ClientCode)(4)
            m_alRequests.Add(st)
            Save()
        End SyncLock
        Return st
    End Function

    Public Function FindRequest(ByVal iDocketNo As Integer, ByRef st As ReqLimitData) As Boolean
        SyncLock m_alRequests
            For Each r As ReqLimitData In m_alRequests
                If r.DocketNo = iDocketNo Then st = r : Return True
            Next
        End SyncLock
        Return False
    End Function

    ''' <summary>
    ''' Head office's decision on a pending request. Approving less than was asked gives
    ''' PartlyApproved; approving without an amount approves what was asked. Returns the update
    ''' the stations apply, or an error text.
    ''' </summary>
    Public Function Decide(ByVal iDocketNo As Integer, ByVal bApprove As Boolean, ByVal sAmount As String, ByVal sRemarks As String, ByVal sBy As String, ByRef stUpd As UpdateStatusHo) As String
        SyncLock m_alRequests
            For i As Integer = 0 To m_alRequests.Count - 1
                Dim r As ReqLimitData = CType(m_alRequests(i), ReqLimitData)
                If r.DocketNo <> iDocketNo Then Continue For
                If r.Status <> eStatus.Pending Then Return "Docket " & iDocketNo & " is " & r.Status.ToString & ", not Pending"
                Dim sngAsked As Single = GetAmount(r.ReqLimit, r.Segment)
                Dim sngApp As Single = 0
                If bApprove Then
                    sngApp = sngAsked
                    If sAmount <> "" Then
                        If Not IsNumeric(sAmount) OrElse CSng(sAmount) <= 0 OrElse CSng(sAmount) > sngAsked Then Return "Amount must be a number above 0 and at most " & sngAsked
                        sngApp = CSng(sAmount)
                    End If
                    r.Status = If(sngApp < sngAsked, eStatus.PartlyApproved, eStatus.Approved)
                    r.AppLimit = r.ReqLimit
                    If r.Segment = "C" Then r.AppLimit.M2MlimitFno = sngApp Else r.AppLimit.M2MLimitCash = sngApp
                Else
                    r.Status = eStatus.Rejected
                    r.AppLimit = New LimitData
                End If
                ' The station asked with MarginValue at the client's current maximum; what head office
                ' grants is added to it.
                r.AppLimit.MarginValue = r.ReqLimit.MarginValue + sngApp
                r.ApprovedBy = sBy
                r.HORemarks = sRemarks
                r.iAppDateTime = D2N(Now)
                m_alRequests(i) = r
                Save()
                stUpd = New UpdateStatusHo
                stUpd.DocketNo = r.DocketNo
                stUpd.ReqIDClient = r.ClientReqID
                stUpd.status = r.Status
                stUpd.iAppDateTime = r.iAppDateTime
                stUpd.AppLimit = r.AppLimit
                stUpd.Segment = r.Segment
                stUpd.ClientCode = r.ClientCode
                stUpd.ApproveBy = sBy
                stUpd.GroupID = r.GroupID
                stUpd.HORemarks = sRemarks
                stUpd.iAdHocLimit = r.iAdHocLimit
                Return ""
            Next
        End SyncLock
        Return "No docket " & iDocketNo
    End Function

    ''' <summary>The amount a request is about: cash M2M for equity ("E"), F&amp;O M2M for commodity ("C").</summary>
    Public Function GetAmount(ByVal lim As LimitData, ByVal sSegment As String) As Single
        If sSegment.Trim = "C" Then Return lim.M2MlimitFno Else Return lim.M2MLimitCash
    End Function

    Public Function GetRequests() As ArrayList
        SyncLock m_alRequests
            Return CType(m_alRequests.Clone, ArrayList)
        End SyncLock
    End Function

    Private Function RowToReq(ByVal f As String()) As ReqLimitData
        Dim st As New ReqLimitData
        st.DocketNo = CInt(f(0)) : st.ClientReqID = CInt(f(1)) : st.ClientCode = f(2) : st.Segment = f(3)
        If st.Segment = "C" Then st.ReqLimit.M2MlimitFno = Conv2Sng(f(4)) Else st.ReqLimit.M2MLimitCash = Conv2Sng(f(4))
        st.RequestMode = CType([Enum].Parse(GetType(eRequestBasis), f(5)), eRequestBasis)
        st.Status = CType([Enum].Parse(GetType(eStatus), f(6)), eStatus)
        st.LimitReqType = CType([Enum].Parse(GetType(eLimitReqType), f(7)), eLimitReqType)
        st.RequestedBy = f(8) : st.ApprovedBy = f(9)
        st.iReqDateTime = D2N(CDate(f(10)))
        If f(11) <> "" Then st.iAppDateTime = D2N(CDate(f(11)))
        If st.Segment = "C" Then st.AppLimit.M2MlimitFno = Conv2Sng(f(12)) Else st.AppLimit.M2MLimitCash = Conv2Sng(f(12))
        st.ReqLimit.MarginValue = Conv2Sng(f(13))
        st.iAdHocLimit = CShort(f(14)) : st.GroupID = f(15) : st.BranchRemarks = f(16) : st.HORemarks = f(17)
        Return st
    End Function

    Private Sub Save()
        Dim al As New ArrayList
        ' The two comment lines that head the file are kept.
        For Each sLine As String In File.ReadAllLines(Path.Combine(m_sDataDir, "requests.txt"))
            If sLine.StartsWith("#") Then al.Add(sLine)
        Next
        For Each r As ReqLimitData In m_alRequests
            al.Add(String.Join("|", New String() {r.DocketNo, r.ClientReqID, r.ClientCode, r.Segment, GetAmount(r.ReqLimit, r.Segment), _
                r.RequestMode.ToString, r.Status.ToString, r.LimitReqType.ToString, r.RequestedBy, r.ApprovedBy, _
                N2D(r.iReqDateTime).ToString("yyyy-MM-dd HH:mm:ss"), If(r.iAppDateTime = 0, "", N2D(r.iAppDateTime).ToString("yyyy-MM-dd HH:mm:ss")), _
                GetAmount(r.AppLimit, r.Segment), r.ReqLimit.MarginValue, r.iAdHocLimit, r.GroupID, _
                r.BranchRemarks.Replace("|", " "), r.HORemarks.Replace("|", " ")}))
        Next
        File.WriteAllLines(Path.Combine(m_sDataDir, "requests.txt"), CType(al.ToArray(GetType(String)), String()))
    End Sub
End Class
