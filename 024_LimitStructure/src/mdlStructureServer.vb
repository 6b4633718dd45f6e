' Defines the fixed-size message formats the limit server exchanges with its clients, for
' marshalling to and from raw byte buffers. MessageCodes names each message kind as a two-byte
' code, and the other enums give the statuses, user levels and request kinds carried inside
' records. Each structure uses sequential layout, so field order is wire order; text is held in
' fixed-length ASCII byte arrays behind padding properties, and amounts are held as hundredths
' behind scaling properties. Single records are grouped into packet structures of a fixed record
' count plus PktCount. GetStatus and the two 1970 helpers convert status names and timestamps.
Imports ClassLibrary.mdlCommon
Imports ClassLibrary.mdlStructureCommon
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Every type here is a structure and therefore copied on assignment, but the byte arrays inside
''' are references, so a copy shares them with the original. The string setters always assign a
''' freshly encoded array rather than writing into the old one, so setting a property on one copy
''' never alters another copy.
''' </summary>
Public Module mdlStructureServer

#Region "Transaction Structure"

    '#Enumerators
    Public Enum MessageCodes As UInt16
        ''' <summary>
        ''' Declared as UInt16, so every use of this enum on the wire (MSGHEADER.MsgCd,
        ''' ErrorMessage.MsgCode) takes two bytes. The declaration is not in numeric order (14011
        ''' precedes 14010, and 14019 precedes 14014), and some numbers such as 14029 are not
        ''' assigned. A new code needs a value not yet used, because two names sharing a value
        ''' cannot be told apart once a message is received.
        ''' </summary>
        Login = 14001  '  14001
        LogOff = 14003
        UserRights = 14004
        BankDetails = 14005
        ClientBranchMapping = 14006
        ClientDetails = 14007
        ImageView = 14008
        NewLimit = 14009
        NewLimitMCast = 14011 '  14011
        AddChequeImage = 14010
        InitLimit = 14012 ' 14012
        DayLimitReq = 14013 '14013
        CancelAddLimitReq = 14019 '14019
        AllLimitHO = 14014 '14014
        HOLimitApproval = 14015
        HOLimitApprovalMCast = 14016
        Esclate = 14017
        StatusDetails = 14018
        BranchDetails = 14020
        UpdateStatusByHo = 14021
        XtbToEnable = 14022
        Column2Hide = 14023 '14023
        BothReqApproveByHo = 14024
        NewLimitByHOMCast = 14025
        Notification = 14026 '14026
        PredefinedReasons = 14027 '14027
        LoginIDWiseLimitAmt = 14028
        LimitUpdationLog = 14030
        GETMappedBrIPLIST = 14031 '14031
        ClientCodeManagerMismatch = 14032
        GetLimitHistoryDate = 14033
        GetHisToricalData = 14034
        GetLimitHistoryDateWiseClientCode = 14035
        PwdChangeResponse = 14097 '14097
        PwdChangeRequest = 14098 '14098
        ErrorMsg = 14099 '14099
        ''' <summary>
        ''' These four codes sit in the 10038 to 10041 range, apart from the 14xxx codes. They are
        ''' arranged as request and response pairs, each response one above its request.
        ''' </summary>
        ClientVersionReq = 10038
        ClientVersionRes = 10039
        AutoUpdateReq = 10040
        AutoUpdateResp = 10041         '  10041
        ''' <summary>
        ''' This later group runs from 14045 to 14053 with no gaps.
        ''' </summary>
        BrokingMIS = 14045
        GetEntityIds = 14046
        BrokGridData = 14047
        DesigNationMaster = 14048
        BrokGridDataEntityWise = 14049
        BrokGridDataDateWise = 14050
        BrokGridExchWiseData = 14051
        GetExchange = 14052
        RMPerf = 14053
    End Enum

    ''' <summary>
    ''' An Integer enum, so the one field using it, UserMenuResponse.UserType, takes four bytes on
    ''' the wire.
    ''' </summary>
    Public Enum eUserLevels As Integer
        Branch = 1
        HO = 2
        RISKHEAD = 3
        RISKMANAGER = 4
    End Enum

    ''' <summary>
    ''' Stored as four bytes in ReqLimitData.RequestMode and HistoryLimitData.RequestMode. Numbering
    ''' starts at zero, so a record that arrives zero-filled reads as M2M.
    ''' </summary>
    Public Enum eRequestBasis As Integer
        M2M = 0
        INTERNET_TRANSFER = 1
        BANK_CHEQUE = 2
        FRESH_LIMIT = 3
    End Enum

    ''' <summary>
    ''' A Short enum, so each status takes two bytes in ReqLimitData, UpdateStatusHo,
    ''' HistoryLimitData, AllDataViewReq and LimitApprovalStatusData. A zero-filled status reads as
    ''' MorningLimit.
    ''' </summary>
    Public Enum eStatus As Short
        MorningLimit = 0
        Pending = 1
        Approved = 2
        PartlyApproved = 3
        Rejected = 4
    End Enum

    ''' <summary>
    ''' Maps a status name back to its value by comparing it with each member's ToString. For
    ''' example, "Approved" returns 2. Only the four names tested here are recognised. Any other
    ''' text, including "MorningLimit" itself, falls past the If chain without a Return, and the
    ''' function gives the default value 0, which is MorningLimit. If anything inside throws,
    ''' ErrorLog records it and the same default is returned.
    ''' </summary>
    Public Function GetStatus(ByVal sStatus As String) As eStatus
        Try
            If sStatus = eStatus.Pending.ToString Then
                Return eStatus.Pending
            ElseIf sStatus = eStatus.Approved.ToString Then
                Return eStatus.Approved
            ElseIf sStatus = eStatus.PartlyApproved.ToString Then
                Return eStatus.PartlyApproved
            ElseIf sStatus = eStatus.Rejected.ToString Then
                Return eStatus.Rejected
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' A Short enum stored as two bytes in InitLimitData.Trading. A zero-filled field reads as
    ''' Offline.
    ''' </summary>
    Public Enum eTrading As Short
        Offline = 0
        Diet = 1
    End Enum

    ''' <summary>
    ''' A Short enum stored as two bytes in LoginRequest.ConnectionType.
    ''' </summary>
    Public Enum eConnType As Short
        LAN = 0
        Internet = 1
        VSAT = 2
    End Enum

    ''' <summary>
    ''' A Short enum stored as two bytes in InitLimitData.ClientType. A zero-filled field reads as
    ''' Normal.
    ''' </summary>
    Public Enum eClientType As Short
        Normal = 0
        EAS = 1
        PVG = 2
    End Enum

    ''' <summary>
    ''' Counts whole seconds from midnight on 1 Jan 1970 to dt, with no time-zone adjustment. For
    ''' example, 2 Jan 1970 00:00:10 gives 86400 + 10 = 86410, and dates before 1970 give negative
    ''' counts. DateDiff returns a Long that is narrowed to Int32 on return, so a date more than
    ''' about 68 years from 1970 makes the narrowing throw. The empty Catch then lets the function
    ''' return its default of 0.
    ''' </summary>
    Public Function SecondsFrom1970(ByVal dt As DateTime) As Int32
        Try
            Return DateDiff(DateInterval.Second, DateSerial(1970, 1, 1), dt)
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Inverse of SecondsFrom1970: adds iSecs seconds to 1 Jan 1970, so 86410 gives 2 Jan 1970
    ''' 00:00:10 and 0 gives the epoch itself. The result carries no time-zone kind.
    ''' MSGHDR_VER91.TimeStamp uses this pair, so a header whose stamp failed to convert reads back
    ''' as 1 Jan 1970.
    ''' </summary>
    Public Function SecondsFrom1970toDt(ByVal iSecs As Int32) As DateTime
        Try
            Return DateAdd(DateInterval.Second, iSecs, DateSerial(1970, 1, 1))
        Catch ex As Exception

        End Try
    End Function

