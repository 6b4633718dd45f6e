' Part of the stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had):
' the server's side of one client connection. 016's clsListener1/clsWorkerSockets de-frame the
' client's messages; each is answered here from clsServerData and the request.
Imports System.Runtime.InteropServices
Imports ClassLibrary.mdlCommon
Imports ClientServer.mdlCommon
Imports xHawkEyeStructures.Custom

Public Class clsSession
    Public ReadOnly SocketID As Integer
    Public LoginID As String = ""
    Private m_sClientVersion As String = ""
    Private m_stLogin As ClientLoginRequestNEW

    Public Sub New(ByVal iSocketID As Integer)
        SocketID = iSocketID
    End Sub

    ''' <summary>The payload as the structure, short payloads padded with zeros.</summary>
    Private Shared Function Read(ByVal abData() As Byte, ByVal oType As Type) As Object
        Dim iSize As Integer = Marshal.SizeOf(oType)
        If abData.Length < iSize Then ReDim Preserve abData(iSize - 1)
        Return Bytes2Struct(abData, oType)
    End Function

    Public Sub Process(ByVal iCode As MessageCodes, ByVal abData() As Byte)
        Log(If(LoginID = "", "#" & SocketID, LoginID) & " sent " & iCode.ToString & " (" & CInt(iCode) & ", " & abData.Length & " bytes)")
        Select Case iCode
            Case MessageCodes.CLIENT_EXE_VERSION_REQUEST
                m_sClientVersion = CType(Read(abData, GetType(ClientEXEVerNo)), ClientEXEVerNo).VerNo
            Case MessageCodes.CLIENT_LOGON_REQUEST
                OnLogin(CType(Read(abData, GetType(ClientLoginRequestNEW)), ClientLoginRequestNEW))
            Case MessageCodes.PLM_REQUEST
                Dim st As PLMRequest = CType(Read(abData, GetType(PLMRequest)), PLMRequest)
                If LoginID = "" OrElse String.Compare(st.LoginID, LoginID, True) <> 0 Then Log("bind refused: " & st.LoginID & " is not logged in here") : Exit Select
                g_oData.BindMachine(LoginID, m_stLogin.MachineID, m_stLogin.HDSerialNumber, m_stLogin.MACAddress)
                Log(LoginID & " bound machine " & m_stLogin.MachineID & " / " & m_stLogin.HDSerialNumber & " / " & m_stLogin.MACAddress)
            Case MessageCodes.ClientPwdChgRequest
                OnChangePassword(CType(Read(abData, GetType(ClientPwdChgRequest)), ClientPwdChgRequest))
            Case MessageCodes.BRANCHINFO_REQUEST
                Dim oUser As Dictionary(Of String, String) = g_oData.GetUser(LoginID)
                If oUser Is Nothing Then Exit Select
                SendTable(g_oData.GetBranches(oUser), iCode, iCode)
            Case MessageCodes.IncrMastDwnld
                Dim st As IncrMasterDownloadRequest = CType(Read(abData, GetType(IncrMasterDownloadRequest)), IncrMasterDownloadRequest)
                Dim oUser As Dictionary(Of String, String) = g_oData.GetUser(LoginID)
                If oUser Is Nothing Then Exit Select
                Dim dt As DataTable = g_oData.GetScripsSince(st._SegPermitted And clsServerData.SegmentBits(oUser("Segments")), st._FromDate)
                Log(dt.Rows.Count & " scrips changed since " & N2D(CUInt(Math.Min(st._FromDate, UInteger.MaxValue))).ToString("yyyy-MM-dd HH:mm:ss"))
                ' No incremental data, no reply (the client expects none then).
                If dt.Rows.Count > 0 Then SendTable(dt, iCode, iCode)
            Case MessageCodes.LogoutRequest
                Dim st As LogoutRequest = CType(Read(abData, GetType(LogoutRequest)), LogoutRequest)
                Log(If(LoginID = "", st.LoginID, LoginID) & " logged out")
                st.LoginID = LoginID
                LoginID = ""
                Send(st, MessageCodes.MSGCODE_CLIENT_LOGOUT_RESPONSE)
            Case clsRecordStore.Claim(iCode)
                clsRecordStore.Answer(Me, iCode, abData)
            Case Else
                OnReportRequest(iCode, abData)
        End Select
    End Sub

    ''' <summary>
    ''' Checks the login against users.txt (the client sends GetMD5Hash of the password) and the client
    ''' version against Server.cfg's MINCLIENTVERSION; tells whether this machine is bound to the login
    ''' and whether the login must change its password first; then sends the menu captions and the
    ''' e-mail details (the mail host of Server.cfg).
    ''' </summary>
    Private Sub OnLogin(ByVal st As ClientLoginRequestNEW)
        Dim oUser As Dictionary(Of String, String) = g_oData.GetUser(st.ClientCode)
        Dim stRes As New ClientLoginResponse
        stRes.Msg = "" : stRes.ClientType = "" : stRes.BranchID = "" : stRes.AppName = "" : stRes.Product = ""
        stRes.DateTime = D2N(Now)
        stRes.LastLoginDt = st.LastLoginDt
        If oUser Is Nothing Then
            stRes.Msg = "Invalid login id " & st.ClientCode
        ElseIf String.Compare(oUser("PasswordHash"), st.Password, True) <> 0 Then
            stRes.Msg = "Invalid password for " & st.ClientCode
        ElseIf VersionOf(m_sClientVersion) < VersionOf(g_sMinClientVersion) Then
            stRes.Msg = "Client version " & m_sClientVersion & " is older than the required " & g_sMinClientVersion
        Else
            LoginID = oUser("LoginID")
            m_stLogin = st
            stRes.Success = True
            stRes.isIDBound = If(g_oData.IsBound(LoginID, st.MachineID, st.HDSerialNumber, st.MACAddress), 1, 0)
            stRes.iAction2Perform = If(oUser("MustChangePwd") = "1", 1, 0)
            If stRes.iAction2Perform <> 0 Then stRes.Msg = "Your password must be changed before you go on"
            stRes.UserRight = CInt(Val(oUser("UserRight")))
            stRes.bisHO = oUser("IsHO") = "1"
            stRes.BranchID = oUser("BranchID")
            stRes.ClientType = oUser("ClientType")
            stRes.Seg4Viewing = clsServerData.SegmentBits(oUser("Segments"))
            stRes.AutoRefresh = CInt(Val(oUser("AutoRefresh")))
            stRes.Value = Val(oUser("Value"))
            stRes.bCalcOptionPL = oUser("CalcOptionPL") = "1"
            stRes.AppName = oUser("AppName")
            stRes.Product = oUser("Product")
            ' The last login held for the user; this one is kept for the next.
            If oUser("LastLogin") <> "" Then stRes.LastLoginDt = D2N(Date.Parse(oUser("LastLogin"), Globalization.CultureInfo.InvariantCulture))
            g_oData.SetUserValue(LoginID, "LastLogin", Now.ToString("yyyy-MM-dd HH:mm:ss"))
        End If
        If Not stRes.Success Then LoginID = ""
        Log("login " & st.ClientCode & " from " & st.LocalIP & ": " & If(stRes.Success, "accepted, bound=" & stRes.isIDBound & ", change password=" & stRes.iAction2Perform, "refused, " & stRes.Msg))
        Send(stRes, MessageCodes.MSGCODE_CLIENT_LOGIN_RESPONSE)
        If Not stRes.Success Then Exit Sub
        Dim dtCaptions As DataTable = g_oData.GetMenuCaptions(LoginID)
        If dtCaptions.Rows.Count > 0 Then SendTable(dtCaptions, MessageCodes.MenuNames, MessageCodes.MenuNames)
        If g_sMailHost = "" Then Exit Sub
        Dim stMail As EmailDetails = CType(clsReportFile.Blank(GetType(EmailDetails)), EmailDetails)
        stMail.Host = g_sMailHost
        stMail.isLoaded = True
        Send(stMail, MessageCodes.EmailDetails)
    End Sub

    ''' <summary>The leading numbers of a version text ("1.0.0+abc" gives 1.0.0); 0.0 when there are none.</summary>
    Private Shared Function VersionOf(ByVal sVersion As String) As Version
        Dim oVer As Version = Nothing
        If Version.TryParse(sVersion.Trim.Split("+"c, "-"c, " "c)(0), oVer) Then Return oVer
        Return New Version(0, 0)
    End Function

    ''' <summary>Only the logged-in user changes its own password; the old one must be right.</summary>
    Private Sub OnChangePassword(ByVal st As ClientPwdChgRequest)
        Dim stRes As New ClientPwdChgResponse
        Dim sErr As String
        If LoginID = "" OrElse String.Compare(st.ClientCode, LoginID, True) <> 0 Then
            sErr = st.ClientCode & " is not logged in here"
        Else
            sErr = g_oData.ChangePassword(LoginID, st.OldPassword, st.NewPassword)
        End If
        stRes.Success = (sErr = "")
        stRes.Msg = If(stRes.Success, "Password changed successfully", sErr)
        Log("password change for " & st.ClientCode & ": " & stRes.Msg)
        Send(stRes, MessageCodes.MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE)
    End Sub

    ''' <summary>
    ''' A report request is answered by every report file of data\reports that names its code: each
    ''' reply of the file, as a table or as paged packets, from the file's rows narrowed to the client,
    ''' segment and dates the request names and to a branch login's branch. A request no file names
    ''' gets an ErrorMessage.
    ''' </summary>
    Private Sub OnReportRequest(ByVal iCode As MessageCodes, ByVal abData() As Byte)
        Dim oUser As Dictionary(Of String, String) = g_oData.GetUser(LoginID)
        If oUser Is Nothing Then Log("report refused: not logged in") : Exit Sub
        Dim oReq As New clsRequest(abData)
        Dim lstFiles As List(Of clsReportFile) = g_oData.GetReports(iCode)
        If lstFiles.Count = 0 Then
            Dim stErr As ErrorMessage = CType(clsReportFile.Blank(GetType(ErrorMessage)), ErrorMessage)
            stErr.MsgCd = iCode
            stErr.ReportNo = oReq.ReportNo
            stErr.ErrorMessage = "No data held for " & iCode.ToString
            Log(stErr.ErrorMessage)
            Send(stErr, MessageCodes.ErrorMsg)
            Exit Sub
        End If
        For Each oFile As clsReportFile In lstFiles
            For Each oReply As clsReportFile.clsReply In oFile.Replies
                Dim lstRows As List(Of String()) = clsReportFile.Narrow(oReply, oReq, oUser)
                Log(oFile.Name & ": reply " & oReply.Code & ", " & lstRows.Count & " rows" & If(oReq.ClientCode <> "", " of " & oReq.ClientCode, ""))
                If oReply.IsTable Then
                    SendTable(clsReportFile.ToTable(oFile.Name, oReply.Columns, lstRows), CType(oReply.Code, MessageCodes), If(oReq.ReportNo <> 0, oReq.ReportNo, oReply.Code))
                Else
                    For Each oPacket As Object In clsReportFile.ToPackets(oReply.StructName, oReply.Columns, lstRows)
                        Send(oPacket, CType(oReply.Code, MessageCodes))
                    Next
                End If
            Next
        Next
    End Sub

    Public Sub Send(ByVal oStruct As Object, ByVal iCode As MessageCodes)
        Dim oWorker As clsWorkerSockets = g_oListener(SocketID)
        If oWorker IsNot Nothing Then SendMsg2Client(oWorker, Struct2Bytes(oStruct), iCode)
    End Sub

    ''' <summary>A table the way the client's ProcessDtData reads it: ByteDatanew records of clsSendRecv chunks.</summary>
    Public Sub SendTable(ByVal dt As DataTable, ByVal iCode As MessageCodes, ByVal iReportCode As Integer)
        Dim oSendRecv As New clsSendRecv
        Dim st As New ByteDatanew
        st.ReportCode = iReportCode
        st.TotalDtcount = 1
        st.DtNO = 1
        st.SessionID = LoginID
        For Each stPart As ClassLibrary.mdlCommon.ByteData In oSendRecv.dt2byteData(dt, True)
            st.oByteData = stPart
            Send(st, iCode)
        Next
    End Sub
End Class
