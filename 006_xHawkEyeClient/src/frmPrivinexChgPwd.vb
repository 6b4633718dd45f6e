' A form where the logged-in user changes both their password and PIN in one server request. The
' Done button runs IsPasswordValid, disables all inputs and sends a ChgPwdReq built from trimmed,
' upper-cased field values. It also sets m_bMsgSent, and the form then waits for OnResponse.
' OnResponse may be called from another thread and re-invokes itself on the UI thread. On success
' it stores the new credentials in gblvarPointer and closes the form; on failure it re-enables the
' controls for another attempt.
Imports PointerStructures.mdlPointer
Imports UTIL.mdlLog

Namespace xHawkEyeClient
Public Class frmPrivinexChgPwd

#Region " Class Level Variable and Constants"
    ''' <summary>
    ''' Length limits apply to both the new password and the new PIN, and the maximum also caps all
    ''' six text boxes at load.
    ''' </summary>
    Private m_iMinCharLength As Integer = 8
    Private m_iMaxCharLength As Integer = 12
    ''' <summary>
    ''' Minimum digit and letter counts that ChkValidPwdChar requires in each new value.
    ''' </summary>
    Private m_iNoOfDigit As Integer = 1
    Private m_iNoOfAlpha As Integer = 1
    ''' <summary>
    ''' When False, ChkValidPwdChar rejects any blank character inside the value.
    ''' </summary>
    Private m_bSpaceAllowed As Boolean = False
    Private m_bSpecialCharAllowed As Boolean = False
    ''' <summary>
    ''' When False, a value whose first character is classed as special is rejected.
    ''' </summary>
    Private m_bSpecialCharAtStarting As Boolean = False
    Private m_bCaseSensitive As Boolean = True
    ''' <summary>
    ''' Set through ChangeRequired and cleared once a change succeeds.
    ''' </summary>
    Private m_IsChangeRequired As Boolean = False
    ''' <summary>
    ''' True from the moment a request is sent until OnResponse handles the reply.
    ''' </summary>
    Private m_bMsgSent As Boolean
#End Region

#Region " Constructor "

    ''' <summary>
    ''' Only the location of rect is passed to the settings object; its size is not used.
    ''' </summary>
    Public Sub New(ByVal rect As Rectangle)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Dim fs As New FormSettings.clsFormSettings
        With fs
            .ParentForm = Me
            .FormName = Me.Name
            .UserId = gblvarPointer.UserID
            .Location = rect.Location
            .CloseOnEscapeKey = True
        End With
    End Sub

#End Region

