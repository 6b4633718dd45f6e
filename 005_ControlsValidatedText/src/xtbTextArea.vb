' Extends the DevExpress MemoEdit with a grey hint (InlineLabel) shown while the box is empty. A
' DataType setting picks a regular-expression input mask, a length limit and a password character,
' and the control is coloured for required, read-only and disabled states. The Text property hides
' the hint from callers: reading returns empty while the hint is on screen, and writing an empty
' value puts the hint back. OnGotFocus removes the hint, OnLostFocus restores DefaultText or the
' hint, and ColorOnLostFocus picks the resting colour from m_Required. Both constructors run
' SetDefaults first, so every setting starts from its cDef constant.
Imports DevExpress
Namespace Global.xtb

''' <summary>
''' Multi-line DevExpress editor that shows a hint while empty, limits typing by DataType and
''' colours required, read-only and disabled states.
''' </summary>
Partial Public Class xtbTextArea
    Inherits DevExpress.XtraEditors.MemoEdit
    ''' <summary>
    ''' Only stores the flag in _Multiline, which starts as True; nothing in this class reads it to
    ''' change the editor.
    ''' </summary>
    Public Overloads Property Multiline() As Boolean
        Get
            Return _Multiline
        End Get
        Set(ByVal value As Boolean)
            _Multiline = value
        End Set
    End Property
    ''' <summary>
    ''' Goes through the overloaded Text setter, so with an InlineLabel set the box shows the grey
    ''' hint rather than staying blank.
    ''' </summary>
    Public Overloads Sub [Clear]()
        Me.Text = String.Empty
    End Sub
    Sub AppendText(ByVal LogFile As String)

    End Sub
    ''' <summary>
    ''' None is an alias of Mixed, so both have the value 0.
    ''' </summary>
    Enum eCaseType
        Mixed = 0
        UPPER = 1
        Proper = 2
        None = Mixed
    End Enum

    ''' <summary>
    ''' Text and dtString are aliases of Mixed (18), and no member uses the value 10. None, Mixed
    ''' and Dates have no case in the DataType setter, so they get no mask from it.
    ''' </summary>
    Enum eDataType As Short
        None = 0
        LoginID = 1
        Password = 2
        PwdAlpNum = 3
        AlphaOnly = 4
        AlphaNumeric = 5
        Numeric = 6
        DigitsOnly = 7
        Dates = 8
        CharMonth = 9
        Pincode = 11
        eMail = 12
        IPAddr = 13
        Port = 14
        PAN = 15
        GST = 16
        CIN = 17
        Mixed = 18
        Text = Mixed
        dtString = Mixed
    End Enum
    ''' <summary>
    ''' Re-enabling restores the resting colour from ColorOnLostFocus (must-fill or lost-focus),
    ''' while disabling sets the grey disabled back colour.
    ''' </summary>
    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
            If value Then
                ColorOnLostFocus()
            Else
                Me.Properties.Appearance.BackColor = cDefDisabledBackColor
            End If
        End Set
    End Property

    ''' <summary>
    ''' The getter returns empty whenever the displayed text equals the hint, so callers never read
    ''' the hint as data. With InlineLabel "Remarks" and the hint on screen, Text returns "".
    ''' </summary>
    Public Overloads Property Text() As String
        Get
            If MyBase.Text = m_InlineLabel Then
                Return String.Empty
            Else
                Return MyBase.Text
            End If
        End Get
        Set(ByVal value As String)
            ' A value made only of CR-LF pairs counts as empty. For example, assigning vbCrLf with
            ' InlineLabel "Remarks" leaves "Remarks" on screen.
            If value.Replace(vbCrLf, String.Empty) = String.Empty Then
                MyBase.Text = value
                If m_InlineLabel <> String.Empty Then MyBase.Text = m_InlineLabel
            ElseIf MyBase.Text <> value Then
                MyBase.Text = value
                ' On assignment, validation runs only for required fields whose new value differs
                ' from DefaultText and from the hint.
                If value <> m_DefaultText And value <> m_InlineLabel And m_Required Then OnValidating(New System.ComponentModel.CancelEventArgs())
            End If
            ' The hint is drawn grey and real text black. The colour is decided after the text is
            ' set, so it matches what is actually displayed.
            If m_InlineLabel <> String.Empty AndAlso MyBase.Text = m_InlineLabel Then
                Me.Properties.Appearance.ForeColor = System.Drawing.Color.Gray
            Else
                Me.Properties.Appearance.ForeColor = System.Drawing.Color.Black
            End If
        End Set
    End Property

    Private m_DataType As eDataType
    ''' <summary>The same value as DataType, under the name this control's own designer files write.</summary>
    Public Property DataType1() As eDataType
        Get
            Return DataType
        End Get
        Set(ByVal Value As eDataType)
            DataType = Value
        End Set
    End Property
    ''' <summary>
    ''' Each assignment resets MaxLength and PasswordChar before the Select, so a Password type's
    ''' limit of 12 and its "*" do not carry over to a later type. The mask is only replaced by
    ''' types that have a case, so switching to None, Mixed or Dates leaves the previous mask in
    ''' place.
    ''' </summary>
    Public Overloads Property DataType() As eDataType
        Get
            Return m_DataType
        End Get
        Set(ByVal Value As eDataType)
            m_DataType = Value
            Me.Properties.MaxLength = 0
            Me.Properties.PasswordChar = CChar(String.Empty)

            Select Case m_DataType
                Case eDataType.LoginID
                    Me.Properties.MaxLength = 15
                    SetMask(m_LoginIDPattern)
                Case eDataType.Password
                    Me.Properties.MaxLength = 12
                    SetMask(m_PasswordPattern)
                    Me.Properties.PasswordChar = "*"c
                Case eDataType.PwdAlpNum
                    Me.Properties.MaxLength = 12
                    SetMask(m_PwdAlpNumPattern)
                    Me.Properties.PasswordChar = "*"c
                Case eDataType.AlphaOnly
                    SetMask(m_AlphaOnlyPattern)
                Case eDataType.AlphaNumeric
                    SetMask(m_AlphaNumPattern)
                Case eDataType.Numeric
                    SetMask(m_NumericPattern)
                Case eDataType.DigitsOnly
                    SetMask(m_DigitsPattern)
                Case eDataType.CharMonth
                    SetMask(m_CharMonPattern)
                Case eDataType.Pincode
                    SetMask(m_PINPattern)
                Case eDataType.eMail
                    SetMask(m_EMailIDPattern)
                Case eDataType.IPAddr
                    SetMask(m_IPAddressPattern)
                Case eDataType.Port
                    SetMask(m_PortPattern)
                Case eDataType.PAN
                    Me.Properties.MaxLength = 10
                    SetMask(m_PANPattern)
                Case eDataType.GST
                    Me.Properties.MaxLength = 15
                    SetMask(m_GSTPattern)
                Case eDataType.CIN
                    Me.Properties.MaxLength = 21
                    SetMask(m_CINPattern)
            End Select

            ' Numeric, DigitsOnly and Dates are right-aligned. No branch sets the alignment back
            ' for other types.
            If m_DataType = eDataType.Numeric Or m_DataType = eDataType.DigitsOnly Or m_DataType = eDataType.Dates Then
                Me.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far

            End If

        End Set
    End Property

    Private m_FieldName As String
    Public Property FieldName() As String
        Get
            Return m_FieldName
        End Get
        Set(ByVal value As String)
            m_FieldName = value
        End Set
    End Property

    Private m_SaveData As Boolean
    Public Property SaveData() As Boolean
        Get
            Return m_SaveData
        End Get
        Set(ByVal value As Boolean)
            m_SaveData = value
        End Set
    End Property

    ''' <summary>
    ''' Assigns through the Text setter. Because the new value equals m_DefaultText, that setter's
    ''' validation check is false and OnValidating is not raised here. An empty default shows the
    ''' hint instead.
    ''' </summary>
    Private m_DefaultText As String
    Public Property DefaultText() As String
        Get
            Return m_DefaultText
        End Get
        Set(ByVal value As String)
            m_DefaultText = value
            If m_DefaultText = String.Empty Then
                Text = m_InlineLabel
            Else
                Text = m_DefaultText

            End If

        End Set
    End Property

    ''' <summary>
    ''' Writes MyBase.Text directly, bypassing the Text setter, and only when no DefaultText is set.
    ''' So the ForeColor is not switched to grey at this point.
    ''' </summary>
    Private m_InlineLabel As String
    Public Property InlineLabel() As String
        Get
            Return m_InlineLabel
        End Get
        Set(ByVal value As String)
            m_InlineLabel = value
            If m_DefaultText = String.Empty Then
                MyBase.Text = m_InlineLabel
            End If
        End Set
    End Property

    ''' <summary>
    ''' These colour fields are not assigned or read in this class. Colouring uses the cDef
    ''' constants instead.
    ''' </summary>
    Private m_LockedBackColor, m_LockedForeColor, m_DisabledBackColor, m_DisabledForeColor,
        m_MustFillBackColor, m_MustFillForeColor, m_GotFocusBackColor, m_GotFocusForeColor, m_LostFocusBackColor, m_LostFocusForeColor As System.Drawing.Color

    Private m_AssocCtl As String

    Public Property AssocCtl() As String
        Get
            Return m_AssocCtl
        End Get
        Set(ByVal value As String)
            m_AssocCtl = value
        End Set
    End Property

    ''' <summary>
    ''' Any non-zero bound forces m_Required on. Setting the bound back to 0 does not clear it
    ''' again.
    ''' </summary>
    Private m_RangeMin As Double
    Public Property RangeMin() As Double
        Get
            Return m_RangeMin
        End Get
        Set(ByVal value As Double)
            m_RangeMin = value
            If m_RangeMin <> 0 Then
                If Not m_Required Then m_Required = True
            End If
        End Set
    End Property

    Private m_RangeMax As Double
    ''' <summary>
    ''' Mirrors RangeMin: a non-zero maximum turns m_Required on.
    ''' </summary>
    Public Property RangeMax() As Double
        Get
            Return m_RangeMax
        End Get
        Set(ByVal value As Double)
            m_RangeMax = value
            If m_RangeMax <> 0 Then
                If Not m_Required Then m_Required = True
            End If
        End Set
    End Property

    Private m_Persist As Boolean
    Public Property Persist() As Boolean
        Get
            Return m_Persist
        End Get
        Set(ByVal value As Boolean)
            m_Persist = value
        End Set
    End Property

    ''' <summary>
    ''' Drives must-fill colouring in ColorOnLostFocus and the validation check in the Text setter.
    ''' It starts True from cDefRequired.
    ''' </summary>
    Private m_Required As Boolean

    ''' <summary>
    ''' DefaultText wins over the hint. With DefaultText "N/A" and InlineLabel "Remarks", an emptied
    ''' box shows "N/A" after losing focus.
    ''' </summary>
    Public ReadOnly Property LostFocusText() As String
        Get
            If m_DefaultText = String.Empty Then
                Return m_InlineLabel
            Else
                Return m_DefaultText
            End If
        End Get
    End Property

    ''' <summary>
    ''' Errors are re-raised as a plain Exception carrying the caught message and its
    ''' InnerException.
    ''' </summary>
    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        Try
            ' Text.Length reads through the overloaded getter, so while the hint is shown the
            ' selection length is 0.
            MyBase.SelectionStart = 0
            MyBase.SelectionLength = Text.Length
            ' Me.BackColor and Me.ForeColor here are the public fields declared below, not the
            ' DevExpress appearance; focus colours come from AppearanceFocused and
            ' AppearanceReadOnly, set in SetDefaults.
            If Properties.ReadOnly Then
                Me.BackColor = cDefLockedBackColor
                Me.ForeColor = cDefLockedForeColor
            Else
                Me.BackColor = cDefGotFocusBackColor
                Me.ForeColor = cDefForeColor

            End If
            ' The hint is cleared on entry so typing does not append to it.
            If MyBase.Text = m_InlineLabel Then
                MyBase.Text = ""
            End If
            MyBase.OnGotFocus(e)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub
    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        Try
            ColorOnLostFocus()

            ' Reading Text returns "" both for a truly empty box and for one showing the hint, so
            ' either case resets to DefaultText or the hint.
            If Text = String.Empty Then Text = LostFocusText

            MyBase.OnLostFocus(e)
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Setting e.Cancel together with ErrorText shows the DevExpress error indicator.
    ''' MyBase.OnValidating still runs afterwards, so handlers see the result.
    ''' </summary>
    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        If m_DataType = eDataType.Password OrElse m_DataType = eDataType.PwdAlpNum Then
            Dim hasDigit, hasAlpha, hasSplChar As Boolean
            Dim password As String = Text
            ' Anything shorter than 8 characters fails before any character checks are made.
            If password.Length >= 8 Then
                ' PwdAlpNum starts with hasSplChar already True, so it needs only a letter and a
                ' digit. For example, "abc12345" passes as PwdAlpNum but fails as Password because
                ' it has no symbol.
                hasSplChar = m_DataType = eDataType.PwdAlpNum
                For Each pwdchar As Char In password
                    If Not hasSplChar AndAlso Not Char.IsLetterOrDigit(pwdchar) Then hasSplChar = True
                    If Not hasAlpha AndAlso Char.IsLetter(pwdchar) Then hasAlpha = True
                    If Not hasDigit AndAlso Char.IsDigit(pwdchar) Then hasDigit = True
                Next
                ' Cancels if a digit or a letter is missing, or if no special character was found.
                e.Cancel = If(hasDigit AndAlso hasAlpha, False, True) OrElse Not hasSplChar
                Dim msg As String = "Should have atleast one digit, alphabet and special character"
                If m_DataType = eDataType.PwdAlpNum Then msg = "Should have atleast one digit and one alphabet"
                If e.Cancel Then ErrorText = msg
            Else
                e.Cancel = True
                ErrorText = "Should be atleast 8 characters"
            End If

        ElseIf m_DataType = eDataType.Port Then
            ' An empty port is accepted, and "0" or "00" is rejected.
            If Text <> String.Empty AndAlso CInt(Text) = 0 Then
                e.Cancel = True
                ErrorText = "Port number cannot be zero"
            End If
        End If
        MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' Assigns the backing fields directly rather than through the properties, so no mask, hint
    ''' text or validation is triggered during construction.
    ''' </summary>
    Private Sub SetDefaults()
        Try
            m_DataType = eDataType.None
            m_FieldName = cDefFieldName
            m_SaveData = cDefSaveData
            m_DefaultText = cDefDefaultText
            m_InlineLabel = cDefInlineLabel
            m_AssocCtl = cDefAssocCtl
            m_RangeMin = cDefRangeMin
            m_RangeMax = cDefRangeMax
            m_Persist = cDefPersist
            m_Required = cDefRequired
            ' The focused, read-only and disabled appearances are set once here, and DevExpress
            ' applies them per state. The normal appearance comes from ColorOnLostFocus.
            With Me.Properties
                ColorOnLostFocus()
                .AppearanceDisabled.BackColor = cDefDisabledBackColor
                .AppearanceDisabled.ForeColor = cDefForeColor
                .AppearanceFocused.BackColor = cDefGotFocusBackColor
                .AppearanceFocused.ForeColor = cDefForeColor
                .AppearanceReadOnly.BackColor = cDefLockedBackColor
                .AppearanceReadOnly.ForeColor = cDefLockedForeColor

            End With
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    ''' <summary>
    ''' Any exception while applying the mask is swallowed, so the DataType setter always goes on to
    ''' its alignment step.
    ''' </summary>
    Private Sub SetMask(ByVal sPattern As String)
        Try
            With Me.Properties.Mask
                .BeepOnError = True
                .EditMask = sPattern
                .MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
                .ShowPlaceHolders = False

            End With
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Required fields rest in the must-fill blue and others in the lost-focus blue. The fore
    ''' colour is reset to black, which also replaces the grey hint colour.
    ''' </summary>
    Private Sub ColorOnLostFocus()
        Try
            Me.Properties.Appearance.ForeColor = cDefForeColor
            If m_Required Then
                Me.Properties.Appearance.BackColor = cDefMustFillBackColor
            Else
                Me.Properties.Appearance.BackColor = cDefLostFocusBackColor
            End If
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try

    End Sub

    Public Sub New()
        MyBase.New()
        Call SetDefaults()
    End Sub
    ''' <summary>
    ''' The container argument is not stored; initialisation is the same as for New().
    ''' </summary>
    Public Sub New(comp As ComponentModel.IContainer)
        MyBase.New()
        Call SetDefaults()
    End Sub

    ''' <summary>
    ''' Regular expressions applied through SetMask by the DataType setter. m_AmountPattern has no
    ''' matching DataType case.
    ''' </summary>
    Private m_LoginIDPattern As String = "[0-9A-Z]+"
    Private m_PasswordPattern As String = "[0-9a-zA-Z\_\-\.~/\\:;!@#$%^&*]+"
    Private m_PwdAlpNumPattern As String = "[0-9a-zA-Z]+"
    Private m_AlphaOnlyPattern As String = "[a-zA-Z]+"
    Private m_AlphaNumPattern As String = "[0-9a-zA-Z]+"
    Private m_AmountPattern As String = "-?\d+(\.\d{2})?"
    Private m_NumericPattern As String = "(\+|-)?[0-9][0-9]*(\.[0-9]*)?"
    Private m_DigitsPattern As String = "\d+"
    Private m_CharMonPattern As String = "(Jan|Feb|Mar|Apr|May|Jun|Jul|Aug|Sep|Oct|Nov|Dec)"
    Private m_PINPattern As String = "\d{6,6}"
    Private m_EMailIDPattern As String = "([a-zA-Z0-9_\-\.])+@(((2[0-4]\d|25[0-5]|[01]?\d\d?)\.(2[0-4]\d|25[0-5]|[01]?\d\d?)\.(2[0-4]\d|25[0-5]|[01]?\d\d?)\.(2[0-4]\d|25[0-5]|[01]?\d\d?))|((([a-zA-Z0-9\-])+\.)+([a-zA-Z\-])+))"
    Private m_IPAddressPattern As String = "((2[0-4]\d|25[0-5]|[01]?\d\d?)\.){3}(2[0-4]\d|25[0-5]|[01]?\d\d?)"
    ''' <summary>
    ''' Includes a branch for up to five digits from 0 to 5, so the mask lets "0" through and
    ''' OnValidating rejects it separately.
    ''' </summary>
    Private m_PortPattern As String = "((6553[0-5])|(655[0-2][0-9])|(65[0-4][0-9]{2})|(6[0-4][0-9]{3})|([1-5][0-9]{4})|([0-5]{0,5})|([0-9]{1,4}))"
    Private m_PANPattern As String = "[A-Z]{5}\d{4}[A-Z]{1}"
    Private m_GSTPattern As String = "\d{2}[A-Z]{5}\d{4}[A-Z]{1}\d{1}[A-Z]{2}"
    Private m_CINPattern As String = "[A-Z]{1}\d{5}[A-Z]{2}\d{4}[A-Z]{3}\d{6}"

    ''' <summary>
    ''' cDefDataType and cDefDateMask are not referenced by SetDefaults, which hard-codes
    ''' eDataType.None.
    ''' </summary>
    Private Const cDefDataType As eDataType = xtbTextArea.eDataType.None
    Private Const cDefFieldName As String = ""
    Private Const cDefDateMask As String = "dd-MMM-yy"
    Private Const cDefSaveData As Boolean = True
    Private Const cDefDefaultText As String = ""
    Private Const cDefInlineLabel As String = ""
    Private ReadOnly cDefLockedBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 190, 222, 223)
    Private ReadOnly cDefLockedForeColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 0, 0, 255)
    Private ReadOnly cDefForeColor As System.Drawing.Color = System.Drawing.Color.Black
    Private ReadOnly cDefDisabledBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 221, 221, 221)
    Private ReadOnly cDefMustFillBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 191, 227, 247)
    Private ReadOnly cDefGotFocusBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 192, 255, 255)
    Private ReadOnly cDefLostFocusBackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(255, 220, 240, 255)
    Private Const cDefAssocCtl As String = ""
    Private Const cDefRangeMax As Double = 0
    Private Const cDefRangeMin As Double = 0
    Private Const cDefPersist As Boolean = False
    Private Const cDefRequired As Boolean = True
#Region "Compatibility fields"
    ''' <summary>
    ''' Public fields holding plain values. Apart from BackColor and ForeColor, which OnGotFocus
    ''' assigns, nothing in this class reads or writes them, so changing them does not alter the
    ''' editor's behaviour.
    ''' </summary>
    Public Alignment As Integer = 0
    Public AllowDefaultDate As Boolean = True
    Public AllowNegative As Boolean = True
    Public AllowSpaces As Boolean = False
    Public AllowSplChars As Boolean = False
    Public Appearance As Integer = 0
    Public AutoCorrectDates As Boolean = True
    Public BackColor As System.Drawing.Color = System.Drawing.Color.FromArgb(191, 227, 247)
    Public BorderStyle1 As Integer = 1
    Public CaseType As xtbTextArea.eCaseType = xtbTextArea.eCaseType.Mixed
    Public DateMask As String = "dd/mm/yyyy"
    Public DecimalPlaces As Short = 0
    Public DisabledColor As System.Drawing.Color = System.Drawing.Color.FromArgb(221, 221, 221)
    Public Editable As Boolean = True
    Public ForeColor As System.Drawing.Color = System.Drawing.Color.Gray
    Public GotFocusColor As System.Drawing.Color = System.Drawing.Color.FromArgb(192, 255, 255)
    Public LockedColor As System.Drawing.Color = System.Drawing.Color.FromArgb(190, 222, 223)
    Public LockedForeColor As System.Drawing.Color = System.Drawing.Color.FromArgb(0, 0, 255)
    Public LostFocusColor As System.Drawing.Color = System.Drawing.Color.FromArgb(220, 240, 255)
    Public MaintainState As Boolean = True
    Public MustFillColor As System.Drawing.Color = System.Drawing.Color.FromArgb(191, 227, 247)
    Public MaxLength As Integer = 5
    Public ValidKeys As String = ""
    ''' <summary>
    ''' A separate field from m_Required; setting it has no effect on colouring or validation.
    ''' </summary>
    Public Required As Boolean = True
    Public [ReadOnly] As Boolean = False
    Public TabOnReturnKey As Boolean = True
    Public TextAlign As System.Windows.Forms.HorizontalAlignment = HorizontalAlignment.Right
    Public ValidData As Boolean = True
    Public PasswordChar As String = "*"
    Public ValidKeysData As String() = Nothing
#End Region

    ''' <summary>
    ''' Like the fields above it, the public fields below are stored values that the control's logic
    ''' here does not read.
    ''' </summary>
    Private _Multiline As Boolean = True
    Public BorderStyle As System.Windows.Forms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Public ScrollBars As System.Windows.Forms.ScrollBars = System.Windows.Forms.ScrollBars.Both
    Public Font As System.Drawing.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Public AcceptsReturn As Boolean = True
    Public AcceptsTab As Boolean = True
    Public AutoCompleteMode As System.Windows.Forms.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Public AutoCompleteSource As System.Windows.Forms.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
    Public AutoCompleteCustomSource As System.Windows.Forms.AutoCompleteStringCollection = Nothing
End Class

End Namespace