#End Region

#Region "Point to Point"

    '#Login
    'Login 
    'Response 
    '#UserRight

    Public Enum eLimitReqType As Integer
        ''' <summary>
        ''' An Integer enum, stored as four bytes in ReqLimitData.LimitReqType. A zero-filled field
        ''' reads as SendTOHo.
        ''' </summary>
        SendTOHo = 0
        DirectUpdate = 1
    End Enum

    '#Login
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LoginRequest
        ''' <summary>
        ''' LoginRequest packs, with no gaps, five ASCII text fields of 10, 40, 20, 20 and 20 bytes,
        ''' an Int64, a two-byte eConnType and two UInt32 addresses, for 128 bytes in all. Fields
        ''' must stay in this order because the order defines the byte layout. Reading a text
        ''' property before it has been set fails, because GetString receives an array that is
        ''' Nothing.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _UserID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Private _Password() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Private _HDSerialNumber() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Private _MACAddress() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Private _MachineID() As Byte
        Public LastLoginDt As Int64
        Public ConnectionType As eConnType
        Private _LocalIP As UInt32
        Private _PublicIP As UInt32
        Public Property LocalIP() As String
            Get
                Return New System.Net.IPAddress(_LocalIP).ToString
            End Get
            Set(ByVal value As String)
                _LocalIP = GetIPAddress(value)
            End Set
        End Property
        Public Property PublicIP() As String
            Get
                Return New System.Net.IPAddress(_PublicIP).ToString
            End Get
            Set(ByVal value As String)
                _PublicIP = GetIPAddress(value)
            End Set
        End Property
        ''' <summary>
        ''' The setter pads to 11 and then cuts at 10, so the value always becomes exactly 10
        ''' characters and ASCII yields exactly 10 bytes, the SizeConst declared for the array. For
        ''' example, "AB" becomes "AB" plus eight spaces, and "ABCDEFGHIJKL" becomes "ABCDEFGHIJ".
        ''' Characters outside ASCII encode as "?". A Nothing value throws at PadRight. The getter
        ''' trims spaces, drops zero bytes and trims again, so it returns "AB" in both padded forms.
        ''' </summary>
        Public Property UserID() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_UserID)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(11).Remove(10)
                'For Size Specification
                _UserID = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
        ''' <summary>
        ''' Uses the same pad-then-cut pattern at a width of 40 bytes; text beyond 40 characters is
        ''' silently dropped.
        ''' </summary>
        Public Property Password() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_Password)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(41).Remove(40)
                'For Size Specification
                _Password = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
        ''' <summary>
        ''' HDSerialNumber, MACAddress and MachineID all follow the UserID pattern at a width of 20
        ''' bytes, so each setter always yields a 20-byte array.
        ''' </summary>
        Public Property HDSerialNumber() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_HDSerialNumber)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(21).Remove(20)
                'For Size Specification
                _HDSerialNumber = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
        Public Property MACAddress() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_MACAddress)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(21).Remove(20)
                'For Size Specification
                _MACAddress = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
        Public Property MachineID() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_MachineID)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(21).Remove(20)
                'For Size Specification
                _MachineID = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
    End Structure

    '#Login
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LoginResponse
        ''' <summary>
        ''' LoginResponse lays out three single-byte flags, a Short, an Integer and an Int64 between
        ''' them, then text of 255, 100, 15 and 3 bytes. With no packing gaps this totals 390 bytes.
        ''' The flag bytes are private and read only through the Boolean properties below.
        ''' </summary>
        Private _Success As Byte
        Private _isIDBound As Byte
        ''' <summary>
        ''' IsHoLogin, UserRight and LastLoginDt travel as raw numbers with no conversion in this
        ''' structure.
        ''' </summary>
        Public IsHoLogin As Short
        Public UserRight As Integer
        Private _NewVersion As Byte
        Public LastLoginDt As Int64
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=255)> Private _Message() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _UserName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Private _BranchID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Private _UserType() As Byte
        ''' <summary>
        ''' The flag byte is inverted: zero means True and any non-zero byte means False. A received
        ''' 1 or 255 therefore both read as False. Setting True writes 0, and setting False writes
        ''' 1. isIDBound and NewVersion follow the same rule.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return (_Success = 0)
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    _Success = 0
                Else
                    _Success = 1
                End If
            End Set
        End Property
        Public Property isIDBound() As Boolean
            Get
                Return (_isIDBound = 0)
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    _isIDBound = 0
                Else
                    _isIDBound = 1
                End If
            End Set
        End Property

        Public Property NewVersion() As Boolean
            Get
                Return (_NewVersion = 0)
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    _NewVersion = 0
                Else
                    _NewVersion = 1
                End If
            End Set
        End Property
        ''' <summary>
        ''' Cut or padded to exactly 255 bytes, so a longer message loses its tail.
        ''' </summary>
        Public Property Message() As String
            Get
                Return Trim(ASCIIEncoding.ASCII.GetString(_Message)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                Value = Value.PadRight(256).Remove(255)
                _Message = Text.ASCIIEncoding.ASCII.GetBytes(Value)
            End Set
        End Property
        Public Property UserName() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_UserName)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                'For Size Specification
                _UserName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property BranchID() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_BranchID)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                'For Size Specification
                _BranchID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' A three-byte field. The getter drops zero bytes before trimming rather than after, which
        ''' gives the same result as the other getters because trimming happens on both sides.
        ''' </summary>
        Public Property UserType() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_UserType).Replace(vbNullChar, "")).Trim
            End Get
            Set(ByVal Value As String)
                'For Size Specification
                _UserType = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(4).Remove(3))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ClientVersion holds a UInt32 and two text arrays of 20 and 30 bytes, 54 bytes in all. The
    ''' arrays are Public, so code that fills them directly bypasses the padding and must supply
    ''' exactly 20 and 30 bytes itself.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ClientVersion
        Public lastModified As uInt32
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _ClientVersion() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=30)> Public _FileName() As Byte
        Public Property ClientVersion() As String
            Get
                ' Unlike FileName, this getter has no Nothing check, so it fails if _ClientVersion
                ' was never set.
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientVersion).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientVersion = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        Public Property FileName() As String
            Get
                ' Returns "" when _FileName has never been set, instead of failing in GetString as
                ' the other getters would.
                If IsNothing(_FileName) Then Return "" Else Return System.Text.ASCIIEncoding.ASCII.GetString(_FileName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _FileName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure


    ''' <summary>
    ''' UserMenuResponse carries the whole menu as one text field of exactly 1000 bytes, followed by
    ''' two four-byte integers, for 1008 bytes in all. Menu text longer than 1000 characters is cut
    ''' off at that point by the setter.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure UserMenuResponse
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1000)> Private _UserMenu() As Byte
        Public UserType As eUserLevels
        Public iGrosExposure As Integer
        Public Property UserMenu() As String
            Get
                Return ASCIIEncoding.ASCII.GetString(_UserMenu).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _UserMenu = ASCIIEncoding.ASCII.GetBytes(Value.PadRight(1001).Remove(1000))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ErrorMessage holds 255 bytes of text followed by a two-byte MessageCodes value, 257 bytes in
    ''' all.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ErrorMessage
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=255)> Private _ErrorMessage() As Byte
        Public MsgCode As MessageCodes
        Public Property ErrorMessage() As String
            Get
                Return Trim(System.Text.ASCIIEncoding.ASCII.GetString(_ErrorMessage)).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                'For Size Specification
                _ErrorMessage = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(256).Remove(255))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' LogoutRequest is 10 bytes of user ID plus one raw Relogin byte, 11 bytes in all. Relogin has
    ''' no Boolean mapping, so whatever byte is set travels unchanged.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LogoutRequest
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _UserID() As Byte
        Public Relogin As Byte
        Public Property UserID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_UserID).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _UserID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ClientCode wraps one 10-byte client code. Its array is Public, so a directly assigned array
    ''' must be exactly 10 bytes long.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ClientCode
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' No Pack is given here, so default packing applies; since every field is a byte array there
    ''' are no gaps anyway, and the structure is 20 + 40 + 40 = 100 bytes. These getters return the
    ''' raw decoded text, including pad spaces and any zero bytes, so callers must trim before
    ''' comparing values.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi)> _
Public Structure ChangePasswordRequest

        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Public _LoginID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public _OldPassword() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Public _NewPassword() As Byte

        Public Property LoginID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_LoginID)
            End Get
            Set(ByVal Value As String)
                _LoginID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property

        Public Property OldPassword() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_OldPassword)
            End Get
            Set(ByVal Value As String)
                _OldPassword = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(41).Remove(40))
            End Set
        End Property

        Public Property NewPassword() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_NewPassword)
            End Get
            Set(ByVal Value As String)
                _NewPassword = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(41).Remove(40))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ChangePasswordResponse is 50 bytes of text plus one ReturnStatus byte, 51 bytes in all. The
    ''' Message getter trims spaces but leaves any zero bytes in place.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi)> _