#Region " Property"


    Public WriteOnly Property ChangeRequired() As Boolean
        Set(ByVal value As Boolean)
            m_IsChangeRequired = value
        End Set
    End Property

    ''' <summary>
    ''' Lets callers tell whether a change request is still waiting for a reply.
    ''' </summary>
    Public Property MsgSent() As Boolean
        Get
            Return m_bMsgSent
        End Get
        Set(ByVal value As Boolean)
            m_bMsgSent = value
        End Set
    End Property

#End Region

#Region " Control's Events "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The controls are disabled before sending and stay disabled until OnResponse runs, so the
    ''' same request cannot be sent twice while one is pending.
    ''' </summary>
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Try

            If IsPasswordValid() Then
                EnableDisableControls(False)
                Dim stReq As New ChgPwdReq
                With stReq
                    .IDLen = gblvarPointer.UserID.Length
                    .LoginID = gblvarPointer.UserID
                    ' Each value is trimmed and upper-cased before sending, and each length is
                    ' taken after that step, so every Len field matches the length of its string.
                    Dim sTemp As String = txtOldPwd.Text.Trim.ToUpper
                    .Pwd1Len = sTemp.Length
                    .Pwd1 = sTemp

                    sTemp = txtOldPIN.Text.Trim.ToUpper
                    .Pwd2Len = sTemp.Length
                    .Pwd2 = sTemp

                    sTemp = txtNewPwd.Text.Trim.ToUpper
                    .NewPwd1Len = sTemp.Length
                    .NewPwd1 = sTemp

                    sTemp = txtNewPIN.Text.Trim.ToUpper
                    .NewPwd2Len = sTemp.Length
                    .NewPwd2 = sTemp

                End With
                ' The flag is set only after the send call returns; if it throws, the catch logs
                ' the error and the flag stays unchanged.
                SendData2Server(stReq, xCommonStruct.mdlStructures1.MessageCodes.REQCHGPWD, -1)
                m_bMsgSent = True
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub frmChgPwd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' With every box capped at 12 characters, the length check in IsPasswordValid in
            ' practice rejects only values shorter than 8.
            txtOldPwd.Properties.MaxLength = m_iMaxCharLength
            txtNewPwd.Properties.MaxLength = m_iMaxCharLength
            txtConfPwd.Properties.MaxLength = m_iMaxCharLength

            txtOldPIN.Properties.MaxLength = m_iMaxCharLength
            txtNewPIN.Properties.MaxLength = m_iMaxCharLength
            txtConfPIN.Properties.MaxLength = m_iMaxCharLength

            'set the focus to old password
            txtOldPwd.Focus()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub txtPwd_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOldPwd.Enter, txtNewPwd.Enter, txtConfPwd.Enter, txtOldPIN.Enter, txtNewPIN.Enter, txtConfPIN.Enter
        Try
            ' Selecting the existing text on entry lets typing replace it. If sender is not a
            ' TextEdit, TryCast yields Nothing, and the resulting exception is logged.
            TryCast(sender, DevExpress.XtraEditors.TextEdit).SelectAll()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region " User Validation "

    ''' <summary>
    ''' Checks run in a fixed order: all password fields first, then all PIN fields, then length,
    ''' Login ID, password-versus-PIN and character rules. The first failure shows its message and
    ''' returns False, so only one problem is reported per click.
    ''' </summary>
    Private Function IsPasswordValid() As Boolean
        Try
            Dim sOldPwd As String = txtOldPwd.Text.Trim()
            Dim sNewPwd As String = txtNewPwd.Text.Trim()
            Dim sConfPwd As String = txtConfPwd.Text.Trim()

            Dim sOldPIN As String = txtOldPIN.Text.Trim()
            Dim sNewPIN As String = txtNewPIN.Text.Trim()
            Dim sConfPIN As String = txtConfPIN.Text.Trim()

            If ChkBlankPwd(sOldPwd, "Old password cannot be blank") Then
                txtOldPwd.Focus()
                Return False
            ElseIf ChkBlankPwd(sNewPwd, "New password cannot be blank") Then
                txtNewPwd.Focus()
                Return False
            ElseIf ChkBlankPwd(sConfPwd, "Confirm password cannot be blank") Then
                txtConfPwd.Focus()
                Return False
            ElseIf sNewPwd <> sConfPwd Then
                MsgBox("New Password does not match with Confirmed Password")
                txtNewPwd.Focus()
                Return False
            End If
            If ChkBlankPwd(sOldPIN, "Old PIN cannot be blank") Then
                txtOldPIN.Focus()
                Return False
            ElseIf ChkBlankPwd(sNewPIN, "New PIN cannot be blank") Then
                txtNewPIN.Focus()
                Return False
            ElseIf ChkBlankPwd(sConfPIN, "Confirm PIN cannot be blank") Then
                txtConfPIN.Focus()
                Return False
            ElseIf sNewPIN <> sConfPIN Then
                MsgBox("New PIN does not match with Confirmed PIN")
                txtNewPIN.Focus()
                Return False
            End If

            ' For example, "abc1234" (7 characters) fails here, while "abc12345" (8 characters)
            ' moves on to the Login ID check.
            If sNewPwd.Length < m_iMinCharLength Or sNewPwd.Length > m_iMaxCharLength Then
                MsgBox("Password should be minimum " & m_iMinCharLength & " and maximum " & m_iMaxCharLength & " character long", g_mbsOKExcl)
                Return False
            ElseIf sNewPwd = Trim(gblvarPointer.UserID) Then
                MsgBox("Your new password cannot be same as Login ID", g_mbsOKExcl)
                Return False
            End If

            If sNewPIN.Length < m_iMinCharLength Or sNewPIN.Length > m_iMaxCharLength Then
                MsgBox("PIN should be minimum " & m_iMinCharLength & " and maximum " & m_iMaxCharLength & " character long", g_mbsOKExcl)
                Return False
            ElseIf sNewPIN = Trim(gblvarPointer.UserID) Then
                MsgBox("Your new PIN cannot be same as Login ID", g_mbsOKExcl)
                Return False
            End If

            ' Both values are compared after trimming, before any upper-casing.
            If sNewPwd = sNewPIN Then
                MsgBox("Your new Pasword and PIN cannot be the same", g_mbsOKExcl)
                Return False
            End If

            If ChkValidPwdChar(sNewPwd) = False Then
                Return False
            End If
            If ChkValidPwdChar(sNewPIN) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Returns True when the value is empty, which means the check failed. The caller then moves
    ''' focus to the right box, overriding the focus set here. For a non-empty value no Return runs,
    ''' so the function yields False.
    ''' </summary>
    Private Function ChkBlankPwd(ByVal sPwd2Chk As String, ByVal sMsg As String) As Boolean
        Try
            If sPwd2Chk = "" Then
                MsgBox(sMsg, g_mbsOKExcl)
                txtOldPwd.Focus()
                Return True
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try
    End Function

    'validation rule for password
    Private Function ChkValidPwdChar(ByVal sPwd2Chk As String) As Boolean
        Try
            Dim iNumCtr As Integer = 0
            Dim iAlphaCtr As Integer = 0
            Dim iBlankCtr As Integer = 0
            Dim iSplCtr As Integer = 0
            Dim bSplCharAtStarting As Boolean = False

            ' Each character is tested in order: numeric first, then a letter from A to Z after
            ' UCase, then blank after Trim, and anything else counts as special. For example,
            ' "#ab12" gives 2 digits, 2 letters and 1 special at index 0.
            For iChr As Integer = 0 To sPwd2Chk.Length - 1
                If IsNumeric(sPwd2Chk.Substring(iChr, 1)) Then
                    iNumCtr += 1
                ElseIf (UCase(sPwd2Chk.Substring(iChr, 1)) >= "A") And (UCase(sPwd2Chk.Substring(iChr, 1)) <= "Z") Then
                    iAlphaCtr += 1
                ElseIf Trim(sPwd2Chk.Substring(iChr, 1)) = "" Then
                    iBlankCtr += 1
                Else 'special character
                    iSplCtr += 1
                    If bSplCharAtStarting = False Then
                        ' Only a special character at index 0 sets this flag; special characters
                        ' later in the value are only counted.
                        If iChr = 0 Then bSplCharAtStarting = True
                    End If
                End If
            Next

            ' For example, "password" has no digits and fails here, while "pass1234" has 4 digits
            ' and 4 letters and passes.
            If iNumCtr < m_iNoOfDigit Or iAlphaCtr < m_iNoOfAlpha Then
                MsgBox("Password should have at least " & m_iNoOfDigit & " digit and " & m_iNoOfAlpha & " character", g_mbsOKExcl)
                Return False
            ElseIf If(iBlankCtr > 0, m_bSpaceAllowed = False, False) Then
                MsgBox("Spaces are not allowed", g_mbsOKExcl)
                Return False
            ElseIf If(bSplCharAtStarting And m_bSpecialCharAtStarting = False, True, False) Then
                MsgBox("First character should not be special character", g_mbsOKExcl)
                Return False
            End If

            ' Single and double quotes are rejected whatever the other settings say, and even when
            ' they are not the first character.
            If sPwd2Chk.IndexOf("'") >= 0 Then
                MsgBox("Special character (') is not allowed", g_mbsOKExcl)
                Return False
            ElseIf sPwd2Chk.IndexOf(ControlChars.Quote) >= 0 Then
                MsgBox("Special character (" & Chr(34) & ") is not allowed", g_mbsOKExcl)
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        End Try
    End Function

#End Region

#Region " Enable/Disable Routine"

    'This section disables the entire controls to avoid re-sending request to server
    'Once we get the response back from the server then enable the controls. 
    Private Sub EnableDisableControls(ByVal bEnable As Boolean)
        Try
            txtOldPwd.Enabled = bEnable
            txtNewPwd.Enabled = bEnable
            txtConfPwd.Enabled = bEnable
            txtOldPIN.Enabled = bEnable
            txtNewPIN.Enabled = bEnable
            txtConfPIN.Enabled = bEnable
            btnDone.Enabled = bEnable
            btnCancel.Enabled = bEnable
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

#Region " OnResponse"

    ''' <summary>
    ''' Matches OnResponse's signature so that the method can be re-invoked on the form's UI thread.
    ''' </summary>
    Private Delegate Sub dgOnResponse(ByVal stRes As ChgPwdResp)
    Public Sub OnResponse(ByVal stRes As ChgPwdResp)
        Try
            ' The reply may arrive on a thread that does not own the form, so Invoke runs this
            ' same method synchronously on the UI thread, where InvokeRequired is False.
            If InvokeRequired Then
                Invoke(New dgOnResponse(AddressOf OnResponse), stRes)
            Else
                If stRes.Success Then
                    ' The raw text from the boxes is stored, without the trimming and upper-casing
                    ' applied to the request.
                    gblvarPointer.Password = txtNewPwd.Text
                    gblvarPointer.Pin = txtNewPIN.Text
                    ShowMsgWnd(stRes.StatusStr & vbNewLine & "Your Password and PIN will expire after " & 14 & " days")
                    m_IsChangeRequired = False
                    m_bMsgSent = False

                    ' OnLoginDone runs before PwdChgReq is cleared.
                    If gblvarPointer.PwdChgReq = True Then
                        OnLoginDone()
                        gblvarPointer.PwdChgReq = False
                    End If

                    Me.Close()
                Else
                    ' On failure the server's status text is shown, and the inputs are re-enabled
                    ' with the flag cleared, so the user can correct the values and resend.
                    MsgBox(stRes.StatusStr)
                    EnableDisableControls(True)
                    m_bMsgSent = False
                End If
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

End Class
End Namespace
