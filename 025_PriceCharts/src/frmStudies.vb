''' <summary>
''' Dialog that edits the settings of one chart study, chosen by StudyToDisplay. The caller sets
''' StartDataPoint, EndDataPoint, Studies and StudyToDisplay before showing it. On load, ShowPanel
''' shows the panel that fits the study and AssignDefault fills it from the current Studies values.
''' The OK handlers run isStudiedValidate and store the result in isValidData. FormClosing reads
''' isValidData to block closing after a failed OK, so the caller only gets DialogResult.OK for
''' input that passed.
''' </summary>
Public Class frmStudies
    ''' <summary>
    ''' Turns on the range checks in txtBox_Validating. It is set True only by btnOK_Click, which
    ''' handles panels A and C, and set False by Cancel.
    ''' </summary>
    Dim bValidate As Boolean = False
    ''' <summary>
    ''' Result of the last OK validation. FormClosing cancels any close that is not a Cancel while
    ''' this is False.
    ''' </summary>
    Dim isValidData As Boolean = False

#Region " Data Members "

    Dim m_iStartDataPoint As Integer
    Dim m_iEndDataPoint As Integer
    Dim m_Studies As frmChart.stStudies 'matching structure with frmChart
    Dim m_eStudyToDisplay As eMainStudyType

#End Region

#Region " Properties "

    Public Property StartDataPoint() As Integer
        Get
            Return m_iStartDataPoint
        End Get
        Set(ByVal value As Integer)
            m_iStartDataPoint = value
        End Set
    End Property

    Public Property EndDataPoint() As Integer
        Get
            Return m_iEndDataPoint
        End Get
        Set(ByVal value As Integer)
            m_iEndDataPoint = value
        End Set
    End Property

    Public Property Studies() As frmChart.stStudies
        Get
            Return m_Studies
        End Get
        Set(ByVal value As frmChart.stStudies)
            m_Studies = value
        End Set
    End Property

    Public Property StudyToDisplay() As eMainStudyType
        Get
            Return m_eStudyToDisplay
        End Get
        Set(ByVal value As eMainStudyType)
            m_eStudyToDisplay = value
        End Set
    End Property

#End Region

