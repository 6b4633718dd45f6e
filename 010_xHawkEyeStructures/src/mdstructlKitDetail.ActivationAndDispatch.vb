' Declares fixed-layout value types for status queries, client activation and kit dispatch and
' receipt, so that the interop marshaler can copy them to and from flat byte blocks. Apart from
' the StatusDetails properties, every structure here is marked sequential with 2-byte packing,
' which fixes each field's byte offset. Text is held in fixed-length ASCII byte arrays whose
' SizeConst matches the length each setter produces, and getters pass those bytes to Byte2String.
' The dispatch and receipt requests each embed a 50-element KitRefData array, so a change to
' KitRefData's layout changes their size too.
Imports System.Runtime.InteropServices
Imports ClassLibrary

Partial Public Module mdstructlKitDetail

    Partial Public Structure StatusDetails

        ''' <summary>
        ''' Each setter here follows the same rule: pad to one more than the slot, then Remove(50)
        ''' keeps the first 50 characters. This gives short values trailing spaces and cuts long
        ''' ones, so a plain-ASCII value yields exactly 50 bytes. A Nothing value throws at PadRight
        ''' before anything is stored.
        ''' </summary>
        Public Property chqStatus() As String
            Get
                Return Byte2String(_chqStatus)
            End Get
            Set(ByVal value As String)
                _chqStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

        ''' <summary>
        ''' Dates are not stored as Date; the setter converts with D2N and the getter converts back
        ''' with N2D, so a round trip keeps only what those two helpers keep.
        ''' </summary>
        Public Property ChqDepositDate() As Date
            Get
                Return N2D(_ChqDepositDate)
            End Get
            Set(ByVal value As Date)
                _ChqDepositDate = D2N(value)
            End Set
        End Property
        ''' <summary>
        ''' Uses the same D2N/N2D pair as ChqDepositDate, so both dates share one stored form.
        ''' </summary>
        Public Property ChqUpdationDate() As Date
            Get
                Return N2D(_ChqUpdationDate)
            End Get
            Set(ByVal value As Date)
                _ChqUpdationDate = D2N(value)
            End Set
        End Property

        ''' <summary>
        ''' Name reads and writes _ClientName, not a field called Name; 100 characters, padded or
        ''' cut as in chqStatus.
        ''' </summary>
        Public Property Name() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' With Pack 2 and only byte arrays, the layout is _BranchCode at offsets 0–14 and _Loginid at
    ''' 15–24, 25 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ViewAllStatus
        ''' <summary>
        ''' SizeConst must stay equal to the length the setter pads to (15 here), or the marshaled
        ''' slot and the bytes a setter writes will differ in length.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _Loginid() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                ' For example, "B01" becomes "B01" plus 12 spaces, giving 15 bytes; a 20-character
                ' code keeps only its first 15.
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Carries a 20-byte branch code, which is wider than the 15-byte one in ViewAllStatus; the
    ''' setter's 21/20 pair matches that width.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ClientActivationReq
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim _BranchCode() As Byte

        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The three Long kit numbers sit at offsets 0, 8 and 16, and UpdatedDate sits at 24. Text
    ''' arrays follow bStatus, so their offsets depend on how that Boolean is marshaled.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ClientData
        Public EKitNo As Long
        Public CKitNo As Long
        Public DpKitNo As Long
        Public UpdatedDate As Integer
        ''' <summary>
        ''' With no MarshalAs on it, a Boolean structure field marshals as a 4-byte Win32 BOOL. That
        ''' puts bStatus at 28–31 and _ClientCode at 32.
        ''' </summary>
        Public bStatus As Boolean
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _Segment() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim _RefNo() As Byte


        ''' <summary>
        ''' 10 characters, padded or truncated as in the other setters; ClientCode, ActiveCodes and
        ''' Req4KitSent2Ho use the same width.
        ''' </summary>
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        ''' <summary>
        ''' A structure that was never assigned a RefNo has _RefNo as Nothing. The getter returns ""
        ''' in that case instead of passing Nothing to Byte2String.
        ''' </summary>
        Public Property RefNo() As String
            Get
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                End If
                Return ""
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' Has the same two fields, widths and order as ActiveCodes, a 40-byte record with ClientCode
    ''' at 0–9 and RefNo at 10–39.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ClientCode
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim _RefNo() As Byte


        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property RefNo() As String
            Get
                ' Same Nothing guard as ClientData.RefNo, so a fresh instance reads as "".
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                End If
                Return ""
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Its 20-byte branch code has the same shape as ClientActivationReq.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ViewActivatedClientsReq
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim _BranchCode() As Byte
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Its 40-byte layout matches ClientCode, so both types describe the same bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ActiveCodes
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim _RefNo() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property RefNo() As String
            Get
                ' Returns "" when no RefNo has been set, instead of calling Byte2String on
                ' Nothing.
                If Not IsNothing(_RefNo) Then
                    Return Byte2String(_RefNo)
                End If
                Return ""
            End Get
            Set(ByVal value As String)
                _RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Offsets under Pack 2 are: email 0–49, PAN 50–59, PhoneNo1 60–67 and Segment 68–69, 70 bytes
    ''' in all. Mixed-width numbers are aligned to at most 2 bytes, so PhoneNo1 is not moved to an
    ''' 8-byte boundary.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure Unique
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=50)>
        Dim _EmailID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _PanNo() As Byte
        Public PhoneNo1 As Long
        ''' <summary>
        ''' Segment here is a numeric Short, not the fixed text field that other structures in this
        ''' module use for Segment.
        ''' </summary>
        Public Segment As Short

        Public Property Email() As String
            Get
                Return Byte2String(_EmailID)
            End Get
            Set(ByVal value As String)
                ' A 60-character address is cut to its first 50 characters; a shorter one is
                ' padded with spaces to 50.
                _EmailID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property

        Public Property PanNo() As String
            Get
                Return Byte2String(_PanNo)
            End Get
            Set(ByVal value As String)
                _PanNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' A single 40-byte name; for example "Goa" is stored as "Goa" plus 37 spaces.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure State
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=40)>
        Dim _StateName() As Byte
        Public Property StateName() As String
            Get
                Return Byte2String(_StateName)
            End Get
            Set(ByVal value As String)
                _StateName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(41).Remove(40))
            End Set
        End Property
    End Structure

