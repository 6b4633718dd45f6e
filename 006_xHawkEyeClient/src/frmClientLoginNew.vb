Imports System.Windows.Forms
Imports System.IO
Imports System.Data.SqlClient
Imports System.Threading
Imports ClientServer.mdlCommon
Imports System.Net.Sockets
Imports xCommonStruct.mdlStructures1
Imports System.Runtime.InteropServices
Imports ClassLibrary.mdlCommon
Imports UTIL.mdlLog
Imports xHawkeyeClientUtil
Namespace xHawkEyeClient
''' <summary>
''' Login window for the client: it reads connection settings from the "ServerConf" config object,
''' connects to the server when needed, and sends a client version request followed by a login
''' request built from the typed credentials and machine identifiers. Replies come in through the
''' public entry points (ServerConnAccepted, ServerNotAvailable, ProcessLoginResponse,
''' ChangeControlsState, setGlobalVar), and each one re-invokes itself on the UI thread when called
''' from another thread. A successful response is copied into shared globals and gblVar. The main
''' MDI form is then created or reused and shown, and this form closes. After that, either a
''' change-password form opens or the branch-info and incremental scrip master requests are sent.
''' The form's own fields only track dragging, because login state is kept in module-level globals
''' shared with the rest of the client.
''' </summary>
Public Class frmClientLoginNew
    ''' <summary>
    ''' Set while the left button is held on the form body; MouseMove only repositions the form
    ''' while this is True.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' Cursor position, relative to the form, when the drag began; each move shifts the form by the
    ''' cursor's offset from this point.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

    ''' <summary>
    ''' Win32 system-menu calls used only by RemoveCloseButton; bRevert 0 returns the form's current
    ''' menu for editing rather than resetting it.
    ''' </summary>
    Private Declare Auto Function GetSystemMenu Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal bRevert As Integer) As IntPtr
    Private Declare Auto Function GetMenuItemCount Lib "user32.dll" (ByVal hMenu As IntPtr) As Integer
    Private Declare Auto Function DrawMenuBar Lib "user32.dll" (ByVal hWnd As IntPtr) As Integer
    Private Declare Auto Function RemoveMenu Lib "user32.dll" (ByVal hMenu As IntPtr, ByVal nPosition As Integer, ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' MF_BYPOSITION makes RemoveMenu treat nPosition as a zero-based index instead of a command
    ''' ID.
    ''' </summary>
    Private Const MF_BYPOSITION = &H400
    Private Const MF_REMOVE = &H1000

    ''' <summary>
    ''' Signatures matching the public callbacks below, so each callback can pass itself to
    ''' Me.Invoke when it is reached from a non-UI thread.
    ''' </summary>
    Private Delegate Sub dg_setGlobalVar(ByVal oLoginRes As xHawkEyeStructures.mdlStructures.ClientLoginResponse)
    Private Delegate Sub dgChangeControlsState(ByVal bControlStatus As Boolean)
    Private Delegate Sub uProcessLoginResponse(ByVal bytesRecd() As Byte)
    Private Delegate Sub dg_ServerNotAvailable()
    Private Delegate Sub dg_ServerConnAccepted()
    Private Sub frmLogin_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
        Try
            ' Only the left button starts a drag; other buttons leave the form where it is.
            If (e.Button = MouseButtons.Left) Then
                IsFormBeingDragged = True
                MouseDownX = e.X
                MouseDownY = e.Y
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub frmLogin_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
        Try
            If (e.Button = MouseButtons.Left) Then
                IsFormBeingDragged = False
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub frmLogin_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
        Try
            If IsFormBeingDragged = True Then
                Dim p As System.Drawing.Point = New System.Drawing.Point()
                ' Because e.X is relative to the form, adding the offset keeps the grabbed point
                ' under the cursor: pressed at (10, 10) with the cursor now at (15, 12), the form
                ' moves 5 right and 2 down.
                p.X = Me.Location.X + (e.X - MouseDownX)
                p.Y = Me.Location.Y + (e.Y - MouseDownY)
                Me.Location = p
                p = Nothing
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The system Close item is removed first, and then the options and the remembered ID
            ' are filled from config.
            RemoveCloseButton(Me)
            LoadDefaultValues()
            xtbLogin.Focus()
            xtbPassword.CaseType = xtb.xtb.eCaseType.LowerCase
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub xtbLogin_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles xtbLogin.TextChanged, xtbPassword.TextChanged
        Try
            ' Login stays disabled until both boxes hold non-blank text; whitespace-only input
            ' counts as empty.
            btnLogin.Enabled = (xtbLogin.Text.Trim <> "" AndAlso xtbPassword.Text.Trim <> "")
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnLogin_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnLogin.Click
       
        Try
            ' Disabled for the whole attempt; each early failure path below turns it back on, and
            ' the success path leaves that to the response handlers.
            btnLogin.Enabled = False
            If PopulateServerDetails() = False Then
                MsgBox(" Unable to populate Server Details.")
                btnLogin.Enabled = True
                Return
            End If

            ' When no connection exists, no login request is sent from here; ServerConnAccepted
            ' sends it once the connection is accepted. When already connected, the request goes
            ' out at once.
            If g_objclient.IsConnected = False Then
                Dim bRet As Boolean = Connect2Server()
                ' The attempt is logged and the login time recorded whether or not Connect2Server
                ' succeeded.
                UpdateLogFile("Server Connection started. " & "IP:" & g_sSERVERIP & ", Port:" & g_iServerPort & " , At " & Now.ToString("dd-MMM-yyyy hh:mm:ss tt"))
                g_sServerLoginTime = Now.ToString("dd-MMM-yyyy hh:mm:ss tt")
                If bRet = False Then
                    MsgBox(" Error in connecting Server.")
                    btnLogin.Enabled = True
                End If
                ' Connection type choices are saved after every connect attempt, including a
                ' failed one.
                SaveUserOptions()
            Else
                PopulatendSendLoginRequest()
            End If

        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' The End statement stops the whole process at once, without the usual form closing
        ' events.
        Try
            End
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub BtmChkConn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtmChkConn.Click
        Try
            ' Reuses one shared connection-check window and creates a new one only when none
            ' exists or the previous one was closed and disposed.
            If IsNothing(g_ofrmChkConnection) OrElse g_ofrmChkConnection.IsDisposed Then
                g_ofrmChkConnection = New frmChkConnection
            End If
            g_ofrmChkConnection.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
  

    Private Sub frmClientLogin_Paint(sender As Object, e As PaintEventArgs) Handles Me.Paint
        ' Draws a one-pixel white border around a fixed 318 by 181 area starting at the form's
        ' top-left corner, not around the current client size.
        ControlPaint.DrawBorder(e.Graphics, New Rectangle(0, 0, 318, 181), Color.White, 1, ButtonBorderStyle.Solid, Color.White, 1, ButtonBorderStyle.Solid, Color.White, 1, ButtonBorderStyle.Solid, Color.White, 1, ButtonBorderStyle.Solid)
    End Sub

    Private Sub Label2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label2.Click
        ' Closes the shared main MDI form held in g_objMDIMain.
        g_objMDIMain.Close()
    End Sub
    '--------------------------------------------------------------------------------------------------------------
    '-- |=============================================================================
    '-- | Description : to remove close button
    '-- |=============================================================================
    '--------------------------------------------------------------------------------------------------------------
    Private Sub RemoveCloseButton(ByVal frmForm As Form)
        ' Removes the last two system menu items by position; in the standard Windows system menu
        ' these are Close and the separator above it, and removing Close also disables the
        ' title-bar close button.
        Try
            ' Get the Control menu

            Dim hMenu As IntPtr = GetSystemMenu(frmForm.Handle, 0)

            ' If the menu is valid...

            If (hMenu.Equals(IntPtr.Zero) = False) Then

                ' Get the total number of menu items

                Dim iMenuItemCount As Integer = GetMenuItemCount(hMenu)

                ' Needs at least one item; the last item is removed first, so index count-2 still
                ' points at the item that preceded it.
                If (iMenuItemCount > 0) Then

                    ' Remove the close menu item and close the Control menu

                    RemoveMenu(hMenu, iMenuItemCount - 1, MF_REMOVE Or MF_BYPOSITION)
                    RemoveMenu(hMenu, iMenuItemCount - 2, MF_REMOVE Or MF_BYPOSITION)
                    ' Redraws the caption so the changed close button state shows immediately.
                    DrawMenuBar(frmForm.Handle)

                End If

            End If

        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub LoadDefaultValues()
        Try 
            ' LAN is preselected; optInternet is then set from the config value isInternet.
            optLAN.Checked = True
            ' Creates the client config object from the "ServerConf" source only if it has not
            ' been created yet.
            If IsNothing(g_oUserINFO) Then g_oUserINFO = New UTIL.clsConfig_Client("ServerConf", "")
            With g_oUserINFO
                optInternet.Checked = g_oUserINFO.isInternet
                g_bNewBroadcast = g_oUserINFO.Broadcast

                If (xtbLogin.Text.Trim <> "") Then
                    xtbPassword.Focus()
                End If

                ' Four grid colour ranges are copied from config into globals, each as a from and
                ' a to value.
                g_Grid_Rng1_From_Color = g_oUserINFO.COLOR1FromVal
                g_Grid_Rng1_To_Color = g_oUserINFO.COLOR1ToVal

                g_Grid_Rng2_From_Color = g_oUserINFO.COLOR2FromVal
                g_Grid_Rng2_To_Color = g_oUserINFO.COLOR2ToVal

                g_Grid_Rng3_From_Color = g_oUserINFO.COLOR3FromVal
                g_Grid_Rng3_To_Color = g_oUserINFO.COLOR3ToVal

                g_Grid_Rng4_From_Color = g_oUserINFO.COLOR4FromVal
                g_Grid_Rng4_To_Color = g_oUserINFO.COLOR4ToVal

                ' The remember box mirrors the saved flag, and the saved login ID is restored only
                ' when that flag is set.
                chkRememberID.Checked = .RemMe
                If .RemMe Then
                    xtbLogin.Text = .Loginid
                End If

                ' With a restored ID, focus moves to the password box; the earlier identical check
                ' only applied when the box already had text.
                If (xtbLogin.Text.Trim <> "") Then
                    xtbPassword.Focus()
                End If
            End With
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    Private Function PopulateServerDetails() As Boolean
        ' Starts as False, so any failed check or any exception returns False.
        PopulateServerDetails = False
        Try
            ' A config object whose data did not load is replaced by a fresh one before its data
            ' is checked again.
            If IsNothing(g_oUserINFO) OrElse g_oUserINFO.isDataLoaded = False Then
                g_oUserINFO = New UTIL.clsConfig_Client("ServerConf", "")
            End If
            If (g_oUserINFO.isDataLoaded) Then
                If g_oUserINFO.LoadFromConfig = True Then
                    ' The server IP depends on which of the three connection options is checked,
                    ' while the port comes from config regardless.
                    g_sSERVERIP = g_oUserINFO.GetIPfromConfig(optLAN.Checked, optInternet.Checked, optInternet1.Checked)
                    g_iServerPort = g_oUserINFO.PORT
                    ' Succeeds only with a non-empty IP and a non-zero port; an empty IP, for
                    ' example, leaves the result False and the click handler re-enables Login. The
                    ' amount divisor and the negative number format are copied only on success.
                    If g_sSERVERIP <> "" AndAlso g_iServerPort <> 0 Then
                        g_iAmtDivideFactor = g_oUserINFO.AMTDIVIDEFACTOR
                        g_iNegativeFormat = g_oUserINFO.NEGATIVEFORMAT
                        PopulateServerDetails = True
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function
    Private Sub SaveUserOptions()
        Try
            If IsNothing(g_oUserINFO) Then g_oUserINFO = New UTIL.clsConfig_Client("ServerConf", "")
            ' Stores the current LAN, Internet and Internet1 choices back into the config object.
            g_oUserINFO.SetConnType(optLAN.Checked, optInternet.Checked, optInternet1.Checked)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the result of SendLoginRequest, or False if anything before it throws.
    ''' </summary>
    Private Function PopulatendSendLoginRequest() As Boolean


        Try


            Dim strClientEXEVersion As New xHawkEyeStructures.mdlStructures.ClientEXEVerNo()
            strClientEXEVersion.VerNo = Application.ProductVersion

            ' The client's product version goes out ahead of the login request under its own
            ' message code.
            SendData2Server(strClientEXEVersion, _
                           MessageCodes.CLIENT_EXE_VERSION_REQUEST, -1)

            Dim dtCurrTime As Date = Now()
            ' Busy-waits on the calling thread until the Seconds part of the elapsed TimeSpan
            ' exceeds 5, which takes about six seconds; nothing inside reads a reply, so the loop
            ' only delays the login request.
            Do ' Dummy loop to check response
                If Now.Subtract(dtCurrTime).Seconds > 5 Then
                    Exit Do
                End If

            Loop
            ' gblVar is filled first, and SendLoginRequest then copies these values into the
            ' request structure.
            gblVar.LoginID = xtbLogin.Text
            g_sLoginId = gblVar.LoginID

            ' Only the MD5 hash of the typed password is placed in gblVar and sent.
            gblVar.Password = ClassLibrary.mdlCommon.GetMD5Hash(xtbPassword.Text)

            Dim objMID As New ClassLibrary.clsMachineID
            gblVar.HDDSrNo = objMID.GetHDDSrNo
            ' Inner handler, so a failure reading the MAC address or local IP, or queueing the log
            ' cleanup, is logged while the machine ID and login request still follow.
            Try

                gblVar.MACAddress = objMID.GetMACAddress
                gblVar.LocalIP = g_objclient.LocalIP
                gblVar.PublicIP = ""
                ' Any choice other than LAN, including Internet1, is reported as the Internet
                ' connection type.
                If optLAN.Checked = True Then
                    gblVar.ConnType = xCommonStruct.mdlCommon.eConnType.ConnType_LAN
                Else
                    gblVar.ConnType = xCommonStruct.mdlCommon.eConnType.ConnType_Internet
                End If
                ' CleanUpLogs runs on a thread-pool thread with this form as its state, so it does
                ' not hold up the login.
                ThreadPool.QueueUserWorkItem(New WaitCallback(AddressOf CleanUpLogs), Me)
            Catch ex As Exception
                ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
            gblVar.MachineID = objMID.GetMachineID
            ' The last-login value comes from one file shared by all login IDs on this install;
            ' the argument does not change the path.
            gblVar.LastLoginDt = getLastLoginDt(gblVar.LoginID)
            PopulatendSendLoginRequest = SendLoginRequest()
            ' Login stays disabled with a wait cursor until a response handler resets them.
            btnLogin.Enabled = False
            Me.Cursor = Cursors.WaitCursor
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Function

    ''' <summary>
    ''' Builds the login structure field by field from gblVar, so PopulatendSendLoginRequest must
    ''' fill gblVar first.
    ''' </summary>
    Private Function SendLoginRequest() As Boolean
        Try
            Dim ClientLoginReceived As xHawkEyeStructures.mdlStructures.ClientLoginRequestNEW
            ClientLoginReceived.ClientCode = gblVar.LoginID
            ClientLoginReceived.Password = gblVar.Password
            ClientLoginReceived.HDSerialNumber = gblVar.HDDSrNo
            ClientLoginReceived.MACAddress = gblVar.MACAddress

            ClientLoginReceived.LocalIP = gblVar.LocalIP
            ClientLoginReceived.PublicIP = gblVar.PublicIP
            ClientLoginReceived.ConnectionType = gblVar.ConnType
            ClientLoginReceived.MachineID = gblVar.MachineID
            ClientLoginReceived.LastLoginDt = gblVar.LastLoginDt


            ' Returns False after a message box if SendData2Server reports failure; an exception
            ' is logged and the function then returns the Boolean default, False.
            If SendData2Server(ClientLoginReceived, MessageCodes.CLIENT_LOGON_REQUEST, -1) = False Then

                MsgBox("Error in sending Login request")
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function
    Private Function getLastLoginDt(ByVal sClientCode As String) As Long
        ' Returns 0 when version.bin is missing or when reading or converting it fails.
        getLastLoginDt = 0
        Try
            'File stored at Applicationpath
            If System.IO.File.Exists(Application.StartupPath + "\version.bin") Then
                Dim fio As New ClassLibrary.clsFileIO
                Dim ssublock As String = System.IO.File.ReadAllText(Application.StartupPath + "\version.bin")
                ' The file's whole text is converted to a Long; it holds the value written by
                ' SaveLastLoginDt at the previous successful login.
                getLastLoginDt = ClassLibrary.mdlCommon.Conv2Lng(ssublock)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Function
    Private Sub SendZoneRemarksValidateRequest(ByVal LoginID As String)
        Try
            ' Sent only for the DALNELIX client type, with just the login ID filled in.
            Dim stZoneRemarksValidateRequest As New xHawkEyeStructures.mdlStructures.ZoneRemarksValidateRequest


            stZoneRemarksValidateRequest.LoginID = LoginID

            Call SendData2Server(stZoneRemarksValidateRequest, MessageCodes.ZoneRemarksValidateRequest, -1)


        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub GetRemarks()
        Try
            Dim stRemarksResp As New xHawkEyeStructures.mdlStructures.stRemarksResp
            ' Unlike the other requests, this one goes through SendMsg2SERVER with an empty
            ' remarks structure converted to bytes.
            SendMsg2SERVER(Struct2Bytes(stRemarksResp), MessageCodes.GetRemarks)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub SendRequestForPLM(ByVal LoginID As String)
        Try
            ' Sent only after the user agrees in ProcessLoginResponse to keep this machine as the
            ' main one.
            Dim stPLMRequest As New xHawkEyeStructures.mdlStructures.PLMRequest


            stPLMRequest.LoginID = LoginID

            Call SendData2Server(stPLMRequest, MessageCodes.PLM_REQUEST, -1)


        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub LoginAction(ByVal oLoginRes As xHawkEyeStructures.mdlStructures.ClientLoginResponse)
        Try
            ' Globals must be set before the main form is created and before
            ' RequestIncrScripMaster reads gblVar.Seg4Viewing.
            setGlobalVar(oLoginRes)
            ' The remembered ID is written only when the box is checked; when it is unchecked, the
            ' stored values are left as they are.
            If chkRememberID.Checked Then
                g_oUserINFO.Loginid = g_sLoginId
                g_oUserINFO.RemMe = chkRememberID.Checked
            End If
            If IsNothing(g_objMDIMain) OrElse g_objMDIMain.IsDisposed Then
                g_objMDIMain = New MDImain
            End If
            ' This login form closes before the main form is shown, so the later steps rely only
            ' on globals and the response.
            Me.Close()
            g_objMDIMain.Text = System.Windows.Forms.Application.ProductName & " " & My.Application.Info.Version.ToString & " for " & g_sLoginId & " :: " & oLoginRes.AppName & " "
            g_objMDIMain.Show()
            ' The current time is saved to version.bin so the next login sends it as LastLoginDt.
            SaveLastLoginDt(g_sLoginId)
            g_objMDIMain.mnuMain_ReconnectToRiskPertServer.Enabled = False

            ' A non-zero iAction2Perform opens the change-password form instead, and in that case
            ' this method sends neither the branch info request nor the scrip master request.
            If oLoginRes.iAction2Perform <> 0 Then
                ShowChangePwd()
            Else
                LoginSuccessful(oLoginRes)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub LoginSuccessful(ByVal oLoginRes As xHawkEyeStructures.mdlStructures.ClientLoginResponse)
        Try
            ''Request for branch info
            If SendData2Server(MessageCodes.BRANCHINFO_REQUEST, -1) = False Then
                MsgBox("Failed to send request to server")
            End If

            RequestIncrScripMaster()


        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub SaveLastLoginDt(ByVal sClientCode As String)
        Dim iWrtNo As Long = 0
        Try
            'File stored at Applicationpath
            Dim fio As New ClassLibrary.clsFileIO
            ' Writes D2N of the current time as text to version.bin in the startup folder, and
            ' getLastLoginDt reads it back with Conv2Lng.
            fio.WriteToFile((Application.StartupPath + "\version.bin"), ClassLibrary.mdlCommon.Conv2Str(ClassLibrary.mdlCommon.D2N(Now)), True)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub
    Public Sub RequestIncrScripMaster()

        Try
            ''Change Download status to Not Started
            ''Since incremental scrip master will be sent all types of scrip by server a scrip for which download status is not done will be downloaded

            ''Moved here from ProcessIncrMasterDownload Response since response not being received in case of no incremental data

            For Each seg As xCommonStruct.Custom.ExchSegment In [Enum].GetValues(GetType(xCommonStruct.Custom.ExchSegment))
                ' Only segments for which gblVar.Permit returns True under NSE are reset to
                ' dsNotDone; all other segments keep their current status.
                If gblVar.Permit(xCommonStruct.mdlCommon.TradingExchange.Enm_NSE, seg) Then
                    g_objScripMaster.DwnldStatus(seg) = ScripMaster.eDwnldStatus.dsNotDone
                End If
            Next
            ' Asks for changes since the newest date already held by g_objScripMaster, limited to
            ' the segments in gblVar.Seg4Viewing set by setGlobalVar.
            SendData2Server(New xHawkEyeStructures.Custom.IncrMasterDownloadRequest With {._SegPermitted = gblVar.Seg4Viewing, ._FromDate = g_objScripMaster.GetMaxDate()}, MessageCodes.IncrMastDwnld, -1)

           
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub ShowChangePwd()
        Try
            ' Shown modeless
            If objfrmChngPwd Is Nothing OrElse objfrmChngPwd.IsDisposed Then
                ' A single change-password form is reused unless it was closed and disposed.
                objfrmChngPwd = New frmChangePasswordNew
            End If
            ' The form is told to close after a successful change and is shown as an MDI child of
            ' the main form.
            objfrmChngPwd.CloseOnSuccess = True
            objfrmChngPwd.MdiParent = g_objMDIMain

            objfrmChngPwd.Show()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Public Sub ChangeControlsState(ByVal bControlState As Boolean)
        Try
            ' When called from another thread, the method re-enters itself through Invoke, which
            ' waits until the UI thread has applied the change.
            If Me.InvokeRequired Then
                Dim d As New dgChangeControlsState(AddressOf ChangeControlsState)
                Me.Invoke(d, New Object() {bControlState})
            Else
                btnLogin.Enabled = bControlState
                btnClose.Enabled = bControlState
                xtbLogin.Enabled = bControlState
                xtbPassword.Enabled = bControlState
                ' The remember checkbox ends up enabled in both states.
                chkRememberID.Enabled = True
                ' True means idle with the default cursor; False shows a wait cursor while the
                ' controls are locked.
                If bControlState Then
                    Me.Cursor = Cursors.Default
                Else
                    Me.Cursor = Cursors.WaitCursor
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Public Sub ServerNotAvailable()
        Try
            If Me.InvokeRequired Then
                Dim d As New dg_ServerNotAvailable(AddressOf ServerNotAvailable)
                Me.Invoke(d, New Object() {})
            Else
                ' Restores Login and the cursor so the user can retry after this message.
                MsgBox("Server is not ready")
                btnLogin.Enabled = True
                Me.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ' Function declared under delegate
    Public Sub ServerConnAccepted()
        Try
            ' Marshals to the UI thread before touching the main form and sending the login
            ' request.
            If Me.InvokeRequired Then

                Dim d As New dg_ServerConnAccepted(AddressOf ServerConnAccepted)
                Me.Invoke(d, New Object() {})

            Else
                ' The reconnect menu item is disabled while the login proceeds.
                g_objMDIMain.mnuMain_ReconnectToRiskPertServer.Enabled = False

                PopulatendSendLoginRequest()

            End If

        Catch ex As Exception
            ' Any failure while building or sending the request shows this message as well as the
            ' log entry.
            MsgBox(" Error Occured in sending Login Request")
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub setGlobalVar(ByVal oLoginRes As xHawkEyeStructures.mdlStructures.ClientLoginResponse)
        Try
            If Me.InvokeRequired Then
                Dim d As New dg_setGlobalVar(AddressOf setGlobalVar)
                Me.Invoke(d, New Object() {oLoginRes})
            Else

                ' Runs on the UI thread because it reads the login and password boxes.
                g_UserRight = oLoginRes.UserRight
                ' The divisor from config is forced to at least 1, so a configured 0 becomes 1.
                g_iAmtDivideFactor = Math.Max(1, g_iAmtDivideFactor)
                ' The server's LastLoginDt number is converted to a date with N2D.
                g_dtServerDtTm = N2D(oLoginRes.LastLoginDt)
                g_sLoginId = Trim(xtbLogin.Text)
                g_sPwd = Trim(xtbPassword.Text)
                g_bisHO = oLoginRes.bisHO
                ' Head-office users get an empty branch code, while g_sBranchId below keeps the
                ' branch ID from the response.
                g_BranchCode = oLoginRes.BranchID.Trim
                ''Introduced to get BranchCode for HO user
                If g_bisHO = True Then g_BranchCode = ""

                g_Value = oLoginRes.Value
                g_sBranchId = oLoginRes.BranchID.Trim
                g_iLoginRights = oLoginRes.UserRight
                g_sClientType = oLoginRes.ClientType.Trim
                g_bCalcOptionPL = oLoginRes.bCalcOptionPL
                g_sClientName = oLoginRes.AppName.Trim
                g_AutoRefresh = oLoginRes.AutoRefresh
                g_Product = oLoginRes.Product
                g_Date = oLoginRes.DateTime
                g_bArbitragePriviNexFile = oLoginRes.bArbitragePriviNexFile
                ' gblVar mirrors the login ID, the head-office flag, the branch code and the
                ' viewable segments for code that reads gblVar instead of the globals.
                With gblVar
                    .LoginID = g_sLoginId
                    .isHO = oLoginRes.bisHO
                    .BranchCode = g_BranchCode
                    'Filling gbllvar.Seg4Viewing with login resp from server
                    .Seg4Viewing = oLoginRes.Seg4Viewing
                End With
                ' Broadcast-related globals are set last, from the same response.
                SetBCastGblVar(oLoginRes)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub ProcessLoginResponse(ByVal bytesRecd() As Byte)
        Try
            ' The bytes arrive from another thread and are passed unchanged to the UI thread.
            If Me.InvokeRequired Then
                Dim MyDelegate As New uProcessLoginResponse(AddressOf ProcessLoginResponse)
                Me.Invoke(MyDelegate, New Object() {bytesRecd})
            Else
                Dim g_OLoginRes As New xHawkEyeStructures.mdlStructures.ClientLoginResponse
                Dim e As New System.EventArgs
                ' Converts the raw bytes into a ClientLoginResponse with Bytes2Struct, so the byte
                ' layout must match that structure.
                g_OLoginRes = CType(ClientServer.mdlCommon.Bytes2Struct(bytesRecd, g_OLoginRes.GetType), xHawkEyeStructures.mdlStructures.ClientLoginResponse)
                Dim bSuccess As Boolean = g_OLoginRes.Success

                Dim sMsg As String = g_OLoginRes.Msg.Trim
                Dim isIDBound As Integer = g_OLoginRes.isIDBound
                Me.Cursor = Cursors.Default
                ' These steps run for any successful response before the binding choice below, so
                ' CreateClientDT has already run even if the user then declines.
                If bSuccess Then
                    If g_OLoginRes.ClientType = "DALNELIX" Then
                        SendZoneRemarksValidateRequest(xtbLogin.Text)
                        GetRemarks()
                    End If
                    ' Custom folder creation
                    CreateClientDT()
                    ' Custom folder creation end
                End If

                ' With isIDBound 0 the user is asked to keep this machine as the main one: Yes
                ' sends a PLM request and continues the login, while No sends a logout and ends
                ' the process.
                If bSuccess AndAlso isIDBound = 0 Then
                    If MsgBox("Do you want to keep this machine as your Main machine?Y/N", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        g_sLoginId = Trim(xtbLogin.Text)
                        SendRequestForPLM(g_sLoginId)
                        LoginAction(g_OLoginRes)
                    Else
                        SendLogOutRequest(xtbLogin.Text)
                        MsgBox(" Sorry we cannot continue.")
                        End
                    End If
                ElseIf bSuccess AndAlso isIDBound = 1 Then
                    ' With isIDBound 1, any server message is shown before the login continues.
                    g_sLoginId = Trim(xtbLogin.Text)
                    If sMsg <> "" Then
                        MsgBox(sMsg)
                    End If
                    LoginAction(g_OLoginRes)
                Else
                    ' Every other case lands here, including a successful response with an
                    ' isIDBound value other than 0 or 1, such as 2: the message is shown, Login is
                    ' re-enabled and both boxes are cleared.
                    MsgBox(sMsg)
                    btnLogin.Enabled = True
                    xtbLogin.Clear()
                    xtbPassword.Clear()
                    xtbLogin.Focus()
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
End Namespace