Public Structure ChangePasswordResponse

        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public _Message() As Byte
        Public ReturnStatus As Byte


        Public Property Message() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Message).Trim
            End Get
            Set(ByVal Value As String)
                _Message = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' BranchMasterData holds a 10-byte branch code and a 100-byte name, 110 bytes per record.
    ''' BranchMaster carries these records 100 at a time.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure BranchMasterData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _BranchName() As Byte
        Public Property BranchCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ClientBankInfoReq holds a single 10-byte client code, padded or cut like the other text
    ''' fields.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ClientBankInfoReq
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Fields are laid out as BankCode, ClientCode and then BankName, 120 bytes in all. The wire
    ''' order follows this field order, not the order of the properties below. ClientBankInfoRes
    ''' carries these records 100 at a time.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ClientBankInfoResData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BankCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _BankName() As Byte
        Public Property BankCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BankCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BankCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BankName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BankName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BankName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' XtbForEnableData holds a one-byte TypeOfRequest and 15 bytes of xtbRights. For the one-byte
    ''' field, "AB" is stored as "A", and "" is stored as a single space that reads back as "".
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
Public Structure XtbForEnableData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Private _TypeOfRequest() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Private _xtbRights() As Byte
        Public Property TypeOfRequest() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_TypeOfRequest).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _TypeOfRequest = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property xtbRights() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_xtbRights).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _xtbRights = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(16).Remove(15))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' ColumnToHIDEDATA is one 50-byte column name. ColumnToHIDE carries five of these per packet.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
Public Structure ColumnToHIDEDATA
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _ColumnName() As Byte
        Public Property ColumnName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ColumnName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ColumnName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' PreDefinedReasonData is one 100-byte reason text. PreDefinedReason carries 50 of these per
    ''' packet.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure PreDefinedReasonData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _Reasons() As Byte
        Public Property Reasons() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Reasons).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _Reasons = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' LoginIdWiseLimitAmtData is a 10-byte login ID and three Int64 values, 34 bytes in all. Both
    ''' amounts are stored in hundredths. UpdatationTime is passed through raw with no conversion
    ''' here.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LoginIdWiseLimitAmtData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _LoginId() As Byte
        Private _LimitAmt As Int64
        Private _DayLimitAmt As Int64
        Public UpdatationTime As Int64
        Public Property LoginId() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_LoginId).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _LoginId = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' The setter multiplies by 100 and converts with CLng, which rounds halves to even. For
        ''' example, 2500.75 is stored as 250075, and 0.125 becomes 12.5 and is stored as 12. The
        ''' getter divides the Int64 by 100 and returns a Single.
        ''' </summary>
        Public Property LimitAmt() As Single
            Get
                Return (_LimitAmt / 100)
            End Get
            Set(ByVal Value As Single)
                _LimitAmt = CLng(Value * 100)
            End Set
        End Property
        ''' <summary>
        ''' This property reads and writes the field _DayLimitAmt, with the same scaling by 100.
        ''' </summary>
        Public Property DayLimitAppAmt() As Single
            Get
                Return (_DayLimitAmt / 100)
            End Get
            Set(ByVal Value As Single)
                _DayLimitAmt = CLng(Value * 100)
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' LoginIdWiseLimitAmtLogData has the same 34-byte shape as LoginIdWiseLimitAmtData, but holds
    ''' an updated amount and a previous amount, each scaled through CLng in the same way.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LoginIdWiseLimitAmtLogData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _LoginId() As Byte
        Private _UpdatedLimitAmt As Int64
        Private _PrevLimitAmt As Int64
        Public UpdatationTime As Int64
        Public Property LoginId() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_LoginId).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _LoginId = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property UpdatedLimitAmt() As Single
            Get
                Return (_UpdatedLimitAmt / 100)
            End Get
            Set(ByVal Value As Single)
                _UpdatedLimitAmt = CLng(Value * 100)
            End Set
        End Property
        Public Property PrevLimitAmt() As Single
            Get
                Return (_PrevLimitAmt / 100)
            End Get
            Set(ByVal Value As Single)
                _PrevLimitAmt = CLng(Value * 100)
            End Set
        End Property
    End Structure

    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure MappedBrIPLISTData
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=40)> Private _BranchName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _Manager() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> Private _IpAddress() As Byte
        Public Property BranchCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(41).Remove(40))
            End Set
        End Property
        Public Property Manager() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Manager).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _Manager = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property IpAddress() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_IpAddress).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _IpAddress = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(16).Remove(15))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Pack is 2 here, not 1. The Int16 comes first, then 1023 bytes and 10 bytes with no gaps
    ''' between them. That totals 1035 bytes, which the marshalled size rounds up to a multiple of
    ''' two, giving 1036. Neither getter strips zero bytes or trims, so Msg always comes back as
    ''' 1023 characters, including its padding.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=2)> _
    Public Structure stMessageAll
        Public iMsgTyp As Int16  '2
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1023)> Private m_Msg() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private m_LoginID() As Byte '10
        Public Property Msg() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(m_Msg)
            End Get
            Set(ByVal value As String)
                value = value.PadRight(1024).Remove(1023)
                'For Size Specification
                m_Msg = Text.ASCIIEncoding.ASCII.GetBytes(value)
            End Set
        End Property
        Public Property LoginID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(m_LoginID)
            End Get
            Set(ByVal value As String)
                value = value.PadRight(11).Remove(10)
                'For Size Specification
                m_LoginID = Text.ASCIIEncoding.ASCII.GetBytes(value)
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Also packed at 2: the Int64 sits at offset 0 and the 10-byte code follows, 18 bytes in all.
    ''' The ClientCode getter trims spaces but, unlike most getters here, does not remove zero
    ''' bytes.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=2)> _
    Public Structure HistoryDataReq
        Public iHisToryDate As Int64 '8
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Trim
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.ASCIIEncoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure

