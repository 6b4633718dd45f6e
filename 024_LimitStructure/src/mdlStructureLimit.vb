''' <summary>
''' Declares the byte-exact layout of a limit-update message: a fixed header followed by dealer and
''' group identifiers and numeric limits, packed without padding so that each field sits at a fixed
''' offset. Fixed-length text is held in byte arrays wrapped by string properties that pad or cut to
''' length. Only fields, not properties, are marshalled, so the order of the fields alone sets the
''' layout.
''' </summary>
Public Module mdlStructureLimit
#Region "Limit Message Structures"
    ''' <summary>
    ''' With Pack 1 the header is 7 + 2 + 11 + 2 + 2 = 24 bytes, with MsgCode at offset 7 and
    ''' MsgLength at offset 20.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
    Public Structure LimitMsgHeader
        Public Property cfiller() As String
            Get
                Return Text.Encoding.ASCII.GetString(_cfiller)
            End Get
            Set(ByVal vNewValue As String)
                ' PadRight followed by Remove yields exactly seven characters to match SizeConst:
                ' "X" becomes "X" plus six spaces, and longer text keeps its first seven.
                _cfiller = Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(8).Remove(7))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=7)> Public _cfiller() As Byte
        Public MsgCode As Short
        Public Property cfiller1() As String
            Get
                Return Text.Encoding.ASCII.GetString(_cfiller1)
            End Get
            Set(ByVal vNewValue As String)
                ' Same padding rule at 11 characters, matching this array's SizeConst.
                _cfiller1 = Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(12).Remove(11))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=11)> Public _cfiller1() As Byte
        Public MsgLength As Short
        Public Property cfiller2() As String
            Get
                Return Text.Encoding.ASCII.GetString(_cfiller2)
            End Get
            Set(ByVal vNewValue As String)
                _cfiller2 = Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(3).Remove(2))
            End Set
        End Property
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public _cfiller2() As Byte
    End Structure

    ''' <summary>
    ''' Without padding the record totals 162 bytes: 24 for the header, 32 for the two identifiers,
    ''' then Token, Periodicity, ten Doubles, MaxSingleTransQty, IMLimit, NetQuantityLimit,
    ''' RetainMultiplier and GrossCheck.
    ''' </summary>
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
    Public Structure LIMITUPDATE1
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.Struct)> Public MsgHdr As LimitMsgHeader
        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=16)> Public _DealerId() As Byte
        Public Property DealerId() As String
            Get
                Return System.Text.Encoding.ASCII.GetString(_DealerId)
            End Get
            Set(ByVal vNewValue As String)
                ' Always 16 bytes; Encoding.ASCII turns any character outside ASCII into '?'.
                _DealerId = System.Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(17).Remove(16))
            End Set
        End Property

        <System.Runtime.InteropServices.MarshalAs(System.Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=16)> Public _GroupId() As Byte
        Public Property GroupId() As String
            Get
                Return System.Text.Encoding.ASCII.GetString(_GroupId)
            End Get
            Set(ByVal vNewValue As String)
                _GroupId = System.Text.Encoding.ASCII.GetBytes(vNewValue.PadRight(17).Remove(16))
            End Set
        End Property
        Public Token As Integer
        Public Periodicity As Short
        ''' <summary>
        ''' With no padding, Deposit starts at byte 62, after the header, both identifiers, Token
        ''' and Periodicity.
        ''' </summary>
        Public Deposit As Double
        Public AdHocDeposit As Double
        Public GrossExposureLimit As Double
        Public NetExposureLimit As Double
        Public NetSaleExposureLimit As Double
        Public NetPositionLimit As Double
        Public TurnoverLimit As Double
        Public PendingOrdersLimit As Double
        Public MTMLossLimit As Double
        Public MaxSingleTransValue As Double
        Public MaxSingleTransQty As Integer
        Public IMLimit As Double
        Public NetQuantityLimit As Integer
        Public RetainMultiplier As Short
        Public GrossCheck As Short
    End Structure
#End Region

End Module
