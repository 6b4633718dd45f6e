Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Imports System.Windows.Forms
Imports System.Reflection

''' <summary>
''' The client's start as a user goes through it, through 006's own login window, connection, reply
''' routing, main window and password window, against the server stand-in on a copy of its data files.
''' The client's windows live on one thread with a message loop (UiThread); the message boxes they show
''' are read and answered (Yes) by a timer on that thread.
''' </summary>
<Collection("Client")>
Public Class StartTests

    Private ReadOnly m_oUi As UiThread

    Public Sub New(ByVal oUi As UiThread)
        m_oUi = oUi
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedThenRightOneBindsOpensMainWindowAndForcedPasswordChangeKeepsItsRule()
        m_oUi.Run(
            Sub()
                m_oUi.StartLogin("br1", "wrong@123")
                Assert.Equal("Invalid password for br1", m_oUi.NextMessage())
                Assert.False(objfrmLogin.IsDisposed)

                SetText(objfrmLogin, "xtbLogin", "br1")
                SetText(objfrmLogin, "xtbPassword", "demo@123")
                objfrmLogin.ServerConnAccepted()
                Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
                m_oUi.WaitFor(Function() g_objMDIMain.Visible AndAlso objfrmChngPwd IsNot Nothing AndAlso objfrmChngPwd.Visible)
                Assert.True(objfrmLogin.IsDisposed)
                Assert.True(g_objMDIMain.IsMdiContainer)
                Assert.True(g_objMDIMain.MainMenuStrip.Items.Count > 10)
                m_oUi.WaitFor(Function() Server.mdlMain.g_oData.IsBound("br1", gblVar.MachineID, gblVar.HDDSrNo, gblVar.MACAddress))
                Dim dictUser As Dictionary(Of String, String) = Server.mdlMain.g_oData.GetUser("br1")

                ChangePassword(objfrmChngPwd, "demo@123", "nospecial12")
                Assert.Equal("Password should have at least 1 digit and 1 character and 1 Special character", m_oUi.NextMessage())
                Assert.Equal(dictUser("PasswordHash"), Server.mdlMain.g_oData.GetUser("br1")("PasswordHash"))

                ChangePassword(objfrmChngPwd, "demo@123", "next@456")
                Assert.Equal("Password changed successfully", m_oUi.NextMessage())
                m_oUi.WaitFor(Function() objfrmChngPwd.IsDisposed)
                Assert.Equal(ClassLibrary.mdlCommon.GetMD5Hash("next@456"), Server.mdlMain.g_oData.GetUser("br1")("PasswordHash"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangePasswordRefusesNewPasswordsThatBreakItsRule()
        m_oUi.Run(
            Sub()
                Dim oForm As New frmChangePasswordNew
                oForm.Show()
                For Each asCase As String() In {
                        New String() {"ab@1", "Password should be minimum 8 and maximum 12 character long"},
                        New String() {"@abc1234", "First character should not be special character"},
                        New String() {"ab c@1234", "Spaces are not allowed"},
                        New String() {"abc'@1234", "Special character (') is not allowed"},
                        New String() {"demo@123", "Your new password and old password cannot be the same"}}
                    ChangePassword(oForm, "demo@123", asCase(0))
                    Assert.Equal(asCase(1), m_oUi.NextMessage())
                Next
                oForm.Dispose()
            End Sub)
    End Sub

    ''' <summary>
    ''' Main › Reconnect: disabled while connected, enabled when the server drops, and a click logs the
    ''' same user in again. The stand-in runs on its own copy of the data meanwhile (ho1 gets bound there).
    ''' </summary>
    <Fact>
    Public Sub ServerDropGivesReconnectBackAndItsClickLogsTheSameUserInAgain()
        m_oUi.Run(
            Sub()
                NewClient()
                Dim sData As String = m_oUi.DataDir & "-reconnect"
                For Each sFile As String In Directory.GetFiles(m_oUi.DataDir, "*", SearchOption.AllDirectories)
                    Directory.CreateDirectory(Path.GetDirectoryName(sData & sFile.Substring(m_oUi.DataDir.Length)))
                    File.Copy(sFile, sData & sFile.Substring(m_oUi.DataDir.Length), True)
                Next
                Server.mdlMain.StopServer()
                Assert.True(Server.mdlMain.StartServer(m_oUi.Port, sData))
                Dim oMID As New ClassLibrary.clsMachineID
                Dim bBound As Boolean = Server.mdlMain.g_oData.IsBound("ho1", oMID.GetMachineID, oMID.GetHDDSrNo, oMID.GetMACAddress)
                Server.mdlMain.g_oData.SetUserValue("ho1", "LastLogin", "")
                m_oUi.StartLogin("ho1")
                If Not bBound Then
                    Do Until m_oUi.NextMessage() = "Do you want to keep this machine as your Main machine?Y/N" : Loop
                End If
                m_oUi.WaitFor(Function() Server.mdlMain.g_oData.GetUser("ho1")("LastLogin") <> "" AndAlso objfrmLogin.IsDisposed)
                Dim oReconnect As ToolStripItem = DirectCast(g_objMDIMain.MainMenuStrip.Items("mnuMain"), ToolStripMenuItem).DropDownItems("mnuMain_ReconnectToRiskPertServer")
                Assert.False(oReconnect.Enabled)

                Server.mdlMain.StopServer()
                m_oUi.WaitFor(Function() oReconnect.Enabled)
                Assert.True(Server.mdlMain.StartServer(m_oUi.Port, sData))
                Server.mdlMain.g_oData.SetUserValue("ho1", "LastLogin", "")
                g_dtServerDtTm = Date.MinValue
                oReconnect.PerformClick()
                Assert.False(oReconnect.Enabled)
                m_oUi.WaitFor(Function() Server.mdlMain.g_oData.GetUser("ho1")("LastLogin") <> "" AndAlso g_dtServerDtTm <> Date.MinValue)
                Assert.Equal("ho1", g_sLoginId)
                Assert.False(oReconnect.Enabled)

                NewClient()
                Server.mdlMain.StopServer()
                Assert.True(Server.mdlMain.StartServer(m_oUi.Port, m_oUi.DataDir))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangePasswordFromTheMenuRefusesASpacedPasswordAndClosesAfterARefusal()
        m_oUi.Run(
            Sub()
                NewClient()
                LogInBr1()
                Dim sHash As String = Server.mdlMain.g_oData.GetUser("br1")("PasswordHash")
                DirectCast(g_objMDIMain.MainMenuStrip.Items("mnuMain"), ToolStripMenuItem).DropDownItems("mnuMain_ChangePassword").PerformClick()
                ChangePassword(objfrmChngPwd, "demo@123", " next@456")
                Assert.Equal("Spaces are not allowed", m_oUi.NextMessage())
                ChangePassword(objfrmChngPwd, "wrong@123", "next@456")
                Assert.Equal("Old password is wrong", m_oUi.NextMessage())
                Assert.True(objfrmChngPwd.bCanCloseForm)
                objfrmChngPwd.Close()
                m_oUi.WaitFor(Function() objfrmChngPwd.IsDisposed)
                Assert.Equal(sHash, Server.mdlMain.g_oData.GetUser("br1")("PasswordHash"))
            End Sub)
    End Sub

    <Fact>
    Public Sub LoginAfterTheMainWindowWasClosedOpensANewMainWindow()
        m_oUi.Run(
            Sub()
                NewClient()
                g_objMDIMain.Dispose()
                LogInBr1()
                Assert.False(g_objMDIMain.IsDisposed)
            End Sub)
    End Sub

    ''' <summary>
    ''' Logs br1 in with demo@123, no password change due (ho1's first binding is left to the other tests), through
    ''' the login window, answering the machine binding question when asked, until the main window shows.
    ''' </summary>
    Private Sub LogInBr1()
        Server.mdlMain.g_oData.SetUserValue("br1", "PasswordHash", ClassLibrary.mdlCommon.GetMD5Hash("demo@123"))
        Server.mdlMain.g_oData.SetUserValue("br1", "MustChangePwd", "0")
        Dim oMID As New ClassLibrary.clsMachineID
        Dim bBound As Boolean = Server.mdlMain.g_oData.IsBound("br1", oMID.GetMachineID, oMID.GetHDDSrNo, oMID.GetMACAddress)
        m_oUi.StartLogin("br1")
        If Not bBound Then Assert.Equal("Do you want to keep this machine as your Main machine?Y/N", m_oUi.NextMessage())
        m_oUi.WaitFor(Function() objfrmLogin.IsDisposed AndAlso Not g_objMDIMain.IsDisposed AndAlso g_objMDIMain.Visible)
    End Sub

    ''' <summary>The client as it starts, whatever a test before left: no connection, a new login and main window.</summary>
    Friend Shared Sub NewClient()
        g_objclient.Disconnect("test over")
        g_objMDIMain.Dispose()
        g_objMDIMain = New MDImain
        objfrmLogin = New frmClientLoginNew
    End Sub

    ''' <summary>The folder the server stand-in of this run reads its data files from.</summary>
    Friend Shared Function ServerDataDir() As String
        Return CStr(GetType(Server.clsServerData).GetField("m_sDir", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Server.mdlMain.g_oData))
    End Function

    Private Shared Sub SetText(ByVal oForm As Form, ByVal sControl As String, ByVal sText As String)
        oForm.Controls.Find(sControl, True)(0).Text = sText
    End Sub

    Private Shared Sub ChangePassword(ByVal oForm As Form, ByVal sOld As String, ByVal sNew As String)
        SetText(oForm, "xtbOldPwd", sOld)
        SetText(oForm, "xtbNewPwd", sNew)
        SetText(oForm, "xtbConfirmPwd", sNew)
        DirectCast(oForm.Controls.Find("btnDone", True)(0), Button).PerformClick()
    End Sub

    ''' <summary>The client's test classes share one UiThread: the client's windows and connection are the program's globals.</summary>
    <CollectionDefinition("Client")>
    Public Class ClientCollection
        Implements ICollectionFixture(Of UiThread)
    End Class

    ''' <summary>
    ''' A thread with a message loop for the client's windows, the server stand-in on a free port with a
    ''' copy of its data, and a timer that answers the message boxes, keeping their texts.
    ''' </summary>
    Public Class UiThread
        Implements IDisposable

        Public ReadOnly Port As Integer
        Public ReadOnly DataDir As String
        Private ReadOnly m_oThread As Thread
        Private m_oControl As Control
        Private ReadOnly m_qMessages As New Queue(Of String)

        Public Sub New()
            Dim sData As String = Path.Combine(Path.GetTempPath(), "hawksrv" & Guid.NewGuid.ToString("N"))
            DataDir = sData
            Dim sShipped As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
            For Each sFile As String In Directory.GetFiles(sShipped, "*", SearchOption.AllDirectories)
                Dim sTo As String = Path.Combine(sData, sFile.Substring(sShipped.Length + 1))
                Directory.CreateDirectory(Path.GetDirectoryName(sTo))
                File.Copy(sFile, sTo)
            Next
            Dim oProbe As New TcpListener(IPAddress.Loopback, 0)
            oProbe.Start()
            Port = CType(oProbe.LocalEndpoint, IPEndPoint).Port
            oProbe.Stop()
            Server.mdlMain.StartServer(Port, sData)

            Dim oReady As New ManualResetEvent(False)
            m_oThread = New Thread(
                Sub()
                    SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext)
                    m_oControl = New Control
                    m_oControl.CreateControl()
                    Dim oTimer As New System.Windows.Forms.Timer With {.Interval = 200}
                    AddHandler oTimer.Tick, AddressOf AnswerMessageBoxes
                    oTimer.Start()
                    oReady.Set()
                    Application.Run()
                End Sub)
            m_oThread.SetApartmentState(ApartmentState.STA)
            m_oThread.IsBackground = True
            m_oThread.Start()
            oReady.WaitOne()
        End Sub

        ''' <summary>Runs the test's steps on the windows' thread; a failed step fails the test.</summary>
        Public Sub Run(ByVal aSteps As Action)
            Dim exFailed As Exception = Nothing
            m_oControl.Invoke(New MethodInvoker(
                Sub()
                    Try
                        aSteps()
                    Catch ex As Exception
                        exFailed = ex
                    End Try
                End Sub))
            If exFailed IsNot Nothing Then Throw New Exception(exFailed.Message, exFailed)
        End Sub

        ''' <summary>Opens the login window, types the login and password and connects to the stand-in.</summary>
        Public Sub StartLogin(ByVal sLogin As String, Optional ByVal sPassword As String = "demo@123")
            objfrmLogin.Show()
            objfrmLogin.Controls.Find("xtbLogin", True)(0).Text = sLogin
            objfrmLogin.Controls.Find("xtbPassword", True)(0).Text = sPassword
            g_sSERVERIP = "127.0.0.1"
            g_iServerPort = Port
            Assert.True(Connect2Server())
        End Sub

        ''' <summary>Lets the windows work until the condition holds (30 s at most).</summary>
        Public Sub WaitFor(ByVal fCondition As Func(Of Boolean))
            Dim dtEnd As Date = Now.AddSeconds(30)
            Do Until fCondition()
                Assert.True(Now < dtEnd, "timed out")
                Application.DoEvents()
                Thread.Sleep(20)
            Loop
        End Sub

        ''' <summary>The text of the next message box the client shows.</summary>
        Public Function NextMessage() As String
            WaitFor(Function() m_qMessages.Count > 0)
            Return m_qMessages.Dequeue()
        End Function

        Private Sub AnswerMessageBoxes(ByVal sender As Object, ByVal e As EventArgs)
            Dim lstForms As New List(Of Form)
            For Each oForm As Form In Application.OpenForms
                lstForms.Add(oForm)
            Next
            For Each oForm As Form In lstForms
                If oForm.GetType.Name <> "MessageBoxForm" OrElse Not oForm.Visible Then Continue For
                m_qMessages.Enqueue(CStr(oForm.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(oForm)))
                oForm.DialogResult = DialogResult.Yes
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_oControl.Invoke(New MethodInvoker(
                Sub()
                    g_objclient.Disconnect("tests over")
                    If Not g_objMDIMain.IsDisposed Then g_objMDIMain.Dispose()
                    Application.ExitThread()
                End Sub))
            Server.mdlMain.StopServer()
        End Sub
    End Class
End Class