#Region "Kit Dispatch 2HO Sending"

    ''' <summary>
    ''' Layout is branch code at 0–9, branch name at 10–39 and login ID at 40–49, 50 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure Req4KitSent2Ho
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim m_BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim _BranchName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _Loginid() As Byte

        Public Property BranchCode() As String
            Get
                Return Byte2String(m_BranchCode)
            End Get
            Set(ByVal value As String)
                ' Only 10 characters are kept, half the 20-byte branch code that Reqkits2Dispatch
                ' uses.
                m_BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                _BranchName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' m_RefNo fills 0–29, so EquityKitno starts at offset 30. Pack 2 allows that, while default
    ''' packing would pad it to 32. The three Longs run through 53, DateAdded is 54–57, and the
    ''' three Shorts take 58–63.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitDetails4forDispatch
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim m_RefNo() As Byte
        Public EquityKitno As Long
        Public CommodityKitno As Long
        Public DPKitno As Long
        Public DateAdded As Integer
        ''' <summary>
        ''' These Shorts are written and read as raw numbers; no property checks or converts them.
        ''' </summary>
        Public iEquity As Short
        Public iDP As Short
        Public iCommodity As Short
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _VendorName() As Byte
        ''' <summary>
        ''' Kept as a raw Integer. Unlike StatusDetails, this structure applies no Date conversion
        ''' to it.
        ''' </summary>
        Public dispatchDate As Integer
        ''' <summary>
        ''' Both ReasonsCode and Comments are 255 bytes here, and their setters use the 256/255
        ''' pad-and-cut pair to match.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)>
        Dim _ReasonsCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)>
        Dim _Comments() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _Segment() As Byte

        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                _PODNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property ReasonsCode() As String
            Get
                Return Byte2String(_ReasonsCode)
            End Get
            Set(ByVal value As String)
                _ReasonsCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property

        Public Property RefNo() As String
            Get
                If Not IsNothing(m_RefNo) Then
                    Return Byte2String(m_RefNo)
                End If
                Return ""
            End Get
            Set(ByVal value As String)
                m_RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' Offsets: PODNo 0–14 and VendorName 15–114. dispatchDate moves to 116 because of 2-byte
    ''' alignment and ends at 119. The 50 KitRefData records of 420 bytes each take 120–21119. The
    ''' branch and client codes follow, then isLastPkt at 21160, giving 21162 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure Reqkits2Dispatch
        ''' <summary>
        ''' A Const is not an instance field, so it adds no bytes to the marshaled layout. It gives
        ''' the array's SizeConst and callers one count to share.
        ''' </summary>
        Public Const cNoofRecs As Short = 50
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _VendorName() As Byte
        Public dispatchDate As UInteger
        ''' <summary>
        ''' No property wraps this array, so callers fill it directly. For marshaling it must hold
        ''' cNoofRecs (50) elements, and unused entries still take their full 420 bytes each.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoofRecs)>
        Dim KitRefData() As KitRefData
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim m_BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim m_ClientCode() As Byte
        ''' <summary>
        ''' A Short after the record array; nothing here sets or reads it, so its meaning comes from
        ''' the code that fills the request.
        ''' </summary>
        Public isLastPkt As Short

        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                _PODNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property BranchCode() As String
            Get
                Return Byte2String(m_BranchCode)
            End Get
            Set(ByVal value As String)
                ' The branch and client codes here are 20 characters each, wider than the
                ' 10-character codes in Req4KitSent2Ho and ClientData.
                m_BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Property ClientCode() As String
            Get
                Return Byte2String(m_ClientCode)
            End Get
            Set(ByVal value As String)
                m_ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Its text fields take 0–414 (30+15+255+100+15). DispatchDate is aligned from 415 to 416, so
    ''' each record is 420 bytes. That size is multiplied by 50 inside both dispatch and receipt
    ''' requests.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitRefData
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim m_RefNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _PODNO() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)>
        Dim _Comments() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _Vendor() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _ProductType() As Byte
        ''' <summary>
        ''' Placed last, after the odd total of 415 text bytes. This is why one padding byte sits
        ''' before it.
        ''' </summary>
        Public DispatchDate As UInteger

        Public Property RefNo() As String
            Get
                Return Byte2String(m_RefNo)
            End Get
            Set(ByVal value As String)
                m_RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property PODNO() As String
            Get
                Return Byte2String(_PODNO)
            End Get
            Set(ByVal value As String)
                _PODNO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                ' Comments is 255 bytes like the other long text fields; a 300-character comment
                ' keeps only its first 255 characters.
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property

        Public Property Vendor() As String
            Get
                Return Byte2String(_Vendor)
            End Get
            Set(ByVal value As String)
                _Vendor = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property ProdType() As String
            Get
                Return Byte2String(_ProductType)
            End Get
            Set(ByVal value As String)
                _ProductType = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' bSent is a single byte at offset 0, and since byte arrays need no alignment the message
    ''' starts at offset 1. The layout is 151 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure Reskits2Dispatch
        Public bSent As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=150)>
        Dim m_sMessage() As Byte
        Public Property Message() As String
            Get
                Return Byte2String(m_sMessage)
            End Get
            Set(ByVal value As String)
                ' Messages longer than 150 characters are cut; shorter ones are padded with spaces
                ' so the slot is always filled once set.
                m_sMessage = System.Text.Encoding.ASCII.GetBytes(value.PadRight(151).Remove(150))
            End Set
        End Property
    End Structure

