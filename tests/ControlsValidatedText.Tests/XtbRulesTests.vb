Imports Xunit

''' <summary>
''' The xtb text box's rules: DataType picks the edit mask (keys that cannot lead to a valid value are refused)
''' and the password strength check.
''' </summary>
Public Class XtbRulesTests

    ''' <summary>An xtb that can be typed into: each key goes through the control's KeyPress handling.</summary>
    Private Class TypedXtb
        Inherits xtb.xtb
        ''' <summary>Types the keys; returns the keys refused.</summary>
        Public Function Type(ByVal sKeys As String) As String
            Dim sRefused As String = ""
            For Each c As Char In sKeys
                Dim e As New KeyPressEventArgs(c)
                OnKeyPress(e)
                If e.Handled Then
                    sRefused &= c
                Else
                    MyBase.Text = MyBase.Text & c
                    SelectionStart = MyBase.Text.Length
                End If
            Next
            Return sRefused
        End Function
        ''' <summary>Focus enters and leaves with nothing typed.</summary>
        Public Sub EnterAndLeave()
            OnGotFocus(EventArgs.Empty)
            OnLostFocus(EventArgs.Empty)
        End Sub
    End Class

    <Fact>
    Public Sub NumericFieldRefusesLetters()
        Dim numeric As New TypedXtb()
        numeric.DataType = xtb.xtb.eDataType.Numeric
        Assert.Equal("ab", numeric.Type("-12a.5b"))
        Assert.Equal("-12.5", numeric.Text)
    End Sub

    <Fact>
    Public Sub LoginIdAndPanMasksLimitTheKeys()
        Dim loginId As New TypedXtb()
        loginId.DataType = xtb.xtb.eDataType.LoginID
        Assert.Equal("a", loginId.Type("AB1a"))
        Dim pan As New TypedXtb()
        pan.DataType = xtb.xtb.eDataType.PAN
        Assert.Equal("1", pan.Type("1ABCDE1234F"))
        Assert.Equal("ABCDE1234F", pan.Text)
        Assert.Equal(10, pan.Properties.MaxLength)
    End Sub

    <Fact>
    Public Sub MonthMaskTakesAThreeLetterMonth()
        Dim month As New TypedXtb()
        month.DataType = xtb.xtb.eDataType.CharMonth
        Assert.Equal("", month.Type("Jul"))
        Assert.Equal("Jul", month.Text)
    End Sub

    <Fact>
    Public Sub FieldLeftEmptyShowsItsGreyLabelWithoutError()
        Dim port As New TypedXtb()
        port.DataType = xtb.xtb.eDataType.Port
        port.InlineLabel = "Port"
        port.EnterAndLeave()
        Assert.Equal("Port", CStr(port.EditValue))
        Assert.Equal(System.Drawing.Color.Gray, port.Properties.Appearance.ForeColor)
        Dim password As New TypedXtb()
        password.DataType = xtb.xtb.eDataType.PasswordType
        password.DefaultPwdValidation = True
        password.InlineLabel = "Password"
        password.EnterAndLeave()
        Assert.Equal("", password.ErrorText)
    End Sub

    <Fact>
    Public Sub PasswordFieldEnforcesItsRule()
        Dim password As New xtb.xtb()
        password.DataType = xtb.xtb.eDataType.PasswordType
        password.DefaultPwdValidation = True
        password.Text = "abc1!"
        Assert.Equal("Should be atleast 8 characters", password.ErrorText)
        password.Text = "abcd1234"
        Assert.Equal("Should have atleast one digit, alphabet and special character", password.ErrorText)
        Assert.Equal("*"c, password.Properties.PasswordChar)

        Dim alphaNum As New xtb.xtb()
        alphaNum.DataType = xtb.xtb.eDataType.PwdAlpNum
        alphaNum.DefaultPwdValidation = True
        alphaNum.Text = "abcd1234"
        Assert.Equal("", alphaNum.ErrorText)
    End Sub

    <Fact>
    Public Sub PasswordBoxesHideAndTakeTheirCharacters()
        ' The login's designer writes DataType = PasswordType, then DataType1 = NumericType, then PasswordChar.
        Dim loginPwd As New TypedXtb()
        loginPwd.DataType = xtb.xtb.eDataType.PasswordType
        loginPwd.DataType1 = xtb.xtb.eDataType.NumericType
        loginPwd.PasswordChar = "*"
        Assert.Equal("", loginPwd.Type("Ab1!"))
        Assert.Equal("*"c, loginPwd.Properties.PasswordChar)
        ' The change-password boxes: free text hidden by PasswordChar alone; Clear empties them.
        Dim newPwd As New TypedXtb()
        newPwd.DataType = xtb.xtb.eDataType.xt_String
        newPwd.PasswordChar = "*"
        newPwd.Type("New pass 1")
        Assert.Equal("*"c, newPwd.Properties.PasswordChar)
        newPwd.Clear()
        Assert.Equal("", newPwd.Text)
    End Sub

End Class
