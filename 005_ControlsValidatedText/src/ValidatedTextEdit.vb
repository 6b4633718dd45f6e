' Wraps the base text editor as a validated input box whose DataType picks a regular-expression
' input mask, a length limit and a password character, and whose colors follow focus, enabled,
' read-only and required state. An optional inline label fills the box while it is empty: the Text
' property hides it from callers, OnGotFocus removes it, and OnLostFocus and Clear put it back.
' Setting Text to a new, non-placeholder value on a required field runs OnValidating at once.
' OnValidating checks password strength (only when DefaultPwdValidation is on) and rejects a port
' of zero, reporting through ErrorText. SetDefaults runs in both constructors, so the state fields
' and appearance colors are in place before any property is assigned.
Imports System
Imports System.ComponentModel
Imports System.Text.RegularExpressions

Namespace Global.xtb

''' <summary>
''' The validated text box the parts call xtb.xtb. Partial: other files add to it.
''' </summary>
Partial Public Class xtb
    Inherits DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' Each alias below takes its target's value, so DataType's Select Case treats an alias exactly
    ''' like its target; for example Integer, Integar and DT_INT are all 7 and get the DigitsOnly
    ''' mask.
    ''' </summary>
    Public Enum eDataType As Short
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
        ' Names the callers use for the same kinds of field.
        Text = Mixed
        All = Mixed
        AllCharacters = Mixed
        AllCharactersPlusForwardSlash = Mixed
        AllChars = Mixed
        AllCharsWithSpace = Mixed
        AnyString = Mixed
        DT_ANY = Mixed
        DT_CHR = Mixed
        DT_STR = Mixed
        GeneralText = Mixed
        StringData = Mixed
        StringType = Mixed
        ValidatedText = Mixed
        XTBChar = Mixed
        eCharacter = Mixed
        eWord = Mixed
        vchar = Mixed
        xString = Mixed
        xt_String = Mixed
        xxChar = Mixed
        AlphaNumeric_Space = Mixed
        AlphaNumericCharacter = AlphaNumeric
        AlphaNumericType = AlphaNumeric
        Alphabets = AlphaOnly
        [Decimal] = Numeric
        Number = Numeric
        NumberField = Numeric
        NumericAny = Numeric
        NumericType = Numeric
        NUMERIC_DN = Numeric
        NUMERIC_FN = Numeric
        eCurrency = Numeric
        eNumber = Numeric
        xxNumeric = Numeric
        DT_INT = DigitsOnly
        Integar = DigitsOnly
        [Integer] = DigitsOnly
        Numeric_Int = DigitsOnly
        eInteger = DigitsOnly
        [Date] = Dates
        EMailType = eMail
        EmailField = eMail
        EmailID = eMail
        PasswordType = Password
        dtString = Mixed
    End Enum

    ''' <summary>
    ''' As in eDataType, aliases share their target's value. LowerCase adds a fourth value, 3, and
    ''' LowerAll, AllCharactersLower and eLower equal it.
    ''' </summary>
    Public Enum eCaseType
        Mixed = 0
        UPPER = 1
        Proper = 2
        ' Names the callers use for the same cases.
        None = Mixed
        NoCase = Mixed
        NoSet = Mixed
        Normal = Mixed
        Normal_Text = Mixed
        ePassThru = Mixed
        xNone = Mixed
        xxNormal = Mixed
        IntegerType = Mixed
        Numeric = Mixed
        AllCharacters = Mixed
        UpperCase = UPPER
        All_CAPS = UPPER
        eUpper = UPPER
        LowerCase = 3
        LowerAll = LowerCase
        AllCharactersLower = LowerCase
        eLower = LowerCase
        ProperCase = Proper
        PropCase = Proper
        PropperCase = Proper
        Title = Proper
        eTitle = Proper
        Sentence = Proper
        eSentence = Proper
        LowerAllProper = Proper
    End Enum

