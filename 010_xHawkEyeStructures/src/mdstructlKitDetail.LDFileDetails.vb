' Defines a fixed-layout record of client account details that the interop marshaller can copy to
' and from unmanaged memory byte for byte. Text is held in fixed-length Byte arrays sized by each
' SizeConst, numbers in Double, Integer and Long fields, and three DPInformation records sit
' inline. The first block of fields is paired with String properties: each getter passes the raw
' bytes to ClassLibrary.mdlCommon.Byte2String, and each setter pads or cuts the text to exactly
' the field's width before ASCII-encoding it. From _AddressLine2 onward there are no wrappers, so
' callers fill those arrays themselves. Only fields take part in the layout; the properties add no
' bytes.
#Region "Imports"
Imports System.Runtime.InteropServices
Imports xHawkEyeStructures.mdstructlKitDetail
#End Region

#Region "MODULE : mdstructlKitDetail"

Partial Public Module mdstructlKitDetail
#Region "ENUMERATIONS"

#End Region

#Region "STRUCTURES"


    'Complete Data
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Partial Structure LDFileDetails

        ''' <summary>
        ''' Fields are laid out in declaration order, so this 10-byte array opens the record at
        ''' offset 0 and ClientName's bytes begin at offset 10. Moving, adding or resizing any field
        ''' shifts every offset after it and changes the record format that unmanaged code sees.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientCode() As Byte
        ''' <summary>
        ''' The property is not a field, so it takes no room in the marshalled record. Reading goes
        ''' through the backing array, and writing replaces the whole array.
        ''' </summary>
        Property ClientCode() As String
            Get
                ' The getter reads whatever array is currently stored. On a freshly created
                ' structure that array is Nothing until it is set or filled by the marshaller, and
                ' that case is left to Byte2String.
                ClientCode = ClassLibrary.mdlCommon.Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                ' PadRight(11) guarantees at least 11 characters, so Remove(10) never starts past
                ' the end of the string, and Remove(10) then keeps exactly 10. For example, "AB"
                ' becomes "AB" plus eight spaces, and a 12-character code loses its last two
                ' characters. ASCII encoding gives one byte per character, with non-ASCII
                ' characters replaced by '?', so the new array always has the 10 elements that
                ' SizeConst expects. A Nothing value throws at PadRight.
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property


        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _ClientName() As Byte
        Property ClientName() As String
            Get
                ClientName = ClassLibrary.mdlCommon.Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                ' The same pad-then-cut rule applies with the width raised to 30, so a longer name
                ' keeps only its first 30 characters.
                _ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        ''' <summary>
        ''' This field is only 4 bytes wide, unlike the 10-byte codes around it. The setter's 5 and
        ''' 4 must change together with SizeConst if the width ever changes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public _BranchCode() As Byte
        Property BranchCode() As String
            Get
                BranchCode = ClassLibrary.mdlCommon.Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(5).Remove(4))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TerminalCode() As Byte
        Property TerminalCode() As String
            Get
                TerminalCode = ClassLibrary.mdlCommon.Byte2String(_TerminalCode)
            End Get
            Set(ByVal value As String)
                _TerminalCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _FamilyCode() As Byte
        Property FamilyCode() As String
            Get
                FamilyCode = ClassLibrary.mdlCommon.Byte2String(_FamilyCode)
            End Get
            Set(ByVal value As String)
                _FamilyCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _DealerCode() As Byte
        Property DealerCode() As String
            Get
                DealerCode = ClassLibrary.mdlCommon.Byte2String(_DealerCode)
            End Get
            Set(ByVal value As String)
                _DealerCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TeamLeaderCode() As Byte
        Property TeamLeaderCode() As String
            Get
                TeamLeaderCode = ClassLibrary.mdlCommon.Byte2String(_TeamLeaderCode)
            End Get
            Set(ByVal value As String)
                _TeamLeaderCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _IntroducerCode() As Byte
        Property IntroducerCode() As String
            Get
                IntroducerCode = ClassLibrary.mdlCommon.Byte2String(_IntroducerCode)
            End Get
            Set(ByVal value As String)
                _IntroducerCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' Starts a run of 1-byte flag fields at offset 94. Each setter uses PadRight(2).Remove(1),
        ''' which keeps only the first character: "Yes" is stored as "Y", and an empty string as a
        ''' single space.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ActiveFlag() As Byte
        Property ActiveFlag() As String
            Get
                ActiveFlag = ClassLibrary.mdlCommon.Byte2String(_ActiveFlag)
            End Get
            Set(ByVal value As String)
                _ActiveFlag = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' An identifier cannot start with a digit, so the wrapper is named OneSideBrokerage. The
        ''' marshalled position follows the field, not the property name.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _1SideBrokerage() As Byte
        Property OneSideBrokerage() As String
            Get
                OneSideBrokerage = ClassLibrary.mdlCommon.Byte2String(_1SideBrokerage)
            End Get
            Set(ByVal value As String)
                _1SideBrokerage = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' This DeliveryBrokerage is a one-character text flag. It is distinct from the Double
        ''' fields DeliveryBrokerage1 to DeliveryBrokerage4 further down.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _DeliveryBrokerage() As Byte
        Property DeliveryBrokerage() As String
            Get
                DeliveryBrokerage = ClassLibrary.mdlCommon.Byte2String(_DeliveryBrokerage)
            End Get
            Set(ByVal value As String)
                _DeliveryBrokerage = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _InternetTradingClient() As Byte
        Property InternetTradingClient() As String
            Get
                InternetTradingClient = ClassLibrary.mdlCommon.Byte2String(_InternetTradingClient)
            End Get
            Set(ByVal value As String)
                _InternetTradingClient = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ServiceTax() As Byte
        Property ServiceTax() As String
            Get
                ServiceTax = ClassLibrary.mdlCommon.Byte2String(_ServiceTax)
            End Get
            Set(ByVal value As String)
                _ServiceTax = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _SpanMargin() As Byte
        Property SpanMargin() As String
            Get
                SpanMargin = ClassLibrary.mdlCommon.Byte2String(_SpanMargin)
            End Get
            Set(ByVal value As String)
                _SpanMargin = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _MTMMargin() As Byte
        Property MTMMargin() As String
            Get
                MTMMargin = ClassLibrary.mdlCommon.Byte2String(_MTMMargin)
            End Get
            Set(ByVal value As String)
                _MTMMargin = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ChargeTOverTax() As Byte
        Property ChargeTOverTax() As String
            Get
                ChargeTOverTax = ClassLibrary.mdlCommon.Byte2String(_ChargeTOverTax)
            End Get
            Set(ByVal value As String)
                _ChargeTOverTax = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ChargeOtherTaxes() As Byte
        Property ChargeOtherTaxes() As String
            Get
                ChargeOtherTaxes = ClassLibrary.mdlCommon.Byte2String(_ChargeOtherTaxes)
            End Get
            Set(ByVal value As String)
                _ChargeOtherTaxes = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ChargeStampCharges() As Byte
        Property ChargeStampCharges() As String
            Get
                ChargeStampCharges = ClassLibrary.mdlCommon.Byte2String(_ChargeStampCharges)
            End Get
            Set(ByVal value As String)
                _ChargeStampCharges = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ChargeTOverBrokerage() As Byte
        Property ChargeTOverBrokerage() As String
            Get
                ChargeTOverBrokerage = ClassLibrary.mdlCommon.Byte2String(_ChargeTOverBrokerage)
            End Get
            Set(ByVal value As String)
                _ChargeTOverBrokerage = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' Pack:=2 caps alignment at 2 bytes. The eight text codes above fill bytes 0 to 93 and the
        ''' eleven 1-byte flags fill 94 to 104, so this 8-byte Double would start at 105. It is
        ''' moved to 106, leaving one padding byte; with default packing it would move to 112. It
        ''' ends at 113.
        ''' </summary>
        Public ChargeInterest As Double


        ''' <summary>
        ''' The flag run resumes after ChargeInterest. These four 1-byte fields therefore occupy 114
        ''' to 117, not the bytes directly after the earlier flags.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _ChargeVolatilityMargin() As Byte
        Property ChargeVolatilityMargin() As String
            Get
                ChargeVolatilityMargin = ClassLibrary.mdlCommon.Byte2String(_ChargeVolatilityMargin)
            End Get
            Set(ByVal value As String)
                _ChargeVolatilityMargin = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _EnableExchangeMarginRules() As Byte
        Property EnableExchangeMarginRules() As String
            Get
                EnableExchangeMarginRules = ClassLibrary.mdlCommon.Byte2String(_EnableExchangeMarginRules)
            End Get
            Set(ByVal value As String)
                _EnableExchangeMarginRules = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _DerivativesNetRates() As Byte
        Property DerivativesNetRates() As String
            Get
                DerivativesNetRates = ClassLibrary.mdlCommon.Byte2String(_DerivativesNetRates)
            End Get
            Set(ByVal value As String)
                _DerivativesNetRates = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _EConfirmation() As Byte
        Property EConfirmation() As String
            Get
                EConfirmation = ClassLibrary.mdlCommon.Byte2String(_EConfirmation)
            End Get
            Set(ByVal value As String)
                _EConfirmation = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' This date is held as 10 characters of text at offsets 118 to 127, unlike the Integer
        ''' dates later in the record. The setter stores any string padded or cut to 10 and does not
        ''' check its format.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _AccountOpeningDate() As Byte
        Property AccountOpeningDate() As String
            Get
                AccountOpeningDate = ClassLibrary.mdlCommon.Byte2String(_AccountOpeningDate)
            End Get
            Set(ByVal value As String)
                _AccountOpeningDate = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' Room for exactly three DPInformation records is reserved inline, starting at offset 128.
        ''' Their total size depends on DPInformation's own layout, so offsets from here on cannot
        ''' be worked out from this structure alone.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public DPInfo() As DPInformation


        ''' <summary>
        ''' Same 10-character pad-then-cut rule as the codes at the top of the record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _Prefix() As Byte
        Property Prefix() As String
            Get
                Prefix = ClassLibrary.mdlCommon.Byte2String(_Prefix)
            End Get
            Set(ByVal value As String)
                _Prefix = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' Address lines are 45 bytes wide, so the setter pads to 46 and cuts to 45.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=45)> Public _AddressLine1() As Byte
        Property AddressLine1() As String
            Get
                AddressLine1 = ClassLibrary.mdlCommon.Byte2String(_AddressLine1)
            End Get
            Set(ByVal value As String)
                _AddressLine1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(46).Remove(45))
            End Set
        End Property


        ''' <summary>
        ''' The third address line is declared before the second, and declaration order is layout
        ''' order. Its 45 bytes therefore come before _AddressLine2 in the record, and putting the
        ''' declarations in name order would change the format.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=45)> Public _AddressLine3() As Byte
        Property AddressLine3() As String
            Get
                AddressLine3 = ClassLibrary.mdlCommon.Byte2String(_AddressLine3)
            End Get
            Set(ByVal value As String)
                _AddressLine3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(46).Remove(45))
            End Set
        End Property

        ''' <summary>
        ''' This field has no property, so callers assign a 45-element array directly and must pad
        ''' it themselves. An array of another length does not match SizeConst.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=45)> Public _AddressLine2() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _City() As Byte

        ''' <summary>
        ''' A VB Long is a 64-bit integer, so the pin code takes 8 bytes. Under Pack:=2 it needs
        ''' only an even starting offset, which may cost one padding byte after the odd-width City
        ''' array.
        ''' </summary>
        Public PinCode As Long

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _Country() As Byte

        ''' <summary>
        ''' Each of the three telephone fields holds at most 10 bytes. Longer numbers have to be cut
        ''' by the caller, since no setter does it here.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TelephoneNo1() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TelephoneNo2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TelephoneNo3() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _FaxNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Public _MobileNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Public _Pager() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _ReferredBy() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public _State() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=6)> Public _STDCode() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _ContractDeliveryStatus() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _BillDeliveryStatus() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _ShareDeliveryStatus() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Public _PanNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _SEBIRegNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=9)> Public _MapinId() As Byte

        ''' <summary>
        ''' Three 50-byte email fields follow in the order Email, EmailBCC, EmailCC. That order, not
        ''' the names, decides where each sits in the record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public _Email() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public _EmailBCC() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public _EmailCC() As Byte


        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _PassportNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _PassportIssuePlace() As Byte

        ''' <summary>
        ''' The dates in this part of the record are 32-bit Integers, not text. Nothing in this
        ''' structure converts or checks them.
        ''' </summary>
        Public PassportIssueDate As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _DrivingLicenceNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _DrivingLicenceIssuePlace() As Byte
        Public DrivingLicenceIssueDate As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _VoterIdNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _RegistrationNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public _RegistrationAuthority() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _RegistrationPlace() As Byte

        Public RegistrationDate As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _VoterIdIssuePlace() As Byte

        Public VoterIdIssueDate As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _RationCardNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _RationCardIssuePlace() As Byte

        Public RationCardIssueDate As Integer

        ''' <summary>
        ''' The two expiry dates sit after the ration card data rather than next to their issue
        ''' dates. Any code that reads raw offsets must follow this order.
        ''' </summary>
        Public DrivingLicenceExpiryDate As Integer

        Public PassportExpiryDate As Integer

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _UCCClientCategory() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public _NameofNonIndClient() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=60)> Public _ContactPerson() As Byte


        Public AgreementDate As Integer

        Public DateofBirth As Integer

        ''' <summary>
        ''' These single-byte flags have no setter, so each assigned array must have exactly one
        ''' element.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _PrintContract() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _PrintBill() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _PrintContractatHO() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _PrintBillatHO() As Byte

        ''' <summary>
        ''' This field is two bytes wide, unlike the one-byte print, demat, lien and MTF flags
        ''' around it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=2)> Public _PayOutStatusQuo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _DematGrade() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _LienApplicable() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _SEBIMTF() As Byte

        ''' <summary>
        ''' The bank details are fixed-width text: code 10, name 30, branch 5, account 25, type 7,
        ''' cheque name 50 and the code at the end 12 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _BankCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _BankName() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=5)> Public _BankBranchCode() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _AccountNo() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=7)> Public _AccountType() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Public _ChequePrintName() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=12)> Public _IIFSCCode() As Byte


        ''' <summary>
        ''' There are ten 10-byte brokerage code fields in two groups of five, 100 bytes in all. The
        ''' second group repeats the names with a trailing 1.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _JobbingBrokerageCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _DeliveryBrokerageCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _CarryForwardBrokerageCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TurnOverBrokerageCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ExtraChargesCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _JobbingBrokerageCode1() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _DeliveryBrokerageCode1() As Byte
        ''' <summary>
        ''' Declared with As Byte() rather than a parenthesised name. Both forms give the same Byte
        ''' array field and the same 10-byte slot.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _CarryForwardBrokerageCode1 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _TurnOverBrokerageCode1 As Byte()
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ExtraChargesCode1 As Byte()

        ''' <summary>
        ''' Five 70-byte header lines are laid out back to back, 350 bytes in total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public _ContractHeaderLine1() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public _ContractHeaderLine2() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public _ContractHeaderLine3() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public _ContractHeaderLine4() As Byte

        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=70)> Public _ContractHeaderLine5() As Byte

        ''' <summary>
        ''' The user-defined fields alternate widths (10, 15, 10, 15, 10, 25, 10, 25, 10), 130 bytes
        ''' in all. Each assigned array must match its own SizeConst.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _UserDefinedField1() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _UserDefinedField2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _UserDefinedField3() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _UserDefinedField4() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _UserDefinedField5() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _UserDefinedField6() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _UserDefinedField7() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=25)> Public _UserDefinedField8() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _UserDefinedField9() As Byte

        ''' <summary>
        ''' Five 10-byte margin-account and slab codes come before the single Integer
        ''' RiskProfileCode.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientCashMarginAccount() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientFOMarginAccount() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _CashBaseorFloorSlabs() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _FuturesBaseorFloorSlabs() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _OptionsBaseorFloorSlabs() As Byte
        Public RiskProfileCode As Integer
        ''' <summary>
        ''' Each of the four remissier blocks has the same shape: a 10-byte code, then the Jobbing,
        ''' Delivery, Futures and Options Double rates, each followed by a 3-byte text field. The
        ''' numeric suffixes do not follow the block order (DeliveryBrokerage2 is in the first block
        ''' and DeliveryBrokerage1 in the second), so match fields by position, not by suffix.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _FirstRemissierCode() As Byte

        Public JobbingBrokerage As Double
        ''' <summary>
        ''' A 3-byte field after an 8-byte Double leaves the next Double on an odd offset, so
        ''' Pack:=2 inserts one padding byte. A Double at an even offset x ends at x+7, the 3 bytes
        ''' fill x+8 to x+10, and the next Double starts at x+12.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent() As Byte
        Public DeliveryBrokerage2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent1() As Byte
        Public FuturesBrokerage As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent2() As Byte
        Public OptionsBrokerage As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent3() As Byte
        ''' <summary>
        ''' The second block starts here. This 10-byte code follows a 3-byte field, so it begins on
        ''' an odd offset, which byte arrays allow, and no padding is added before it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _SecondRemissierCode() As Byte

        Public JobbingBrokerage2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent4() As Byte
        Public DeliveryBrokerage1 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent5() As Byte
        Public FuturesBrokerage1 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent6() As Byte
        Public OptionsBrokerage1 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent7() As Byte
        ''' <summary>
        ''' The third block has the same shape. Its rates are JobbingBrokerage3, DeliveryBrokerage3
        ''' and FuturesBrokerage2, so the suffixes again do not match the block number.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ThirdRemissierCode() As Byte

        Public JobbingBrokerage3 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent8() As Byte
        Public DeliveryBrokerage3 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent9() As Byte
        Public FuturesBrokerage2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent10() As Byte
        Public OptionsBrokerage2 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent11() As Byte
        ''' <summary>
        ''' The fourth and last remissier block follows the same code, Double and 3-byte pattern.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _FourthRemissierCode() As Byte

        Public JobbingBrokerage4 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent12() As Byte
        Public DeliveryBrokerage4 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent13() As Byte
        Public FuturesBrokerage3 As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent14() As Byte
        Public OptionsBrokerage3 As Double
        ''' <summary>
        ''' This is the last field of the record. It ends on an odd offset, so the marshalled size
        ''' is rounded up by one padding byte to an even total.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=3)> Public _BrokerageinRsorPercent15() As Byte
    End Structure

#End Region
End Module
#End Region
