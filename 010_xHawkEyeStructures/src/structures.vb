' Declares fixed-layout records that are marshaled as flat byte blocks: kit quantities, rejection
' requests, search criteria and results, branch kit stock and status details. Each structure pairs
' public byte arrays, whose lengths are fixed by MarshalAs SizeConst, with String properties. On
' read, a property passes its array through Byte2String; on write, it encodes a fixed-width ASCII
' string, so the array keeps exactly the length the layout declares. With Sequential layout and
' Pack 2, only the declaration order and the sizes of the fields set each byte offset. Properties
' take no space in the layout, so moving a property changes nothing, while moving a field shifts
' every later offset.
Imports System.Text
Imports System.Runtime.InteropServices

Partial Public Module mdstructlKitDetail

    ''' <summary>
    ''' Pack:=2 caps field alignment at 2 bytes. The two Integers take offsets 0–7, _BranchCode
    ''' 8–17, _Segment 18–67, bONOff 68–71, _LoginID 72–91, _Requestedby 92–101 and bsent 102–103,
    ''' for 104 bytes in all. Adding, removing or resizing any field shifts everything after it.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
 Public Structure QuantityRecvdResponse
        Dim QuantityRecd As Integer
        Dim BrnchkitPktId As Integer
        ''' <summary>
        ''' A ByValArray field must hold exactly SizeConst elements when it is marshaled. In a
        ''' freshly declared structure this array is Nothing until the BranchCode setter assigns it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _BranchCode As Byte()
        Property BranchCode() As String
            Get
                ' Replace removes only Chr(0) characters from whatever Byte2String returns. No
                ' other getter in this file does this, so NUL bytes in the other fields reach
                ' callers unchanged.
                Return Byte2String(_BranchCode).Replace(Chr(0), "")
            End Get
            Set(ByVal value As String)
                ' PadRight(11) makes the string at least 11 characters long, so Remove(10) gets a
                ' start index inside the string (Remove throws otherwise); Remove(10) then cuts it
                ' to exactly 10. ASCII encoding gives one byte per character, and non-ASCII
                ' characters become "?". For example, "BR01" becomes "BR01" plus six spaces, and
                ' "ABCDEFGHIJKL" becomes "ABCDEFGHIJ". A Nothing value throws before anything is
                ' encoded.
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Segment As Byte()
        Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                ' Every setter below follows the same rule with its own width N: pad to N+1, cut
                ' at N, encode. Here N is 50, so the array is always 50 bytes, matching SizeConst.
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property

        ''' <summary>
        ''' A Boolean field in a marshaled structure defaults to a 4-byte BOOL, so this flag takes 4
        ''' bytes, not 1.
        ''' </summary>
        Dim bONOff As Boolean

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _LoginID As Byte()
        Property LoginId() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _Requestedby As Byte()
        Property Requestedby() As String
            Get
                Return Byte2String(_Requestedby)
            End Get
            Set(ByVal value As String)
                _Requestedby = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property

        ''' <summary>
        ''' The 2-byte Short ends the record at offset 104. Pack 2 needs no tail padding because 104
        ''' is even.
        ''' </summary>
        Dim bsent As Short
    End Structure
    ''' <summary>
    ''' KitNo, an 8-byte Long, starts at offset 0 and is not pushed to an 8-byte boundary, because
    ''' Pack 2 caps alignment. The two Shorts and the text arrays follow in declaration order, and
    ''' the two 50-element arrays at the end make up most of the record's size.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure RejectionRequest
        ''' <summary>
        ''' A Const takes no space in the layout. It only sets the element count of the two trailing
        ''' arrays, so changing it changes the marshaled size of the whole record.
        ''' </summary>
        Const cNoofRecs As Short = 50

        Dim KitNo As Long

        Dim KitTransactionStatus As Integer  'like tblstatus


        Dim iEquity As Short
        Dim iCommodity As Short
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)> Public _RefNo As Byte()
        Property RefNo() As String
            Get
                ' A default RejectionRequest has _RefNo = Nothing. This guard returns "" instead
                ' of passing Nothing to Byte2String; the other getters in this structure have no
                ' such guard.
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' The width is 30. A 35-character reference keeps only its first 30 characters,
                ' and a shorter one is padded with spaces to 30.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(30 + 1).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)> Public _StatusChangedBy As Byte()  'like lblInsertedBy.text
        Property StatusChangedBy() As String  'like lblInsertedBy.text
            Get
                Return Byte2String(_StatusChangedBy)
            End Get
            Set(ByVal value As String)
                _StatusChangedBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(15 + 1).Remove(15))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _RejectionReasons As Byte()   'like cmbReasons.text

        Property RejectionReasons() As String   'like cmbReasons.text
            Get
                Return Byte2String(_RejectionReasons)
            End Get
            Set(ByVal value As String)
                _RejectionReasons = System.Text.Encoding.ASCII.GetBytes(value.PadRight(100 + 1).Remove(100))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _Comments As Byte()   'like txtOtherRemarks.comments
        Property Comments() As String   'like txtOtherRemarks.comments
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                ' Comments are cut at 255 characters. A 300-character remark keeps its first 255
                ' characters, and nothing signals that the rest was dropped.
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property

        ''' <summary>
        ''' The C-suffixed fields repeat the widths of their plain counterparts (100 and 255) but
        ''' are separate fields in the layout, so each pair must be set on its own.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _RejectionReasonsC As Byte()   'like cmbReasons.text


        Property RejectionReasonsC() As String   'like cmbReasons.text
            Get
                Return Byte2String(_RejectionReasonsC)
            End Get
            Set(ByVal value As String)
                _RejectionReasonsC = System.Text.Encoding.ASCII.GetBytes(value.PadRight(100 + 1).Remove(100))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _CommentsC As Byte()   'like txtOtherRemarks.comments
        Property CommentsC() As String   'like txtOtherRemarks.comments
            Get
                Return Byte2String(_CommentsC)
            End Get
            Set(ByVal value As String)
                _CommentsC = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property

        ''' <summary>
        ''' Each array is marshaled inline as exactly cNoofRecs (50) elements of the named structure
        ''' type. It must be allocated with 50 elements before marshaling even if fewer are filled;
        ''' a shorter array does not match the declared length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoofRecs)> Public Reasoncodes() As ReasonCodes
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoofRecs)> Public ReasoncodesC() As ReasonCodesC
        ''' <summary>
        ''' This Integer comes after both 50-element arrays, so its offset depends on the marshaled
        ''' sizes of ReasonCodes and ReasonCodesC.
        ''' </summary>
        Dim isAllScanUploaded As Integer 'is All Scan Uploaded

    End Structure


    ''' <summary>
    ''' The layout is a 4-byte Integer followed by a 50-byte message, 54 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure StatusMaster
        Dim StatusId As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _StatusMsg As Byte()
        Property StatusMsg() As String
            Get
                Return Byte2String(_StatusMsg)
            End Get
            Set(ByVal value As String)
                _StatusMsg = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' The four Longs take offsets 0–31. Next come text arrays of various widths, a numeric date
    ''' range, Integer and Boolean flags, a login and an enum, all in declaration order.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure SearchReqData
        Dim KitNo As Long
        Dim EKitNo As Long
        Dim CKitNo As Long
        Dim DPKitNo As Long
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _ClientName As Byte()
        Public Property Name() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                ' 99 + 2 pads to 101 characters and Remove(100) cuts to exactly 100, the same
                ' result as the N+1 form used elsewhere. The property is named Name but writes
                ' _ClientName.
                _ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(99 + 2).Remove(100))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)> Public _RefNo As Byte()
        Public Property RefNO() As String
            Get
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' 29 + 2 = 31, then Remove(30): the stored reference is exactly 30 bytes.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(29 + 2).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _ClientCode As Byte()
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                ' The width is 20 here but 10 in SearchResult.ClientCode. A 13-character code
                ' "ABCDEFGHIJKLM" fits whole here but comes back from a SearchResult as
                ' "ABCDEFGHIJ".
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)> Public _Seg As Byte()
        Public Property Segment() As String
            Get
                Return Byte2String(_Seg)
            End Get
            Set(ByVal value As String)
                ' Segment writes _Seg at width 15, while QuantityRecvdResponse and RequestKitsOld
                ' hold segments at width 50. Text longer than 15 characters is cut here.
                _Seg = System.Text.Encoding.ASCII.GetBytes(value.PadRight(15 + 1).Remove(15))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)> Public _ChqStatus As Byte()
        Public Property ChqStatus() As String
            Get
                Return Byte2String(_ChqStatus)
            End Get
            Set(ByVal value As String)
                _ChqStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(15 + 1).Remove(15))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _PanNo As Byte()
        Public Property PanNo() As String
            Get
                Return Byte2String(_PanNo)
            End Get
            Set(ByVal value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _CompBankName As Byte()
        Public Property CompBankName() As String
            Get
                Return Byte2String(_CompBankName)
            End Get
            Set(ByVal value As String)
                _CompBankName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' DateFrom and DateTo are 4-byte unsigned numbers with no converting property, so callers
        ''' store the numeric form directly.
        ''' </summary>
        Dim DateFrom As UInteger
        Dim DateTo As UInteger
        Dim ShowAll As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _RMCode As Byte()
        Public Property RM() As String
            Get
                Return Byte2String(_RMCode)
            End Get
            Set(ByVal value As String)
                _RMCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _AccountType As Byte()
        Public Property AccountType() As String
            Get
                Return Byte2String(_AccountType)
            End Get
            Set(ByVal value As String)
                _AccountType = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' Each Boolean is a 4-byte BOOL in the layout. ClientStatus is a Boolean here but a
        ''' 10-byte text field in SearchResult.
        ''' </summary>
        Dim ClientStatus As Boolean
        Dim LAS As Boolean
        Dim Status As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _Loginid As Byte()
        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                ' The login is cut to 10 characters here, while QuantityRecvdResponse keeps 20 and
                ' RequestKitsOld keeps 50.
                _Loginid = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' An enum field is marshaled as its underlying integer type, so its size follows the
        ''' declaration of eScanStatus.
        ''' </summary>
        Dim ScanStatus As eScanStatus
    End Structure
    ''' <summary>
    ''' Three Longs (0–23), the Integer status (24–27) and the Single amount (28–31) come first, so
    ''' _RefNo starts at offset 32.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure SearchResult
        Dim EKitNo As Long
        Dim CKitNo As Long
        Dim DPKitNo As Long
        Dim iStatusCd As Integer

        ''' <summary>
        ''' A Single is a 4-byte float with about 7 significant digits. For example, 12345678.9 is
        ''' stored as 12345679.
        ''' </summary>
        Dim Amount As Single

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)> Public _RefNo As Byte()
        Public Property RefNo() As String
            Get
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' Same 31-then-30 padding as SearchReqData.RefNO. The getter above returns ""
                ' while the array is still Nothing.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(29 + 2).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _ClientCode As Byte()
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _ClientName As Byte()
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(99 + 2).Remove(100))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _PanNo As Byte()
        Public Property PanNo() As String
            Get
                Return Byte2String(_PanNo)
            End Get
            Set(ByVal value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _ClientStatus As Byte()
        Public Property ClientStatus() As String
            Get
                Return Byte2String(_ClientStatus)
            End Get
            Set(ByVal value As String)
                _ClientStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' DateOfIncorporation is a raw Integer. Unlike the cheque dates below, it has no property
        ''' that converts it to a Date.
        ''' </summary>
        Dim DateOfIncorporation As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _ReasonsCode As Byte()
        Public Property ReasonsCode() As String
            Get
                Return Byte2String(_ReasonsCode)
            End Get
            Set(ByVal value As String)
                _ReasonsCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _Comments As Byte()
        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Status As Byte()
        Public Property Status() As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(ByVal value As String)
                _Status = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)> Public _ProdTyp As Byte()
        Public Property ProductType() As String
            Get
                Return Byte2String(_ProdTyp)
            End Get
            Set(ByVal value As String)
                _ProdTyp = System.Text.Encoding.ASCII.GetBytes(value.PadRight(15 + 1).Remove(15))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Compbanknm As Byte()
        Public Property Compbanknm() As String
            Get
                Return Byte2String(_Compbanknm)
            End Get
            Set(ByVal value As String)
                _Compbanknm = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _CompbankACNO As Byte()
        Public Property CompbankACNO() As String
            Get
                Return Byte2String(_CompbankACNO)
            End Get
            Set(ByVal value As String)
                _CompbankACNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClChqNo As Byte()
        Public Property ClChqNo() As String
            Get
                Return Byte2String(_ClChqNo)
            End Get
            Set(ByVal value As String)
                _ClChqNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClBnkNm As Byte()
        Public Property ClBnkNm() As String
            Get
                Return Byte2String(_ClBnkNm)
            End Get
            Set(ByVal value As String)
                _ClBnkNm = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClBnkACNO As Byte()
        Public Property ClBnkACNO() As String
            Get
                Return Byte2String(_ClBnkACNO)
            End Get
            Set(ByVal value As String)
                _ClBnkACNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _chqStatus As Byte()
        Public Property chqStatus() As String
            Get
                Return Byte2String(_chqStatus)
            End Get
            Set(ByVal value As String)
                _chqStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' The backing fields are 4-byte UIntegers in the layout. The Date properties below only
        ''' convert on access and take no space.
        ''' </summary>
        Dim _ChqDepositDate As UInteger
        Dim _ChqUpdationDate As UInteger

        Public Property ChqDepositDate() As Date
            Get
                ' The Date is never stored. Each read rebuilds it with mdlCommon.N2D from the
                ' number written by D2N, so a caller gets back whatever that pair of conversions
                ' yields.
                Return ClassLibrary.mdlCommon.N2D(_ChqDepositDate)
            End Get
            Set(ByVal value As Date)
                _ChqDepositDate = ClassLibrary.mdlCommon.D2N(value)
            End Set
        End Property
        Public Property ChqUpdationDate() As Date
            Get
                Return ClassLibrary.mdlCommon.N2D(_ChqUpdationDate)
            End Get
            Set(ByVal value As Date)
                _ChqUpdationDate = ClassLibrary.mdlCommon.D2N(value)
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                ' The branch code is 20 bytes wide here but 10 in SearchReqData. It sits after the
                ' two date fields, so its offset depends on every field above.
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property

        Dim ScanStatus As eScanStatus
    End Structure

    ''' <summary>
    ''' The offsets are _LoginId 0–49, _BranchCode 50–59, _Segment 60–109, Quantity 110–113, Status
    ''' (4-byte BOOL) 114–117 and the three Byte flags 118–120. Pack 2 rounds the size from 121 up
    ''' to 122 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
    Public Structure RequestKitsOld
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _LoginId As Byte()
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                _LoginId = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Segment As Byte()

        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        Dim Quantity As Integer
        Dim Status As Boolean
        ''' <summary>
        ''' Each Byte flag takes exactly one byte with no padding between them. Only the single byte
        ''' after bDsent pads the record to an even length.
        ''' </summary>
        Dim bEsent As Byte
        Dim bCsent As Byte
        Dim bDsent As Byte

    End Structure

    ''' <summary>
    ''' This structure shares its name with the BranchCode properties of the other records. Its
    ''' 10-byte code and 50-byte name make a 60-byte record.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
     Public Structure BranchCode
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _BranchCode As Byte()
        ''' <summary>
        ''' g reads and writes _BranchCode with the same pad-then-cut rule at width 10.
        ''' </summary>
        Public Property g() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _BranchName As Byte()
        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                _BranchName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The Short takes offsets 0–1 and the 100-byte text 2–101, for 102 bytes with no padding.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure Reasons

        Dim ReasonCode As Short
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _RejectionReasons As Byte() 'cmbReasons.text
        Public Property RejectionReasons() As String
            Get
                Return Byte2String(_RejectionReasons)
            End Get
            Set(ByVal value As String)
                _RejectionReasons = System.Text.Encoding.ASCII.GetBytes(value.PadRight(100 + 1).Remove(100))
            End Set
        End Property
    End Structure
    ''' <summary>
    ''' The layout is a 4-byte Integer then a 10-byte branch code, 14 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
    Public Structure ShowFormOrNot

        Dim Quantity As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
    End Structure
    ''' <summary>
    ''' The layout is PktId 0–3, code 4–23, name 24–43, three quantities 44–55, _Online 56–65 and
    ''' _Offline 66. One padding byte at 67 puts _Date on an even offset at 68. Update follows at
    ''' 72–75 and _Segment at 76–125, so the record is 126 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
    Public Structure BranchKits
        Dim PktId As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _BranchCode As Byte() 'tblbranch_kits
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _BranchName As Byte() 'tblbranch_kits
        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                _BranchName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property
        Dim EquityQty As Integer 'tblbranch_kits
        Dim CommodityQty As Integer 'tblbranch_kits
        Dim DPQty As Integer 'tblbranch_kits
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _Online As Byte() 'tblbranch_kits
        Public Property Online() As String
            Get
                Return Byte2String(_Online)
            End Get
            Set(ByVal value As String)
                ' _Online is 10 bytes of text despite its name, so a value such as "Y" is stored
                ' as "Y" followed by nine spaces.
                _Online = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=1)> Public _Offline As Byte() 'tblbranch_kits
        Public Property Offline() As String
            Get
                Return Byte2String(_Offline)
            End Get
            Set(ByVal value As String)
                ' The width is 1: the setter pads to 2 characters and keeps only the first. So "Y"
                ' stays "Y", "" becomes a single space, and "No" becomes "N".
                _Offline = System.Text.Encoding.ASCII.GetBytes(value.PadRight(1 + 1).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' This Integer sits at offset 68, after the padding byte that follows the 1-byte _Offline
        ''' field.
        ''' </summary>
        Dim _Date As Integer 'dtkitsv.value 'tblbranch_kits
        Dim Update As Integer ' when this is 1...update kit else insert kit 
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Segment As Byte() 'tblbranch_kits
        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
    End Structure
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure BranchKitRec
        ''' <summary>
        ''' The record is 20 bytes of branch code followed by 10 bytes of login, 30 bytes in all
        ''' with no numeric fields.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)> Public _BranchCode As Byte()
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(20 + 1).Remove(20))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)> Public _Loginid As Byte()
        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10 + 1).Remove(10))
            End Set
        End Property
    End Structure

    ''this is for MY DETAILS
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Public Structure RefNo
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)> Public _RefNo As Byte()
        ''' <summary>
        ''' h reads and writes the 30-byte _RefNo. Like the other RefNo getters, it returns "" while
        ''' the array is still Nothing.
        ''' </summary>
        Public Property h() As String
            Get
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(30 + 1).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' With only byte arrays (30 + 50 + 15), every field aligns to 1, so the record is 95 bytes
        ''' with no padding.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Status As Byte()
        Public Property Status() As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(ByVal value As String)
                _Status = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)> Public _Seg As Byte()
        Public Property Segment() As String
            Get
                Return Byte2String(_Seg)
            End Get
            Set(ByVal value As String)
                _Seg = System.Text.Encoding.ASCII.GetBytes(value.PadRight(15 + 1).Remove(15))
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Ansi, Pack:=2)> _
Partial Public Structure StatusDetails
        ' Also used to send   
        '!1	siReferenceNo	Reference Number	VarChar( 30)	
        '!2	siStatusCD	Status	VarChar(50)
        '!3	DteLastChanged	Last Changed	VarChar(8)	003
        '!4	txtReasonCdS	Reasons	VarChar(255)	"004
        '!5	txtcommentsS	Comments	VarChar(255)	"005
        '!6	txtcomments2S	Comments	VarChar( 255)	
        '!7	txtcomments3S	Comments	VarChar( 255)	
        '!8	txtBankName	Bank Name	VarChar(50 )	"004
        '!9	txtBankAccNo	A/c Number	VarChar( 50)	"005
        '!10	txtChqNo	Cheque Number	VarChar(50 )	"006
        '!11	txtChqBankName	Bank Name	VarChar(50 )	"007
        '!12	txtChqAccNo	A/c Number	VarChar(50 )	"008
        '!13	cmbChqStatus	Status	VarChar(50 )	
        '!14	dtChqDate	CheckDepositDate	Long
        '!15	dtStatusChangeDate	ChqUpdationDate	Long
        '!16	clientname	ClientName	
        ' end Also used to send

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)> Public _RefNo As Byte()

        ''' <summary>
        ''' Offsets are set by the field order below, not by the numbering in the list above: RefNo
        ''' 0–29, Status 30–79, UpdatedDate 80–83, then the two 255-byte texts at 84 and 339.
        ''' </summary>
        Public Property RefNo() As String
            Get
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(30 + 1).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Status As Byte()
        Public Property Status() As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(ByVal value As String)
                _Status = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property

        ''' <summary>
        ''' UpdatedDate is a raw Integer at offset 80. It has no converting property, so callers
        ''' store its numeric form directly.
        ''' </summary>
        Dim UpdatedDate As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _ReasonsCode As Byte() 'cmbreason cmbremarks cmbother remarks
        Public Property ReasonsCode() As String
            Get
                Return Byte2String(_ReasonsCode)
            End Get
            Set(ByVal value As String)
                _ReasonsCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)> Public _Comments As Byte() 'cmbreason cmbremarks cmbother remarks
        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(255 + 1).Remove(255))
            End Set
        End Property
        ''' <summary>
        ''' The five 50-byte bank and cheque text fields run from offset 594 to 843 in declaration
        ''' order.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _Compbanknm As Byte()
        Public Property Compbanknm() As String
            Get
                Return Byte2String(_Compbanknm)
            End Get
            Set(ByVal value As String)
                _Compbanknm = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _CompbankACNO As Byte()
        Public Property CompbankACNO() As String
            Get
                Return Byte2String(_CompbankACNO)
            End Get
            Set(ByVal value As String)
                _CompbankACNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClChqNo As Byte()
        Public Property ClChqNo() As String
            Get
                Return Byte2String(_ClChqNo)
            End Get
            Set(ByVal value As String)
                _ClChqNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClBnkNm As Byte()
        Public Property ClBnkNm() As String
            Get
                Return Byte2String(_ClBnkNm)
            End Get
            Set(ByVal value As String)
                _ClBnkNm = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _ClBnkACNO As Byte()
        Public Property ClBnkACNO() As String
            Get
                Return Byte2String(_ClBnkACNO)
            End Get
            Set(ByVal value As String)
                _ClBnkACNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(50 + 1).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' _chqStatus, _ChqDepositDate, _ChqUpdationDate and _ClientName have no wrapping property
        ''' in this declaration. Callers must assign a 50-byte and a 100-byte array themselves,
        ''' along with the raw numeric dates.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)> Public _chqStatus As Byte()
        ''' <summary>
        ''' The two UIntegers sit at 894–897 and 898–901. They are stored as plain numbers, while
        ''' SearchResult converts the same kind of fields through N2D and D2N.
        ''' </summary>
        Dim _ChqDepositDate As UInteger
        Dim _ChqUpdationDate As UInteger

        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)> Public _ClientName As Byte()


        ''' <summary>
        ''' After _ClientName (902–1001), the enum starts at offset 1002.
        ''' </summary>
        Dim ScanStatus As eScanStatus
    End Structure

End Module
