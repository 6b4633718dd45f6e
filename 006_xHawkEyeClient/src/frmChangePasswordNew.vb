Imports ClassLibrary
Imports UTIL
Imports xCommonStruct
Imports xHawkEyeStructures

Namespace xHawkEyeClient
''' <summary>
''' Dialog that checks a new password against local rules, sends a change request and reacts to the
''' server's answer. btnDone_Click runs IsPasswordValid, and only if it passes builds a
''' ClientPwdChgRequest with the login id and the GetMD5Hash values of the old and new passwords,
''' then hands it to SendData2Server. The answer arrives later through OnResponse, possibly on
''' another thread, which shows the message and decides whether the form may close. bCloseOnSuccess
''' and bCanCloseForm are shared by the property, the closing handler and OnResponse: when
''' close-on-success is set, closing is blocked until a successful response arrives.
''' </summary>
Public Class frmChangePasswordNew

    ''' <summary>
    ''' Limits read by the load handler and IsPasswordValid: length must be 8 to 12, and at least 1
    ''' digit, 1 letter and 1 special character are required.
    ''' </summary>
    Dim c_CHARLENGTH_MIN As Integer = 8
    Dim c_CHARLENGTH_MAX As Integer = 12
    Dim c_NOOFDIGIT_MIN As Integer = 1
    Dim c_NOOFDIGIT_MAX As Integer = 1
    Dim c_NOOFALPHA_MIN As Integer = 1
    Dim c_NOOFALPHA_MAX As Integer = 1
    Dim c_NOOFSPECIALCHAR_MIN As Integer = 1
    Dim c_NOOFSPECIALCHAR_MAX As Integer = 1
    Dim c_SPACE_MIN As Integer = 0
    Dim c_SPACE_MAX As Integer = 0
    Dim c_SPACIALCHARS_MIN As Integer = 0
    Dim c_SPACIALCHARS_MAX As Integer = 0
    ''' <summary>
    ''' When False, a password whose first character counts as special is rejected.
    ''' </summary>
    Dim c_BSPECIALCHARATSTARTING As Boolean = False
    Private bCloseOnSuccess As Boolean
    ''' <summary>
    ''' While False, FormClosing asks before closing and cancels the close if the user declines.
    ''' </summary>
    Public bCanCloseForm As Boolean = True

    Property CloseOnSuccess() As Boolean
        Get
            Return bCloseOnSuccess
        End Get
        Set(ByVal Value As Boolean)
            bCloseOnSuccess = Value
            ' Turning close-on-success on blocks closing until OnResponse sees a successful
            ' change; turning it off allows closing again.
            bCanCloseForm = Not bCloseOnSuccess
        End Set
    End Property
    Private Sub frmChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try

            ' The rule text is built from the same limits the check uses, so changing a limit
            ' updates the label too.
            Label11.Text = "● is between " & c_CHARLENGTH_MIN & " to " & c_CHARLENGTH_MAX & " characters long"

            ' Capping all three boxes at the maximum length means typed input can never reach the
            ' too-long branch of the length check.
            xtbOldPwd.MaxLength = c_CHARLENGTH_MAX
            xtbNewPwd.MaxLength = c_CHARLENGTH_MAX
            xtbConfirmPwd.MaxLength = c_CHARLENGTH_MAX
            xtbOldPwd.CaseType = xtb.xtb.eCaseType.None
            xtbNewPwd.CaseType = xtb.xtb.eCaseType.None
            xtbConfirmPwd.CaseType = xtb.xtb.eCaseType.None
            xtbOldPwd.Focus()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    Private Sub frmChangePassword_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Not bCanCloseForm Then
                ' Answering Yes runs End, which stops the whole application rather than just this
                ' form.
                If MsgBox("This will closes application?Yes/No", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    End
                Else
                    ' Always sets Cancel to True here, because bCanCloseForm is False on this
                    ' branch; the menu item is re-enabled either way.
                    e.Cancel = Not bCanCloseForm
                    g_objMDIMain.mnuMain_ChangePassword.Enabled = True

                End If
            Else
                g_objMDIMain.mnuMain_ChangePassword.Enabled = True
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    Private Sub frmChangePassword_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Close()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Close()
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click
        Try
            If IsPasswordValid() Then
                Dim st_ClientPwdChgRequest As ClientPwdChgRequest
                st_ClientPwdChgRequest.ClientCode = g_sLoginId
                st_ClientPwdChgRequest.OldPassword = xtbOldPwd.Text()
                ' The plain text assigned just above is overwritten, so the request carries the
                ' GetMD5Hash value of each password.
                st_ClientPwdChgRequest.OldPassword = GetMD5Hash(xtbOldPwd.Text)
                st_ClientPwdChgRequest.NewPassword = xtbNewPwd.Text
                st_ClientPwdChgRequest.NewPassword = GetMD5Hash(xtbNewPwd.Text)
                ' Nothing more happens here; the result comes back later through OnResponse.
                SendData2Server(st_ClientPwdChgRequest, MessageCodes.ClientPwdChgRequest, -1)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    ''' <summary>
    ''' Runs the checks in a fixed order and stops at the first failure, showing its message, so the
    ''' user sees only one problem at a time; any exception is logged and counts as invalid.
    ''' </summary>
    Private Function IsPasswordValid() As Boolean
        Dim nCharCount, nDigitCount, nSpaceCount, nSplCharCount As Integer
        Dim bFirstChar As Boolean
        Try

            Dim sOldPwd As String = xtbOldPwd.Text
            Dim sNewPwd As String = xtbNewPwd.Text
            Dim sConfirmPwd As String = xtbConfirmPwd.Text
            nCharCount = 0
            nDigitCount = 0
            nSpaceCount = 0
            nSplCharCount = 0
            bFirstChar = False

            '// Check for Blank        
            If sOldPwd = "" Then
                MsgBox("Old password cannot be blank", MsgBoxStyle.Information, "Message")
                xtbOldPwd.Focus()
                Return False
            End If

            If sNewPwd = "" Then
                MsgBox("New password cannot be blank", MsgBoxStyle.Information, "Message")
                xtbNewPwd.Focus()
                Return False
            End If

            If sConfirmPwd = "" Then
                MsgBox("Confirm password cannot be blank", MsgBoxStyle.Information, "Message")
                xtbConfirmPwd.Focus()
                Return False
            End If

            ' Checked before length, so a mismatch is reported even when both entries are too
            ' short.
            If sNewPwd <> sConfirmPwd Then
                MsgBox("New password and confirm password should be same", MsgBoxStyle.Information, "Message")
                Return False
            End If

            ' Length is checked only on the new password; the old one is compared for equality
            ' just below.
            If sNewPwd.Length < c_CHARLENGTH_MIN Or sNewPwd.Length > c_CHARLENGTH_MAX Then
                MsgBox("Password should be minimum " & c_CHARLENGTH_MIN & " and maximum " & c_CHARLENGTH_MAX & " character long", MsgBoxStyle.Information, "Message")
                Return False
            End If

            If sNewPwd = sOldPwd Then
                MsgBox("Your new password and old password cannot be the same", MsgBoxStyle.Exclamation, "Message")
                Return False
            End If

            ' Each character falls into exactly one class: a digit if IsNumeric accepts it, a
            ' letter if it lies in the A–Z or a–z range, a space if Trim leaves nothing, otherwise
            ' special. For "Abc@1234" that gives 4 digits, 3 letters, 1 special and no spaces, so
            ' it passes.
            For l As Integer = 0 To sNewPwd.Length - 1

                '//check Characters pattern 
                If IsNumeric(sNewPwd.Substring(l, 1)) Then
                    nDigitCount = nDigitCount + 1
                ElseIf sNewPwd.Substring(l, 1) >= "A" And sNewPwd.Substring(l, 1) <= "Z" Then
                    nCharCount = nCharCount + 1
                ElseIf sNewPwd.Substring(l, 1) >= "a" And sNewPwd.Substring(l, 1) <= "z" Then
                    nCharCount = nCharCount + 1
                ElseIf Trim(sNewPwd.Substring(l, 1)) = "" Then
                    nSpaceCount = nSpaceCount + 1
                Else
                    nSplCharCount = nSplCharCount + 1
                    ' Only index 0 can set this flag, so "@bc12345" is rejected for a leading
                    ' special character while "Abc@1234" is not.
                    If bFirstChar = False And l = 0 Then
                        bFirstChar = True
                    End If
                End If
            Next

            If nDigitCount < c_NOOFDIGIT_MIN Or nCharCount < c_NOOFALPHA_MIN Or nSplCharCount < c_NOOFSPECIALCHAR_MIN Then
                MsgBox("Password should have at least " & c_NOOFDIGIT_MIN & " digit and " & c_NOOFALPHA_MIN & " character and " & c_NOOFSPECIALCHAR_MIN & " Special character", MsgBoxStyle.Exclamation, "Message")
                Return False
            End If


            ' c_SPACE_MIN is 0, so any single space rejects the password.
            If nSpaceCount > c_SPACE_MIN Then
                MsgBox("Spaces are not allowed", MsgBoxStyle.Exclamation, "Message")
                Return False
            End If


            If bFirstChar And c_BSPECIALCHARATSTARTING = False Then
                MsgBox("First character should not be special character", MsgBoxStyle.Exclamation, "Message")
                Return False
            End If

            ' The quote checks run after the counting, so a ' or " has already counted toward the
            ' special-character minimum before it is refused here.
            If sNewPwd.IndexOf("'") >= 0 Then
                MsgBox("Special character (') is not allowed")
                Return False
            End If

            If sNewPwd.IndexOf(""""c) >= 0 Then
                MsgBox("Special character (" & Chr(34) & ") is not allowed")
                Return False
            End If

            Return True
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
            Return False
        End Try

    End Function
    Private Delegate Sub cbOnResponse(ByVal stRes As ClientPwdChgResponse)
    ''' <summary>
    ''' Calls from another thread are passed to the UI thread through Invoke with the same argument,
    ''' so the code after Else always runs on the form's own thread.
    ''' </summary>
    Public Sub OnResponse(ByVal stRes As ClientPwdChgResponse)
        Try
            If Me.InvokeRequired Then
                Dim cb_StatusMsg As New cbOnResponse(AddressOf OnResponse)
                Me.Invoke(cb_StatusMsg, New Object() {stRes})
            Else
                MsgBox(stRes.Msg)
                ' With close-on-success on, a failed response leaves closing blocked and a success
                ' unblocks it; with it off, closing is always allowed.
                bCanCloseForm = stRes.Success Or Not bCloseOnSuccess
                If stRes.Success Then
                    If bCloseOnSuccess Then
                        Me.Close()
                    End If
                End If
                ' The boxes are cleared after every response, including a failure and a success
                ' that has just closed the form.
                xtbOldPwd.Clear()
                xtbNewPwd.Clear()
                xtbConfirmPwd.Clear()
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
    Delegate Sub dg_ShowErrMsg(ByVal sErrMsg As String)
    ''' <summary>
    ''' Uses the same Invoke pattern as OnResponse so a message from any thread is shown on the UI
    ''' thread.
    ''' </summary>
    Public Sub ShowErrMsg(ByVal sErrMsg As String)
        Try
            If Me.InvokeRequired Then
                Dim cb_StatusMsg As New dg_ShowErrMsg(AddressOf ShowErrMsg)
                Me.Invoke(cb_StatusMsg, New Object() {sErrMsg})
            Else
                MsgBox(sErrMsg.Trim)
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub
End Class
End Namespace