#End Region

#Region "Multicasting"

    '#InitLimit
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure InitLimitData
        ''' <summary>
        ''' InitLimitData is one client's starting-limit record. It holds ASCII text fields, two
        ''' Short enums and a nested LimitData that is laid out inline rather than referenced. After
        ''' these come two Double ledgers and a series of scaled integer amounts. Several raw fields
        ''' are Public and sit beside properties that convert them, so assigning the field directly
        ''' skips the scaling by 100. InitLimits carries these records 100 at a time.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _ExptAndViolation() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _GroupID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _ClientName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _BranchName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Private _ClientGRP() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Private _LimitClosed() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Private _ClientCategory() As Byte
        Public ClientType As eClientType
        Public Trading As eTrading
        ''' <summary>
        ''' Because LimitData is a structure, its 88 bytes are embedded at this point in the record,
        ''' and its own properties do the scaling for its amounts.
        ''' </summary>
        Public InitLimit As LimitData
        ''' <summary>
        ''' The two ledgers are Doubles holding the value times 100 with no rounding. For example,
        ''' 12.345 is stored as 1234.5.
        ''' </summary>
        Private _CashLedger As Double
        Private _FNOLedger As Double
        Private _UnclearChqcash As Int64
        Private _UnclearChqFNO As Int64
        Private _CashstockMargin As Int64
        Private _ClientDpStock As Int64
        ''' <summary>
        ''' These two are Int32 rather than Int64, so the scaled value must fit in Int32. That
        ''' limits the amount to about plus or minus 21,474,836.47; setting a larger amount throws
        ''' on the conversion.
        ''' </summary>
        Private _FNOStock As Int32
        Private _FNOMargin As Int32
        Public iAppDateTime As Int64
        ''' <summary>
        ''' These Public fields hold the stored hundredths themselves. Writing 1050 here reads back
        ''' as 10.5 through Holding and Ledger.
        ''' </summary>
        Public _Holding As Int64
        Public _Ledger As Int64
        Private _GHVStock As Int64
        Private _THVStock As Int64
        Private _GHVPerc As Int64
        Private _THVPerc As Int64

        ''' <summary>
        ''' A five-byte field. Text longer than five characters keeps only its first five.
        ''' </summary>
        Public Property LimitClosed() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_LimitClosed).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _LimitClosed = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(6).Remove(5))
            End Set
        End Property

        ''' <summary>
        ''' Value * 100 is computed as a Single and converted implicitly to Int64, which rounds
        ''' halves to even just as CLng does. For example, 10.5 is stored as 1050. The getter
        ''' divides by 100 in Double and returns the result as a Single.
        ''' </summary>
        Public Property Holding() As Single
            Get
                Return (_Holding / 100)
            End Get
            Set(ByVal Value As Single)
                _Holding = Value * 100
            End Set
        End Property

        Public Property Ledger() As Single
            Get
                Return (_Ledger / 100)
            End Get
            Set(ByVal Value As Single)
                _Ledger = Value * 100
            End Set
        End Property

        ''' <summary>
        ''' A two-byte field, so only the first two characters survive.
        ''' </summary>
        Public Property ClientCategory() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCategory).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCategory = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(3).Remove(2))
            End Set
        End Property

        ''' <summary>
        ''' Holds up to five characters, padded or cut like the other text fields.
        ''' </summary>
        Public Property ClientGRP() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientGRP).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientGRP = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(6).Remove(5))
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ExptAndViolation() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ExptAndViolation).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ExptAndViolation = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property GroupID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_GroupID).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _GroupID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property

        ''' <summary>
        ''' Divides the stored Double by 100. Since the field is a Double, nothing is rounded on
        ''' either side of this conversion.
        ''' </summary>
        Public Property CashLedger() As Double
            Get
                Return (_CashLedger / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Double)
                _CashLedger = Value * 100
            End Set
        End Property

        Public Property FNOLedger() As Double
            Get
                Return (_FNOLedger / 100)
            End Get
            Set(ByVal Value As Double)
                _FNOLedger = Value * 100
            End Set
        End Property
        ''' <summary>
        ''' A stored value of 123456 reads back as 1234.56.
        ''' </summary>
        Public Property UnclearChqcash() As Single
            Get
                Return (_UnclearChqcash / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                ' CLng rounds the scaled amount into the Int64 field. The same holds for
                ' UnclearChqFNO, CashstockMargin and ClientDpStock.
                _UnclearChqcash = CLng(Value * 100)
            End Set
        End Property
        Public Property UnclearChqFNO() As Single
            Get
                Return (_UnclearChqFNO / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _UnclearChqFNO = CLng(Value * 100)
            End Set
        End Property
        Public Property CashstockMargin() As Single
            Get
                Return (_CashstockMargin / 100)
            End Get
            Set(ByVal Value As Single)
                _CashstockMargin = CLng(Value * 100)
            End Set
        End Property
        Public Property ClientDpStock() As Single
            Get
                Return (_ClientDpStock / 100)
            End Get
            Set(ByVal Value As Single)
                _ClientDpStock = CLng(Value * 100)
            End Set
        End Property
        ''' <summary>
        ''' The setter converts Value * 100 to Int32. For example, 250000 becomes 25,000,000, which
        ''' fits; 30,000,000 would become 3,000,000,000, which exceeds Int32 and throws.
        ''' </summary>
        Public Property FNOStock() As Single
            Get
                Return (_FNOStock / 100)
            End Get
            Set(ByVal Value As Single)
                _FNOStock = Value * 100
            End Set
        End Property
        Public Property FNOMargin() As Single
            Get
                Return (_FNOMargin / 100)
            End Get
            Set(ByVal Value As Single)
                _FNOMargin = Value * 100
            End Set
        End Property
        ''' <summary>
        ''' GHVStock and THVStock convert to Int64 by the same implicit rounding as Holding.
        ''' </summary>
        Public Property GHVStock() As Single
            Get
                Return (_GHVStock / 100)
            End Get
            Set(ByVal Value As Single)
                _GHVStock = Value * 100
            End Set
        End Property
        Public Property THVStock() As Single
            Get
                Return (_THVStock / 100)
            End Get
            Set(ByVal Value As Single)
                _THVStock = Value * 100
            End Set
        End Property
        ''' <summary>
        ''' Stored times 100, like the amounts. For example, 12.5 is stored as 1250 and read back as
        ''' 12.5.
        ''' </summary>
        Public Property GHVPerc() As Single
            Get
                Return (_GHVPerc / 100)
            End Get
            Set(ByVal Value As Single)
                _GHVPerc = Value * 100
            End Set
        End Property
        Public Property THVPerc() As Single
            Get
                Return (_THVPerc / 100)
            End Get
            Set(ByVal Value As Single)
                _THVPerc = Value * 100
            End Set
        End Property
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure LimitData
        ''' <summary>
        ''' LimitData consists of eleven Int64 fields, 88 bytes with no gaps. It is embedded inline
        ''' as InitLimit in InitLimitData, as ReqLimit and AppLimit in ReqLimitData, as AppLimit in
        ''' UpdateStatusHo and as ReqLimit in HistoryLimitData. A change here therefore changes all
        ''' five layouts. Every property scales by 100, so CashBuy = 50000 stores 5,000,000, and a
        ''' zero-filled block reads as all zeros.
        ''' </summary>
        Private _CashBuy As Int64
        Private _CashSell As Int64
        Private _M2MLimitCash As Int64
        Private _M2MlimitFno As Int64
        Private _FNOExposure As Int64
        Private _FNOOption As Int64
        Private _MarginCash As Int64
        Private _MarginFno As Int64
        Private _DepositCash As Int64
        Private _DepositFno As Int64
        Private _MarginValue As Int64

        ''' <summary>
        ''' The setter relies on implicit Single-to-Int64 conversion, which rounds halves to even.
        ''' The same holds for every setter in this structure.
        ''' </summary>
        Public Property CashBuy() As Single
            Get
                Return (_CashBuy / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _CashBuy = Value * 100
            End Set
        End Property
        Public Property CashSell() As Single
            Get
                Return (_CashSell / 100)
            End Get
            Set(ByVal Value As Single)
                _CashSell = Value * 100
            End Set
        End Property
        Public Property M2MLimitCash() As Single
            Get
                Return (_M2MLimitCash / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _M2MLimitCash = Value * 100
            End Set
        End Property
        Public Property M2MlimitFno() As Single
            Get
                Return (_M2MlimitFno / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _M2MlimitFno = Value * 100
            End Set
        End Property
        Public Property FNOExposure() As Single
            Get
                Return (_FNOExposure / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _FNOExposure = Value * 100
            End Set
        End Property
        Public Property FNOOption() As Single
            Get
                Return (_FNOOption / 100)
            End Get
            Set(ByVal Value As Single)
                _FNOOption = Value * 100
            End Set
        End Property
        Public Property MarginCash() As Single
            Get
                Return (_MarginCash / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _MarginCash = Value * 100
            End Set
        End Property
        Public Property MarginFno() As Single
            Get
                Return (_MarginFno / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _MarginFno = Value * 100
            End Set
        End Property
        Public Property DepositCash() As Single
            Get
                Return (_DepositCash / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _DepositCash = Value * 100
            End Set
        End Property
        Public Property DepositFno() As Single
            Get
                Return (_DepositFno / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _DepositFno = Value * 100
            End Set
        End Property

        ''' <summary>
        ''' The last field, so it occupies bytes 80 to 87 of the 88-byte block.
        ''' </summary>
        Public Property MarginValue() As Single
            Get
                Return (_MarginValue / 100) ' Check For Divisibly.
            End Get
            Set(ByVal Value As Single)
                _MarginValue = Value * 100
            End Set
        End Property

    End Structure

    '#Limit Request
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure ReqLimitData
        ''' <summary>
        ''' ReqLimitData is one limit request together with its approval. It holds two inline
        ''' LimitData blocks, ReqLimit and AppLimit, plus Int64 times, enums and flags, then ten
        ''' ASCII text fields at the end. Fields with a leading underscore but Public access, such
        ''' as _ChqDate and _FNOLiVeMargin, hold the stored form itself, so writing them directly
        ''' bypasses the conversions. RequestedLimits carries 15 of these records per packet.
        ''' </summary>
        Public DocketNo As Int32
        Public ClientReqID As Int32
        Public ReqLimit As LimitData
        Public iLimitcreated As Short
        Public iAppDateTime As Int64
        Public iReqDateTime As Int64
        Public RequestMode As eRequestBasis
        ''' <summary>
        ''' Holds the cheque date in the stored Int32 form that ChqDate produces and reads.
        ''' </summary>
        Public _ChqDate As Int32
        ''' <summary>
        ''' A .NET Boolean field in a marshalled structure uses a four-byte BOOL by default, unlike
        ''' the single-byte flags in LoginResponse. The property below simply passes the value
        ''' through. isDirectAppByadmin is laid out the same way.
        ''' </summary>
        Private _isChqImageAdded As Boolean
        Public Status As eStatus
        Public _FNOLiVeMargin As Int64
        Public _GHVStock As Int64
        Public _THVStock As Int64
        Public _GHVPerc As Int64
        Public _THVPerc As Int64
        Public AppLimit As LimitData
        Public LimitReqType As eLimitReqType
        Public isDirectAppByadmin As Boolean
        ''' <summary>
        ''' iAdHocLimit sits before the text fields here but after them in UpdateStatusHo, so its
        ''' offset differs between the two structures.
        ''' </summary>
        Public iAdHocLimit As Short
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _GroupID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=20)> Private _ChequeNo() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BankCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _BranchRemarks() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _RequestedBy() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ApprovedBy() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _HORemarks() As Byte
        ''' <summary>
        ''' A one-byte segment code, so only the first character of the set value is kept.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Private _Segment() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Private _ClientCategory() As Byte

        Public Property GroupID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_GroupID).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _GroupID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property ClientCategory() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCategory).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCategory = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(3).Remove(2))
            End Set
        End Property

        ''' <summary>
        ''' FNOLiVeMargin, GHVStock, THVStock, GHVPerc and THVPerc all scale by 100 through implicit
        ''' rounding to Int64, as in InitLimitData.
        ''' </summary>
        Public Property FNOLiVeMargin() As Single
            Get
                Return (_FNOLiVeMargin / 100)
            End Get
            Set(ByVal Value As Single)
                _FNOLiVeMargin = Value * 100
            End Set
        End Property
        Public Property GHVStock() As Single
            Get
                Return (_GHVStock / 100)
            End Get
            Set(ByVal Value As Single)
                _GHVStock = Value * 100
            End Set
        End Property
        Public Property THVStock() As Single
            Get
                Return (_THVStock / 100)
            End Get
            Set(ByVal Value As Single)
                _THVStock = Value * 100
            End Set
        End Property
        Public Property GHVPerc() As Single
            Get
                Return (_GHVPerc / 100)
            End Get
            Set(ByVal Value As Single)
                _GHVPerc = Value * 100
            End Set
        End Property
        Public Property THVPerc() As Single
            Get
                Return (_THVPerc / 100)
            End Get
            Set(ByVal Value As Single)
                _THVPerc = Value * 100
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set

        End Property

        Public Property Segment() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Segment).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _Segment = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property ChequeNo() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ChequeNo).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ChequeNo = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' Converts through SecondsFrom1980ToDt and SecondsFrom1980 from the imported modules, not
        ''' through the 1970 pair defined in this module. The two pairs should not be mixed when
        ''' reading or writing _ChqDate.
        ''' </summary>
        Public Property ChqDate() As DateTime
            Get
                Return SecondsFrom1980ToDt(_ChqDate)
            End Get
            Set(ByVal Value As DateTime)
                _ChqDate = SecondsFrom1980(Value)
            End Set
        End Property
        Public Property BankCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BankCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BankCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property isChqImageAdded() As Boolean
            Get
                Return _isChqImageAdded
            End Get
            Set(ByVal Value As Boolean)
                _isChqImageAdded = Value
            End Set
        End Property
        Public Property BranchRemarks() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchRemarks).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                ' Remarks are cut at 100 characters, and a Nothing value throws at PadRight, as in
                ' every other setter.
                _BranchRemarks = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property
        Public Property RequestedBy() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_RequestedBy).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _RequestedBy = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ApprovedBy() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ApprovedBy).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ApprovedBy = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property HORemarks() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_HORemarks).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _HORemarks = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100)) 'Check For NullString
            End Set
        End Property
    End Structure

    '#UpdateStatusHo
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure UpdateStatusHo
        ''' <summary>
        ''' UpdateStatusHo is a status update sent from head office for one docket. It carries the
        ''' approved LimitData inline, then one-byte and 10-byte codes and a 100-byte remarks field,
        ''' and ends with a two-byte iAdHocLimit.
        ''' </summary>
        Public DocketNo As Int32
        Public status As eStatus
        Public iLimitcreated As Short
        Public iAppDateTime As Int64
        Public ReqIDClient As Int32
        ''' <summary>
        ''' Only this quantity is scaled by 100 through its property. MaxSingleTransValue beside it
        ''' is a plain Public Int64 that travels unscaled.
        ''' </summary>
        Private _MaxSingleTraQuant As Int64
        Public MaxSingleTransValue As Int64
        Public AppLimit As LimitData
        Public iAddUpdateAdHoc As Short
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=1)> Private _Segment() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ApproveBy() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _GroupID() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _HORemarks() As Byte
        ''' <summary>
        ''' iAdHocLimit is the final field, so it occupies the last two bytes of the structure.
        ''' </summary>
        Public iAdHocLimit As Short

        ''' <summary>
        ''' Setting 75.5 stores 7550 by implicit rounding, and the getter returns 75.5.
        ''' </summary>
        Public Property MaxSingleTraQuant() As Single
            Get
                Return (_MaxSingleTraQuant / 100)
            End Get
            Set(ByVal Value As Single)
                _MaxSingleTraQuant = Value * 100
            End Set
        End Property

        Public Property HORemarks() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_HORemarks).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _HORemarks = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property GroupID() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_GroupID).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _GroupID = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ApproveBy() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ApproveBy).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ApproveBy = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property Segment() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Segment).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _Segment = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(2).Remove(1))
            End Set
        End Property

    End Structure

    '#AllLimitHO
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
    Public Structure HistoryLimitData
        ''' <summary>
        ''' HistoryLimitData holds seven text fields totalling 330 bytes, then a four-byte
        ''' RequestMode, a two-byte Status, two Int64 times and an 88-byte LimitData. That gives 440
        ''' bytes per record. HistoryLimit carries 80 records, 35,200 bytes, plus a four-byte
        ''' PktCount.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _RequestedBy() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ApprovedBy() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _ClientName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Private _BranchName() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _HORemarks() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _BranchRemarks() As Byte
        ''' <summary>
        ''' Unlike ReqLimitData, the numeric fields here come after the text, so the two layouts
        ''' cannot be read with each other's offsets.
        ''' </summary>
        Public RequestMode As eRequestBasis
        Public Status As eStatus
        Public iAppDateTime As Int64
        Public iReqDateTime As Int64
        Public ReqLimit As LimitData
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientCode = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property RequestedBy() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_RequestedBy).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _RequestedBy = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ApprovedBy() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ApprovedBy).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ApprovedBy = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientName).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _ClientName = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(51).Remove(50))
            End Set
        End Property

        Public Property BranchRemarks() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchRemarks).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _BranchRemarks = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100))
            End Set
        End Property

        Public Property HORemarks() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_HORemarks).Replace(vbNullChar, "").Trim
            End Get
            Set(ByVal Value As String)
                _HORemarks = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(101).Remove(100)) 'Check For NullString
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' AllDataViewReq is a 10-byte client code followed by a two-byte status, 12 bytes in all. Its
    ''' getter trims spaces but leaves any zero bytes in place.
    ''' </summary>
    <Serializable(), Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Charset:=CharSet.Ansi, pack:=1)> _
Public Structure AllDataViewReq
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        Public Status As eStatus
        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Trim
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.ASCIIEncoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
    End Structure
#End Region

    ''' <summary>
    ''' MSGHDR_VER91 occupies 24 bytes. TimeStamp is at offset 0, Filler1 at 4, MsgCode at 7,
    ''' Filler2 at 9, Filler3 at 11, MsgLength at 20 and Filler4 at 22. MsgCode here is a plain
    ''' Short, not MessageCodes, so values above 32767 cannot be held.
    ''' </summary>
    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1, Charset:=CharSet.Ansi)> _
    Public Structure MSGHDR_VER91
        Public _TimeStamp As Int32
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=3)> Private _Filler1() As Byte
        Public MsgCode As Short
        Public Filler2 As Short
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=9)> Private _Filler3() As Byte
        Public MsgLength As Short
        Public Filler4 As Short
        ''' <summary>
        ''' Stored as seconds since 1970 through the helpers in this module. A date that overflows
        ''' Int32 is stored as 0 and reads back as 1 Jan 1970.
        ''' </summary>
        Public Property TimeStamp() As DateTime
            Get
                Return SecondsFrom1970toDt(_TimeStamp)
            End Get
            Set(ByVal Value As DateTime)
                _TimeStamp = SecondsFrom1970(Value)
            End Set
        End Property
        ''' <summary>
        ''' The filler getters return the raw decoded bytes with no trimming, so the filler is read
        ''' back exactly as stored.
        ''' </summary>
        Public Property Filler1() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Filler1)
            End Get
            Set(ByVal Value As String)
                _Filler1 = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property Filler3() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_Filler3)
            End Get
            Set(ByVal Value As String)
                _Filler3 = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(10).Remove(9))
            End Set
        End Property
    End Structure