#End Region

#Region "Kit Dispatch Recd By HO"

    ''' <summary>
    ''' Offsets are: RefNo 0–29, branch 30–39, comments 40–294, POD 295–309, vendor 310–409,
    ''' DispatchDate 410–413, client name 414–513, reasons 514–613 and segment 614–623. The three
    ''' Longs are at 624, 632 and 640, and DateAdded is 648–651, giving 652 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure KitDetails4RecdbyHO
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim m_RefNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim m_BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)>
        Dim _Comments() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _VendorName() As Byte
        ''' <summary>
        ''' Already on an even offset (410), so no padding precedes it, unlike dispatchDate in
        ''' Reqkits2Dispatch.
        ''' </summary>
        Public DispatchDate As Integer
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim m_ClientName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _ReasonsCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=10)>
        Dim _Segment() As Byte
        Public EquityKitno As Long
        Public CommodityKitno As Long
        Public DPKitno As Long
        Public DateAdded As Integer

        Public Property BranchCode() As String
            Get
                Return Byte2String(m_BranchCode)
            End Get
            Set(ByVal value As String)
                m_BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property

        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                _PODNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property ClientName() As String
            Get
                Return Byte2String(m_ClientName)
            End Get
            Set(ByVal value As String)
                m_ClientName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property ReasonsCode() As String
            Get
                Return Byte2String(_ReasonsCode)
            End Get
            Set(ByVal value As String)
                ' ReasonsCode is 100 bytes here, not the 255 used in KitDetails4forDispatch, so
                ' the setter pads and cuts at 101/100.
                _ReasonsCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                ' Segment is 10 bytes in this structure, against 15 in ClientData and
                ' KitDetails4forDispatch.
                _Segment = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property RefNo() As String
            Get
                Return Byte2String(m_RefNo)
            End Get
            Set(ByVal value As String)
                m_RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' The first part has the same shape as Reqkits2Dispatch up to the 50-record array ending at
    ''' 21119. It then adds RefNo 21120–21149, Comments 21150–21404, ProductType 21405–21419, branch
    ''' and client codes 21420–21459 and isLastPkt 21460–21461, for 21462 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure ReqkitsRecdbyHO
        Public Const cNoofRecs As Short = 50
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=100)>
        Dim _VendorName() As Byte
        Public DispatchDate As UInteger
        ''' <summary>
        ''' Must hold exactly cNoofRecs entries when marshaled, just as in Reqkits2Dispatch; no
        ''' property manages it.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=cNoofRecs)>
        Dim KitRefData() As KitRefData
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=30)>
        Dim m_RefNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=255)>
        Dim _Comments() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=15)>
        Dim _ProductType() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim m_BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=20)>
        Dim m_ClientCode() As Byte
        Public isLastPkt As Short

        Public Property VendorName() As String
            Get
                Return Byte2String(_VendorName)
            End Get
            Set(ByVal value As String)
                _VendorName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property PODNo() As String
            Get
                Return Byte2String(_PODNo)
            End Get
            Set(ByVal value As String)
                _PODNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property RefNo() As String
            Get
                Return Byte2String(m_RefNo)
            End Get
            Set(ByVal value As String)
                ' 30 characters, the same width as KitRefData.RefNo, so a reference copied between
                ' them is not cut further.
                m_RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        Public Property Comments() As String
            Get
                Return Byte2String(_Comments)
            End Get
            Set(ByVal value As String)
                _Comments = System.Text.Encoding.ASCII.GetBytes(value.PadRight(256).Remove(255))
            End Set
        End Property


        Public Property ProdType() As String
            Get
                Return Byte2String(_ProductType)
            End Get
            Set(ByVal value As String)
                _ProductType = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property

        Public Property BranchCode() As String
            Get
                Return Byte2String(m_BranchCode)
            End Get
            Set(ByVal value As String)
                m_BranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Property ClientCode() As String
            Get
                Return Byte2String(m_ClientCode)
            End Get
            Set(ByVal value As String)
                m_ClientCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property

    End Structure

    ''' <summary>
    ''' Unlike Reskits2Dispatch it has no leading bSent byte, so the 150-byte message starts at
    ''' offset 0 and the layout is 150 bytes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure Reskits2RecdbyHo
        <MarshalAs(UnmanagedType.ByValArray, sizeconst:=150)>
        Dim m_sMessage() As Byte

        Public Property Message() As String
            Get
                Return Byte2String(m_sMessage)
            End Get
            Set(ByVal value As String)
                ' Same pad-to-151, keep-150 rule as Reskits2Dispatch.Message.
                m_sMessage = System.Text.Encoding.ASCII.GetBytes(value.PadRight(151).Remove(150))
            End Set
        End Property
    End Structure

#End Region
End Module