#Region " Private Methods "

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel_B.Click, btnCancel_A.Click, btnCancel_C.Click
        bValidate = False
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_A.Click, btnOK_C.Click
        isValidData = isStudiedValidate()
        If (isValidData) Then
            bValidate = True
            ' Set again here: Mono raises FormClosing as soon as the button sets DialogResult,
            ' before this handler, and clears it when that first close is cancelled.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub btnOK_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK_B.Click
        isValidData = isStudiedValidate()
        If (isValidData) Then
            If m_eStudyToDisplay = eMainStudyType.MovingAverage Then
                If cboType.SelectedIndex = -1 Then
                    cboType.SelectedIndex = 0
                End If
            End If
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub frmStudies_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Closing is allowed when the last validation passed or the dialog result is Cancel. Any
        ' other close, such as an OK whose check failed, is cancelled so the user can correct the
        ' input.
        e.Cancel = Not isValidData AndAlso Me.DialogResult <> System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub frmStudiesNew_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The panel must be shown before defaults are written, because SetUpPanel resizes the
            ' form around the panel.
            ShowPanel()
            AssignDefault()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub txtBox_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPeriod_A.KeyPress, txtLongN.KeyPress, txtPeriod_B.KeyPress, txtParam2_B.KeyPress, txtShortN.KeyPress, txtSngPer.KeyPress
        ' Only digits and Backspace reach the box, so pasted text is the only way non-numeric
        ' input can get in.
        e.Handled = Not (e.KeyChar Like "[0-9]" Or e.KeyChar = ChrW(Keys.Back))
    End Sub

    Private Sub txtBox_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtPeriod_A.Validating, txtLongN.Validating, txtShortN.Validating, txtPeriod_B.Validating, txtSngPer.Validating, txtParam2_B.Validating
        Dim iBoxValue As Integer
        If bValidate Then
            Dim sentBox As TextBox = CType(sender, TextBox)
            ' Text that does not convert becomes 0, which then fails the greater-than-1 test.
            iBoxValue = ston(sentBox.Text)
            ' The value must lie strictly between 1 and the number of data points in view. For
            ' example, Start 10 and End 60 allow 2 through 49.
            If Not (iBoxValue > 1 And iBoxValue < m_iEndDataPoint - m_iStartDataPoint) Then
                e.Cancel = True
                Exit Sub
            End If
            ' For MACD, the long period must exceed the short one. Long 12 and short 26 cancels
            ' focus leaving either box.
            If sentBox Is Me.txtLongN Or sentBox Is Me.txtShortN Then
                e.Cancel = ston(txtLongN.Text) <= ston(txtShortN.Text)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Panel A holds one period box, panel B a period plus a second parameter, and panel C the
    ''' three MACD boxes. AcceptButton and CancelButton make Enter and Escape use the visible
    ''' panel's buttons.
    ''' </summary>
    Private Sub ShowPanel()
        Try
            Select Case m_eStudyToDisplay
                Case eMainStudyType.PriceRateofChange, eMainStudyType.MoneyFlowIndex, eMainStudyType.AverageTrueRange, eMainStudyType.WilliamsPercentageR, eMainStudyType.Momentum, eMainStudyType.RelativeStrengthIndex
                    SetUpPanel(pnlA)
                    Me.AcceptButton = btnOK_A
                    Me.CancelButton = btnCancel_A
                Case eMainStudyType.MovingAverage, eMainStudyType.Bollinger_Bands, eMainStudyType.Stochastics
                    SetUpPanel(pnlB)
                    ' Panel B is shared. Moving average shows the type combo, while the other two
                    ' studies show the second text box and relabel it.
                    If m_eStudyToDisplay = eMainStudyType.MovingAverage Then
                        cboType.Visible = True
                        lblParam2_B.Text = "Type"
                    Else
                        txtParam2_B.Visible = True
                        If m_eStudyToDisplay = eMainStudyType.Bollinger_Bands Then
                            lblParam2_B.Text = "No of Std Dev"
                        Else
                            lblPeriod_B.Text = "K Period"
                            lblParam2_B.Text = "N Period"
                        End If
                    End If
                    Me.AcceptButton = btnOK_B
                    Me.CancelButton = btnCancel_B
                Case eMainStudyType.MACD
                    SetUpPanel(pnlC)
                    Me.AcceptButton = btnOK_C
                    Me.CancelButton = btnCancel_C
            End Select
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the panel to the top-left corner and sizes the form so its client area matches the
    ''' panel. The border size is Width minus DisplayRectangle.Width. With a form 300 wide, a
    ''' display area 284 wide and a panel 250 wide, the form becomes 266 wide.
    ''' </summary>
    Private Sub SetUpPanel(ByVal pPanel As Panel)
        With pPanel
            .Visible = True
            .Left = 0
            .Top = 0
            Me.Width = .Width + (Me.Width - Me.DisplayRectangle.Width)
            Me.Height = .Height + (Me.Height - Me.DisplayRectangle.Height)
        End With
    End Sub

    Private Sub AssignDefault()
        Try
            If m_eStudyToDisplay = eMainStudyType.MovingAverage Then
                ' Loads from the last MA entry. No array yet, or an empty one (upper bound -1), is
                ' skipped.
                If m_Studies.MA IsNot Nothing AndAlso m_Studies.MA.GetUpperBound(0) >= 0 Then
                    txtPeriod_B.Text = m_Studies.MA(m_Studies.MA.GetUpperBound(0)).n.ToString
                    ' The combo index is the position of the stored type in that three-letter
                    ' string. A type not in the string gives -1 and leaves the combo unselected,
                    ' which btnOK_B_Click then replaces with index 0.
                    cboType.SelectedIndex = "SWE".IndexOf(m_Studies.MA(m_Studies.MA.GetUpperBound(0)).Type)
                End If
            Else
                ' Every other study reads a single stored entry, so no bounds check is needed.
                If m_eStudyToDisplay = eMainStudyType.Bollinger_Bands Then
                    txtPeriod_B.Text = m_Studies.BollBand.n.ToString
                    txtParam2_B.Text = m_Studies.BollBand.sd.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.AverageTrueRange Then
                    txtPeriod_A.Text = m_Studies.ATR.n.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.WilliamsPercentageR Then
                    txtPeriod_A.Text = m_Studies.WillR.n.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.RelativeStrengthIndex Then
                    txtPeriod_A.Text = m_Studies.RSI.n.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.PriceRateofChange Then
                    txtPeriod_A.Text = m_Studies.ROC.n.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.MoneyFlowIndex Then
                    txtPeriod_A.Text = m_Studies.MFI.n.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.MACD Then
                    txtLongN.Text = m_Studies.MACD.nLong.ToString
                    txtShortN.Text = m_Studies.MACD.nShort.ToString
                    txtSngPer.Text = m_Studies.MACD.SignalPeriods.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.Stochastics Then
                    txtPeriod_B.Text = m_Studies.Stoc.KPeriod.ToString
                    txtParam2_B.Text = m_Studies.Stoc.NPeriod.ToString
                ElseIf m_eStudyToDisplay = eMainStudyType.Momentum Then
                    txtPeriod_A.Text = m_Studies.Mome.n.ToString
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any conversion failure, including empty text or a number outside the Integer range, returns
    ''' Nothing, which is 0 for an Integer.
    ''' </summary>
    Private Function ston(ByVal sValue As String) As Integer
        Try
            Return CInt(sValue)
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' All six text boxes are checked, hidden ones included. Only text that is exactly "0" after
    ''' trimming is rejected, and the first such box gets the message and the focus. An exception
    ''' counts as invalid input.
    ''' </summary>
    Private Function isStudiedValidate() As Boolean
        Try
            If Trim(txtParam2_B.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtParam2_B.Focus()
                Return False
            End If
            If Trim(txtPeriod_A.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtPeriod_A.Focus()
                Return False
            End If
            If Trim(txtPeriod_B.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtPeriod_B.Focus()
                Return False
            End If
            If Trim(txtLongN.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtLongN.Focus()
                Return False
            End If
            If Trim(txtShortN.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtShortN.Focus()
                Return False
            End If
            If Trim(txtSngPer.Text) = "0" Then
                MsgBox("Cannot Enter '0'")
                txtSngPer.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

#End Region

End Class
