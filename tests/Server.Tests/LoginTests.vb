Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Collections.Concurrent
Imports ClassLibrary.mdlCommon

''' <summary>
''' The login sequence as 006 sends it, through 016's clsClient, against the server stand-in on its own
''' copy of the shipped data files.
''' </summary>
Public Class LoginTests
    Implements IDisposable

    Private ReadOnly m_oClient As New clsClient
    Private ReadOnly m_qReplies As New BlockingCollection(Of KeyValuePair(Of UShort, Byte()))

    Public Sub New()
        Dim sData As String = Path.Combine(Path.GetTempPath(), "hawksrv" & Guid.NewGuid.ToString("N"))
        Dim sShipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
        For Each sFile As String In Directory.GetFiles(sShipped, "*", SearchOption.AllDirectories)
            Dim sTo As String = Path.Combine(sData, sFile.Substring(sShipped.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(sTo))
            File.Copy(sFile, sTo)
        Next
        Dim oProbe As New TcpListener(IPAddress.Loopback, 0)
        oProbe.Start()
        Dim iPort As Integer = CType(oProbe.LocalEndpoint, IPEndPoint).Port
        oProbe.Stop()
        Assert.True(Server.mdlMain.StartServer(iPort, sData))
        Dim oConnected As New ManualResetEvent(False)
        AddHandler m_oClient.SocketConnected, Sub() oConnected.Set()
        AddHandler m_oClient.ProcessDataPacket, Sub(b, cd) m_qReplies.Add(New KeyValuePair(Of UShort, Byte())(cd, b))
        m_oClient.Connect("127.0.0.1", iPort)
        Assert.True(oConnected.WaitOne(10000), "not connected")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_oClient.Disconnect("test over")
        Server.mdlMain.StopServer()
    End Sub

    Private Function Ask(Of T)(ByVal oReq As Object, ByVal iCode As MessageCodes, ByVal iReplyCode As MessageCodes) As T
        Assert.True(mdlCommon.SendMsg2Server(m_oClient, mdlCommon.Struct2Bytes(oReq), iCode))
        Dim kv As KeyValuePair(Of UShort, Byte())
        Do
            Assert.True(m_qReplies.TryTake(kv, 10000), "no reply to " & iCode.ToString)
        Loop Until kv.Key = iReplyCode
        Return CType(mdlCommon.Bytes2Struct(kv.Value, GetType(T)), T)
    End Function

    Private Function Login(ByVal sLogin As String, ByVal sPassword As String) As ClientLoginResponse
        Dim stReq As New ClientLoginRequestNEW
        stReq.ClientCode = sLogin
        stReq.Password = GetMD5Hash(sPassword)
        stReq.HDSerialNumber = "HDD-1" : stReq.MACAddress = "00:11:22:33:44:55" : stReq.MachineID = "M-1"
        stReq.LocalIP = "127.0.0.1" : stReq.PublicIP = ""
        Return Ask(Of ClientLoginResponse)(stReq, MessageCodes.CLIENT_LOGON_REQUEST, MessageCodes.MSGCODE_CLIENT_LOGIN_RESPONSE)
    End Function

    <Fact>
    Public Sub WrongPasswordIsRefusedRightOneAsksToBindThenBindingHolds()
        Dim stRes As ClientLoginResponse = Login("ho1", "wrong@123")
        Assert.False(stRes.Success)
        Assert.Equal("Invalid password for ho1", stRes.Msg)

        stRes = Login("ho1", "demo@123")
        Assert.True(stRes.Success)
        Assert.Equal(0, stRes.isIDBound)
        Assert.Equal(0, stRes.iAction2Perform)
        Assert.True(stRes.bisHO)
        Dim stPLM As New PLMRequest
        stPLM.LoginID = "ho1"
        Assert.True(mdlCommon.SendMsg2Server(m_oClient, mdlCommon.Struct2Bytes(stPLM), MessageCodes.PLM_REQUEST))

        Assert.Equal(1, Login("ho1", "demo@123").isIDBound)
    End Sub

    <Fact>
    Public Sub FlaggedLoginChangesPasswordThenOnlyTheNewOneWorks()
        Dim stRes As ClientLoginResponse = Login("br1", "demo@123")
        Assert.True(stRes.Success)
        Assert.Equal(1, stRes.iAction2Perform)

        Dim stChg As New ClientPwdChgRequest
        stChg.ClientCode = "br1"
        stChg.OldPassword = GetMD5Hash("nope@123")
        stChg.NewPassword = GetMD5Hash("next@456")
        Assert.False(Ask(Of ClientPwdChgResponse)(stChg, MessageCodes.ClientPwdChgRequest, MessageCodes.MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE).Success)
        stChg.OldPassword = GetMD5Hash("demo@123")
        Assert.True(Ask(Of ClientPwdChgResponse)(stChg, MessageCodes.ClientPwdChgRequest, MessageCodes.MSGCODE_CLIENT_PASSWORDCHANGE_RESPONSE).Success)

        Assert.False(Login("br1", "demo@123").Success)
        stRes = Login("br1", "next@456")
        Assert.True(stRes.Success)
        Assert.Equal(0, stRes.iAction2Perform)
    End Sub
End Class
