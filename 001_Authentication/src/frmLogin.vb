Imports ClassLibrary

Public Class frmLogin
    Private m_sLoginID As String
    Private m_sPwd As String
    ''' <summary>
    ''' When True, Login compares the typed text with the values set through ValidLoginID and
    ''' ValidPwd instead of calling the stored procedure, so both properties must be set before
    ''' Login is clicked.
    ''' </summary>
    Private m_bHardCoded As Boolean
    Private m_UserType As eUserType
    Private m_sValidLoginID As String
    Private m_sValidPwd As String
    ''' <summary>
    ''' True only while the mouse pointer is over the Cancel button; the Validating handler reads it
    ''' to let a Cancel click through.
    ''' </summary>
    Private bSkipValidation As Boolean = False
    ''' <summary>
    ''' Window message number for a close request, checked in WndProc.
    ''' </summary>
    Const WM_CLOSE = &H10
    ''' <summary>
    ''' The login ID and password passed here are shown in the text boxes on Load, and the user type
    ''' decides whether the stored procedure gets the server type parameter.
    ''' </summary>
    Public Sub New(ByVal sLoginID As String, ByVal sPwd As String, ByVal UserType As eUserType, ByVal bHardCoded As Boolean)
        InitializeComponent()
        m_sLoginID = sLoginID
        m_sPwd = sPwd
        m_UserType = UserType
        m_bHardCoded = bHardCoded
    End Sub

    Public Event LoginFormClosed()
    Public Event LoginSuccessful(ByVal sLoginID As String, ByVal sEncPwd As String)
    ''' <summary>
    ''' Raised instead of LoginSuccessful when the authentication result asks for a new password;
    ''' the last argument is the message from that result.
    ''' </summary>
    Public Event ChangePasswordRequired(ByVal sLoginID As String, ByVal sEncPwd As String, ByVal oMessage2Disp As String)
    Public WriteOnly Property ValidLoginID() As String
        Set(ByVal value As String)
            m_sValidLoginID = value
        End Set
    End Property
    Public WriteOnly Property ValidPwd() As String
        Set(ByVal value As String)
            m_sValidPwd = value
        End Set
    End Property

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            lblApplicationName.Text = g_sProductName + " - Login "
            lblLeft.Text = g_sProductName + " Ver:" + g_sProductVersion
            xtbUserName.Text = m_sLoginID
            xtbPassword.Text = m_sPwd
            ' When both credentials were supplied to the constructor, the form logs in at once
            ' without user input.
            If m_sLoginID <> "" AndAlso m_sPwd <> "" Then btnLogin.PerformClick()

        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
            RaiseEvent LoginFormClosed()
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
    Private Sub btnLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLogin.Click
        Try
            If m_bHardCoded = True Then
                ' The typed values are trimmed and upper-cased, while the stored ones are only
                ' upper-cased, so " admin " matches "Admin" and the password comparison ignores
                ' case.
                If xtbUserName.Text.Trim.ToUpper = m_sValidLoginID.ToUpper AndAlso xtbPassword.Text.Trim.ToUpper = m_sValidPwd.ToUpper Then
                    ' The event gets the hash of the configured password, not of the typed text.
                    RaiseEvent LoginSuccessful(m_sValidLoginID, GetMD5Hash(m_sValidPwd))
                    Me.Close()
                Else
                    lblMessage.Text = "Invalid user name or password"
                End If
                ' Leaves here so the database path below runs only when the form is not in
                ' hard-coded mode.
                Exit Sub
            End If

            ' With no authentication connection and no hard-coded mode, clicking Login does
            ' nothing.
            If g_sAuthConn <> "" Then
                Dim sEncPwd As String = GetMD5Hash(xtbPassword.Text)

                Dim oRetVal As New FuncResponse
                ' The globals are set before the call, so they hold the attempted credentials even
                ' when authentication fails.
                g_sLoginID = xtbUserName.Text
                g_sEncPwd = sEncPwd
                oRetVal = AuthenticateUser(xtbUserName.Text, sEncPwd, 1)

                ' Any result other than Failure closes the form, whether it goes to the
                ' password-change event or to the success event.
                If oRetVal.bStatus Then
                    Dim oLoginAuth As LoginAuth = oRetVal.oRetObject

                    If oLoginAuth.LoginResult = eLoginResult.ChgPwd Then
                        RaiseEvent ChangePasswordRequired(xtbUserName.Text, sEncPwd, oRetVal.Msg)
                    Else
                        g_sLoginID = xtbUserName.Text
                        RaiseEvent LoginSuccessful(g_sLoginID, g_sEncPwd)

                    End If
                    Me.Close()
                Else
                    ' On failure the form stays open; the message is empty when the procedure
                    ' returned no rows.
                    lblMessage.Text = oRetVal.Msg
                End If
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the authentication procedure and reads only the first row: StatusCd becomes LoginStatus
    ''' and Action2Perform becomes LoginResult. The status flag is True unless LoginResult is
    ''' Failure, so a row that asks for a password change still counts as success.
    ''' </summary>
    Private Function AuthenticateUser(ByVal sUserID As String, ByVal sPwd As String, ByVal iServerType As Integer) As FuncResponse
        Dim oRetVal As New FuncResponse
        Try
            With New clsADO
                .BuildNewSQLCommand(g_sAuthProc)
                .AddParameterToSQLCommand(SqlDbType.VarChar, "@LoginId", sUserID, ParameterDirection.Input)
                .AddParameterToSQLCommand(SqlDbType.VarChar, "@Password", sPwd, ParameterDirection.Input)
                ' The server type argument is added only for server users; other user types call
                ' the procedure with two parameters.
                If m_UserType = eUserType.Server Then
                    .AddParameterToSQLCommand(SqlDbType.Int, "@ServerType", iServerType, ParameterDirection.Input)
                End If
                Dim dtAuth As DataTable = .GetDataTableFromSP(g_sAuthConn)
                If IsNothing(dtAuth) = False Then
                    If dtAuth.Rows.Count >= 1 Then
                        Dim oLoginAuth As New LoginAuth
                        oLoginAuth.LoginStatus = CInt(dtAuth.Rows(0)("StatusCd"))
                        oLoginAuth.LoginResult = CInt(dtAuth.Rows(0)("Action2Perform"))
                        oRetVal.oRetObject = oLoginAuth
                        oRetVal.bStatus = oLoginAuth.LoginResult <> eLoginResult.Failure
                        ' The remarks column becomes the message only when the status is not
                        ' AllowLogin, so a plain successful login has no message.
                        If oLoginAuth.LoginStatus <> eLoginStatus.AllowLogin Then oRetVal.Msg = dtAuth.Rows(0)("remarks").ToString
                    Else
                        oRetVal.Msg = ""
                        oRetVal.bStatus = False
                    End If
                Else
                    oRetVal.bStatus = False
                End If
            End With

        Catch ex As Exception
            oRetVal.Msg = "Unable to process login Request "
            Call ErrorLog(ex)
        End Try

        Return oRetVal
    End Function
    Private Sub xtb_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles xtbUserName.TextChanged, xtbPassword.TextChanged
        Try
            ' The label is cleared only when it has text, which avoids a repaint on every
            ' keystroke.
            If lblMessage.Text.Length > 0 Then
                lblMessage.Text = ""
                lblMessage.Refresh()
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Try
            ' Turning off validation on the focused control before the close message is processed
            ' keeps a failing Validating handler from stopping the window from closing.
            If m.Msg = WM_CLOSE And Me.ActiveControl Is Nothing = False Then
                Me.ActiveControl.CausesValidation = False
            End If
            MyBase.WndProc(m)
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub

    Protected Overrides Function ProcessDialogKey(ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Try
            ' Escape acts like the Cancel button, and returning True marks the key as handled so
            ' the base class does not process it.
            If keyData = Keys.Escape Then
                Me.ActiveControl.CausesValidation = False
                Call btnCancel_Click(Me, New System.EventArgs)
                Return True
            Else
                Return MyBase.ProcessDialogKey(keyData)
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Function

    Private Sub btnClose_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseEnter
        Try
            bSkipValidation = True
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.MouseLeave
        Try
            bSkipValidation = False
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
    Private Sub xtb_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles xtbUserName.Validating, xtbPassword.Validating
        Try
            ' If validation is already cancelled when this runs while the pointer is over Cancel,
            ' the cancel is undone and the form is closed, so a Cancel click still works when a
            ' field would otherwise keep the focus.
            If bSkipValidation AndAlso e.Cancel Then
                e.Cancel = False
                Call btnCancel_Click(Me, New System.EventArgs)
            End If
        Catch ex As Exception
            Call ErrorLog(ex)
        End Try
    End Sub
End Class
