Imports System.Runtime.InteropServices
''' <summary>
''' Requests and replies the client sends and receives (Pack 2, fixed-width ASCII strings, space padded).
''' </summary>
Partial Public Module mdlStructures

    ''' <summary>A report request from the client and its report windows (segment, report number, filter query, procedure).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientDataNEW
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Segment As xCommonStruct.Custom.ExchSegment
        Public ReportNo As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=500)> Private _QryStr() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _ProcName() As Byte
        Public Expiry As Long
        Public DataWithZero As Integer
        Public oReportSettings As stReportSettings
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property QryStr() As String
            Get
                Return Byte2String(_QryStr)
            End Get
            Set(ByVal value As String)
                _QryStr = String2Byte(value, 500)
            End Set
        End Property
        Public Property ProcName() As String
            Get
                Return Byte2String(_ProcName)
            End Get
            Set(ByVal value As String)
                _ProcName = String2Byte(value, 100)
            End Set
        End Property
    End Structure

    ''' <summary>Amount scaling and decimals a report asks for (ClientDataNEW.oReportSettings).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stReportSettings
        Public AmountdivideFactor As Integer
        Public ShowDecimal As Boolean
    End Structure

    ''' <summary>Position and report request: client/branch/dealer, segment, expiry and filters.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientPosnRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _DealerID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _Segment() As Byte
        Public Seg As xCommonStruct.Custom.ExchSegment
        Public Expiry As Long
        Public DataWithZero As Integer
        Public Filter As Integer
        Public bSearchByDate As Boolean
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property DealerID() As String
            Get
                Return Byte2String(_DealerID)
            End Get
            Set(ByVal value As String)
                _DealerID = String2Byte(value, 20)
            End Set
        End Property
        Public Property Segment() As String
            Get
                Return Byte2String(_Segment)
            End Get
            Set(ByVal value As String)
                _Segment = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    ''' <summary>Login request: id, password hash, machine identity and connection.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientLoginRequestNEW
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _Password() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _HDSerialNumber() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _MACAddress() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LocalIP() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _PublicIP() As Byte
        Public ConnectionType As xCommonStruct.mdlCommon.eConnType
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _MachineID() As Byte
        Public LastLoginDt As Long
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property Password() As String
            Get
                Return Byte2String(_Password)
            End Get
            Set(ByVal value As String)
                _Password = String2Byte(value, 50)
            End Set
        End Property
        Public Property HDSerialNumber() As String
            Get
                Return Byte2String(_HDSerialNumber)
            End Get
            Set(ByVal value As String)
                _HDSerialNumber = String2Byte(value, 50)
            End Set
        End Property
        Public Property MACAddress() As String
            Get
                Return Byte2String(_MACAddress)
            End Get
            Set(ByVal value As String)
                _MACAddress = String2Byte(value, 50)
            End Set
        End Property
        Public Property LocalIP() As String
            Get
                Return Byte2String(_LocalIP)
            End Get
            Set(ByVal value As String)
                _LocalIP = String2Byte(value, 20)
            End Set
        End Property
        Public Property PublicIP() As String
            Get
                Return Byte2String(_PublicIP)
            End Get
            Set(ByVal value As String)
                _PublicIP = String2Byte(value, 20)
            End Set
        End Property
        Public Property MachineID() As String
            Get
                Return Byte2String(_MachineID)
            End Get
            Set(ByVal value As String)
                _MachineID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Login reply: outcome, machine binding, forced action, rights and the user's settings.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientLoginResponse
        Public Success As Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _Msg() As Byte
        Public isIDBound As Integer
        Public iAction2Perform As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientType() As Byte
        Public UserRight As Integer
        Public bisHO As Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchID() As Byte
        Public Seg4Viewing As Long
        Public LastLoginDt As Long
        Public Value As Double
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _AppName() As Byte
        Public AutoRefresh As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Product() As Byte
        Public DateTime As Long
        Public bCalcOptionPL As Boolean
        Public bArbitragePriviNexFile As Boolean
        Public Property Msg() As String
            Get
                Return Byte2String(_Msg)
            End Get
            Set(ByVal value As String)
                _Msg = String2Byte(value, 200)
            End Set
        End Property
        Public Property ClientType() As String
            Get
                Return Byte2String(_ClientType)
            End Get
            Set(ByVal value As String)
                _ClientType = String2Byte(value, 20)
            End Set
        End Property
        Public Property BranchID() As String
            Get
                Return Byte2String(_BranchID)
            End Get
            Set(ByVal value As String)
                _BranchID = String2Byte(value, 20)
            End Set
        End Property
        Public Property AppName() As String
            Get
                Return Byte2String(_AppName)
            End Get
            Set(ByVal value As String)
                _AppName = String2Byte(value, 50)
            End Set
        End Property
        Public Property Product() As String
            Get
                Return Byte2String(_Product)
            End Get
            Set(ByVal value As String)
                _Product = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>The client program's version, sent before the login.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientEXEVerNo
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _VerNo() As Byte
        Public Property VerNo() As String
            Get
                Return Byte2String(_VerNo)
            End Get
            Set(ByVal value As String)
                _VerNo = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Asks the server to bind this machine to the login.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure PLMRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Password change: old and new password hashes.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientPwdChgRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _OldPassword() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _NewPassword() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property OldPassword() As String
            Get
                Return Byte2String(_OldPassword)
            End Get
            Set(ByVal value As String)
                _OldPassword = String2Byte(value, 50)
            End Set
        End Property
        Public Property NewPassword() As String
            Get
                Return Byte2String(_NewPassword)
            End Get
            Set(ByVal value As String)
                _NewPassword = String2Byte(value, 50)
            End Set
        End Property
    End Structure

    ''' <summary>Password change reply.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientPwdChgResponse
        Public Success As Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _Msg() As Byte
        Public Property Msg() As String
            Get
                Return Byte2String(_Msg)
            End Get
            Set(ByVal value As String)
                _Msg = String2Byte(value, 200)
            End Set
        End Property
    End Structure

    ''' <summary>The user's details sent after the login.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stUserDetails
        Public canCreateMaalFodo As Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _EmailID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ContactNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _WebURL() As Byte
        Public AutoBCastReq As Integer
        Public iNoOfScansAllowedEQ As Integer
        Public iNoOfScansAllowedComm As Integer
        Public Property EmailID() As String
            Get
                Return Byte2String(_EmailID)
            End Get
            Set(ByVal value As String)
                _EmailID = String2Byte(value, 50)
            End Set
        End Property
        Public Property ContactNo() As String
            Get
                Return Byte2String(_ContactNo)
            End Get
            Set(ByVal value As String)
                _ContactNo = String2Byte(value, 20)
            End Set
        End Property
        Public Property WebURL() As String
            Get
                Return Byte2String(_WebURL)
            End Get
            Set(ByVal value As String)
                _WebURL = String2Byte(value, 100)
            End Set
        End Property
    End Structure

    ''' <summary>An error reply for a request (code, text, report number, segment, whether to ask again).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ErrorMessage
        Public MsgCd As xCommonStruct.mdlStructures1.MessageCodes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _ErrorMessage() As Byte
        Public ReportNo As Integer
        Public iReqReport As Integer
        Public seg As Integer
        Public Property ErrorMessage() As String
            Get
                Return Byte2String(_ErrorMessage)
            End Get
            Set(ByVal value As String)
                _ErrorMessage = String2Byte(value, 200)
            End Set
        End Property
    End Structure

    ''' <summary>An error reply: code and text.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure GeneralError
        Public MsgCd As xCommonStruct.mdlStructures1.MessageCodes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _Msg() As Byte
        Public Property Msg() As String
            Get
                Return Byte2String(_Msg)
            End Get
            Set(ByVal value As String)
                _Msg = String2Byte(value, 200)
            End Set
        End Property
    End Structure

    ''' <summary>Client master record (add/edit/select).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientMasterRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public AMDFlag As eAMDFlag
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _ClientName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _RegionCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _FamilyCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _CurrCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _CLPosnCat() As Byte
        Public Seg As xCommonStruct.Custom.ExchSegment
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ExchName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _TradingCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _CPCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _ClientType() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Add1() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Add2() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Add3() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Add4() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _PhnNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _MobNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _EmailId() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LimitType() As Byte
        Public Status As eClientStatus
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property ClientName() As String
            Get
                Return Byte2String(_ClientName)
            End Get
            Set(ByVal value As String)
                _ClientName = String2Byte(value, 100)
            End Set
        End Property
        Public Property RegionCode() As String
            Get
                Return Byte2String(_RegionCode)
            End Get
            Set(ByVal value As String)
                _RegionCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property FamilyCode() As String
            Get
                Return Byte2String(_FamilyCode)
            End Get
            Set(ByVal value As String)
                _FamilyCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property CurrCode() As String
            Get
                Return Byte2String(_CurrCode)
            End Get
            Set(ByVal value As String)
                _CurrCode = String2Byte(value, 10)
            End Set
        End Property
        Public Property CLPosnCat() As String
            Get
                Return Byte2String(_CLPosnCat)
            End Get
            Set(ByVal value As String)
                _CLPosnCat = String2Byte(value, 20)
            End Set
        End Property
        Public Property ExchName() As String
            Get
                Return Byte2String(_ExchName)
            End Get
            Set(ByVal value As String)
                _ExchName = String2Byte(value, 20)
            End Set
        End Property
        Public Property TradingCode() As String
            Get
                Return Byte2String(_TradingCode)
            End Get
            Set(ByVal value As String)
                _TradingCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property CPCode() As String
            Get
                Return Byte2String(_CPCode)
            End Get
            Set(ByVal value As String)
                _CPCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property ClientType() As String
            Get
                Return Byte2String(_ClientType)
            End Get
            Set(ByVal value As String)
                _ClientType = String2Byte(value, 10)
            End Set
        End Property
        Public Property Add1() As String
            Get
                Return Byte2String(_Add1)
            End Get
            Set(ByVal value As String)
                _Add1 = String2Byte(value, 100)
            End Set
        End Property
        Public Property Add2() As String
            Get
                Return Byte2String(_Add2)
            End Get
            Set(ByVal value As String)
                _Add2 = String2Byte(value, 100)
            End Set
        End Property
        Public Property Add3() As String
            Get
                Return Byte2String(_Add3)
            End Get
            Set(ByVal value As String)
                _Add3 = String2Byte(value, 100)
            End Set
        End Property
        Public Property Add4() As String
            Get
                Return Byte2String(_Add4)
            End Get
            Set(ByVal value As String)
                _Add4 = String2Byte(value, 100)
            End Set
        End Property
        Public Property PhnNo() As String
            Get
                Return Byte2String(_PhnNo)
            End Get
            Set(ByVal value As String)
                _PhnNo = String2Byte(value, 20)
            End Set
        End Property
        Public Property MobNo() As String
            Get
                Return Byte2String(_MobNo)
            End Get
            Set(ByVal value As String)
                _MobNo = String2Byte(value, 20)
            End Set
        End Property
        Public Property EmailId() As String
            Get
                Return Byte2String(_EmailId)
            End Get
            Set(ByVal value As String)
                _EmailId = String2Byte(value, 50)
            End Set
        End Property
        Public Property LimitType() As String
            Get
                Return Byte2String(_LimitType)
            End Get
            Set(ByVal value As String)
                _LimitType = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Exchange member, holiday and tender master record.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure MasterRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public AMDFlag As eAMDFlag
        Public PopulateDatafor As eMasterData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Code() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Name() As Byte
        Public Seg As xCommonStruct.Custom.ExchSegment
        Public Status As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Desc() As Byte
        Public iDate As Integer
        Public TenderType As eTenderType
        Public MgnRatePerc As Single
        Public NoOfDays As Integer
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
        Public Property Code() As String
            Get
                Return Byte2String(_Code)
            End Get
            Set(ByVal value As String)
                _Code = String2Byte(value, 20)
            End Set
        End Property
        Public Property Name() As String
            Get
                Return Byte2String(_Name)
            End Get
            Set(ByVal value As String)
                _Name = String2Byte(value, 100)
            End Set
        End Property
        Public Property Desc() As String
            Get
                Return Byte2String(_Desc)
            End Get
            Set(ByVal value As String)
                _Desc = String2Byte(value, 100)
            End Set
        End Property
    End Structure

    ''' <summary>The last uploaded file (SPAN file) and its date.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stUploadFileDetails
        Public Expiry As Integer
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _FileName() As Byte
        Public Property FileName() As String
            Get
                Return Byte2String(_FileName)
            End Get
            Set(ByVal value As String)
                _FileName = String2Byte(value, 100)
            End Set
        End Property
    End Structure

    ''' <summary>Asks whether the login's zone remarks are valid.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ZoneRemarksValidateRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Logout of a login.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure LogoutRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Trades request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure TradesRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Report request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ReportReq
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginId() As Byte
        Public Property LoginId() As String
            Get
                Return Byte2String(_LoginId)
            End Get
            Set(ByVal value As String)
                _LoginId = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Scrip request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ScripRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>A-Z category request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AZCatRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Stock update.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stStockUpdate
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Dealer ids request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stDealerIDRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Option greeks request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGreekRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Alert settings.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AlertSettings
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>E-mail settings.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure EmailSettings
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Alert details.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AlertDetails
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>All-positions filter.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure Allposnfilter
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Loginid() As Byte
        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Branch-wise net margin request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure NetMarginBrWiseRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Summary report request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure SummaryReportRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Arbitrage data request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ArbitrageDataRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>VaR margin request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure VarMargin
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Position request.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure JmPosnRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Trade updation.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure TradeUpdationRes
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Advanced client settings: margin/RMS switches (kept as Int16 0/1, read and set as Boolean),
    ''' rates and alert levels, margin modes.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AdvClientMasterRequest
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ExchName() As Byte
        Public _ExcludeFromBrokerMargin As Int16
        Public _CrossMargin As Int16
        Public _MTMinFundDeploy As Int16
        Public _RMSCheckedREquired As Int16
        Public _SPAN As Int16
        Public _Exposure As Int16
        Public _MTM As Int16
        Public _PositionLimit As Int16
        Public _SPAN_SPAN As Int16
        Public _SPAN_MTM As Int16
        Public _SPAN_Exposure As Int16
        Public _MTM_MTM As Int16
        Public _MTM_MTMPremium As Int16
        Public _Suspended As Int16
        Public InterestRate As Single
        Public MarginAlert As Single
        Public MTMAlert As Single
        Public PositionLimitAlert As Single
        Public AddtionalMargin As Single
        Public MinimumAddtionalMargin As Single
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ConsiderinMarginUtilisation() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _MarginMode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _AdditionalMarginMode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property ExchName() As String
            Get
                Return Byte2String(_ExchName)
            End Get
            Set(ByVal value As String)
                _ExchName = String2Byte(value, 20)
            End Set
        End Property
        Public Property ConsiderinMarginUtilisation() As String
            Get
                Return Byte2String(_ConsiderinMarginUtilisation)
            End Get
            Set(ByVal value As String)
                _ConsiderinMarginUtilisation = String2Byte(value, 20)
            End Set
        End Property
        Public Property MarginMode() As String
            Get
                Return Byte2String(_MarginMode)
            End Get
            Set(ByVal value As String)
                _MarginMode = String2Byte(value, 20)
            End Set
        End Property
        Public Property AdditionalMarginMode() As String
            Get
                Return Byte2String(_AdditionalMarginMode)
            End Get
            Set(ByVal value As String)
                _AdditionalMarginMode = String2Byte(value, 20)
            End Set
        End Property
        Public Property ExcludeFromBrokerMargin() As Boolean
            Get
                Return _ExcludeFromBrokerMargin <> 0
            End Get
            Set(ByVal value As Boolean)
                _ExcludeFromBrokerMargin = If(value, 1S, 0S)
            End Set
        End Property
        Public Property CrossMargin() As Boolean
            Get
                Return _CrossMargin <> 0
            End Get
            Set(ByVal value As Boolean)
                _CrossMargin = If(value, 1S, 0S)
            End Set
        End Property
        Public Property MTMinFundDeploy() As Boolean
            Get
                Return _MTMinFundDeploy <> 0
            End Get
            Set(ByVal value As Boolean)
                _MTMinFundDeploy = If(value, 1S, 0S)
            End Set
        End Property
        Public Property RMSCheckedREquired() As Boolean
            Get
                Return _RMSCheckedREquired <> 0
            End Get
            Set(ByVal value As Boolean)
                _RMSCheckedREquired = If(value, 1S, 0S)
            End Set
        End Property
        Public Property SPAN() As Boolean
            Get
                Return _SPAN <> 0
            End Get
            Set(ByVal value As Boolean)
                _SPAN = If(value, 1S, 0S)
            End Set
        End Property
        Public Property Exposure() As Boolean
            Get
                Return _Exposure <> 0
            End Get
            Set(ByVal value As Boolean)
                _Exposure = If(value, 1S, 0S)
            End Set
        End Property
        Public Property MTM() As Boolean
            Get
                Return _MTM <> 0
            End Get
            Set(ByVal value As Boolean)
                _MTM = If(value, 1S, 0S)
            End Set
        End Property
        Public Property PositionLimit() As Boolean
            Get
                Return _PositionLimit <> 0
            End Get
            Set(ByVal value As Boolean)
                _PositionLimit = If(value, 1S, 0S)
            End Set
        End Property
        Public Property SPAN_SPAN() As Boolean
            Get
                Return _SPAN_SPAN <> 0
            End Get
            Set(ByVal value As Boolean)
                _SPAN_SPAN = If(value, 1S, 0S)
            End Set
        End Property
        Public Property SPAN_MTM() As Boolean
            Get
                Return _SPAN_MTM <> 0
            End Get
            Set(ByVal value As Boolean)
                _SPAN_MTM = If(value, 1S, 0S)
            End Set
        End Property
        Public Property SPAN_Exposure() As Boolean
            Get
                Return _SPAN_Exposure <> 0
            End Get
            Set(ByVal value As Boolean)
                _SPAN_Exposure = If(value, 1S, 0S)
            End Set
        End Property
        Public Property MTM_MTM() As Boolean
            Get
                Return _MTM_MTM <> 0
            End Get
            Set(ByVal value As Boolean)
                _MTM_MTM = If(value, 1S, 0S)
            End Set
        End Property
        Public Property MTM_MTMPremium() As Boolean
            Get
                Return _MTM_MTMPremium <> 0
            End Get
            Set(ByVal value As Boolean)
                _MTM_MTMPremium = If(value, 1S, 0S)
            End Set
        End Property
        Public Property Suspended() As Boolean
            Get
                Return _Suspended <> 0
            End Get
            Set(ByVal value As Boolean)
                _Suspended = If(value, 1S, 0S)
            End Set
        End Property
    End Structure

    ''' <summary>One trade pushed to the real-time window.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure SingleTradeResponse
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>One client's margin shortfall row.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure MarginShortFall_Data
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure


    ''' <summary>One row of the all-segment M2M report.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure AllSegmentM2MReport_Data
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>One row of the client/scrip portfolio report.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stGlobeClWiseScripWisePortfolioData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>One row of the client/scrip VaR margin report.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientWiseScripWiseVarMgn
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>One row of the RMS snapshot.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stRMSSnapShot
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure


    ''' <summary>One row of the M2M summary (M2MSummaryRes.M2MCFSummary).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stM2MCFSummaryData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _clientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Private _Clientname() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _BranchName() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _FamilyCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Partner() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Region() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=50)> Private _Scripname() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _SymbolSeries() As Byte
        Public Expiry As Integer
        Public BOD As Double
        Public LastRate As Double
        Public NetHold As Double
        Public FNOPosn As Double
        Public LedBal As Double
        Public TDayBal As Double
        Public TotalFunds As Double
        Public CollateralPhy As Double
        Public FDBG As Double
        Public InitSMgn As Double
        Public InitEMgn As Double
        Public SPANHigh As Double
        Public SPANLow As Double
        Public NETM2M As Double
        Public Current As Double
        Public Utilperc As Double
        Public Risk As Double
        Public Hedge As Double
        Public UnHedge As Double
        Public Property clientCode() As String
            Get
                Return Byte2String(_clientCode)
            End Get
            Set(ByVal value As String)
                _clientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property Clientname() As String
            Get
                Return Byte2String(_Clientname)
            End Get
            Set(ByVal value As String)
                _Clientname = String2Byte(value, 100)
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property BranchName() As String
            Get
                Return Byte2String(_BranchName)
            End Get
            Set(ByVal value As String)
                _BranchName = String2Byte(value, 50)
            End Set
        End Property
        Public Property FamilyCode() As String
            Get
                Return Byte2String(_FamilyCode)
            End Get
            Set(ByVal value As String)
                _FamilyCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property Partner() As String
            Get
                Return Byte2String(_Partner)
            End Get
            Set(ByVal value As String)
                _Partner = String2Byte(value, 20)
            End Set
        End Property
        Public Property Region() As String
            Get
                Return Byte2String(_Region)
            End Get
            Set(ByVal value As String)
                _Region = String2Byte(value, 20)
            End Set
        End Property
        Public Property Scripname() As String
            Get
                Return Byte2String(_Scripname)
            End Get
            Set(ByVal value As String)
                _Scripname = String2Byte(value, 50)
            End Set
        End Property
        Public Property SymbolSeries() As String
            Get
                Return Byte2String(_SymbolSeries)
            End Get
            Set(ByVal value As String)
                _SymbolSeries = String2Byte(value, 30)
            End Set
        End Property
    End Structure

    ''' <summary>One position row of stClientPositionResponse.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientPosnRespRecord
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _CCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _NSEScripCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Category() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Private _SymbolSeries() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Private _OptType() As Byte
        Public Expiry As Integer
        Public StrikePrice As Double
        Public TokenNo As Integer
        Public BOD As Long
        Public Rate As Double
        Public BuyQty As Long
        Public BuyAvgRate As Double
        Public SellQty As Long
        Public SellAvgRate As Double
        Public LastRate As Double
        Public M2M As Double
        Public SPANMgn As Double
        Public ExpMgn As Double
        Public AdditionExpMgn As Double
        Public Property CCode() As String
            Get
                Return Byte2String(_CCode)
            End Get
            Set(ByVal value As String)
                _CCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property NSEScripCode() As String
            Get
                Return Byte2String(_NSEScripCode)
            End Get
            Set(ByVal value As String)
                _NSEScripCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property Category() As String
            Get
                Return Byte2String(_Category)
            End Get
            Set(ByVal value As String)
                _Category = String2Byte(value, 20)
            End Set
        End Property
        Public Property SymbolSeries() As String
            Get
                Return Byte2String(_SymbolSeries)
            End Get
            Set(ByVal value As String)
                _SymbolSeries = String2Byte(value, 30)
            End Set
        End Property
        Public Property OptType() As String
            Get
                Return Byte2String(_OptType)
            End Get
            Set(ByVal value As String)
                _OptType = String2Byte(value, 10)
            End Set
        End Property
    End Structure

    ''' <summary>One client/scrip row of the long-short report (LongShortResponse.LSData).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stLongShortData
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ClientCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _ScripCodeNSE() As Byte
        Public LongFutures As Long
        Public ShortFutures As Long
        Public LongCall As Long
        Public ShortCall As Long
        Public LongPut As Long
        Public ShortPut As Long
        Public Net As Long
        Public LongFuturesAmt As Double
        Public ShortFuturesAmt As Double
        Public LongCallAmt As Double
        Public ShortCallAmt As Double
        Public LongPutAmt As Double
        Public ShortPutAmt As Double
        Public NetAmt As Double
        Public NoofClients As Integer
        Public Property ClientCode() As String
            Get
                Return Byte2String(_ClientCode)
            End Get
            Set(ByVal value As String)
                _ClientCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property ScripCodeNSE() As String
            Get
                Return Byte2String(_ScripCodeNSE)
            End Get
            Set(ByVal value As String)
                _ScripCodeNSE = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>A message from the server to the user (shutdown notice).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stMessageAll
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=200)> Private _Msg() As Byte
        Public Property Msg() As String
            Get
                Return Byte2String(_Msg)
            End Get
            Set(ByVal value As String)
                _Msg = String2Byte(value, 200)
            End Set
        End Property
    End Structure

    ''' <summary>A report request by procedure: login, branch/report number and filter query.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure PMLASTR
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _LoginID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=500)> Private _QryStr() As Byte
        Public Property LoginID() As String
            Get
                Return Byte2String(_LoginID)
            End Get
            Set(ByVal value As String)
                _LoginID = String2Byte(value, 20)
            End Set
        End Property
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 20)
            End Set
        End Property
        Public Property QryStr() As String
            Get
                Return Byte2String(_QryStr)
            End Get
            Set(ByVal value As String)
                _QryStr = String2Byte(value, 500)
            End Set
        End Property
    End Structure

    ''' <summary>A request carrying only the login (day-end margin).</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure ClientReq
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _Loginid() As Byte
        Public Property Loginid() As String
            Get
                Return Byte2String(_Loginid)
            End Get
            Set(ByVal value As String)
                _Loginid = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>M2M summary reply: 100 rows a packet, then the count of packets still to come.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure M2MSummaryRes
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public M2MCFSummary() As stM2MCFSummaryData
        Public PktCount As Integer
    End Structure

    ''' <summary>Client position reply for a branch: 100 rows a packet, then the packet count.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure stClientPositionResponse
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=20)> Private _BranchCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public stClientPosnRespData() As stClientPosnRespRecord
        Public Pktcount As Integer
        Public Property BranchCode() As String
            Get
                Return Byte2String(_BranchCode)
            End Get
            Set(ByVal value As String)
                _BranchCode = String2Byte(value, 20)
            End Set
        End Property
    End Structure

    ''' <summary>Long-short reply: 100 rows a packet, then the packet count.</summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> Public Structure LongShortResponse
        Public Const cNoOfRecs As Short = 100
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=cNoOfRecs)> Public LSData() As stLongShortData
        Public Pktcount As Integer
    End Structure

    ''' <summary>Add/modify/select action of a master request.</summary>
    Public Enum eAMDFlag
        Add
        Modify
        Edit
        A_Insert
        [Select]
        Update
        Browse
        BrowseAndFill
        Open
    End Enum

    ''' <summary>Which master the master screens browse or fill.</summary>
    Public Enum eMasterData
        Client
        ClientMaster
        TMMaster
        GroupMaster
        SauteMaster
        HolidayMaster
        ExchMember
        Holiday
        Tender
    End Enum

    Public Enum eClientStatus
        Active
        Inactive
    End Enum

    Public Enum eHolidayStatus
        Active
        Inactive
    End Enum

    ''' <summary>Layouts of the combined client position window; each asks for the MessageCodes member of its name.</summary>
    Public Enum eReportType
        ClienWiseReport
        ScripWise
        ScripWiseReportNFNO
        ScripWiseReportNCash
        FNOM2MSumVsDetails
        ClientwiseFNOQty
        MCXSXFnoM2MSummVSDet
        Commodity_CombinedScripsWiseQtyDtl1
        NseAsmGsmReport
        BseGroupWiseCashQty
        MarginCollateralSummaryReport
        ArbitrageReportISectorWise
        GroupWiseArbitrageReportIII
        FNOM2MBSEFnoSummaryV
        CrossTrades
        BrWiseLedBalHistory
        PhysicalDelivery
        PledgeReportI
        PledgeReportII
        CommCrossTrades
        CommSelfTrades
        MCXBrWiseLedBalHistory
        NCDEXBrWiseLedBalHistory
        CurrBrWiseLedBalHistory
        MCXCurrBrWiseLedBalHistory
        NSEBSESummary
        BrWiseFNOM2MSummary
        ScripAnalysis
        AllCommoditySummary
        MCXNCDEXSummary
        CommArbritageIII
        CommArbitrageReportI
        MCXCURRM2MSummary
        NSECURRSUMMARYNEW
        CombinedCashQty_MCXSXCOMM
        CombinedQtyNew_MCXSXComm
        ElmeVexCurrencySummary
        MCXSXFNOBRSUMM
        BranchWiseCashSummary
        BranchWiseFNOSummary
        ClientExchSummary
        BanscripProSummary
        CircuitObservation
        CircuitObservationII
        IlliquidScripsummary
        SelfTrades
        FnoSriptWiseMktPosn
        FnoSriptWiseDataMov
        CommBrWiseSummary
        SRECommodityMarginSummaryII
        DebitDetailsOfNB
        ArbitrageReport1
        ArbitrageReport3
        ArbitrageCurr3
        CurrArbitrageReportISELL
        CurrBrWiseSumm
        CurrCrossTradesNew_NSE
        NSEMCXSummary
        CurrSelfTradesNew_NSE
    End Enum

End Module
