' Defines sequentially laid out structures for kit and branch records: requests, responses, status
' rows and client details. Each text field is a byte array of fixed SizeConst length, so every
' record maps to a flat block of bytes. Every text field is reached through a String property. The
' setter pads or cuts the text to exactly the array's declared width and ASCII-encodes it. The
' getter passes the stored bytes to Byte2String. Until a setter runs, a default structure holds
' Nothing in its arrays, and only the RefNo getters test for that. Every structure except
' BranchKitStatus declares Pack:=2, which caps field alignment at two bytes.
Partial Public Module mdstructlKitDetail

    ''' <summary>
    ''' With sequential layout the marshaled field order is the declaration order shown here, not
    ''' the order of the properties below. Here _BranchCode fills offsets 0–9 and Quantity starts at
    ''' 10. Reordering fields or changing any SizeConst moves every later offset, and those offsets
    ''' must still match whatever reads the block.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitDetailsOld
        ''' <summary>
        ''' SizeConst fixes this slot at 10 bytes. The BranchCode setter is what gives the array
        ''' exactly that length, while a structure that was never set leaves the field as Nothing.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode() As Byte
        Public Quantity As Integer
        Public RequestDate As Date
        ''' <summary>
        ''' This flag is a Boolean here but a Byte in KitData. A Boolean field marshals by default
        ''' as a four-byte value, so the two structures do not share a layout for this flag.
        ''' </summary>
        Public Online_Offline As Boolean
        ''' <summary>
        ''' The status is kept as a raw byte with no property turning it into text, unlike KitData,
        ''' where status is a 50-byte string.
        ''' </summary>
        Public Status As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _StatusChangeBy() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _Segment() As Byte
        ''' <summary>
        ''' _PODNo is declared before _VendorName, so it sits first in the marshaled block even
        ''' though its property comes last below.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public _PODNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _VendorName() As Byte
        ''' <summary>
        ''' The getter does not test _BranchCode for Nothing, so reading it before any value was set
        ''' hands Nothing straight to Byte2String.
        ''' </summary>
        Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                ' PadRight(11) guarantees at least 11 characters, so Remove(10) always has a start
                ' index inside the string (String.Remove throws otherwise). Remove(10) then keeps
                ' the first 10 characters. For example, "D01" becomes "D01" plus seven spaces, and
                ' a 14-character code keeps only its first 10. A Nothing value throws at PadRight.
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                ' This uses the same 10-byte rule as BranchCode. Short text is filled with spaces
                ' (0x20), not zero bytes, so "AB" is stored as 'A', 'B' and eight 0x20 bytes.
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                ' Pads to 51 and then keeps 50, giving exactly the 50 bytes declared for
                ' _StatusChangeBy. A 60-character name loses its last 10 characters without any
                ' error.
                _StatusChangeBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

        Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                ' Produces exactly 100 bytes. A character outside ASCII, such as 'é', is written
                ' as a single '?', so the byte count still equals the character count.
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                ' PadRight(16).Remove(15) yields 15 characters to match SizeConst:=15. The pad
                ' width is always one more than the kept width, so that Remove never starts past
                ' the end of the string.
                _PODNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' The whole marshaled record is the single 30-byte reference field. KitIDs, KitStatusRequest
    ''' and RefNoDetail have the same one-field, 30-byte shape.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure InsertKitReponse
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte

        Public Property REFNO() As String
            Get
                ' Not binds looser than =, so this reads Not (IsNothing(_RefNo) = True), which is
                ' true exactly when _RefNo holds an array. A structure whose reference was never
                ' set therefore returns "" instead of calling Byte2String.
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' Writes exactly 30 ASCII bytes. For example, a 12-character reference is followed
                ' by 18 spaces.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' The record is one 50-byte branch field, wider than the 20-byte Branch in KitData and the
    ''' 10-byte BranchCode fields elsewhere.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure DisplayKitDetailsRequest
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Branch() As Byte

        Public Property Branch() As String
            Get
                Return Byte2String(_Branch)
            End Get
            Set(ByVal value As String)
                ' Keeps up to 50 characters of the branch text. The same string stored in
                ' KitData.Branch would be cut at 20 characters.
                _Branch = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Under Pack:=2 the offsets run as follows: BranchPktID 0–3, _Branch 4–23, Quantity 24–27,
    ''' _Segment 28–37 and Online_Offline at 38. Dat then starts at 40, which leaves one pad byte at
    ''' 39 because multi-byte fields align to two.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitData
        Public BranchPktID As Integer

        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _Branch() As Byte
        Public Quantity As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _Segment() As Byte
        ''' <summary>
        ''' This flag is a single byte, so it is the field that leaves Dat one byte short of a
        ''' two-byte boundary.
        ''' </summary>
        Public Online_Offline As Byte
        Public Dat As DateTime
        ''' <summary>
        ''' Status is text in this record, up to 50 characters, where the other status fields in
        ''' this module are raw bytes.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Status() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _StatusChangeBy() As Byte
        ''' <summary>
        ''' UpdatedOn has no conversion property and is stored as the Date value itself.
        ''' </summary>
        Public UpdatedOn As Date

        Public Property Branch() As String
            Get
                Return Byte2String(_Branch)
            End Get
            Set(ByVal value As String)
                ' Pads to 21 and then keeps 20, matching SizeConst:=20 on _Branch.
                _Branch = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property Status() As String
            Get
                Return Byte2String(_Status)
            End Get
            Set(ByVal value As String)
                _Status = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

        Public Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                _StatusChangeBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Holds only byte arrays, which need no alignment, so the record is a packed 50 bytes:
    ''' _BranchName 0–19, _BranchCode 20–29 and _LoginId 30–49.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure BranchData
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _BranchName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _LoginId() As Byte

        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                ' A branch name of 20 characters or fewer is space-padded to 20, and any longer
                ' name is cut to its first 20.
                _BranchName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                ' The login id uses the same 20-byte width as the branch name, with the same
                ' padding and cutting rule.
                _LoginId = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' This structure carries no StructLayout attribute, so it uses the language default of
    ''' sequential layout with default packing, and each field aligns to its own size. The offsets
    ''' are BranchPktID 0–3, Status 4, bSet 8–11 after three pad bytes, and _StatusChangeBy 12–61.
    ''' Under Pack:=2, bSet would sit at 6 instead.
    ''' </summary>
    Public Structure BranchKitStatus
        Public BranchPktID As Integer

        Public Status As Byte

        ''' <summary>
        ''' bSet is a four-byte Integer, not a Boolean, so it takes four bytes in the record.
        ''' </summary>
        Public bSet As Integer
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _StatusChangeBy() As Byte

        Public Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                ' Writes exactly 50 ASCII bytes, which fills offsets 12–61 of this record.
                _StatusChangeBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Only the reference field is carried. The getter returns "" when the array was never set.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitIDs
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte

        Public Property REFNO() As String
            Get
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' Setting REFNO always replaces _RefNo with a new 30-byte array, so a longer
                ' reference is cut to its first 30 characters.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Holds the 30-byte reference used to ask for a kit's status. The layout is identical to
    ''' KitIDs.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitStatusRequest
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte

        Public Property RefNo() As String
            Get
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The layout is _CurrentStatus 0–49, _NextStatus 50–99 and NextStatusID 100–103. Because 100
    ''' is even, the Int32 needs no padding.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure NextStatusData
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _CurrentStatus() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _NextStatus() As Byte
        ''' <summary>
        ''' This numeric id is carried next to the two status texts. No property links it to either
        ''' of them.
        ''' </summary>
        Public NextStatusID As Int32
        Public Property CurrentStatus() As String
            Get
                Return Byte2String(_CurrentStatus)
            End Get
            Set(ByVal value As String)
                ' Cuts or pads the current status text to 50 characters before encoding.
                _CurrentStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

        Public Property NextStatus() As String
            Get
                Return Byte2String(_NextStatus)
            End Get
            Set(ByVal value As String)
                ' The next status text follows the same 50-character rule, so the two text fields
                ' always occupy exactly 100 bytes.
                _NextStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' The fields are all byte-sized or byte arrays, so nothing is padded: _RefNo 0–29, Status 30
    ''' and _StatusChangeBy 31–80.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure UpdateKitStatusRequest
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte
        ''' <summary>
        ''' The new status travels as a raw byte, while the reference and the user name are text.
        ''' </summary>
        Public Status As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _StatusChangeBy() As Byte

        Public Property RefNo() As String
            Get
                ' Returns "" for a request whose reference was never assigned.
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                ' Writes exactly 50 bytes for the user name, which fills offsets 31–80.
                _StatusChangeBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' This is another single-field record holding the 30-byte reference.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure RefNoDetail
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte

        Public Property RefNo() As String
            Get
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' The result is always a 30-character ASCII field. An empty string becomes 30
                ' spaces.
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Under Pack:=2 the offsets are _RefNo 0–29, _StatusChangeBy 30–79, Equity 80, Commodity 81,
    ''' KitNO 82–83 and status 84. UpdatedOn begins at 86 after one pad byte, where default packing
    ''' would have placed it at 88.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure ExceptionalReceived
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _StatusChangeBy() As Byte
        Public Equity As Byte
        Public Commodity As Byte
        ''' <summary>
        ''' KitNO is a two-byte Int16, so kit numbers here are limited to the range -32768 to 32767.
        ''' </summary>
        Public KitNO As Int16
        Public status As Byte
        ''' <summary>
        ''' UpdatedOn is a Long, eight bytes, kept as a raw number. No property turns it into a
        ''' Date, unlike the Date-typed UpdatedOn in KitData.
        ''' </summary>
        Public UpdatedOn As Long
        Property RefNo() As String
            Get
                ' A record whose _RefNo was never set reads back as "" rather than reaching
                ' Byte2String with Nothing.
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property StatusChangeBy() As String
            Get
                Return Byte2String(_StatusChangeBy)
            End Get
            Set(ByVal value As String)
                _StatusChangeBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The offsets are BranchPktID 0–3, _RefNo 4–33 and _ClientCode 34–43. The byte arrays need no
    ''' alignment.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
     Public Structure ShowKitDetailRequest
        Public BranchPktID As Integer

        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientCode() As Byte

        Public Property REFNO() As String
            Get
                If Not IsNothing(_RefNo) = True Then
                    Return Byte2String(_RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                ' After Byte2String converts the bytes, every NUL character in the result is
                ' removed. The setter below pads with spaces, so this Replace only changes bytes
                ' that did not come from that setter.
                Return Byte2String(_ClientCode).Replace(vbNullChar, "")
            End Get
            Set(ByVal value As String)
                ' The client code is fixed at 10 characters. For example, "C1" is stored as "C1"
                ' plus eight spaces.
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Under Pack:=2 the first offsets are bstatus 0, chkApproved 1, EquityKitNo 2–9, DPKitNo 10–17
    ''' and CommodityKitNo 18–25. LAS then takes 26–29, because a Boolean field marshals by default
    ''' as four bytes.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure ShowKitDetailsResponse
        Public bstatus As Byte  'For retriving status, if kit is approved or not by RM
        Public chkApproved As Byte
        ''' <summary>
        ''' Long is eight bytes in Visual Basic. Each kit number, phone number and pin code field
        ''' below therefore takes eight bytes, starting on a two-byte boundary.
        ''' </summary>
        Public EquityKitNo As Long
        Public DPKitNo As Long
        Public CommodityKitNo As Long
        Public LAS As Boolean
        Public STDCode As Long
        Public PhoneNo1 As Long
        Public PhoneNo2 As Long
        Public PhoneNo3 As Long
        Public MobileNo As Long
        Public FaxNo As Long
        ''' <summary>
        ''' The date-like fields in this record are plain Int32 values with no converting property.
        ''' This one is the only underscore field in the record that has no property.
        ''' </summary>
        Public _DateOfIncorporation As Int32
        Public ClientStatus As Boolean
        Public status As Boolean
        Public PinCode As Long
        Public Stats As Boolean
        ''' <summary>
        ''' Initials is the narrowest text field in the module at four bytes, and its setter cuts to
        ''' match.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=4)> Public _Initials() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _ClientName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _EmailID() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _RMCode() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _MACode() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _BDECode() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PanNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address1() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address2() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Address3() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _City() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _State() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _AccountType() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _FirstName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _MiddleName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _LastName() As Byte
        Public KitTypeEquity As Boolean
        Public KitTypeCommodity As Boolean
        Public KitTypeDP As Boolean
        Public SignedPhoto As Boolean
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _VoterIdNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlaceIssVid() As Byte
        ''' <summary>
        ''' These Int32 dates, like the passport and licence dates below, are stored as the numbers
        ''' given, with no conversion.
        ''' </summary>
        Public DtIssVID As Int32
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PassportNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlcIssPassport() As Byte
        Public DtIssPassport As Int32
        Public DtExpPassport As Int32
        ''' <summary>
        ''' The licence number gets 40 bytes, wider than the 10 bytes used for the passport number.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public _DLno() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _PlcIssDL() As Byte
        Public DtIssDL As Int32
        Public DtExpDL As Int32
        Public bnkPassbook As Boolean
        Public bnkstmnt As Boolean
        Public cheque As Boolean
        ''' <summary>
        ''' The bank and cheque text fields are each 10 bytes, so an account number longer than 10
        ''' characters is cut by its setter.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BankAccTyp() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BankAccNo() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BankName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _CqBnkName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _CqBnkAccNo() As Byte
        ''' <summary>
        ''' The cheque number and amount are eight-byte Longs, so they hold whole numbers only.
        ''' </summary>
        Public chequeno As Long
        Public amount As Long
        Public DtIssCheques As Int32
        Public DPClient As Boolean
        Public DPslip As Boolean
        Public DPhld_Tran_stmnt As Boolean
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _NSDLClientID() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _NSDLDPID() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _CDSLID() As Byte
        ''' <summary>
        ''' There are twenty Boolean flags from passport through Annexure5. Each marshals by default
        ''' as four bytes, so the run takes 80 bytes of the record, not 20.
        ''' </summary>
        Public passport As Boolean
        Public votercard As Boolean
        Public rationcard As Boolean
        Public drivinglicence As Boolean
        Public bankstatement As Boolean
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
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _Reasons() As Byte
        ''' <summary>
        ''' Comments is the widest field in the module at 255 bytes.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=255)> Public _Comments() As Byte

        Property FirstName() As String
            Get
                Return Byte2String(_FirstName)
            End Get
            Set(ByVal value As String)
                ' Pads to 101 and then keeps 100, so a first name is stored in exactly 100 bytes.
                ' MiddleName and LastName below follow the same rule.
                _FirstName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property MiddleName() As String
            Get
                Return Byte2String(_MiddleName)
            End Get
            Set(ByVal value As String)
                _MiddleName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property LastName() As String
            Get
                Return Byte2String(_LastName)
            End Get
            Set(ByVal value As String)
                _LastName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property Initials() As String
            Get
                Return Byte2String(_Initials)
            End Get
            Set(ByVal value As String)
                ' Pads to 5 and then keeps 4. For example, "J" becomes "J" plus three spaces, and
                ' "ABCDE" becomes "ABCD".
                _Initials = System.Text.Encoding.ASCII.GetBytes(value.PadRight(5).Remove(4))
            End Set
        End Property
        ''' <summary>
        ''' The property is named Name but reads and writes _ClientName.
        ''' </summary>
        Property Name() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property Email() As String
            Get
                Return Byte2String(_EmailID)
            End Get
            Set(ByVal value As String)
                _EmailID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' RM maps to _RMCode, a 10-byte field.
        ''' </summary>
        Property RM() As String
            Get
                Return Byte2String(_RMCode)
            End Get
            Set(ByVal value As String)
                _RMCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' MA maps to _MACode, a 10-byte field.
        ''' </summary>
        Property MA() As String
            Get
                Return Byte2String(_MACode)
            End Get
            Set(ByVal value As String)
                _MACode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' BDE maps to _BDECode, which is 20 bytes, twice the width of the RM and MA codes.
        ''' </summary>
        Property BDE() As String
            Get
                Return Byte2String(_BDECode)
            End Get
            Set(ByVal value As String)
                _BDECode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Property PanNo() As String
            Get
                Return Byte2String(_PanNo)
            End Get
            Set(ByVal value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property Address1() As String
            Get
                Return Byte2String(_Address1)
            End Get
            Set(ByVal value As String)
                _Address1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property Address2() As String
            Get
                Return Byte2String(_Address2)
            End Get
            Set(ByVal value As String)
                _Address2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property Address3() As String
            Get
                Return Byte2String(_Address3)
            End Get
            Set(ByVal value As String)
                _Address3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Property City() As String
            Get
                Return Byte2String(_City)
            End Get
            Set(ByVal value As String)
                _City = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Property State() As String
            Get
                Return Byte2String(_State)
            End Get
            Set(ByVal value As String)
                _State = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        Property AccountType() As String
            Get
                Return Byte2String(_AccountType)
            End Get
            Set(ByVal value As String)
                _AccountType = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' VIDNo maps to _VoterIdNo. The 30-byte width is set by PadRight(31).Remove(30).
        ''' </summary>
        Property VIDNo() As String
            Get
                Return Byte2String(_VoterIdNo)
            End Get
            Set(ByVal value As String)
                _VoterIdNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' VIDPlace maps to _PlaceIssVid, which is only 10 bytes, so place text is cut at 10
        ''' characters.
        ''' </summary>
        Property VIDPlace() As String
            Get
                Return Byte2String(_PlaceIssVid)
            End Get
            Set(ByVal value As String)
                _PlaceIssVid = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property Passportno() As String
            Get
                Return Byte2String(_PassportNo)
            End Get
            Set(ByVal value As String)
                _PassportNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property PassportPlace() As String
            Get
                Return Byte2String(_PlcIssPassport)
            End Get
            Set(ByVal value As String)
                _PlcIssPassport = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property DLno() As String
            Get
                Return Byte2String(_DLno)
            End Get
            Set(ByVal value As String)
                ' Keeps up to 40 characters of the licence number, matching SizeConst:=40.
                _DLno = System.Text.Encoding.ASCII.GetBytes(value.PadRight(41).Remove(40))
            End Set
        End Property
        Property DLPlace() As String
            Get
                Return Byte2String(_PlcIssDL)
            End Get
            Set(ByVal value As String)
                _PlcIssDL = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' BAccountType maps to _BankAccTyp. The property names in this bank group differ from
        ''' their field names, so match them by the field each one reads.
        ''' </summary>
        Property BAccountType() As String
            Get
                Return Byte2String(_BankAccTyp)
            End Get
            Set(ByVal value As String)
                _BankAccTyp = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property BAccountNo() As String
            Get
                Return Byte2String(_BankAccNo)
            End Get
            Set(ByVal value As String)
                _BankAccNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property BName() As String
            Get
                Return Byte2String(_BankName)
            End Get
            Set(ByVal value As String)
                _BankName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property CBName() As String
            Get
                Return Byte2String(_CqBnkName)
            End Get
            Set(ByVal value As String)
                _CqBnkName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property CBAccountNo() As String
            Get
                Return Byte2String(_CqBnkAccNo)
            End Get
            Set(ByVal value As String)
                _CqBnkAccNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property NSDLClient() As String
            Get
                Return Byte2String(_NSDLClientID)
            End Get
            Set(ByVal value As String)
                _NSDLClientID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property NSDLDP() As String
            Get
                Return Byte2String(_NSDLDPID)
            End Get
            Set(ByVal value As String)
                _NSDLDPID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Property CDSL() As String
            Get
                Return Byte2String(_CDSLID)
            End Get
            Set(ByVal value As String)
                _CDSLID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' RejectionReasons maps to _Reasons, a 100-byte field.
        ''' </summary>
        Property RejectionReasons() As String
            Get
                Return Byte2String(_Reasons)
            End Get
            Set(ByVal value As String)
                _Reasons = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                ' Pads to 256 and then keeps 255, producing exactly the 255 bytes declared for
                ' _Comments.
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The record is one 10-byte branch code with the same width and setter rule as the other
    ''' BranchCode fields.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitReceivedRequest
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode() As Byte
        Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure
    ''' <summary>
    ''' Under Pack:=2 the offsets are _Segment 0–9, Quantity 10–13, Status 14–17 (a Boolean, four
    ''' bytes by default), BrnchPktId 18–21, and AddedDate starting at 22.
    ''' </summary>
    <System.Runtime.InteropServices.StructLayout(System.Runtime.InteropServices.LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitReceivedDetails
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _Segment() As Byte
        Public Quantity As Integer
        ''' <summary>
        ''' Status is a Boolean in this record, where KitDetailsOld uses a Byte, so the two marshal
        ''' differently.
        ''' </summary>
        Public Status As Boolean
        Public BrnchPktId As Integer
        Public AddedDate As Date
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public _VendorName() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _BranchCode() As Byte
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Public _PODNO() As Byte
        ''' <summary>
        ''' This branch name is 50 bytes, while BranchData uses 20, so the same name can be cut
        ''' differently in the two records.
        ''' </summary>
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _BranchName() As Byte
        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
        Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Property PODNO() As String
            Get
                Return Byte2String(_PODNO)
            End Get
            Set(ByVal value As String)
                ' Pads to 16 and then keeps 15, matching the 15-byte _PODNO slot.
                _PODNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                ' Stores up to 50 characters of the branch name, padding shorter names with
                ' spaces.
                _BranchName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

End Module