#Region "Packet Structure"

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure MSGHEADER
        ''' <summary>
        ''' MSGHEADER has two UInt16 fields, length then code, 4 bytes in all, so a length above
        ''' 65535 cannot be expressed.
        ''' </summary>
        Public MsgLen As UInt16
        Public MsgCd As MessageCodes
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure ComprMsgHdr
        ''' <summary>
        ''' ComprMsgHdr holds two UInt16 lengths, 4 bytes in all, with the same 65535 ceiling on
        ''' each.
        ''' </summary>
        Public MsgCompLen As UInt16
        Public MsgLen As UInt16
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure InitLimits
        ''' <summary>
        ''' cNoOfRecs repeats the SizeConst of Data and the two must stay equal. Before marshalling,
        ''' Data must be allocated with exactly 100 elements, and each element's own byte arrays
        ''' must be set, or the fixed layout cannot be produced. PktCount follows the array as its
        ''' final four bytes.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 100
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> _
        Public Data() As InitLimitData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure MappedBrIPLIST
        ''' <summary>
        ''' Carries 100 records of 75 bytes, 7500 bytes before PktCount. cNoOfRecs must match the
        ''' SizeConst on Data.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 100
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> _
        Public Data() As MappedBrIPLISTData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure RequestedLimits
        ''' <summary>
        ''' Only 15 records per packet, because each ReqLimitData contains two 88-byte LimitData
        ''' blocks plus text. cNoOfRecs and the SizeConst of Data must agree.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 15
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15)> _
        Public Data() As ReqLimitData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure HistoryLimit
        ''' <summary>
        ''' Carries 80 records of 440 bytes, with cNoOfRecs matching the SizeConst of Data.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 80
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=80)> _
        Public Data() As HistoryLimitData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure LimitApprovalStatusData
        ''' <summary>
        ''' A single two-byte eStatus.
        ''' </summary>
        Public Status As eStatus '2
    End Structure

    <[Serializable]()> _
   <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure LimitApprovalStatus
        ''' <summary>
        ''' Ten two-byte statuses, 20 bytes in all. Unlike the other packet structures, it has no
        ''' PktCount field.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 10
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> _
        Public stLimitApprovalStatusData() As LimitApprovalStatusData
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure BranchUserData1
        ''' <summary>
        ''' BranchUserData1 holds text fields of 10, 10 and 100 bytes, 120 bytes in all. Its getters
        ''' trim spaces but leave zero bytes, so a field that arrives zero-filled reads back as a
        ''' string of null characters.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _BranchCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientCode() As Byte
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Private _BranchName() As Byte

        Public Property BranchCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchCode).Trim
            End Get
            Set(ByVal value As String)
                _BranchCode = System.Text.ASCIIEncoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property ClientCode() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_ClientCode).Trim
            End Get
            Set(ByVal value As String)
                _ClientCode = System.Text.ASCIIEncoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property

        Public Property BranchName() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_BranchName).Trim
            End Get
            Set(ByVal value As String)
                _BranchName = System.Text.ASCIIEncoding.ASCII.GetBytes(value.PadRight(101).Remove(100))
            End Set
        End Property
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure BranchUser1
        ''' <summary>
        ''' Carries 100 records of 120 bytes, then PktCount. The array here is named
        ''' stBranchUserData rather than Data.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 100
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public stBranchUserData() As BranchUserData1
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure BranchMaster
        ''' <summary>
        ''' Carries 100 BranchMasterData records of 110 bytes each, 11,000 bytes before PktCount.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 100
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public Data() As BranchMasterData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure ClientBankInfoRes
        ''' <summary>
        ''' Carries 100 bank records of 120 bytes each, then PktCount.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 100
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=100)> Public Data() As ClientBankInfoResData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure XtbForEnable
        ''' <summary>
        ''' Only two 16-byte records per packet.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 2
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2)> Public Data() As XtbForEnableData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure ColumnToHIDE
        ''' <summary>
        ''' Five 50-byte column names per packet, 250 bytes before PktCount.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 5
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=5)> Public Data() As ColumnToHIDEDATA
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure PreDefinedReason
        ''' <summary>
        ''' Fifty 100-byte reasons per packet, 5000 bytes before PktCount.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 50
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> Public Data() As PreDefinedReasonData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure LoginIdWiseLimitAmt
        ''' <summary>
        ''' Fifty 34-byte records per packet, 1700 bytes before PktCount.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 50
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> _
        Public Data() As LoginIdWiseLimitAmtData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure LoginIdWiseLimitAmtLog
        ''' <summary>
        ''' Fifty 34-byte log records per packet, with the same layout rules as LoginIdWiseLimitAmt.
        ''' </summary>
        Public Const cNoOfRecs As [Int16] = 50
        '''<exclude/>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=50)> _
        Public Data() As LoginIdWiseLimitAmtLogData
        Public PktCount As Int32
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure ViewChqImageReq
        ''' <summary>
        ''' A single Int32 docket number, 4 bytes.
        ''' </summary>
        Public DocketNo As Int32  ''4 
    End Structure

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, Pack:=1)> _
Public Structure ChequeImage
        ''' <summary>
        ''' BytesToSend equals the SizeConst of ImageData, so one chunk carries up to 15000 image
        ''' bytes. Length is a Short, which can hold up to 32767, enough for any count up to 15000.
        ''' The whole structure is 4 + 15000 + 2 + 1 = 15007 bytes, and ImageData must be allocated
        ''' at its full 15000 bytes even when Length is smaller.
        ''' </summary>
        Public Const BytesToSend As Short = 15000
        Public DocketNo As Int32
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=15000)> _
        Public ImageData() As Byte
        Public Length As Short
        Private _SendComplete As Byte
        ''' <summary>
        ''' Uses the same inverted byte as LoginResponse.Success: zero means True, so a chunk
        ''' arriving with the byte set to 0 reads as complete.
        ''' </summary>
        Public Property SendComplete() As Boolean
            Get
                Return (_SendComplete = 0)
            End Get
            Set(ByVal Value As Boolean)
                If Value Then
                    _SendComplete = 0
                Else
                    _SendComplete = 1
                End If
            End Set
        End Property
    End Structure
#End Region

#Region "Multicasting Structure"

    ' New Structure(1Aug' 2008 )

    <[Serializable]()> _
    <Runtime.InteropServices.StructLayout(Runtime.InteropServices.LayoutKind.Sequential, pack:=1)> _
Public Structure MSMQUpload
        ''' <summary>
        ''' MSMQUpload is the 24-byte MSGHDR_VER91 header embedded inline, then a two-byte
        ''' UploadType, a four-byte MsgIdentifier and 2048 bytes of data, 2078 bytes in all.
        ''' </summary>
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.Struct)> _
        Public MsgHdr As MSGHDR_VER91
        Public UploadType As Int16
        Public MsgIdentifier As Int32
        <Runtime.InteropServices.MarshalAs(Runtime.InteropServices.UnmanagedType.ByValArray, SizeConst:=2048)> Public _UploadData() As Byte
        Public Property UploadData() As String
            Get
                Return System.Text.ASCIIEncoding.ASCII.GetString(_UploadData)
            End Get
            Set(ByVal Value As String)
                ' Pads to exactly 2048 characters and then turns every space into a zero byte,
                ' including spaces inside the text. For example, "AB CD" is stored as A, B, 0, C,
                ' D followed by 2043 zero bytes. The getter decodes all 2048 bytes without
                ' stripping anything, so callers receive those null characters and must remove
                ' them themselves.
                _UploadData = Text.ASCIIEncoding.ASCII.GetBytes(Value.PadRight(2049).Remove(2048).Replace(" ", vbNullChar))
            End Set
        End Property
    End Structure

#End Region

End Module