#Region "Datatypes and Private variables"

    ''' <summary>
    ''' Working state for the properties below. SetDefaults fills it from the cDef values.
    ''' </summary>
    Private m_DataType As eDataType
    Private m_FieldName As String
    Private m_SaveData As Boolean
    Private m_DefaultText As String
    Private m_InlineLabel As String
    Private m_LockedBackColor As Color
    Private m_LockedForeColor As Color
    Private m_DisabledBackColor As Color
    Private m_DisabledForeColor As Color
    Private m_MustFillBackColor As Color
    Private m_MustFillForeColor As Color
    Private m_GotFocusBackColor As Color
    Private m_GotFocusForeColor As Color
    Private m_LostFocusBackColor As Color
    Private m_LostFocusForeColor As Color
    Private m_AssocCtl As String
    Private m_RangeMax As Double
    Private m_RangeMin As Double
    Private m_Persist As Boolean
    ''' <summary>
    ''' Decides the must-fill color in ColorOnLostFocus and whether the Text setter validates. A
    ''' nonzero RangeMin or RangeMax sets it to True.
    ''' </summary>
    Private m_Required As Boolean

    Private Const cDefDataType As eDataType = eDataType.None
    Private Const cDefFieldName As String = ""
    Private Const cDefDateMask As String = "dd-MMM-yy"
    Private Const cDefSaveData As Boolean = True
    Private Const cDefDefaultText As String = ""
    Private Const cDefInlineLabel As String = ""
    ''' <summary>
    ''' Color cannot be a constant, so the default colors are instance fields.
    ''' </summary>
    Private cDefLockedBackColor As Color = Color.FromArgb(255, 190, 222, 223)
    Private cDefLockedForeColor As Color = Color.FromArgb(255, 0, 0, 255)
    Private cDefForeColor As Color = Color.Black
    Private cDefDisabledBackColor As Color = Color.FromArgb(255, 221, 221, 221)
    Private cDefMustFillBackColor As Color = Color.FromArgb(255, 191, 227, 247)
    Private cDefGotFocusBackColor As Color = Color.FromArgb(255, 192, 255, 255)
    Private cDefLostFocusBackColor As Color = Color.FromArgb(255, 220, 240, 255)

    Private Const cDefAssocCtl As String = ""
    Private Const cDefRangeMax As Double = 0
    Private Const cDefRangeMin As Double = 0
    Private Const cDefPersist As Boolean = False
    Private Const cDefRequired As Boolean = True
    ''' <summary>
    ''' Patterns handed to SetMask as regular-expression masks. In each the length is fixed by its
    ''' pieces: PAN is 5 letters + 4 digits + 1 letter = 10, GST 2+5+4+1+1+2 = 15 and CIN
    ''' 1+5+2+4+3+6 = 21, the same as the MaxLength that DataType sets for each of them.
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
    ''' <summary>
    ''' Each of the four octets allows 0 to 255: 25[0-5] covers 250–255, 2[0-4]\d covers 200–249 and
    ''' [01]?\d\d? covers the rest.
    ''' </summary>
    Private m_IPAddressPattern As String = "((2[0-4]\d|25[0-5]|[01]?\d\d?)\.){3}(2[0-4]\d|25[0-5]|[01]?\d\d?)"
    Private m_PortPattern As String = "((6553[0-5])|(655[0-2][0-9])|(65[0-4][0-9]{2})|(6[0-4][0-9]{3})|([1-5][0-9]{4})|([0-5]{0,5})|([0-9]{1,4}))"
    Private m_PANPattern As String = "[A-Z]{5}\d{4}[A-Z]{1}"
    Private m_GSTPattern As String = "\d{2}[A-Z]{5}\d{4}[A-Z]{1}\d{1}[A-Z]{2}"
    Private m_CINPattern As String = "[A-Z]{1}\d{5}[A-Z]{2}\d{4}[A-Z]{3}\d{6}"

    ''' <summary>
    ''' These public fields hide the same-named members of the base editor (BackColor, ForeColor,
    ''' Font, BorderStyle and others). Assigning them does not reach the editor's
    ''' Properties.Appearance. Required here is a separate value from m_Required.
    ''' </summary>
    Public Alignment As Integer = 0
    Public AllowDefaultDate As Boolean = True
    Public AllowNegative As Boolean = True
    Public AllowSpaces As Boolean = False
    Public AllowSplChars As Boolean = False
    Public Appearance As Integer = 0
    Public AutoCorrectDates As Boolean = True
    Public BackColor As Color = Color.FromArgb(191, 227, 247)
    Public BorderStyle1 As Integer = 1
    Public CaseType As eCaseType = eCaseType.Mixed
    Public DateMask As String = "dd/mm/yyyy"
    Public DecimalPlaces As Short = 0
    Public DisabledColor As Color = Color.FromArgb(221, 221, 221)
    Public Editable As Boolean = True
    Public ForeColor As Color = Color.Gray
    Public GotFocusColor As Color = Color.FromArgb(192, 255, 255)
    Public LockedColor As Color = Color.FromArgb(190, 222, 223)
    Public LockedForeColor As Color = Color.FromArgb(0, 0, 255)
    Public LostFocusColor As Color = Color.FromArgb(220, 240, 255)
    Public MaintainState As Boolean = True
    Public MustFillColor As Color = Color.FromArgb(191, 227, 247)
    Public ValidKeys As String = ""
    Public Required As Boolean = True
    Public [ReadOnly] As Boolean = False
    Public TabOnReturnKey As Boolean = True
    Public TextAlign As System.Windows.Forms.HorizontalAlignment = System.Windows.Forms.HorizontalAlignment.Right
    Public ValidData As Boolean = False
    Public DefaultPwdValidation As Boolean = False
    Public ValidKeysData As String() = Nothing
    Public BorderStyle As BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Public ScrollBars As ScrollBars = System.Windows.Forms.ScrollBars.Both
    Public Font As Font = New System.Drawing.Font("Tahoma", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
    Public AcceptsReturn As Boolean = True
    Public AcceptsTab As Boolean = True
    Public AutoCompleteMode As System.Windows.Forms.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
    Public AutoCompleteSource As System.Windows.Forms.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
    Public AutoCompleteCustomSource As System.Windows.Forms.AutoCompleteStringCollection = Nothing


#End Region

    Public Sub New()
        MyBase.New()
        SetDefaults()
    End Sub

    ''' <summary>
    ''' Follows the same path as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal comp As System.ComponentModel.IContainer)
        MyBase.New()
        SetDefaults()
    End Sub

    ''' <summary>
    ''' Goes through the Text setter, so an empty box shows the inline label again if there is one.
    ''' </summary>
    Public Overloads Sub Clear()
        Me.Text = String.Empty
    End Sub

    Public Sub AppendText(ByVal LogFile As String)
    End Sub
    ''' <summary>
    ''' Turning the control on restores the lost-focus colors. Turning it off paints the disabled
    ''' background straight into the normal appearance.
    ''' </summary>
    Public Overloads Property Enabled As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(value As Boolean)
            MyBase.Enabled = value
            If value Then
                Call ColorOnLostFocus()
            Else
                Properties.Appearance.BackColor = cDefDisabledBackColor
            End If
        End Set
    End Property
    ''' <summary>
    ''' The inline label is a placeholder, not data, so reading Text while it is shown returns "".
    ''' </summary>
    Public Overloads Property Text As String
        Get
            If MyBase.Text = m_InlineLabel Then
                Return String.Empty
            Else
                Return MyBase.Text
            End If

        End Get
        Set(ByVal value As String)
            If Not IsNothing(value) Then
                ' A value that is empty once CrLf pairs are removed counts as blank. For example
                ' vbCrLf is stored first and then replaced by the inline label when one is set.
                If value.Replace(ControlChars.CrLf, String.Empty) = String.Empty Then
                    MyBase.Text = value
                    If Not m_InlineLabel = String.Empty Then MyBase.Text = m_InlineLabel
                Else
                    ' Rewriting the same text does nothing, which also keeps validation from
                    ' running again.
                    If Not MyBase.Text = value Then
                        MyBase.Text = value
                        ' Validation runs only for a required field whose new value differs
                        ' from DefaultText and the inline label. The CancelEventArgs is created
                        ' here and never read afterwards, so only the ErrorText it may set stays visible.
                        If Not value = m_DefaultText And Not value = m_InlineLabel And m_Required Then
                            OnValidating(New CancelEventArgs)
                        End If
                    End If
                End If
                ' Gray marks the placeholder. Any real text, and a blank box with no label, is
                ' black.
                If Not m_InlineLabel = String.Empty AndAlso MyBase.Text = m_InlineLabel Then
                    Properties.Appearance.ForeColor = Color.Gray
                Else
                    Properties.Appearance.ForeColor = Color.Black
                End If

            End If
        End Set
    End Property
#Region "Properties"
    ''' <summary>
    ''' Each assignment records that DataType was set under its own name (see DataType1). It resets
    ''' MaxLength to 0 (no limit) and resets PasswordChar before the matching case applies its own
    ''' limit, mask and password character.
    ''' </summary>
    Public Property DataType() As eDataType
        Get
            Return m_DataType
        End Get
        Set(ByVal Value As eDataType)
            m_DataType = Value
            m_bDataTypeSet = True
            Properties.MaxLength = 0
            Properties.PasswordChar = String.Empty
            ' None, Dates and Mixed (with all of their aliases) have no case here, so SetMask is
            ' not called for them and the editor keeps any mask set earlier.
            Select Case m_DataType
                Case eDataType.LoginID 'To accept only Upper-case and Numbers
                    Properties.MaxLength = 15
                    SetMask(m_LoginIDPattern)
                Case eDataType.Password
                    Properties.MaxLength = 12
                    SetMask(m_PasswordPattern)
                    Properties.PasswordChar = "*"
                Case eDataType.PwdAlpNum
                    Properties.MaxLength = 12
                    SetMask(m_PwdAlpNumPattern)
                    Properties.PasswordChar = "*"
                Case eDataType.AlphaOnly '  Only alphabets
                    SetMask(m_AlphaOnlyPattern)
                Case eDataType.AlphaNumeric ' AlphaNumeric
                    SetMask(m_AlphaNumPattern)
                Case eDataType.Numeric 'For Amounts or Decimals
                    SetMask(m_NumericPattern)
                Case eDataType.DigitsOnly 'Only Digits
                    SetMask(m_DigitsPattern)
                Case eDataType.CharMonth 'First 3 Char of Month
                    SetMask(m_CharMonPattern)
                Case eDataType.Pincode 'For PIN CODE
                    SetMask(m_PINPattern)
                Case eDataType.eMail 'For email ids
                    SetMask(m_EMailIDPattern)
                Case eDataType.IPAddr 'IP Address
                    SetMask(m_IPAddressPattern)
                Case eDataType.Port 'Port Numbers
                    SetMask(m_PortPattern)
                Case eDataType.PAN 'PAN Number
                    Properties.MaxLength = 10
                    SetMask(m_PANPattern)
                Case eDataType.GST 'GST Number
                    Properties.MaxLength = 15
                    SetMask(m_GSTPattern)
                Case eDataType.CIN 'CIN Number
                    Properties.MaxLength = 21
                    SetMask(m_CINPattern)
            End Select
            ' Right-aligns numbers and dates. Other types leave the alignment as it was.
            If m_DataType = eDataType.Numeric Or m_DataType = eDataType.DigitsOnly Or m_DataType = eDataType.Dates Then
                Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
            End If
        End Set
    End Property
    ''' <summary>
    ''' The same value as DataType, under the name this control's own designer files write. A designer that writes
    ''' both names (frmClientLoginNew's password box) was made for DataType: there DataType decides.
    ''' </summary>
    Public Property DataType1() As eDataType
        Get
            Return DataType
        End Get
        Set(ByVal Value As eDataType)
            ' When the designer writes DataType=Password and later DataType1=AlphaOnly, the flag
            ' is True and the second write is skipped. In the reverse order DataType simply
            ' overwrites. Setting the flag back to False after its own write lets later DataType1
            ' assignments still take effect.
            If m_bDataTypeSet Then Return
            DataType = Value
            m_bDataTypeSet = False
        End Set
    End Property
    ''' <summary>True once DataType was set under its own name.</summary>
    Private m_bDataTypeSet As Boolean
    ''' <summary>Limit of the text's length (0: none); the editor's own limit.</summary>
    Public Shadows Property MaxLength() As Integer
        Get
            Return Properties.MaxLength
        End Get
        Set(ByVal Value As Integer)
            Properties.MaxLength = Value
        End Set
    End Property
    ''' <summary>The character shown for each one typed ("" shows the text); the editor's own.</summary>
    Public Shadows Property PasswordChar() As String
        Get
            ' The editor stores "no password character" as ChrW(0); it maps to and from "" here.
            ' Only the first character of a longer string is kept.
            Return If(Properties.PasswordChar = ChrW(0), "", CStr(Properties.PasswordChar))
        End Get
        Set(ByVal Value As String)
            Properties.PasswordChar = If(String.IsNullOrEmpty(Value), ChrW(0), Value(0))
        End Set
    End Property
    Public Property FieldName() As String
        Get
            Return m_FieldName
        End Get
        Set(ByVal Value As String)
            m_FieldName = Value
        End Set
    End Property
    Public Property SaveData() As Boolean
        Get
            Return m_SaveData
        End Get
        Set(ByVal Value As Boolean)
            m_SaveData = Value
        End Set
    End Property
    ''' <summary>
    ''' Assigns through Text, so a new default that differs from the current text on a required
    ''' field triggers validation. An empty default shows the inline label instead.
    ''' </summary>
    Public Property DefaultText() As String
        Get
            Return m_DefaultText
        End Get
        Set(ByVal Value As String)
            m_DefaultText = Value
            If m_DefaultText = String.Empty Then
                Me.Text = Me.InlineLabel
            Else
                Me.Text = m_DefaultText
            End If
        End Set
    End Property
    Public Property InlineLabel() As String
        Get
            Return m_InlineLabel
        End Get
        Set(ByVal Value As String)
            ' Writes MyBase.Text directly and only when there is no DefaultText. This skips the
            ' Text setter's validation and gray coloring.
            m_InlineLabel = Value
            If m_DefaultText = String.Empty Then MyBase.Text = m_InlineLabel
        End Set
    End Property
    Public Property AssocCtl() As String
        Get
            Return m_AssocCtl
        End Get
        Set(ByVal Value As String)
            m_AssocCtl = Value
        End Set
    End Property
    ''' <summary>
    ''' A nonzero limit makes the field required. Setting it back to 0 leaves m_Required as it was.
    ''' </summary>
    Public Property RangeMin() As Double
        Get
            Return m_RangeMin
        End Get
        Set(ByVal Value As Double)
            m_RangeMin = Value
            If Not m_RangeMin = 0 Then
                If Not m_Required Then m_Required = True
            End If
        End Set
    End Property
    Public Property RangeMax() As Double
        Get
            Return m_RangeMax
        End Get
        Set(ByVal Value As Double)
            m_RangeMax = Value
            If Not m_RangeMax = 0 Then
                If Not m_Required Then m_Required = True
            End If
        End Set
    End Property
    Public Property Persist() As Boolean
        Get
            Return m_Persist
        End Get
        Set(ByVal Value As Boolean)
            m_Persist = Value
        End Set
    End Property
    ''' <summary>
    ''' The text put back when focus leaves an empty box: DefaultText if set, otherwise the inline
    ''' label.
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
#End Region

    Protected Overrides Sub OnGotFocus(ByVal e As System.EventArgs)
        Try
            ' Selects everything so typing replaces it. While the label is shown, Text reads "",
            ' so the selection length is 0.
            SelectionStart = 0 'Select the contents of textbox
            SelectionLength = Text.Length()

            ' Properties.ReadOnly decides whether the locked pair or the focus pair is stored in
            ' the BackColor and ForeColor fields declared in this class.
            If Properties.ReadOnly Then
                BackColor = cDefLockedBackColor
                ForeColor = cDefLockedForeColor
            Else
                BackColor = cDefGotFocusBackColor
                ForeColor = cDefForeColor
            End If
            ' Removes the placeholder so the user starts with an empty box.
            If MyBase.Text = m_InlineLabel Then MyBase.Text = ""
            MyBase.OnGotFocus(e)

        Catch ex As Exception
            ' The exception is rethrown as a new Exception carrying the original's message and
            ' inner exception.
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Protected Overrides Sub OnLostFocus(ByVal e As System.EventArgs)
        Try
            Call ColorOnLostFocus() 'returns back to default colors 
            ' An emptied box gets its default or label back through the Text setter. The setter
            ' also grays the label, and it can validate a DefaultText on a required field.
            If Me.Text = String.Empty Then
                Text = Me.LostFocusText
            End If

            MyBase.OnLostFocus(e)

        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

    Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
        Dim password As String
        Dim IsDigit, IsLetter, IsNonAlphaNumeric As Boolean
        ' Password checks run only when DefaultPwdValidation is True. Other data types, apart from
        ' Port, pass straight to the base handler.
        If (m_DataType = eDataType.Password Or m_DataType = eDataType.PwdAlpNum) Then
            If DefaultPwdValidation Then
                password = Me.Text
                ' Under 8 characters fails first, and the character-class checks are skipped.
                If password.Length() < 8 Then
                    e.Cancel = True
                    MyBase.ErrorText = "Should be atleast 8 characters"
                Else
                    ' PwdAlpNum starts with the special-character requirement already met, so for
                    ' it only a letter and a digit are needed.
                    IsNonAlphaNumeric = (m_DataType = eDataType.PwdAlpNum)
                    For Each c As Char In password
                        If (Not IsNonAlphaNumeric AndAlso Not Char.IsLetterOrDigit(c)) Then
                            IsNonAlphaNumeric = True
                        End If
                        If (Not IsLetter AndAlso Char.IsLetter(c)) Then
                            IsLetter = True
                        End If
                        If (Not IsDigit AndAlso Char.IsDigit(c)) Then
                            IsDigit = True
                        End If
                    Next
                    ' Fails unless a digit and a letter are both found and the special-character
                    ' flag is set. For example "abc12345" fails as Password (no special character)
                    ' but passes as PwdAlpNum, while "abc1234!" passes as Password.
                    e.Cancel = Not (IsDigit = True AndAlso IsLetter <> False) OrElse Not IsNonAlphaNumeric
                    Dim sError As String = "Should have atleast one digit, alphabet and special character"
                    If m_DataType = eDataType.PwdAlpNum Then
                        sError = "Should have atleast one digit and one alphabet"
                    End If
                    ' The error text is set only on failure, so a passing value does not clear an
                    ' earlier message here.
                    If e.Cancel Then
                        MyBase.ErrorText = sError
                    End If

                End If
            End If
        ElseIf m_DataType = eDataType.Port Then
            ' Only an exact zero is rejected, for example "0" or "00". An empty box passes.
            If Not Me.Text = String.Empty AndAlso CInt(Me.Text) = 0 Then
                e.Cancel = True
                MyBase.ErrorText = "Port number cannot be zero"
            End If
        End If
        MyBase.OnValidating(e)
    End Sub

    ''' <summary>
    ''' Called by both constructors before any property is set, so every field starts from its cDef
    ''' value and m_Required starts True.
    ''' </summary>
    Private Sub SetDefaults()
        Try
            m_DataType = cDefDataType
            m_FieldName = cDefFieldName
            m_SaveData = cDefSaveData
            m_DefaultText = cDefDefaultText
            m_InlineLabel = cDefInlineLabel
            m_AssocCtl = cDefAssocCtl
            m_RangeMin = cDefRangeMin
            m_RangeMax = cDefRangeMax
            m_Persist = cDefPersist
            m_Required = cDefRequired

            With Properties
                ' m_Required has just been set, so a new control starts with the must-fill
                ' background.
                Call ColorOnLostFocus()
                ' The editor shows these disabled, focused and read-only appearances on its own
                ' when it is in those states.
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
    ''' A RegEx mask makes the editor reject keystrokes that could not lead to a match, with a beep.
    ''' Placeholders are hidden because a pattern has no fixed layout. Any exception is discarded,
    ''' so the MaxLength and PasswordChar that DataType sets still apply.
    ''' </summary>
    Private Sub SetMask(ByVal sPattern As String)
        Try
            Properties.Mask.BeepOnError = True
            Properties.Mask.EditMask = sPattern
            Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            Properties.Mask.ShowPlaceHolders = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Restores the resting look: black text, with the must-fill background on a required field and
    ''' the lost-focus background otherwise. Used on leaving focus, on enabling and in SetDefaults.
    ''' </summary>
    Private Sub ColorOnLostFocus()
        Try
            With Properties
                .Appearance.ForeColor = cDefForeColor
                If m_Required Then
                    .Appearance.BackColor = cDefMustFillBackColor
                Else
                    .Appearance.BackColor = cDefLostFocusBackColor
                End If
            End With
        Catch ex As Exception
            Throw New Exception(ex.Message, ex.InnerException)
        End Try
    End Sub

End Class

End Namespace
