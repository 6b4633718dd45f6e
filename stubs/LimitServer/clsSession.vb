' Stand-in for the limit server's side of one station's connection (028_xLimitStation's server
' cannot be had). It reads 024's frames (compression header, MSGHEADER, structure) and answers
' each request from the data in clsLimitData.
Imports System.Net.Sockets
Imports System.Runtime.InteropServices
Imports ClassLibrary.mdlCommon

Public Class clsSession
    Private m_oTcp As TcpClient
    Private m_oStream As NetworkStream
    Public LoginID As String = ""

    Public Sub New(ByVal oTcp As TcpClient)
        m_oTcp = oTcp
        m_oStream = oTcp.GetStream
    End Sub

    ''' <summary>Reads frames until the station goes away.</summary>
    Public Sub Run()
        Dim abBuf() As Byte = New Byte() {}
        Dim abRead(65535) As Byte
        Try
            Do
                Dim iRead As Integer = m_oStream.Read(abRead, 0, abRead.Length)
                If iRead <= 0 Then Exit Do
                Dim abNew(iRead - 1) As Byte
                Array.Copy(abRead, abNew, iRead)
                abBuf = LimitStructure.mdlCommon.AddUp(abBuf, abNew)
                Dim iHdr As Integer = Marshal.SizeOf(GetType(ComprMsgHdr))
                Do While abBuf.Length >= iHdr
                    Dim stComp As ComprMsgHdr = LimitStructure.mdlCommon.GetCompHdr(abBuf)
                    If abBuf.Length < iHdr + stComp.MsgCompLen Then Exit Do
                    Dim abMsg() As Byte = LimitStructure.mdlCommon.GetBytes2Process(abBuf, stComp, g_oOSBit)
                    If abMsg Is Nothing Then abBuf = New Byte() {} : Exit Do
                    Dim stHdr As MSGHEADER = LimitStructure.mdlCommon.GetMsgHdr(abMsg)
                    Dim abData(stHdr.MsgLen - 1) As Byte
                    Array.Copy(abMsg, Marshal.SizeOf(GetType(MSGHEADER)), abData, 0, Math.Min(abData.Length, abMsg.Length - 4))
                    Process(stHdr.MsgCd, abData)
                Loop
            Loop
        Catch ex As Exception
            Log("session " & LoginID & " ended: " & ex.Message)
        End Try
        SyncLock g_alSessions
            g_alSessions.Remove(Me)
        End SyncLock
        m_oTcp.Close()
        Log("station " & LoginID & " disconnected")
    End Sub

    Private Sub Process(ByVal iCode As MessageCodes, ByVal abData() As Byte)
        Log(LoginID & " sent " & iCode.ToString & " (" & abData.Length & " bytes)")
        Select Case iCode
            Case MessageCodes.Login
                OnLogin(CType(LimitStructure.mdlCommon.Bytes2Struct(abData, GetType(LoginRequest)), LoginRequest))
            Case MessageCodes.LogOff
                m_oTcp.Close()
            Case MessageCodes.NewLimit, MessageCodes.BothReqApproveByHo
                If LoginID = "" Then Exit Select
                Dim st As ReqLimitData = CType(LimitStructure.mdlCommon.Bytes2Struct(abData, GetType(ReqLimitData)), ReqLimitData)
                If Not g_oData.CanSee(LoginID, st.ClientCode) Then SendError(iCode, "Client " & st.ClientCode & " is not yours") : Exit Select
                If iCode = MessageCodes.BothReqApproveByHo AndAlso Not g_oData.IsHO(LoginID) Then SendError(iCode, "Only head office approves its own requests") : Exit Select
                st = g_oData.AddRequest(st, LoginID)
                Log("docket " & st.DocketNo & " for " & st.ClientCode & ": " & st.Status.ToString)
                ' The station that sent it gets the plain reply, the others the multicast one.
                Dim iMcast As MessageCodes = If(iCode = MessageCodes.NewLimit, MessageCodes.NewLimitMCast, MessageCodes.NewLimitByHOMCast)
                Send(st, iCode)
                Broadcast(st, iMcast, st.ClientCode, Me)
                SendLimitAmt()
            Case MessageCodes.BankDetails
                Dim stReq As ClientBankInfoReq = CType(LimitStructure.mdlCommon.Bytes2Struct(abData, GetType(ClientBankInfoReq)), ClientBankInfoReq)
                Dim iCount As Integer
                Dim stRes As ClientBankInfoRes = g_oData.GetBanks(stReq.ClientCode, iCount)
                If iCount = 0 Then SendError(iCode, "No bank account held for client " & stReq.ClientCode) Else Send(stRes, iCode)
            Case MessageCodes.CancelAddLimitReq
                Dim stReq As ViewChqImageReq = CType(LimitStructure.mdlCommon.Bytes2Struct(abData, GetType(ViewChqImageReq)), ViewChqImageReq)
                Dim st As ReqLimitData
                If Not g_oData.FindRequest(stReq.DocketNo, st) OrElse st.RequestedBy <> LoginID Then SendError(iCode, "Docket " & stReq.DocketNo & " is not a request of yours") : Exit Select
                Dim stUpd As UpdateStatusHo
                Dim sErr As String = g_oData.Decide(stReq.DocketNo, False, "", "Cancelled by " & LoginID, LoginID, stUpd)
                If sErr <> "" Then SendError(iCode, sErr) : Exit Select
                Send(stReq, iCode)
                Broadcast(stUpd, MessageCodes.UpdateStatusByHo, stUpd.ClientCode, Nothing)
            Case MessageCodes.ImageView
                Dim stReq As ViewChqImageReq = CType(LimitStructure.mdlCommon.Bytes2Struct(abData, GetType(ViewChqImageReq)), ViewChqImageReq)
                SendChqImage(stReq.DocketNo)
            Case Else
                SendError(iCode, "Not served by this server: " & iCode.ToString)
        End Select
    End Sub

    ''' <summary>
    ''' Checks the login against users.txt (the station sends the password hashed with
    ''' GetMD5Hash). On success it sends the menu level, the morning limits, today's requests and
    ''' the login's own approval cap.
    ''' </summary>
    Private Sub OnLogin(ByVal stReq As LoginRequest)
        Dim stRes As New LoginResponse
        Dim fUser As String() = g_oData.GetUser(stReq.UserID)
        stRes.isIDBound = True
        stRes.NewVersion = False
        stRes.LastLoginDt = stReq.LastLoginDt
        stRes.UserName = "" : stRes.BranchID = "" : stRes.UserType = ""
        If fUser Is Nothing Then
            stRes.Success = False
            stRes.Message = "Unknown login " & stReq.UserID
        ElseIf GetMD5Hash(fUser(1)) <> stReq.Password Then
            stRes.Success = False
            stRes.Message = "Wrong password for " & stReq.UserID
        Else
            LoginID = fUser(0)
            stRes.Success = True
            stRes.Message = "Welcome " & fUser(2)
            stRes.UserName = fUser(2)
            stRes.BranchID = fUser(3)
            stRes.IsHoLogin = If(g_oData.IsHO(LoginID), 1, 0)
            stRes.UserRight = If(g_oData.IsHO(LoginID), eUserLevels.HO, eUserLevels.Branch)
            stRes.UserType = If(g_oData.IsHO(LoginID), "HO", "BR")
        End If
        Log("login " & stReq.UserID & ": " & stRes.Message)
        Send(stRes, MessageCodes.Login)
        If Not stRes.Success Then Exit Sub
        Dim stMenu As New UserMenuResponse
        stMenu.UserMenu = ""
        stMenu.UserType = stRes.UserRight
        Send(stMenu, MessageCodes.UserRights)
        For Each st As InitLimits In g_oData.GetInitLimits(LoginID)
            Send(st, MessageCodes.InitLimit)
        Next
        For Each st As RequestedLimits In g_oData.GetDayLimits(LoginID)
            Send(st, MessageCodes.DayLimitReq)
        Next
        SendLimitAmt()
    End Sub

    Private Sub SendLimitAmt()
        Send(g_oData.GetLoginIDWiseLimitAmt(LoginID), MessageCodes.LoginIDWiseLimitAmt)
    End Sub

    ''' <summary>A cheque image is the file images\&lt;docket&gt; in the data folder, sent in 15000-byte pieces.</summary>
    Private Sub SendChqImage(ByVal iDocketNo As Integer)
        Dim sFile As String = Path.Combine(Path.Combine(g_sDataDir, "images"), iDocketNo.ToString)
        If Not File.Exists(sFile) Then SendError(MessageCodes.ImageView, "No cheque image held for docket " & iDocketNo) : Exit Sub
        Dim abImg() As Byte = File.ReadAllBytes(sFile)
        Dim iPos As Integer = 0
        Do
            Dim st As New ChequeImage
            ReDim st.ImageData(ChequeImage.BytesToSend - 1)
            st.DocketNo = iDocketNo
            st.Length = CShort(Math.Min(ChequeImage.BytesToSend, abImg.Length - iPos))
            Array.Copy(abImg, iPos, st.ImageData, 0, st.Length)
            iPos += st.Length
            st.SendComplete = (iPos >= abImg.Length)
            Send(st, MessageCodes.ImageView)
        Loop While iPos < abImg.Length
    End Sub

    Public Sub SendError(ByVal iCode As MessageCodes, ByVal sMsg As String)
        Dim st As New ErrorMessage
        st.ErrorMessage = sMsg
        st.MsgCode = iCode
        Log("error to " & LoginID & ": " & sMsg)
        Send(st, MessageCodes.ErrorMsg)
    End Sub

    Public Sub Send(ByVal oData As Object, ByVal iCode As MessageCodes)
        Dim abSend() As Byte = LimitStructure.mdlCommon.GetBytes2Send(oData, iCode, g_oOSBit)
        SyncLock Me
            Try
                m_oStream.Write(abSend, 0, abSend.Length)
            Catch ex As Exception
                Log("send to " & LoginID & " failed: " & ex.Message)
            End Try
        End SyncLock
    End Sub
End Class
