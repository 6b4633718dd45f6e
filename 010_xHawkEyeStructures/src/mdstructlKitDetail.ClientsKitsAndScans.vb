' Lays out client, kit, bank, cheque and document-scan data as fixed-size blocks for marshalling,
' each tagged in its summary with a mode number. Every text field is a fixed-length ASCII byte
' array whose length matches its MarshalAs SizeConst; its property setter pads or cuts the text to
' exactly that length, and its getter turns the bytes back into text through Byte2String.
' Sequential layout with Pack:=2 keeps fields in declaration order and aligns multi-byte fields on
' 2-byte boundaries, so reordering fields changes every offset after them. Several request blocks
' embed a fixed count of a companion record (Client2ActivateData, ClientData1, ScanDetailsdata,
' ActiveCodes), and the constant declared beside each array fixes how many records one block
' reserves.
Imports System.Runtime.InteropServices
Imports System.Text
Imports xHawkEyeStructures.mdlCommon
Imports ClassLibrary.mdlCommon
Partial Public Module mdstructlKitDetail

    ''' <summary>
    ''' Structure for Listing Report Details
    ''' </summary>
    ''' <remarks></remarks>
    Partial Public Structure ReportDetails
        Public Property ClientCode() As String
            Get
                ' Byte2String turns the stored bytes back into text; since the setter pads with
                ' spaces, a value read back carries those spaces unless Byte2String removes them.
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                ' PadRight(11) guarantees at least 11 characters and Remove(10) keeps the first
                ' 10, so "C123" is stored as "C123" plus six spaces and a 14-character code loses
                ' its last four; a Nothing value fails at PadRight, and characters outside ASCII
                ' are encoded as '?'.
                _ClientCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ReasonsCode() As String
            Get
                Return Byte2String(_ReasonsCode)
            End Get
            Set(ByVal value As String)
                ' Same pad-then-cut rule at width 500: the reasons text always fills exactly 500
                ' bytes, and anything past that is dropped from the end without an error.
                _ReasonsCode = Encoding.ASCII.GetBytes(value.PadRight(501).Remove(500))
            End Set
        End Property
        Public Property Comments() As String
            Get
                ' A structure instance that was never assigned has Nothing in its byte arrays;
                ' this guard returns an empty string for that case instead of passing Nothing to
                ' Byte2String.
                If (IsNothing(_Comments) = False) Then
                    Return Byte2String(_Comments)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' Width 255; padding is with spaces, not zero bytes, so a comment set here differs
                ' byte for byte from a zero-filled buffer holding the same text.
                _Comments = Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property
        Public Property RefNo() As String
            Get
                ' Same Nothing guard as Comments, so an unset reference number reads as an empty
                ' string.
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""

                End If
            End Get
            Set(ByVal value As String)
                ' Reference numbers are 30 bytes here, the same width used by the RefNo fields of
                ' Client2ActivateData, ReceiveKit, ChqStatusUpdate and all the scan structures.
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                ' Width 100, matching VendorName here and the name fields of RMCodeArray and
                ' KitDetails.
                _ClientName = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property PANNO() As String
            Get
                Return Byte2String(_PANNO)
            End Get
            Set(ByVal value As String)
                ' A value longer than 10 characters is cut to its first 10 without any error.
                _PANNO = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                ' Width 15, the same width KitDetails and KitReceviedDetailsArray use for their
                ' POD fields.
                _PODNo = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property Online() As String
            Get
                Return Byte2String(_Online)
            End Get
            Set(ByVal value As String)
                ' PadRight(2).Remove(1) keeps a single character: "Y" stays "Y", an empty string
                ' becomes one space, and "Yes" is stored as "Y".
                _Online = Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property Offline() As String
            Get
                Return Byte2String(_Offline)
            End Get
            Set(ByVal value As String)
                ' Same one-byte rule as Online; Offline, Equity, Commodity and DP each hold
                ' exactly one ASCII byte once set.
                _Offline = Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property Equity() As String
            Get
                Return Byte2String(_Equity)
            End Get
            Set(ByVal value As String)
                _Equity = Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property Commodity() As String
            Get
                Return Byte2String(_Commodity)
            End Get
            Set(ByVal value As String)
                _Commodity = Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property DP() As String
            Get
                Return Byte2String(_DP)
            End Get
            Set(ByVal value As String)
                _DP = Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Mode - 257
    ''' Structure for Activating Clients Array
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ReqClient2Activate
        ''' <summary>
        ''' RecSize does double duty: it is the number of Client2ActivateData records reserved in
        ''' Clients2Act and the byte width of the product type, so changing it resizes both parts of
        ''' the layout.
        ''' </summary>
        Public Const RecSize = 10
        ''' <summary>
        ''' The layout always reserves RecSize records; each record is 30 + 20 bytes of text plus a
        ''' Boolean that marshals as a 4-byte value by default, 54 bytes in all.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=RecSize)> Public Clients2Act() As Client2ActivateData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=RecSize)> Dim _ProductType() As Byte
        Public Property ProductType() As String
            Get
                Return Byte2String(_ProductType)
            End Get
            Set(ByVal value As String)
                ' Remove(RecSize) trims to the constant, so with RecSize = 10 a value of
                ' "ABCDEFGHIJKL" is stored as "ABCDEFGHIJ".
                _ProductType = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(RecSize))
            End Set
        End Property
        ''' <summary>
        ''' With Pack:=2 the block is 10 × 54 bytes of records, 10 bytes of product type and this
        ''' 4-byte Integer at offset 550, 554 bytes in all.
        ''' </summary>
        Dim isLastPkt As Integer
    End Structure

    ''' <summary>
    ''' Mode - 257  - Data Type
    ''' Structure for Activating Client
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure Client2ActivateData
        ''' <summary>
        ''' Declared first, so the reference number occupies bytes 0 to 29 of each record and the
        ''' account number bytes 30 to 49.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property RefNo() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Dim _AccountNo() As Byte
        Public Property AccountNo() As String
            Get
                Return Byte2String(_AccountNo)
            End Get
            Set(ByVal value As String)
                ' Account numbers are fixed at 20 bytes; a 12-character account is stored with 8
                ' trailing spaces.
                _AccountNo = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' A Boolean field marshals as 4 bytes by default, which is why each record is 54 bytes
        ''' rather than 51.
        ''' </summary>
        Dim bStatus As Boolean


    End Structure

    ''' <summary>
    ''' Mode - 414
    ''' Structure for validating login ID
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure LoginID
        ''' <summary>
        ''' The structure consists of this one 10-byte field, so its marshalled size is exactly 10
        ''' bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _LoginId() As Byte
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                _LoginId = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))

            End Set
        End Property

    End Structure

    ''' <summary>
    ''' Mode - 454
    ''' Structure for Getting RM code Array
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure RMCodeArray
        ''' <summary>
        ''' RM code and name sit back to back, 10 then 100 bytes, giving a 110-byte record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _RMCOde() As Byte
        Public Property RMCOde() As String
            Get
                Return Byte2String(_RMCOde)
            End Get
            Set(ByVal value As String)
                _RMCOde = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))

            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Dim _RMName() As Byte
        Public Property RMName() As String
            Get
                Return Byte2String(_RMName)
            End Get
            Set(ByVal value As String)
                _RMName = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Mode - 158
    ''' Family structure for validating email address and mobile no
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure Family
        ''' <summary>
        ''' The two confirmation flags come first and marshal as 4 bytes each by default, so
        ''' MobileNo begins at offset 8.
        ''' </summary>
        Dim bEConfirm As Boolean
        Dim bMConfirm As Boolean
        ''' <summary>
        ''' VB Long is a 64-bit integer, so the mobile number is held as a number in 8 bytes rather
        ''' than as text, and any leading zeros are not kept.
        ''' </summary>
        Dim MobileNo As Long
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Dim _Email() As Byte
        Public Property Email() As String
            Get
                Return Byte2String(_Email)
            End Get
            Set(ByVal value As String)
                ' An email longer than 50 characters is cut to its first 50, which changes the
                ' address instead of failing; the whole block is 8 + 8 + 10 + 50 = 76 bytes.
                _Email = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Mode - 128 - Data
    ''' Data for Activating of Reactivating the clients
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ReceiveKit
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property RefNo() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' The person who changed the status is limited to 10 bytes here, while KitDetails allows
        ''' 50 and BlankKits 20.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _StatusChangedBy() As Byte
        Public Property StatusChangedBy() As String
            Get
                Return Byte2String(_StatusChangedBy)
            End Get
            Set(ByVal value As String)
                _StatusChangedBy = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Equity and Commodity here are 10-byte text fields, unlike the one-character fields of
        ''' the same names in ReportDetails.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _Equity() As Byte
        Public Property Equity() As String
            Get
                Return Byte2String(_Equity)
            End Get
            Set(ByVal value As String)
                _Equity = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _Commodity() As Byte
        Public Property Commodity() As String
            Get
                Return Byte2String(_Commodity)
            End Get
            Set(ByVal value As String)
                _Commodity = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Two 2-byte Shorts close the record; with Pack:=2 they follow the 60 bytes of text
        ''' directly, making a 64-byte block.
        ''' </summary>
        Dim iE As Short
        Dim iC As Short
    End Structure

    ''' <summary>
    ''' Mode - 118
    ''' Structure for loginID and BranchCode
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure RequestKits
        ''' <summary>
        ''' The login ID is 50 bytes here but 10 bytes in LoginID and BlankKits, so the same login
        ''' value may be cut differently depending on the structure it is copied into.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Dim _LoginId() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _BranchCode() As Byte
        ''' <summary>
        ''' Properties take no space in the layout; only fields count, in declaration order: 60
        ''' bytes of text, three 4-byte Integers, then nine Booleans at 4 bytes each by default, 108
        ''' bytes in total.
        ''' </summary>
        Dim EquityQty As Integer
        Dim CommodityQty As Integer
        Dim DPQty As Integer
        Dim EqStatus As Boolean
        Dim CmStatus As Boolean
        Dim DPStatus As Boolean
        Dim bEsent As Boolean
        Dim bCsent As Boolean
        Dim bDsent As Boolean
        Dim bEquity As Boolean
        Dim bCommodity As Boolean
        Dim bDP As Boolean
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                _LoginId = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))

            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))

            End Set
        End Property

    End Structure


    ''' <summary>
    ''' mode - 116 - Kit detials
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure KitDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _BranchCode() As Byte   '1-10
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))

            End Set
        End Property
        ''' <summary>
        ''' The quantities follow the 10-byte branch code directly; CmQuantity and DPQuantity take
        ''' 1-based bytes 15-18 and 19-22.
        ''' </summary>
        Dim EqQuantity As Integer                               '11-14
        Dim CmQuantity As Integer
        Dim DPQuantity As Integer

        ''' <summary>
        ''' Both dates are unsigned 32-bit values with no conversion property attached, so callers
        ''' read and write the raw number.
        ''' </summary>
        Dim RequestDate As UInt32
        Dim DispatchDate As UInt32
        Dim Online_Offline As Boolean
        ''' <summary>
        ''' Status is a single byte ending at offset 34, so Pack:=2 inserts one padding byte and bEq
        ''' starts at offset 36.
        ''' </summary>
        Dim Status As Byte
        Dim bEq As Boolean
        Dim bCm As Boolean
        Dim bDp As Boolean
        Dim isHo As Boolean
        ''' <summary>
        ''' After four 4-byte Booleans (36-51) this Integer takes offsets 52-55, and the 50-byte
        ''' StatusChangeBy starts at 56.
        ''' </summary>
        Dim iPktId As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Dim _StatusChangeBy() As Byte
        Public Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                _StatusChangeBy = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))

            End Set
        End Property
        ''' <summary>
        ''' _PODNo is declared before _VendorName, so the 15-byte POD number (offsets 106-120) comes
        ''' before the vendor name (121-220) even though its property is written after VendorName's.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Dim _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Dim _VendorName() As Byte
        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))

            End Set
        End Property

        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                _PODNo = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))

            End Set
        End Property
    End Structure

    ''' <summary>
    ''' mode - 107 - Kit recevied details - Step 2
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure KitReceviedDetailsArray
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _BrCode() As Byte      'branchCode
        Dim QtyHo As Long                                                               'Pakcet Quantity HO  11-18
        Dim QtyBr As Long                                                               'Quantity BR         19-26
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _Segment() As Byte     'Kit Type         27-36
        ''' <summary>
        ''' OnOff follows the 10-byte Segment at offset 36 and takes 4 bytes as a default-marshalled
        ''' Boolean; DTHO and DTBR then occupy offsets 40-47.
        ''' </summary>
        Dim OnOff As Boolean                                                            ' Online  - Offline
        Dim DTHO As UInt32                                                              'DispatchDateTime
        Dim DTBR As UInt32                                                              'ReceivedDateTime
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Dim _PODHO() As Byte     'Pod Number
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Dim _PODBR() As Byte    'Vendor Name
        ''' <summary>
        ''' PODHO and PODBR together fill offsets 48-162, so Pack:=2 inserts one padding byte and
        ''' the 64-bit FromDt starts at offset 164, with ToDt at 172.
        ''' </summary>
        Dim FromDt As Long                                                            'fromdate
        Dim ToDt As Long                                                              'Todate


        Public Property BrCode() As String
            Get
                Return Byte2String(_BrCode)
            End Get
            Set(ByVal value As String)
                _BrCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property PODHO() As String
            Get
                Return Byte2String(_PODHO)
            End Get
            Set(ByVal value As String)
                _PODHO = Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property PODBR() As String
            Get
                Return Byte2String(_PODBR)
            End Get
            Set(ByVal value As String)
                ' The 100-byte PODBR has the same width as VendorName in KitDetails.
                _PODBR = Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' mode - 111 - Requesting Blank Kits - Easy order
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure BlankKits
        ''' <summary>
        ''' SrNo, three Booleans and three Integers open the record: 4 + 12 + 12 bytes with default
        ''' Boolean marshalling.
        ''' </summary>
        Dim SrNo As Integer
        Dim bEquity As Boolean
        Dim bCommodity As Boolean
        Dim bDP As Boolean
        Dim EqtyQty As Integer
        Dim CqtyQty As Integer
        Dim DqtyQty As Integer
        Dim bEStatus As Boolean
        Dim bCStatus As Boolean
        Dim bDStatus As Boolean
        ''' <summary>
        ''' Segment and branch code are 20 bytes here, twice the 10-byte branch codes of KitDetails
        ''' and RequestKits, so values copied from here into those can lose their last 10
        ''' characters.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Dim _Segment() As Byte
        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))

            End Set
        End Property
        ''' <summary>
        ''' These three quantities are 64-bit Longs, whereas the per-segment counts above are 32-bit
        ''' Integers.
        ''' </summary>
        Dim Quantity As Long
        Dim QuantityRecd As Long
        Dim QuantityRequested As Long
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Dim _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))

            End Set
        End Property
        ''' <summary>
        ''' Status is a 2-byte Int16, so the Booleans after it stay 2-byte aligned without padding.
        ''' </summary>
        Dim Status As Int16
        Dim Online_offline As Boolean
        Dim isBR As Boolean
        Dim isHO As Boolean
        ''' <summary>
        ''' SentOn, ReceivedOn and RequestedOn are plain 64-bit numbers; nothing in this structure
        ''' converts them to dates.
        ''' </summary>
        Dim SentOn As Long
        Dim ReceivedOn As Long
        Dim RequestedOn As Long
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Dim _StatusChangedBy() As Byte
        Public Property StatusChangedBy() As String
            Get
                Return Byte2String(_StatusChangedBy)
            End Get
            Set(ByVal value As String)
                _StatusChangedBy = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))

            End Set
        End Property
        ''' <summary>
        ''' The login ID is only 10 bytes here, so a longer login is cut on assignment.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _Loginid() As Byte
        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))

            End Set
        End Property
    End Structure

    ''' <summary>
    ''' mode - 123 - Re-Activating/De-Activating clients
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure Clients

        ''' <summary>
        ''' cNoOfRecs fixes the array below at 500 ClientData1 records per block.
        ''' </summary>
        Public Const cNoOfRecs = 500
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private pTableName() As Byte ' Name of Table

        Public Property TableName() As String
            Get
                Return Byte2String(pTableName)
            End Get
            Set(ByVal value As String)
                ' The table name is limited to 30 ASCII characters and sits at offsets 0-29.
                pTableName = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property


        ''' <summary>
        ''' Each ClientData1 is 28 bytes (two Integers plus two 10-byte fields), so the array
        ''' reserves 500 × 28 = 14,000 bytes from offset 30; with the 4-byte iPacktCnt at 14,030 the
        ''' block totals 14,034 bytes.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Dim ClientData() As ClientData1
        Dim iPacktCnt As Integer



    End Structure

    ''' <summary>
    ''' mode - 123 - data
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ClientData1
        ''' <summary>
        ''' ProductType and DateDt are 32-bit Integers; DateDt is kept as a raw number with no date
        ''' conversion in this structure.
        ''' </summary>
        Dim ProductType As Integer
        Dim DateDt As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _PanNo() As Byte
        Public Property PanNo() As String
            Get
                Return Byte2String(_PanNo)
            End Get
            Set(ByVal value As String)
                _PanNo = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Dim _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' Bank code (20 bytes) and bank name (50) come first in the layout and the 40-byte account
    ''' number last, because field declarations, not property positions, set the order; the block is
    ''' 110 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure BankData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Dim _BankCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Dim _BankName() As Byte
        Public Property BankCode() As String
            Get
                Return Byte2String(_BankCode)
            End Get
            Set(ByVal value As String)
                _BankCode = Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Property BankName() As String
            Get
                Return Byte2String(_BankName)
            End Get
            Set(ByVal value As String)
                _BankName = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=40)> Dim _BankAccNo() As Byte
        Public Property BankAccNo() As String
            Get
                Return Byte2String(_BankAccNo)
            End Get
            Set(ByVal value As String)
                _BankAccNo = Encoding.ASCII.GetBytes(value.PadRight(41).Remove(40))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Four text fields of 30, 30, 30 and 255 bytes in that order, all single-byte ASCII, so the
    ''' block is 345 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ChqStatusUpdate
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property REFNO() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)

                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' The last three fields are Private, so they can be set only through their properties and
        ''' therefore always hold exactly their declared width once assigned.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _NewStatus() As Byte
        Public Property NewStatus() As String
            Get
                Return Byte2String(_NewStatus)
            End Get
            Set(ByVal value As String)

                _NewStatus = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _LoginID() As Byte
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)

                _LoginID = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Private _Message() As Byte
        Public Property Message() As String
            Get
                Return Byte2String(_Message)
            End Get
            Set(ByVal value As String)

                _Message = Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' mode - 119 - Scantal - Details for Doc Scanning
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanData
        ''' <summary>
        ''' cNoOfRec is a Short constant and sizes ScanDetails at 50 entries per block.
        ''' </summary>
        Public Const cNoOfRec As Short = 50
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property REFNO() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' Seg sits between the reference number and the detail array, at offsets 30-31, so
        ''' ScanDetails starts at offset 32.
        ''' </summary>
        Dim Seg As Short
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRec)> Dim ScanDetails() As ScanDetailsdata
        ''' <summary>
        ''' ShowConf follows all 50 detail records, so its offset moves whenever ScanDetailsdata
        ''' changes size.
        ''' </summary>
        Dim ShowConf As Short
    End Structure

    ''' <summary>
    ''' mode - 502 - Data
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanDataResp
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property REFNO() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Dim _Msg() As Byte
        Public Property Msg() As String
            Get
                If (IsNothing(_Msg) = False) Then
                    Return Byte2String(_Msg)
                Else
                    Return ""
                End If

            End Get
            Set(ByVal value As String)
                _Msg = Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property
        ''' <summary>
        ''' _RefNo and _Msg end at offset 284, so Pack:=2 inserts one padding byte and Seg starts at
        ''' 286; iStatus follows at 288, making a 290-byte block.
        ''' </summary>
        Dim Seg As Short
        Dim iStatus As Short
    End Structure
    ''' <summary>
    ''' Each scan detail record is laid out in declared field order; the properties placed after the
    ''' fields do not affect offsets.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanDetailsdata
        Dim iID As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _FileName() As Byte
        ''' <summary>
        ''' eScanStatus comes from the imported modules; its underlying type decides how many bytes
        ''' this field takes and therefore where _Reason begins.
        ''' </summary>
        Dim ScanStatus As eScanStatus
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Dim _Reason() As Byte
        ''' <summary>
        ''' The update time is stored as a 32-bit Integer and exposed as a Date only through
        ''' UpdDtTm.
        ''' </summary>
        Dim _UpdDtTm As Integer
        Dim Seg As Short
        Public Property FileName() As String
            Get
                If (IsNothing(_FileName) = False) Then
                    ' Every NUL character is removed from Byte2String's result, so a zero-filled
                    ' buffer reads back as a shorter name; the setter pads with spaces, not NULs,
                    ' so a name set here keeps its trailing spaces.
                    Return Byte2String(_FileName).Replace(Chr(0), "")
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _FileName = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property Reason() As String
            Get
                If (IsNothing(_Reason) = False) Then
                    Return Byte2String(_Reason)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _Reason = Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property
        Public Property UpdDtTm() As Date
            Get
                ' Reading converts the stored count with SecondsFrom1980ToDt and writing converts
                ' back with SecondsFrom1980; because storage is a whole-number Integer, any
                ' fractional part is not kept.
                Return SecondsFrom1980ToDt(_UpdDtTm)
            End Get
            Set(ByVal value As Date)
                _UpdDtTm = SecondsFrom1980(value)
            End Set
        End Property

    End Structure
    ''' <summary>
    ''' mode - 120 - Scanning - viewing files
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanImgReq
        ''' <summary>
        ''' A request is just the reference number and file name, 30 bytes each, 60 bytes in all.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property REFNO() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))


            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _FileName() As Byte
        Public Property FileName() As String
            Get
                If (IsNothing(_FileName) = False) Then
                    Return Byte2String(_FileName).Replace(Chr(0), "")
                Else
                    Return ""
                End If

            End Get
            Set(ByVal value As String)
                _FileName = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set

        End Property

    End Structure

    ''' <summary>
    ''' mode - 503  - Scan Image respone - multiple packets
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanImgRes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _RefNo() As Byte
        Public Property REFNO() As String
            Get
                If (IsNothing(_RefNo) = False) Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))


            End Set
        End Property
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Dim _FileName() As Byte
        Public Property FileName() As String
            Get
                If (IsNothing(_FileName) = False) Then
                    Return Byte2String(_FileName).Replace(Chr(0), "")
                Else
                    Return ""
                End If

            End Get
            Set(ByVal value As String)
                _FileName = Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set

        End Property
        ''' <summary>
        ''' Each packet reserves a fixed 15,000-byte image slot however many bytes of the image it
        ''' actually carries.
        ''' </summary>
        Public Const cNoOfRecs As Short = 15000
        Dim iSeqNo As Short
        ''' <summary>
        ''' With the two 30-byte text fields at 0-59 and iSeqNo at 60-61, the image bytes fill
        ''' offsets 62-15,061 and SendComplete is the last byte, at 15,062.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Dim ImageData() As Byte
        Dim SendComplete As Byte '0 - Continue; 1 - Send from start


    End Structure
    ''' <summary>
    ''' Mode - 126 -scanning-getting scanning status
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ScanStatusData
        ''' <summary>
        ''' ScanStatus is a 32-bit Integer here, whereas ScanDetailsdata uses the eScanStatus type
        ''' for its field of the same name.
        ''' </summary>
        Dim ScanStatus As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Dim _ScanStatusDesc() As Byte
        Public Property ScanStatusDesc() As String
            Get
                If (IsNothing(_ScanStatusDesc) = False) Then
                    ' NUL bytes are stripped as in FileName; with the 4-byte status first, the
                    ' block is 54 bytes.
                    Return Byte2String(_ScanStatusDesc).Replace(Chr(0), "")
                Else
                    Return ""

                End If
            End Get
            Set(ByVal value As String)
                _ScanStatusDesc = Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Mode - 467
    ''' </summary>
    ''' <remarks></remarks>
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ALLOWKITENTRY
        ''' <summary>
        ''' Six Booleans marshal as 4 bytes each by default (24 bytes), followed by six 32-bit
        ''' Integers (24 bytes), making a 48-byte block.
        ''' </summary>
        Dim bALLOWKITENTRYEquityOn As Boolean
        Dim bALLOWKITENTRYEquityOff As Boolean
        Dim bALLOWKITENTRYCommOn As Boolean
        Dim bALLOWKITENTRYCommOff As Boolean
        Dim bALLOWKITENTRYDPOn As Boolean
        Dim bALLOWKITENTRYDPOff As Boolean
        Dim KitBalanceEquityOn As Integer
        Dim KitBalanceEquityOff As Integer
        Dim KitBalanceCommOn As Integer
        Dim KitBalanceCommOff As Integer
        Dim KitBalanceDPOn As Integer
        Dim KitBalanceDpOff As Integer
    End Structure


    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure ActivatedClientsArray
        ''' <summary>
        ''' cnoofrecs fixes ActiveCodes at 15 entries per block.
        ''' </summary>
        Public Const cnoofrecs As Int16 = 15
        ''' <summary>
        ''' bsent is one byte, so whether Pack:=2 pads after it depends on the alignment of the
        ''' fields inside ActiveCodes.
        ''' </summary>
        Dim bsent As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cnoofrecs)> Dim ActiveCodes() As ActiveCodes
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure AdminKitNoRequest
        Public Const cNoofRecs As Short = 5
        ''' <summary>
        ''' bstatus is a single byte, so Pack:=2 adds one padding byte and the 64-bit KitNumber
        ''' starts at offset 2, making the block 10 bytes.
        ''' </summary>
        Dim bstatus As Byte
        Dim KitNumber As Long
    End Structure
    <StructLayout(LayoutKind.Sequential, Pack:=2)>
    Public Structure AdminKitNoResponse
        ''' <summary>
        ''' The response carries only this status byte, a 1-byte block.
        ''' </summary>
        Dim bstatus As Byte
    End Structure
End Module
