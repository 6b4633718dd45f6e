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
        Dim x As New TypedXtb()
        x.DataType = xtb.xtb.eDataType.Numeric
        Assert.Equal("ab", x.Type("-12a.5b"))
        Assert.Equal("-12.5", x.Text)
    End Sub

    <Fact>
    Public Sub LoginIdAndPanMasksLimitTheKeys()
        Dim x As New TypedXtb()
        x.DataType = xtb.xtb.eDataType.LoginID
        Assert.Equal("a", x.Type("AB1a"))
        Dim pan As New TypedXtb()
        pan.DataType = xtb.xtb.eDataType.PAN
        Assert.Equal("1", pan.Type("1ABCDE1234F"))
        Assert.Equal("ABCDE1234F", pan.Text)
        Assert.Equal(10, pan.Properties.MaxLength)
    End Sub

    <Fact>
    Public Sub MonthMaskTakesAThreeLetterMonth()
        Dim m As New TypedXtb()
        m.DataType = xtb.xtb.eDataType.CharMonth
        Assert.Equal("", m.Type("Jul"))
        Assert.Equal("Jul", m.Text)
    End Sub

    <Fact>
    Public Sub FieldLeftEmptyShowsItsGreyLabelWithoutError()
        Dim p As New TypedXtb()
        p.DataType = xtb.xtb.eDataType.Port
        p.InlineLabel = "Port"
        p.EnterAndLeave()
        Assert.Equal("Port", CStr(p.EditValue))
        Assert.Equal(System.Drawing.Color.Gray, p.Properties.Appearance.ForeColor)
        Dim w As New TypedXtb()
        w.DataType = xtb.xtb.eDataType.PasswordType
        w.DefaultPwdValidation = True
        w.InlineLabel = "Password"
        w.EnterAndLeave()
        Assert.Equal("", w.ErrorText)
    End Sub

    <Fact>
    Public Sub PasswordFieldEnforcesItsRule()
        Dim x As New xtb.xtb()
        x.DataType = xtb.xtb.eDataType.PasswordType
        x.DefaultPwdValidation = True
        x.Text = "abc1!"
        Assert.Equal("Should be atleast 8 characters", x.ErrorText)
        x.Text = "abcd1234"
        Assert.Equal("Should have atleast one digit, alphabet and special character", x.ErrorText)
        Assert.Equal("*"c, x.Properties.PasswordChar)

        Dim y As New xtb.xtb()
        y.DataType = xtb.xtb.eDataType.PwdAlpNum
        y.DefaultPwdValidation = True
        y.Text = "abcd1234"
        Assert.Equal("", y.ErrorText)
    End Sub

    <Fact>
    Public Sub PasswordBoxesHideAndTakeTheirCharacters()
        ' The login's designer writes DataType = PasswordType, then DataType1 = NumericType, then PasswordChar.
        Dim x As New TypedXtb()
        x.DataType = xtb.xtb.eDataType.PasswordType
        x.DataType1 = xtb.xtb.eDataType.NumericType
        x.PasswordChar = "*"
        Assert.Equal("", x.Type("Ab1!"))
        Assert.Equal("*"c, x.Properties.PasswordChar)
        ' The change-password boxes: free text hidden by PasswordChar alone; Clear empties them.
        Dim y As New TypedXtb()
        y.DataType = xtb.xtb.eDataType.xt_String
        y.PasswordChar = "*"
        y.Type("New pass 1")
        Assert.Equal("*"c, y.Properties.PasswordChar)
        y.Clear()
        Assert.Equal("", y.Text)
    End Sub

End Class
