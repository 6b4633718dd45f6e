' Defines fixed-layout records for kit requests, kit holders and kit number or status replies,
' each shaped so it can be marshalled to or from a flat block of bytes of known size. Each text
' value lives in a Byte array field whose width is fixed by a ByValArray SizeConst. A String
' property beside it converts in both directions: the setter pads or cuts the text to exactly that
' width and encodes it as ASCII, and the getter hands the bytes to Byte2String. Numeric, Boolean
' and date values are plain fields. Only fields, in declaration order, make up the marshalled
' layout; properties and constants add no bytes, so properties can sit anywhere, but field order
' and field widths cannot change freely.
Partial Public Module mdstructlKitDetail
    ''' <summary>
    ''' Sequential layout with Pack 2 places fields in declaration order and aligns none of them on
    ''' more than a 2-byte boundary, so a Long can start at any even offset. The arrays are
    ''' reference fields, so copying a KitRequest copies the array references. Each setter installs
    ''' a new array rather than writing into the old one, so setting a property on one copy leaves
    ''' the other copy alone. Writing directly into an element of a shared array would be seen by
    ''' both copies.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitRequest
        ''' <summary>
        ''' As a Const this value belongs to the type, not to each record, and takes no space in the
        ''' marshalled layout.
        ''' </summary>
        Public Const cNoofRecs As Short = 5  'Total no of records in Arr
        ''' <summary>
        ''' Booleans in a marshalled structure default to the 4-byte Win32 BOOL form. bSent
        ''' therefore covers offsets 0 to 3 and bstatus covers 4 to 7, which puts EquityKitNo at
        ''' offset 8.
        ''' </summary>
        Public bSent As Boolean
        Public bstatus As Boolean
        ''' <summary>
        ''' EquityKitNo, DPKitNo and CommodityKitNo are 8-byte Longs, so in this order they fill
        ''' offsets 8 to 31.
        ''' </summary>
        Public EquityKitNo As Long
        Public DPKitNo As Long
        Public CommodityKitNo As Long
        ''' <summary>
        ''' DateAdded is a 4-byte Integer here but a Date in KitHolderData, so a value does not move
        ''' between the two structures by plain assignment.
        ''' </summary>
        Public DateAdded As Integer
        ''' <summary>
        ''' iEquity, iCommodity and iDP are 2-byte Shorts; with Pack 2 no padding falls between
        ''' them.
        ''' </summary>
        Public iEquity As Short
        Public iCommodity As Short
        Public iDP As Short
        Public bDPKIT As Boolean

        Public Property RefNo() As String
            Get
                ' A structure made with New, or held as an array element, starts with every array
                ' field set to Nothing. This check turns that state into an empty string instead
                ' of passing Nothing to Byte2String. RejectionReasons and RejectionReasonsC carry
                ' the same guard; the other getters in this structure have no such check.
                If Not IsNothing(_RefNo) Then
                    RefNo = Byte2String(_RefNo)
                Else
                    RefNo = ""
                End If
            End Get
            Set(ByVal Value As String)
                ' Padding to 31 and then removing from index 30 onward gives exactly 30 characters
                ' for any input length. For example, "R12" becomes "R12" plus 27 spaces, and a
                ' 40-character value keeps only its first 30. Padding one past the width makes the
                ' string longer than 30, so Remove always has characters after index 30 to drop.
                ' ASCII encoding then gives one byte per character, 30 in all, to match SizeConst;
                ' characters outside ASCII are stored as '?'. Value must not be Nothing, because
                ' PadRight is called on it directly.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' ByValArray with SizeConst 30 marshals the array inline as exactly 30 bytes rather than
        ''' as a pointer. The RefNo setter produces an array of that same length, so a width change
        ''' must be made in both places together.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo As Byte()
        ''' <summary>
        ''' These array fields are declared in one block ahead of their properties. Moving or
        ''' resizing any one of them shifts the offset of every field after it.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public _Initials As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _FirstName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _MiddleName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _LastName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _EmailID As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _RMCode As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _RMName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _MACode As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _BDECode As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PanNo As Byte()
        ''' <summary>
        ''' Here STDCode is text, 6 bytes wide, whereas KitHolderData keeps STDCode as a Long.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=6)> Public _STDCode As Byte()

        Public Property STDCode() As String
            Get
                STDCode = Byte2String(_STDCode)
            End Get
            Set(ByVal Value As String)
                ' Holding the code as text keeps leading zeros. "012" is stored as "012" plus
                ' three spaces, while a numeric field would reduce it to 12.
                _STDCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(7).Remove(6))
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                BranchCode = Byte2String(_BranchCode)
            End Get
            Set(ByVal Value As String)
                ' BranchCode, RM, MA and PanNo share the 10-byte width: each setter pads to 11 and
                ' cuts at 10.
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property Initials() As String
            Get
                Initials = Byte2String(_Initials)
            End Get
            Set(ByVal Value As String)
                ' The 4-byte Initials field stores "ABCDEFG" as "ABCD" and "AB" as "AB" plus two
                ' spaces.
                _Initials = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(5).Remove(4))
            End Set
        End Property
        Public Property FirstName() As String
            Get
                FirstName = Byte2String(_FirstName)
            End Get
            Set(ByVal Value As String)
                ' FirstName, MiddleName and LastName are 100 bytes each. A longer name is cut at
                ' 100 characters with no error raised.
                _FirstName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property MiddleName() As String
            Get
                MiddleName = Byte2String(_MiddleName)
            End Get
            Set(ByVal Value As String)
                _MiddleName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property LastName() As String
            Get
                LastName = Byte2String(_LastName)
            End Get
            Set(ByVal Value As String)
                _LastName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property Email() As String
            Get
                Email = Byte2String(_EmailID)
            End Get
            Set(ByVal Value As String)
                ' An address longer than 50 characters is stored cut at 50, so the text read back
                ' can differ from the text set.
                _EmailID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property RM() As String
            Get
                ' RM reads and writes _RMCode, and several other properties also differ in name
                ' from their fields (VIDNo uses _VoterIdNo, BName uses _BankName). Check the
                ' backing field before changing a width.
                RM = Byte2String(_RMCode)
            End Get
            Set(ByVal Value As String)
                _RMCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property RMName() As String
            Get
                RMName = Byte2String(_RMName)
            End Get
            Set(ByVal Value As String)
                _RMName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property MA() As String
            Get
                MA = Byte2String(_MACode)
            End Get
            Set(ByVal Value As String)
                _MACode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BDE() As String
            Get
                BDE = Byte2String(_BDECode)
            End Get
            Set(ByVal Value As String)
                ' BDE is 20 bytes wide, so its setter pads to 21 and cuts at 20.
                _BDECode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Property PanNo() As String
            Get
                PanNo = Byte2String(_PanNo)
            End Get
            Set(ByVal Value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Phone, mobile and fax numbers are 8-byte Longs, so a leading zero is not kept: 0221234
        ''' reads back as 221234.
        ''' </summary>
        Public PhoneNo1 As Long
        Public PhoneNo2 As Long
        Public PhoneNo3 As Long
        Public MobileNo As Long
        Public FaxNo As Long
        ''' <summary>
        ''' DateOfIncorporation is a 4-byte UInteger, while NewDateofIncorporation beside it is a
        ''' .NET Date. Nothing in this structure keeps the two in step.
        ''' </summary>
        Public DateOfIncorporation As UInteger
        Public NewDateofIncorporation As Date
        Public ClientStatus As Boolean
        Public LAS As Boolean
        ''' <summary>
        ''' The five address fields are declared together ahead of their properties. At 50, 50, 50,
        ''' 20 and 50 bytes, they take 220 consecutive bytes of the layout.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address1 As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address2 As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address3 As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _City As Byte()
        ''' <summary>
        ''' State is 50 bytes here but 20 in KitHolderData. A state copied from a KitRequest into a
        ''' KitHolderData through the State setter keeps only its first 20 characters.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _State As Byte()
        Public Property Address1() As String
            Get
                Address1 = Byte2String(_Address1)
            End Get
            Set(ByVal Value As String)
                _Address1 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property Address2() As String
            Get
                Address2 = Byte2String(_Address2)
            End Get
            Set(ByVal Value As String)
                _Address2 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property Address3() As String
            Get
                Address3 = Byte2String(_Address3)
            End Get
            Set(ByVal Value As String)
                _Address3 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property City() As String
            Get
                City = Byte2String(_City)
            End Get
            Set(ByVal Value As String)
                _City = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Property State() As String
            Get
                State = Byte2String(_State)
            End Get
            Set(ByVal Value As String)
                _State = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' PinCode is numeric, so like the phone numbers it drops any leading zero.
        ''' </summary>
        Public PinCode As Long
        ''' <summary>
        ''' AccountType gets 30 bytes, three times the 10 given to the bank account type further
        ''' down.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _AccountType As Byte()
        Public Property AccountType() As String
            Get
                AccountType = Byte2String(_AccountType)
            End Get
            Set(ByVal Value As String)
                _AccountType = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' KitTypeEquity, KitTypeCommodity and KitTypeDP are independent flags, so any combination,
        ''' including none, can be stored. Nothing in this structure ties them to the kit number
        ''' fields or to iEquity, iCommodity and iDP.
        ''' </summary>
        Public KitTypeEquity As Boolean
        Public KitTypeCommodity As Boolean
        Public KitTypeDP As Boolean
        ''' <summary>
        ''' iEStatus and iCStatus are 4-byte Integers, unlike the Boolean bstatus near the top of
        ''' the structure.
        ''' </summary>
        Public iEStatus As Integer
        Public iCStatus As Integer
        ''' <summary>
        ''' Remark is capped at 50 bytes, so a longer remark keeps only its first 50 characters.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Remark As Byte()
        Public Property Remark() As String
            Get
                Remark = Byte2String(_Remark)
            End Get
            Set(ByVal Value As String)
                _Remark = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public SignedPhoto As Boolean
        Public SignedPanCard As Boolean
        ''' <summary>
        ''' VIDNo is backed by the 30-byte _VoterIdNo. Its place of issue goes in the 10-byte
        ''' _PlaceIssVid.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _VoterIdNo As Byte()
        Public Property VIDNo() As String
            Get
                VIDNo = Byte2String(_VoterIdNo)
            End Get
            Set(ByVal Value As String)
                _VoterIdNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlaceIssVid As Byte()
        Public Property VIDPlace() As String
            Get
                VIDPlace = Byte2String(_PlaceIssVid)
            End Get
            Set(ByVal Value As String)
                _PlaceIssVid = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' DtIssVID is a 4-byte UInteger, like the passport and driving-licence dates that follow.
        ''' The DateofVIDIssue group further down holds separate UInteger fields, each at its own
        ''' offset.
        ''' </summary>
        Public DtIssVID As UInteger
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PassportNo As Byte()
        Public Property Passportno() As String
            Get
                Passportno = Byte2String(_PassportNo)
            End Get
            Set(ByVal Value As String)
                _PassportNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlcIssPassport As Byte()
        Public Property PassportPlace() As String
            Get
                PassportPlace = Byte2String(_PlcIssPassport)
            End Get
            Set(ByVal Value As String)
                _PlcIssPassport = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public DtIssPassport As UInteger
        Public DtExpPassport As UInteger
        ''' <summary>
        ''' The driving licence number gets 40 bytes, four times the 10 given to the passport
        ''' number.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public _DLno As Byte()
        Public Property DLno() As String
            Get
                DLno = Byte2String(_DLno)
            End Get
            Set(ByVal Value As String)
                _DLno = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(41).Remove(40))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlcIssDL As Byte()
        Public Property DLPlace() As String
            Get
                DLPlace = Byte2String(_PlcIssDL)
            End Get
            Set(ByVal Value As String)
                _PlcIssDL = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public DtIssDL As UInteger
        Public DtExpDL As UInteger
        ''' <summary>
        ''' These four flags marshal as 4-byte BOOLs, 16 bytes together.
        ''' </summary>
        Public bnkPassbook As Boolean
        Public bnkstmnt As Boolean
        Public cheque As Boolean
        Public chqCommodities As Boolean
        ''' <summary>
        ''' _BankAccTyp is read and written through BAccountType. Its companion _BankAccTypC further
        ''' down has no property.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BankAccTyp As Byte()
        Public Property BAccountType() As String
            Get
                BAccountType = Byte2String(_BankAccTyp)
            End Get
            Set(ByVal Value As String)
                _BankAccTyp = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' The four bank fields are declared together, and their properties follow. The account
        ''' numbers are 20 bytes and the bank names 30, so their setters pad to 21 and 31 before
        ''' cutting.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _BAccountNo As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _BankName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _CqBnkName As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _CqBnkAccNo As Byte()

        Public Property BAccountNo() As String
            Get
                BAccountNo = Byte2String(_BAccountNo)
            End Get
            Set(ByVal Value As String)
                _BAccountNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Property BName() As String
            Get
                BName = Byte2String(_BankName)
            End Get
            Set(ByVal Value As String)
                _BankName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property CBName() As String
            Get
                CBName = Byte2String(_CqBnkName)
            End Get
            Set(ByVal Value As String)
                _CqBnkName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property CBAccountNo() As String
            Get
                CBAccountNo = Byte2String(_CqBnkAccNo)
            End Get
            Set(ByVal Value As String)
                _CqBnkAccNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' StatusChangedBy keeps 15 bytes, so a 16-character value loses its last character.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public _StatusChangedBy As Byte()
        Public Property StatusChangedBy() As String
            Get
                StatusChangedBy = Byte2String(_StatusChangedBy)
            End Get
            Set(ByVal Value As String)
                _StatusChangedBy = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(16).Remove(15))
            End Set
        End Property

        ''' <summary>
        ''' No property wraps _BankAccTypC, so code that fills it assigns a byte array directly; an
        ''' array of 10 bytes matches its SizeConst.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BankAccTypC As Byte()
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _CqBnkNameC As Byte()
        Public Property CBNameC() As String
            Get
                CBNameC = Byte2String(_CqBnkNameC)
            End Get
            Set(ByVal Value As String)
                _CqBnkNameC = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' _CqBnkNameC and _CqBnkAccNoC use the same 30- and 20-byte widths as the unsuffixed
        ''' cheque bank fields above.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _CqBnkAccNoC As Byte()
        Public Property CBAccountNoC() As String
            Get
                CBAccountNoC = Byte2String(_CqBnkAccNoC)
            End Get
            Set(ByVal Value As String)
                _CqBnkAccNoC = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' The cheque numbers and amounts are Longs, so an amount here is a whole number with no
        ''' fractional part.
        ''' </summary>
        Public chequenoC As Long
        Public amountC As Long
        Public DtIssChequesC As UInteger
        Public chequeno As Long
        Public amount As Long
        Public DtIssCheques As UInteger
        Public DPClient As Boolean
        Public DPslip As Boolean
        Public DPhld_Tran_stmnt As Boolean
        ''' <summary>
        ''' _NSDLClientID, _NSDLDPID and _CDSLID are each 10 bytes, and their setters pad to 11
        ''' before cutting at 10.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _NSDLClientID As Byte()
        Public Property NSDLClient() As String
            Get
                NSDLClient = Byte2String(_NSDLClientID)
            End Get
            Set(ByVal Value As String)
                _NSDLClientID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _NSDLDPID As Byte()
        Public Property NSDLDP() As String
            Get
                NSDLDP = Byte2String(_NSDLDPID)
            End Get
            Set(ByVal Value As String)
                _NSDLDPID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _CDSLID As Byte()
        Public Property CDSL() As String
            Get
                CDSL = Byte2String(_CDSLID)
            End Get
            Set(ByVal Value As String)
                _CDSLID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' Each of these document flags marshals as a 4-byte BOOL. The 23 flags from passport
        ''' through FirmRegistration therefore take 92 bytes.
        ''' </summary>
        Public passport As Boolean
        Public votercard As Boolean
        Public rationcard As Boolean
        Public drivinglicence As Boolean
        Public bankstatement As Boolean
        Public bNamedChq As Boolean
        Public bankpassbook As Boolean
        Public Licreceipt As Boolean
        Public phonebill As Boolean
        Public electricbill As Boolean
        Public notary As Boolean
        Public declaration As Boolean
        Public Partnerdeed As Boolean
        Public Memo As Boolean
        Public Form32 As Boolean
        Public AnnualReport As Boolean
        Public ShareHolder As Boolean
        Public Networth As Boolean
        Public Directors_list As Boolean
        Public Board_Resolution As Boolean
        Public Annexure5 As Boolean
        Public ITR As Boolean
        Public FirmRegistration As Boolean
        ''' <summary>
        ''' Seven UInteger dates follow, 4 bytes each and 28 bytes in all; only their width is fixed
        ''' by this structure, not their encoding.
        ''' </summary>
        Public DateofVIDIssue As UInteger
        Public DateofPassportIssue As UInteger
        Public DateofPassportExpiry As UInteger
        Public DateofDLIssue As UInteger
        Public DateofDLexpiry As UInteger
        Public DateofChequeIssue As UInteger
        Public DateofChequeIssueC As UInteger
        ''' <summary>
        ''' The _Eq and _Comm pairs each hold a 30-byte bank name and a 20-byte account number, so
        ''' the four fields take 100 bytes.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _CompBankName_Eq As Byte()
        Public Property CompBankName_Eq() As String
            Get
                CompBankName_Eq = Byte2String(_CompBankName_Eq)
            End Get
            Set(ByVal Value As String)
                _CompBankName_Eq = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _CompBankAC_Eq As Byte()
        Public Property CompBankAC_Eq() As String
            Get
                CompBankAC_Eq = Byte2String(_CompBankAC_Eq)
            End Get
            Set(ByVal Value As String)
                _CompBankAC_Eq = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _CompBankName_Comm As Byte()
        Public Property CompBankName_Comm() As String
            Get
                CompBankName_Comm = Byte2String(_CompBankName_Comm)
            End Get
            Set(ByVal Value As String)
                _CompBankName_Comm = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _CompBankAC_Comm As Byte()
        Public Property CompBankAC_Comm() As String
            Get
                CompBankAC_Comm = Byte2String(_CompBankAC_Comm)
            End Get
            Set(ByVal Value As String)
                _CompBankAC_Comm = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' At 300 bytes, _Reasons is the widest field in the structure. Like RefNo, its getter
        ''' guards against an array that was never assigned.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=300)> Public _Reasons As Byte()
        Public Property RejectionReasons() As String
            Get
                If Not IsNothing(_Reasons) Then
                    RejectionReasons = Byte2String(_Reasons)
                Else
                    RejectionReasons = ""
                End If
            End Get
            Set(ByVal Value As String)
                ' A reason text of 350 characters keeps its first 300; shorter text is padded with
                ' spaces to 300 before encoding.
                _Reasons = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(301).Remove(300))
            End Set
        End Property
        ''' <summary>
        ''' Comments is 255 bytes, so its setter pads to 256 and cuts at 255.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=255)> Public _Comments As Byte()
        Public Property Comments() As String
            Get
                Comments = Byte2String(_Comments)
            End Get
            Set(ByVal Value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(256).Remove(255))
            End Set
        End Property
        ''' <summary>
        ''' _ReasonsC and _CommentsC repeat the 300- and 255-byte widths of _Reasons and _Comments,
        ''' including the Nothing guard on the reasons getter.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=300)> Public _ReasonsC As Byte()
        Public Property RejectionReasonsC() As String
            Get
                If Not IsNothing(_ReasonsC) Then
                    RejectionReasonsC = Byte2String(_ReasonsC)
                Else
                    RejectionReasonsC = ""
                End If
            End Get
            Set(ByVal Value As String)
                _ReasonsC = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(301).Remove(300))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=255)> Public _CommentsC As Byte()
        Public Property CommentsC() As String
            Get
                CommentsC = Byte2String(_CommentsC)
            End Get
            Set(ByVal Value As String)
                _CommentsC = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(256).Remove(255))
            End Set
        End Property

        ''' <summary>
        ''' form18, partDeclaration and twoBankrs are further 4-byte BOOL flags.
        ''' </summary>
        Public form18 As Boolean
        Public partDeclaration As Boolean
        Public twoBankrs As Boolean
        ''' <summary>
        ''' Loginid holds 10 bytes while StatusChangedBy holds 15, so a value that fits
        ''' StatusChangedBy can be cut when stored here.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _Loginid As Byte()
        Public Property Loginid() As String
            Get
                Loginid = Byte2String(_Loginid)
            End Get
            Set(ByVal Value As String)
                _Loginid = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' _FamilyCode is the last field, so resizing it changes only the total size of a
        ''' KitRequest, not the offset of any other field.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _FamilyCode As Byte()
        Public Property FamilyCode() As String
            Get
                FamilyCode = Byte2String(_FamilyCode)
            End Get
            Set(ByVal Value As String)
                _FamilyCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' KitHolderData uses the same Pack 2 sequential layout and the same pad-then-cut text setters
    ''' as KitRequest, but with its own field set and order. The two structures are not
    ''' interchangeable byte for byte even where field names match.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitHolderData
        ''' <summary>
        ''' As in KitRequest, this Const is not part of the layout.
        ''' </summary>
        Public Const cNoofRecs As Short = 5  'Total no of records in Arr
        ''' <summary>
        ''' _StatusChangedBy opens this structure, so its 15 bytes sit at offsets 0 to 14.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public _StatusChangedBy As Byte()
        Public Property StatusChangedBy() As String
            Get
                StatusChangedBy = Byte2String(_StatusChangedBy)
            End Get
            Set(ByVal Value As String)
                _StatusChangedBy = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' _Name is only 10 bytes wide and sits at offsets 15 to 24; a longer name passed to the
        ''' setter keeps its first 10 characters.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _Name As Byte()
        Public Property Name() As String
            Get
                Name = Byte2String(_Name)
            End Get
            Set(ByVal Value As String)
                _Name = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Offset 25 is odd, and Pack 2 aligns this 8-byte Long on a 2-byte boundary. One padding
        ''' byte is therefore inserted, and DPKitNo occupies offsets 26 to 33.
        ''' </summary>
        Public DPKitNo As Long
        ''' <summary>
        ''' FirstHolder and SecondHolder are single bytes at offsets 34 and 35, so DateAdded after
        ''' them starts at the even offset 36 with no padding.
        ''' </summary>
        Public FirstHolder As Byte
        Public SecondHolder As Byte
        ''' <summary>
        ''' DateAdded is a .NET Date here, unlike the Integer DateAdded of KitRequest.
        ''' </summary>
        Public DateAdded As Date
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo As Byte()
        Public Property RefNo() As String
            Get
                ' As in KitRequest, an unassigned _RefNo reads as an empty string rather than
                ' reaching Byte2String as Nothing.
                If Not IsNothing(_RefNo) Then
                    RefNo = Byte2String(_RefNo)
                Else
                    RefNo = ""
                End If
            End Get
            Set(ByVal Value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                BranchCode = Byte2String(_BranchCode)
            End Get
            Set(ByVal Value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public _Initials As Byte()
        Public Property Initials() As String
            Get
                Initials = Byte2String(_Initials)
            End Get
            Set(ByVal Value As String)
                _Initials = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(5).Remove(4))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _FirstName As Byte()
        Public Property FirstName() As String
            Get
                FirstName = Byte2String(_FirstName)
            End Get
            Set(ByVal Value As String)
                _FirstName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _MiddleName As Byte()
        Public Property MiddleName() As String
            Get
                MiddleName = Byte2String(_MiddleName)
            End Get
            Set(ByVal Value As String)
                _MiddleName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _LastName As Byte()
        Public Property LastName() As String
            Get
                LastName = Byte2String(_LastName)
            End Get
            Set(ByVal Value As String)
                _LastName = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _EmailID As Byte()
        Public Property Email() As String
            Get
                Email = Byte2String(_EmailID)
            End Get
            Set(ByVal Value As String)
                _EmailID = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _RMCode As Byte()
        Public Property RM() As String
            Get
                RM = Byte2String(_RMCode)
            End Get
            Set(ByVal Value As String)
                _RMCode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _MACode As Byte()
        Public Property MA() As String
            Get
                MA = Byte2String(_MACode)
            End Get
            Set(ByVal Value As String)
                _MACode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _BDECode As Byte()
        Public Property BDE() As String
            Get
                BDE = Byte2String(_BDECode)
            End Get
            Set(ByVal Value As String)
                _BDECode = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PanNo As Byte()
        Public Property PanNo() As String
            Get
                PanNo = Byte2String(_PanNo)
            End Get
            Set(ByVal Value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' STDCode is a Long in this structure, unlike the 6-byte text field of KitRequest, so a
        ''' code loses its leading zeros here.
        ''' </summary>
        Public STDCode As Long
        Public PhoneNo1 As Long
        Public PhoneNo2 As Long
        Public PhoneNo3 As Long
        Public MobileNo As Long
        Public FaxNo As Long
        ''' <summary>
        ''' DateOfBirth is a 4-byte UInteger, the same width as the UInteger dates in KitRequest.
        ''' </summary>
        Public DateOfBirth As UInteger
        Public ClientStatus As Boolean
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address1 As Byte()
        Public Property Address1() As String
            Get
                Address1 = Byte2String(_Address1)
            End Get
            Set(ByVal Value As String)
                _Address1 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address2 As Byte()
        Public Property Address2() As String
            Get
                Address2 = Byte2String(_Address2)
            End Get
            Set(ByVal Value As String)
                _Address2 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address3 As Byte()
        Public Property Address3() As String
            Get
                Address3 = Byte2String(_Address3)
            End Get
            Set(ByVal Value As String)
                _Address3 = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _City As Byte()
        Public Property City() As String
            Get
                City = Byte2String(_City)
            End Get
            Set(ByVal Value As String)
                _City = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' State is 20 bytes here, against 50 in KitRequest, so its setter pads to 21 and cuts at
        ''' 20.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _State As Byte()
        Public Property State() As String
            Get
                State = Byte2String(_State)
            End Get
            Set(ByVal Value As String)
                _State = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        Public PinCode As Long
        ''' <summary>
        ''' Status is the last field: a 4-byte Integer after the 8-byte PinCode.
        ''' </summary>
        Public Status As Integer
    End Structure

    ''' <summary>
    ''' KitNumberResponse places 20 text bytes at offsets 0 to 19, then KitNo at 20 and bSent at 28,
    ''' 30 bytes in all. Offset 20 is already even, so Pack 2 adds no padding; under default packing
    ''' KitNo would move to offset 24.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitNumberResponse
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _KitNumber As Byte()
        Public Property KitNumber() As String
            Get
                KitNumber = Byte2String(_KitNumber)
            End Get
            Set(ByVal Value As String)
                ' The setter yields exactly 20 ASCII bytes, so a kit number longer than 20
                ' characters is cut.
                _KitNumber = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' KitNo is an 8-byte Long kept apart from the KitNumber text, and nothing in this
        ''' structure keeps the two in step.
        ''' </summary>
        Public KitNo As Long
        ''' <summary>
        ''' bSent is a 2-byte Short here, while KitRequest declares its bSent as a Boolean
        ''' marshalled in 4 bytes.
        ''' </summary>
        Public bSent As Short
    End Structure

    ''' <summary>
    ''' KitResponse is the smallest record here: one status byte followed by the 30-byte reference,
    ''' with the same Pack 2 sequential layout.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)>
    Public Structure KitResponse
        Public Const cNoofRecs As Short = 5  'Total no of records in Arr
        ''' <summary>
        ''' bstatus is a Byte here, not a Boolean as in KitRequest, so it takes one byte at offset
        ''' 0.
        ''' </summary>
        Public bstatus As Byte
        ''' <summary>
        ''' Byte arrays need no alignment, so _RefNo starts at offset 1 directly after bstatus and
        ''' runs to offset 30.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo As Byte()

        ''' <summary>
        ''' REFNO differs from RefNo in the other structures only in case, which Visual Basic
        ''' ignores. It has the same Nothing guard and 30-byte setter.
        ''' </summary>
        Public Property REFNO() As String
            Get
                If Not IsNothing(_RefNo) Then
                    REFNO = Byte2String(_RefNo)
                Else
                    REFNO = ""
                End If
            End Get
            Set(ByVal Value As String)
                ' For example, "K7" is stored as "K7" followed by 28 spaces, 30 bytes after ASCII
                ' encoding.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property

    End Structure
End Module
