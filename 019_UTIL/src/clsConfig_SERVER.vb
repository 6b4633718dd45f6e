' Exposes a server's settings, kept in a key/value .cfg file through the inherited ReadValue and
' WriteValue, as typed properties, and copies per-segment values between that file and the
' controls of a settings form. The constructors build the file path and open it once through
' clsPersistValues when no store is loaded yet. They mark the data as loaded only if the file
' reads, a database connection string can be built when one is asked for, and the plain PORT key
' is non-zero. Per-exchange-segment settings use keys of the form NAME_Segment, where Segment is
' the enum member's name. LoadParameters and SaveParameters walk a control tree through overloads
' for Form, GroupBox, Panel and Control that call each other, and getConnString builds the
' connection string from the DB_ keys or from a UDL file.
Imports ClassLibrary
Imports ClassLibrary.mdlCommon
Public Class clsConfig_SERVER
    Inherits clsConfig
    ''' <summary>
    ''' Key names in the .cfg file. Booleans use two encodings: "Y"/"N" for most keys and 1/0 for
    ''' UploadFile, AutoDownloadMsg, QuickLogin and AutoReconnect. A hand edit must use the encoding
    ''' of the property that reads the key.
    ''' </summary>
    Const CSHOWWEBAPI As String = "WEBAPI_SHOW"

    Const cWEBAPI_NAME As String = "WEBAPI_NAME"
    Const cWEBAPI_PORT As String = "WEBAPI_PORT"
    Const cWEBAPI_URL As String = "WEBAPI_URL"


    Const cSHOWSCHEDULER As String = "SHOWSCHEDULER"
    Const cSEG2DOWNLOAD As String = "SEG2DOWNLOAD"
    Const cFIRSTSCHEDULE As String = "FIRSTSCHEDULE"
    Const cSECONDSCHEDULE As String = "SECONDSCHEDULE"
    Const cSCHEDULERACTIVE As String = "SCHEDULERACTIVE"
    Const cUPLOADFILE As String = "UPLOADFILE"
    Const cAUTOSTARTSERVER As String = "AUTOSTARTSERVER"

    Const cIPADDR As String = "IPADDR"
    Const cUSERID As String = "USERID"
    Const cPASSWORD As String = "PASSWORD"
    Const cBROKERID As String = "BROKERID"
    Const CWRITEDBLOG As String = "WRITEDBLOG"

    Const cALLMSG As String = "ALLMSG"
    Const cAUTORECONNECT As String = "AUTORECONNECT"
    Const cQUICKLOGIN As String = "QUICKLOGIN"
    Const cAUTODOWNLOADMSG As String = "AUTODOWNLOADMSG"
    Const cDROP_COPY_L As String = "DROP_COPY_L"
    Const cDROP_COPY_S As String = "DROP_COPY_S"
    ''' <summary>
    ''' The stored key is "dtpMsgDld", not the constant's name. LastTradeTime appends "_" and the
    ''' segment name to it, which is the same key shape the DateTimePicker branch of SaveParameters
    ''' writes. A picker named dtpMsgDld and this property would therefore share one entry.
    ''' </summary>
    Const cLASTTRADETIME As String = "dtpMsgDld"


    Const cDROP_COPY_TRADEFILEFOLDER As String = "DROP_COPY_TRADEFILEFOLDER"
    Const cDROP_COPY_TRADEFILEFORMAT As String = "DROP_COPY_TRADEFILEFORMAT"

    Const cBCAST_FORWARDER_L As String = "BCAST_FORWARDER_L"
    Const cLASTRATE As String = "LASTRATE"
    Const cUSENEWRMS As String = "USENEWRMS"
    Const cAUTOFOSETTLEMENT As String = "AUTOFOSETTLEMENT"

    Const cAPPNAME As String = "APPNAME"
    Const cCLIENTNAME As String = "CLIENTNAME"
    Const cCLIENTTYPE As String = "CLIENTTYPE"
    Const cREMOVEHDR As String = "REMOVEHDR"
    Const cSERVERTYPE As String = "SERVERTYPE"
    Const cVERNOALLOWED As String = "VERNOALLOWED"

    Const cMSG As String = "MSG"
    Const cPORT As String = "PORT"

    Const cSENDRISKYCLIENTS As String = "SENDRISKYCLIENTS"
    Const cSENDALERTS2CLIENTS As String = "SENDALERTS2CLIENTS"
    Const cSENDRISKYCLIENTSCOMM As String = "SENDRISKYCLIENTSCOMM"
    Const cNOTIFIERISACTIVE As String = "NOTIFIERISACTIVE"
    Const cDPSTOCK As String = "DPSTOCK"

    Const cMCXECO As String = "MCXECO"

    Const cSMSFilePath As String = "SMSFilePath"

    Const cLICENCEDOWNLOADPATH As String = "LICENCEDOWNLOADPATH"
    Const cDB_PROCESSDBREQUEST As String = "DB_PROCESSDBREQUEST"
    Const cDB_SERVERNAME As String = "DB_SERVERNAME"
    Const cDB_USERNAME As String = "DB_USERNAME"
    Const cDB_PWD As String = "DB_PWD"
    Const cDB_NAME As String = "DB_NAME"
    Const cDB_OTHER As String = "DB_OTHER"
    Const cUSERNAME As String = "USERNAME"
    Const cPWD As String = "PWD"

    Const cDORLALIXDUALREPORT = "DORLALIXDUALREPORT"
    Const cACTIVECLIENTSTIMER = "ACTIVECLIENTSTIMER"

    Const cNEWSCRIPMASTER As String = "NEWSCRIPMASTER"

    ''' <summary>
    ''' Unlike the keys above, these are instance fields rather than constants, so each instance
    ''' holds its own copy of the key text. The CIMAllocationServiceAPI_ properties read and write
    ''' through them.
    ''' </summary>
    Dim cCIMALLOCATIONSERVICEAPI_MEMBERCODE As String = "CIMALLOCATIONSERVICEAPI_MemberCode"
    Dim cCIMALLOCATIONSERVICEAPI_CMCode As String = "CIMALLOCATIONSERVICEAPI_CMCode"
    Dim cCIMALLOCATIONSERVICEAPI_CPCode As String = "CIMALLOCATIONSERVICEAPI_CPCode"
    Dim cCIMALLOCATIONSERVICEAPI_TMCode As String = "CIMALLOCATIONSERVICEAPI_TMCode"
    Dim cCIMALLOCATIONSERVICEAPI_Exchanges As String = "CIMALLOCATIONSERVICEAPI_Exchanges"
    Dim cCIMALLOCATIONSERVICEAPI_RequestType As String = "CIMALLOCATIONSERVICEAPI_RequestType"
    Dim cCIMALLOCATIONSERVICEAPI_ActionTypes As String = "CIMALLOCATIONSERVICEAPI_ActionTypes"
    Dim cCIMALLOCATIONSERVICEAPI_URL As String = "CIMALLOCATIONSERVICEAPI_URL"

    ''' <summary>
    ''' DB_CONNSTR passes this name to getConnString, where it only picks the UDL file when
    ''' DB_SERVERNAME is empty. The constructors replace it only with a non-empty sUDLName, so it
    ''' stays non-empty.
    ''' </summary>
    Private m_sUDLName As String = "xHawkeye"

    Public ReadOnly Property ShowWebAPI() As Boolean
        Get
            ' Any value other than "Y", including a missing key, reads as False.
            Return (ReadValue(CSHOWWEBAPI) = "Y")
        End Get
    End Property
    Public Property WEBAPI_PORT() As Integer
        Get
            ' A stored 0, or any text that Conv2Int turns into 0, counts as not set and is
            ' replaced by 5055.
            Dim iPort As Integer = Conv2Int(ReadValue(cWEBAPI_PORT))
            If iPort = 0 Then iPort = 5055

            ' The getter writes the port back on every read, so the first read of an unset key
            ' stores the 5055 default in the file.
            WriteValue(cWEBAPI_PORT, iPort.ToString)

            Return iPort
        End Get
        Set(ByVal value As Integer)
            WriteValue(cWEBAPI_PORT, value.ToString)
        End Set
    End Property
    Public Property WEBAPI_URL() As String
        Get
            Return ReadValue(cWEBAPI_URL)
        End Get
        Set(ByVal value As String)
            WriteValue(cWEBAPI_URL, value.ToString)
        End Set
    End Property
    Public Property WEBAPI_NAME() As String
        Get
            Return ReadValue(cWEBAPI_NAME)
        End Get
        Set(ByVal value As String)
            WriteValue(cWEBAPI_NAME, value.ToString)
        End Set
    End Property


    Public ReadOnly Property AutoStartServer() As Boolean
        Get
            Return (ReadValue(cAUTOSTARTSERVER) = "Y")
        End Get
    End Property
    ''' <summary>
    ''' Stored as 1 or 0. Only a value that converts to 1 reads as True, so a "Y" typed into the
    ''' file does not enable it.
    ''' </summary>
    Public Property UploadFile() As Boolean
        Get
            Dim i As Integer = Conv2Int(ReadValue(cUPLOADFILE))
            Return IIf(i = 1, True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cUPLOADFILE, Conv2Str(IIf(value, 1, 0)))
        End Set
    End Property
    ''' <summary>
    ''' Stored as "Y"/"N". The setter's IIf yields an Object, which Conv2Str turns into that text.
    ''' </summary>
    Public Property ShowScheduler() As Boolean
        Get
            Dim sValue As String = ReadValue(cSHOWSCHEDULER)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cSHOWSCHEDULER, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    ''' <summary>
    ''' Kept as a 64-bit number through Conv2Int64, unlike the Integer settings in this class.
    ''' </summary>
    Public Property Seg2Download() As Long
        Get
            Return Conv2Int64(ReadValue(cSEG2DOWNLOAD))
        End Get
        Set(ByVal value As Long)
            WriteValue(cSEG2DOWNLOAD, value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' FirstSchedule and SecondSchedule store and return their text unchanged, with no parsing or
    ''' checking.
    ''' </summary>
    Public Property FirstSchedule() As String
        Get
            Return ReadValue(cFIRSTSCHEDULE)
        End Get
        Set(ByVal value As String)
            WriteValue(cFIRSTSCHEDULE, value.ToString)
        End Set
    End Property
    Public Property SecondSchedule() As String
        Get
            Return ReadValue(cSECONDSCHEDULE)
        End Get
        Set(ByVal value As String)
            WriteValue(cSECONDSCHEDULE, value.ToString)
        End Set
    End Property
    Public Property SchedulerActive() As Boolean
        Get
            Return IIf(ReadValue(cSCHEDULERACTIVE) = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cSCHEDULERACTIVE, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property

    ''' <summary>
    ''' This is the class's Default property, so indexing an instance by a segment, as cfg(segment),
    ''' returns the address stored under "IPADDR_" plus the segment's enum name. For a member named
    ''' X that key is IPADDR_X.
    ''' </summary>
    Default Public ReadOnly Property IPADDR(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As String
        Get
            Return ReadValue(cIPADDR & "_" & iExchSegment.ToString)
        End Get
    End Property
    Public ReadOnly Property PASSWORD(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As String
        Get
            ' PadRight(8) adds trailing spaces up to eight characters and leaves longer values
            ' whole. A stored "abc" comes back as "abc" followed by five spaces, so callers always
            ' get at least eight characters.
            Return ReadValue(cPASSWORD & "_" & iExchSegment.ToString).PadRight(8)
        End Get
    End Property
    ''' <summary>
    ''' Uses the same per-segment key shape as IPADDR, and the text is converted to an Integer with
    ''' Conv2Int.
    ''' </summary>
    Public ReadOnly Property USERID(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As Integer
        Get
            Return Conv2Int(ReadValue(cUSERID & "_" & iExchSegment.ToString))
        End Get
    End Property
    Public ReadOnly Property PORT(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As Integer
        Get
            Return Conv2Int(ReadValue(cPORT & "_" & iExchSegment.ToString))
        End Get
    End Property
    Public ReadOnly Property BrokerID(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As String
        Get
            Return ReadValue(cBROKERID & "_" & iExchSegment.ToString)
        End Get
    End Property

    ''' <summary>
    ''' Reads and writes per segment under "dtpMsgDld_" plus the segment name. The value is stored
    ''' exactly as given, without date parsing.
    ''' </summary>
    Public Property LastTradeTime(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment) As String
        Get
            Return ReadValue(cLASTTRADETIME & "_" & iExchSegment.ToString)
        End Get
        Set(ByVal value As String)
            WriteValue(cLASTTRADETIME & "_" & iExchSegment.ToString, value)
        End Set
    End Property
    ''' <summary>
    ''' Uses the 1/0 encoding like UploadFile; QuickLogin and AutoReconnect below follow the same
    ''' pattern.
    ''' </summary>
    Public Property AutoDownloadMsg() As Boolean
        Get
            Dim imsg As Integer = Conv2Int(ReadValue(cAUTODOWNLOADMSG))
            Return IIf(imsg = 1, True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cAUTODOWNLOADMSG, Conv2Str(IIf(value, 1, 0)))
        End Set
    End Property
    Public Property QuickLogin() As Boolean
        Get
            Dim iQuickLogin As Integer = Conv2Int(ReadValue(cQUICKLOGIN))
            Return IIf(iQuickLogin = 1, True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cQUICKLOGIN, Conv2Str(IIf(value, 1, 0)))
        End Set
    End Property
    Public Property AutoReconnect() As Boolean
        Get
            Dim iReconnect As Integer = Conv2Int(ReadValue(cAUTORECONNECT))
            Return IIf(iReconnect = 1, True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cAUTORECONNECT, Conv2Str(IIf(value, 1, 0)))
        End Set
    End Property
    ''' <summary>
    ''' Read-only here: this class offers no setter for the trade file format or folder.
    ''' </summary>
    Public ReadOnly Property DROP_COPY_TradeFileformat() As String
        Get
            Return ReadValue(cDROP_COPY_TRADEFILEFORMAT)
        End Get
    End Property
    Public ReadOnly Property DROP_COPY_TradeFolder() As String
        Get
            Return ReadValue(cDROP_COPY_TRADEFILEFOLDER)
        End Get
    End Property

    Public Property DROP_COPY_L() As String
        Get
            Return ReadValue(cDROP_COPY_L)
        End Get
        Set(ByVal value As String)
            WriteValue(cDROP_COPY_L, value.ToString)
        End Set
    End Property
    Public Property DROP_COPY_S() As String
        Get
            Return ReadValue(cDROP_COPY_S)
        End Get
        Set(ByVal value As String)
            WriteValue(cDROP_COPY_S, value.ToString)
        End Set
    End Property
    Public Property BCAST_FORWARDER_L() As String
        Get
            Return ReadValue(cBCAST_FORWARDER_L)
        End Get
        Set(ByVal value As String)
            WriteValue(cBCAST_FORWARDER_L, value.ToString)
        End Set
    End Property
    Public Property LastRate() As String
        Get
            Return ReadValue(cLASTRATE)
        End Get
        Set(ByVal value As String)
            WriteValue(cLASTRATE, value.ToString)
        End Set
    End Property
    Public Property USENEWRMS() As Boolean
        Get
            Dim sValue As String = ReadValue(cUSENEWRMS)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cUSENEWRMS, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    Public Property AutoFOSettlement() As Boolean
        Get
            Dim sValue As String = ReadValue(cAUTOFOSETTLEMENT)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cAUTOFOSETTLEMENT, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    'LICENCE
    Public Property APPName() As String
        Get
            Return ReadValue(cAPPNAME)
        End Get
        Set(ByVal value As String)
            WriteValue(cAPPNAME, value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' Read-only, unlike ClientType below; this class gives no way to write it.
    ''' </summary>
    Public ReadOnly Property ClientName() As String
        Get
            Return ReadValue(cCLIENTNAME)
        End Get
    End Property
    Public Property ClientType() As String
        Get
            Return ReadValue(cCLIENTTYPE)
        End Get
        Set(ByVal value As String)
            WriteValue(cCLIENTTYPE, value.ToString)
        End Set
    End Property
    Public Property RemoveHDR() As Boolean
        Get
            Dim sValue As String = ReadValue(cREMOVEHDR)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cREMOVEHDR, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    Public Property ServerType() As String
        Get
            Return ReadValue(cSERVERTYPE)
        End Get
        Set(ByVal value As String)
            WriteValue(cSERVERTYPE, value.ToString)
        End Set
    End Property
    Public Property VerNoAllowed() As String
        Get
            Return ReadValue(cVERNOALLOWED)
        End Get
        Set(ByVal value As String)
            WriteValue(cVERNOALLOWED, value.ToString)
        End Set
    End Property
    Public Property MSG() As String
        Get
            Return ReadValue(cMSG)
        End Get
        Set(ByVal value As String)
            WriteValue(cMSG, value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' This overload takes no segment and reads the plain "PORT" key. The constructors require that
    ''' key to be non-zero before they treat the data as loaded. The segment overload above reads
    ''' "PORT_" plus the segment name instead.
    ''' </summary>
    Public Property PORT() As Integer
        Get
            Return Conv2Int(ReadValue(cPORT))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cPORT, value)
        End Set
    End Property
    Public Property SendRiskyClients() As Boolean
        Get
            Dim sValue As String = ReadValue(cSENDRISKYCLIENTS)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cSENDRISKYCLIENTS, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    Public Property SendAlerts2Clients() As Boolean
        Get
            Dim sValue As String = ReadValue(cSENDALERTS2CLIENTS)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cSENDALERTS2CLIENTS, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    Public Property SendRiskyClientsCOMM() As Boolean
        Get
            Dim sValue As String = ReadValue(cSENDRISKYCLIENTSCOMM)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cSENDRISKYCLIENTSCOMM, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property

    ''' <summary>
    ''' Uses the same "Y" test as the other flags, written without IIf. Setting False stores "N",
    ''' which reads back as False, just like a missing key.
    ''' </summary>
    Public Property NotifierisActive() As Boolean
        Get
            Return (ReadValue(cNOTIFIERISACTIVE) = "Y")
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cNOTIFIERISACTIVE, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property

    Public Property DPStock() As Integer
        Get
            Return Conv2Int(ReadValue(cDPSTOCK))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cDPSTOCK, value.ToString)
        End Set
    End Property
    Public Property MCXECO() As Boolean
        Get
            Dim sValue As String = ReadValue(cMCXECO)
            Return IIf(sValue = "Y", True, False)
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cMCXECO, Conv2Str(IIf(value, "Y", "N")))
        End Set
    End Property
    Public Property SMSFilePath() As String
        Get
            Return ReadValue(cSMSFilePath)
        End Get
        Set(ByVal value As String)
            WriteValue(cSMSFilePath, value.ToString)
        End Set
    End Property
    Public ReadOnly Property WriteDBLog() As Boolean
        Get
            Return (ReadValue(CWRITEDBLOG) = "Y")
        End Get
    End Property
    Public ReadOnly Property DB_PROCESSDBREQUEST() As Boolean
        Get
            ' ReadValue runs twice. An empty value sends the string "true" to Conv2Bool, so a
            ' missing key goes through as "true". Otherwise the comparison with "Y" yields a
            ' Boolean whose text is converted back: "N" gives "False" and "Y" gives "True".
            Return Conv2Bool(IIf(ReadValue(cDB_PROCESSDBREQUEST) = "", "true", ReadValue(cDB_PROCESSDBREQUEST) = "Y").ToString)
        End Get
    End Property


    ''' <summary>
    ''' Rebuilds the string on every read, from the DB_ keys or from the UDL file named by
    ''' m_sUDLName. The constructors read it once only to check that a non-empty string can be
    ''' produced.
    ''' </summary>
    Public ReadOnly Property DB_CONNSTR() As String
        Get
            Return getConnString(m_sUDLName)
        End Get
    End Property
    ''' <summary>
    ''' These private getters feed only getConnString. ShowStatus reads the DB_SERVERNAME and
    ''' DB_NAME keys directly with ReadValue instead.
    ''' </summary>
    Private ReadOnly Property DB_NAME() As String
        Get
            Return ReadValue(cDB_NAME)
        End Get
    End Property
    Private ReadOnly Property DB_SERVERNAME() As String
        Get
            Return ReadValue(cDB_SERVERNAME)
        End Get
    End Property
    Private ReadOnly Property DB_USERNAME() As String
        Get
            Return ReadValue(cDB_USERNAME)
        End Get
    End Property
    Private ReadOnly Property DB_PWD() As String
        Get
            Return ReadValue(cDB_PWD)
        End Get
    End Property
    Private ReadOnly Property DB_OTHER() As String
        Get
            Return ReadValue(cDB_OTHER)
        End Get
    End Property

    'Licence Param
    Public Property LicenceDownloadPath() As String
        Get
            Return ReadValue(cLICENCEDOWNLOADPATH)
        End Get
        Set(ByVal value As String)
            WriteValue(cLICENCEDOWNLOADPATH, value.ToString)
        End Set
    End Property
    Public Property USERNAME() As String
        Get
            Return ReadValue(cUSERNAME)
        End Get
        Set(ByVal value As String)
            WriteValue(cUSERNAME, value)
        End Set
    End Property
    Public Property PWD() As String
        Get
            Return ReadValue(cPWD)
        End Get
        Set(ByVal value As String)
            WriteValue(cPWD, value)
        End Set
    End Property
    ''' <summary>
    ''' "Y" means True; anything else, including a missing key, is False.
    ''' </summary>
    Public ReadOnly Property NEWSCRIPMASTER() As Boolean
        Get
            Return ReadValue(cNEWSCRIPMASTER) = "Y"
        End Get
    End Property
    Public Property dorlalixdualreport() As Integer
        Get
            Return Conv2Int(ReadValue(cDORLALIXDUALREPORT))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cDORLALIXDUALREPORT, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' pTime1 is a fallback used only when the stored value converts to 0. The getter always writes
    ''' its result back, so after the first read the key holds a non-zero value.
    ''' </summary>
    Public Property activeclientstimer(ByVal pTime1 As String) As Integer
        Get
            Dim iTime1 As Integer = Conv2Int(ReadValue(cACTIVECLIENTSTIMER))
            ' Values are tried in this order: stored value, then pTime1, then 60000. A stored
            ' empty value with pTime1 "30000" gives 30000, and with pTime1 blank it gives 60000.
            If iTime1 = 0 Then
                If pTime1.Trim = "" Then
                    iTime1 = 60000
                Else
                    iTime1 = Conv2Int(pTime1)
                End If
            End If
            ' This second check catches a pTime1 that itself converts to 0, such as "0". That
            ' value would otherwise be stored and returned; instead it also becomes 60000.
            Dim iTimepickertime = 0
            If iTime1 <> 0 Then
                iTimepickertime = iTime1
            Else
                iTimepickertime = 60000
            End If
            ' Unlike the setter, this passes the Integer itself rather than its ToString text.
            WriteValue(cACTIVECLIENTSTIMER, iTimepickertime)

            Return iTimepickertime
        End Get
        Set(ByVal value As Integer)
            WriteValue(cACTIVECLIENTSTIMER, value.ToString)
        End Set
    End Property

    ''' <summary>
    ''' Plain pass-through properties for the CIMAllocationServiceAPI_ keys; values are stored and
    ''' returned unchanged.
    ''' </summary>
    Public Property CIMAllocationServiceAPI_MemberCode() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_MEMBERCODE)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_MEMBERCODE, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_CMCode() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_CMCode)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_CMCode, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_CPCode() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_CPCode)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_CPCode, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_TMCode() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_TMCode)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_TMCode, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_Exchanges() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_Exchanges)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_Exchanges, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_RequestType() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_RequestType)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_RequestType, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_ActionTypes() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_ActionTypes)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_ActionTypes, value)
        End Set
    End Property
    Public Property CIMAllocationServiceAPI_URL() As String
        Get
            Return ReadValue(cCIMALLOCATIONSERVICEAPI_URL)
        End Get
        Set(ByVal value As String)
            WriteValue(cCIMALLOCATIONSERVICEAPI_URL, value)
        End Set
    End Property
    ''' <summary>
    ''' Builds the path from the inherited m_sPath as m_sPath\Config\&lt;sCfgName&gt;.cfg. An empty
    ''' sCfgName keeps whatever m_sServerCfgFilePath already holds.
    ''' </summary>
    Public Sub New(ByVal sCfgName As String, Optional ByVal sUDLName As String = "")
        Try
            If Not sCfgName = "" Then
                m_sServerCfgFilePath = m_sPath & "\Config\" & sCfgName & ".cfg"
            End If

            ' The file is opened only while m_oUserINFO is Nothing. If a store is already present,
            ' none of the checks below run and m_isDataLoaded keeps its current value; the same
            ' holds when the file does not exist.
            If IsNothing(m_oUserINFO) Then
                If IO.File.Exists(m_sServerCfgFilePath) Then
                    m_oUserINFO = New ClassLibrary.clsPersistValues(m_sServerCfgFilePath)
                    ' Three checks run in order, each only if the previous one passed: the store
                    ' loaded, a connection string can be built, and the plain PORT key is
                    ' non-zero.
                    m_isDataLoaded = m_oUserINFO.isDataLoaded
                    If m_isDataLoaded Then
                        ' The connection string is checked only when database requests are enabled
                        ' and a UDL name is given. With an empty sUDLName the default m_sUDLName
                        ' stays and no connection check is made.
                        If DB_PROCESSDBREQUEST Then
                            If sUDLName <> "" Then
                                ' m_sUDLName must be set before DB_CONNSTR is read, because that
                                ' getter passes it to getConnString.
                                m_sUDLName = sUDLName
                                Dim str = DB_CONNSTR
                                ' An empty connection string marks the load as failed.
                                m_isDataLoaded = (str <> "")
                            End If
                        End If
                        If m_isDataLoaded Then
                            ' A missing or zero PORT key fails the load even when the file and the
                            ' connection string were fine.
                            m_isDataLoaded = (PORT <> 0)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' If an exception is thrown, for example while opening the file, it is logged and the
            ' object is still created. m_isDataLoaded keeps whatever was last assigned.
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Works like the first constructor with two differences. It stores sPath into m_sPath first,
    ''' so getConnString's UDL lookup also uses sPath. It checks the connection string whenever
    ''' sUDLName is non-empty, without consulting DB_PROCESSDBREQUEST.
    ''' </summary>
    Public Sub New(ByVal sCfgName As String, ByVal sUDLName As String, ByVal sPath As String)
        Try
            m_sPath = sPath
            If Not sCfgName = "" Then
                m_sServerCfgFilePath = sPath & "\Config\" & sCfgName & ".cfg"
            End If
            If IsNothing(m_oUserINFO) Then
                If IO.File.Exists(m_sServerCfgFilePath) Then
                    m_oUserINFO = New ClassLibrary.clsPersistValues(m_sServerCfgFilePath)
                    m_isDataLoaded = m_oUserINFO.isDataLoaded
                    If m_isDataLoaded Then
                        If sUDLName <> "" Then
                            m_sUDLName = sUDLName
                            Dim str = DB_CONNSTR
                            m_isDataLoaded = (str <> "")
                        End If
                        If m_isDataLoaded Then
                            m_isDataLoaded = (PORT <> 0)
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Takes a Form and hands each nested control to the LoadParameters overloads. Because FormCtl
    ''' is typed Control, both the GroupBox branch and the fallback branch resolve to the private
    ''' Control overload. Panels have no branch of their own here and go to the fallback, which
    ''' still walks their children.
    ''' </summary>
    Public Sub LoadParameters1(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByRef ParentForm As Form)

        Try
            For Each FormCtl As Control In ParentForm.Controls
                If TypeOf FormCtl Is GroupBox Then
                    LoadParameters(iExchSegment, FormCtl)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        ' xtb.xtb boxes are keyed by their FieldName, not their control Name, and
                        ' only boxes with SaveData set are filled.
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    ' Check boxes and date pickers are keyed by control Name plus "_" and the
                    ' segment name. The stored text, "True" or "False" as SaveParameters writes
                    ' it, goes through Conv2Bool.
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Control counterpart of the method above with the same body. It walks ParentCtl's children
    ''' and passes nested containers to LoadParameters the same way.
    ''' </summary>
    Private Sub LoadParameters1(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByRef ParentCtl As Control)

        Try
            For Each FormCtl As Control In ParentCtl.Controls
                If TypeOf FormCtl Is GroupBox Then
                    LoadParameters(iExchSegment, FormCtl)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Form-level entry for loading values into the controls. GroupBox and Panel children are cast
    ''' first so their matching public overload is chosen, and input controls are filled from the
    ''' store. Any other control goes to the private Control overload, which walks its own children.
    ''' Because the overloads call one another, any depth of nesting is reached.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal ParentForm As Form)

        Try
            For Each FormCtl As Control In ParentForm.Controls
                ' Debug.Print is compiled only into debug builds, so this trace of visited
                ' controls does not run in release builds.
                Debug.Print("ParentForm:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    ' Setting DateTimePicker.Value outside the picker's MinDate to MaxDate range
                    ' throws. The catch then logs the error and skips the rest of this container's
                    ' controls. Controls in outer containers still load, because each overload has
                    ' its own Try.
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    ' The empty branch above leaves labels, status strips, picture boxes and
                    ' buttons alone and does not look inside them. Every other control comes here
                    ' and has its children scanned, so other containers such as tab controls are
                    ' covered, and a leaf control with no children changes nothing.
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the same dispatch as the Form overload to a group box's children. Nested group boxes
    ''' and panels recurse through their own typed overloads.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal grp As GroupBox)

        Try
            For Each FormCtl As Control In grp.Controls
                Debug.Print("grp:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Private fallback for any other container. It is called only from the LoadParameters and
    ''' LoadParameters1 branches in this class. The ByRef parameter is never reassigned.
    ''' </summary>
    Private Sub LoadParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByRef ParentCtl As Control)

        Try
            For Each FormCtl As Control In ParentCtl.Controls
                Debug.Print("Control:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Panel counterpart of the group box overload, checking types in the same order.
    ''' </summary>
    Public Sub LoadParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal pnl As Panel)

        Try
            For Each FormCtl As Control In pnl.Controls
                Debug.Print("pnl:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    LoadParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        xFormCtl.Text = ReadValue(xFormCtl.FieldName & "_" & iExchSegment.ToString)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    xFormCtl.Checked = Conv2Bool(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    xFormCtl.Value = Conv2Date(ReadValue(FormCtl.Name & "_" & iExchSegment.ToString))
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    LoadParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Mirror of LoadParameters at the Form level: it walks the tree with the same type order and
    ''' writes one key per input control. Keys depend only on FieldName or Name and the segment, not
    ''' on where a control sits. Two controls with the same key on one form overwrite each other,
    ''' and the one visited later wins.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal ParentForm As Form)

        Try
            For Each FormCtl As Control In ParentForm.Controls
                Debug.Print("ParentForm:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        ' Text is trimmed before saving, so leading and trailing spaces never
                        ' reach the store.
                        WriteValue(xFormCtl.FieldName & "_" & iExchSegment.ToString, xFormCtl.Text.Trim)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    ' Boolean.ToString stores "True" or "False", which LoadParameters reads back
                    ' with Conv2Bool. The typed properties use "Y"/"N" or 1/0 instead, so a check
                    ' box and a typed property should not share a key.
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Checked.ToString)
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    ' DateTime.ToString uses the current culture's date and time format, so the
                    ' stored text depends on the machine's regional settings. Conv2Date has to
                    ' parse that same format when the form is loaded again.
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Value.ToString)
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    ' Other containers and leaf controls go to the private Control overload. The
                    ' skipped types listed above are never saved.
                    SaveParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Group box counterpart of SaveParameters, writing the same keys in the same type order.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal grp As GroupBox)

        Try
            For Each FormCtl As Control In grp.Controls
                Debug.Print("grp:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        WriteValue(xFormCtl.FieldName & "_" & iExchSegment.ToString, xFormCtl.Text.Trim)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Checked.ToString)
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Value.ToString)
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    SaveParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub
    ''' <summary>
    ''' Private fallback that scans any other control's children; a control with no children writes
    ''' nothing.
    ''' </summary>
    Private Sub SaveParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByRef ParentCtl As Control)

        Try
            For Each FormCtl As Control In ParentCtl.Controls
                Debug.Print("Control:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        WriteValue(xFormCtl.FieldName & "_" & iExchSegment.ToString, xFormCtl.Text.Trim)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Checked.ToString)
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Value.ToString)
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    SaveParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Panel counterpart; nested group boxes and panels recurse through their typed overloads.
    ''' </summary>
    Public Sub SaveParameters(ByVal iExchSegment As xCommonStruct.Custom.ExchSegment, ByVal pnl As Panel)

        Try
            For Each FormCtl As Control In pnl.Controls
                Debug.Print("pnl:" & FormCtl.Name & "-" & FormCtl.GetType.ToString)
                If TypeOf FormCtl Is GroupBox Then
                    Dim obj As GroupBox = CType(FormCtl, GroupBox)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is Panel Then
                    Dim obj As Panel = CType(FormCtl, Panel)
                    SaveParameters(iExchSegment, obj)
                ElseIf TypeOf FormCtl Is xtb.xtb Then
                    Dim xFormCtl As xtb.xtb = CType(FormCtl, xtb.xtb)
                    If xFormCtl.SaveData Then
                        WriteValue(xFormCtl.FieldName & "_" & iExchSegment.ToString, xFormCtl.Text.Trim)
                    End If
                ElseIf TypeOf FormCtl Is CheckBox Then
                    Dim xFormCtl As CheckBox = CType(FormCtl, CheckBox)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Checked.ToString)
                ElseIf TypeOf FormCtl Is DateTimePicker Then
                    Dim xFormCtl As DateTimePicker = CType(FormCtl, DateTimePicker)
                    WriteValue(FormCtl.Name & "_" & iExchSegment.ToString, xFormCtl.Value.ToString)
                ElseIf TypeOf FormCtl Is Label OrElse _
                    TypeOf FormCtl Is StatusStrip OrElse _
                    TypeOf FormCtl Is PictureBox OrElse _
                    TypeOf FormCtl Is Button Then
                Else
                    SaveParameters(iExchSegment, FormCtl)
                End If
            Next
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Returns a connection string in Data Source/User ID/Password/Initial catalog form, built from
    ''' the DB_ keys. When DB_SERVERNAME is empty it reads one from a UDL file under m_sPath\config
    ''' instead. sUDLName picks that file's name.
    ''' </summary>
    Private Function getConnString(ByVal sUDLName As String) As String
        Dim sRtn As String = ""

        Try
            Dim xDBSERVERNAME As String = DB_SERVERNAME
            Dim xDBUSERNAME As String = DB_USERNAME
            Dim xDBPWD As String = DB_PWD
            Dim xDB_NAME As String = DB_NAME
            Dim xDB_OTHER As String = DB_OTHER

            ' DB_OTHER is appended as-is after the last semicolon, so it can carry extra key=value
            ' pairs. Server SRV, user U, password P, database D and an empty DB_OTHER give "Data
            ' Source=SRV;User ID=U;Password=P;Initial catalog=D;".
            Dim sFormat As String = "Data Source={0};User ID={1};Password={2};Initial catalog={3};{4}"
            sRtn = String.Format(sFormat, xDBSERVERNAME, xDBUSERNAME, xDBPWD, xDB_NAME, xDB_OTHER)
            ' With no server configured, the built string is discarded even if the other keys are
            ' set, and the UDL file becomes the only source.
            If xDBSERVERNAME = "" Then
                sRtn = ""
                Dim udlName As New clsConnStr
                ' The path is m_sPath\config\<ProductName>.UDL by default and
                ' m_sPath\config\<sUDLName>.UDL when sUDLName is given.
                Dim sUDLFilePAth As String = m_sPath & "\config\" & Application.ProductName & ".UDL"
                If sUDLName <> "" Then
                    sUDLFilePAth = m_sPath & "\config\" & sUDLName & ".UDL"
                End If
                sRtn = udlName.GetConnectionString(sUDLFilePAth)
            End If
        Catch ex As Exception
            ' On an exception the string built so far is returned. If the UDL read fails after an
            ' empty server name, that is "".
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Return sRtn
    End Function
    Const cTIMEINTERVAL As String = "TIMEINTERVAL"
    ''' <summary>
    ''' Stored as the integer's text and converted with Conv2Int on read.
    ''' </summary>
    Public Property TimeInterval() As Integer
        Get
            Return Conv2Int(ReadValue(cTIMEINTERVAL))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cTIMEINTERVAL, value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' Adds one label describing the database to the status strip, alongside any items it already
    ''' holds. When database requests are enabled it opens a connection with sConStr to fill in a
    ''' missing server or database name; otherwise it adds a "No DB" label.
    ''' </summary>
    Public Sub ShowStatus(ByVal sEXpiry As String, ByVal StatusStrip As StatusStrip, ByVal sConStr As String)

        Try
            If DB_PROCESSDBREQUEST Then
                Dim sDB As String = ReadValue(cDB_SERVERNAME)
                Dim sDbName As String = ReadValue(cDB_NAME)
                ' The connection is opened so that blank keys can be filled from the live
                ' connection. If Open throws, the catch logs it and no label is added.
                Dim oADO As New clsADO(sConStr, 1200)
                oADO.Open()
                ' Configured names take priority; the connection's DataSource and Database fill in
                ' only the blanks.
                If sDB = "" Then
                    sDB = oADO.Connection.DataSource.ToString
                End If
                If sDbName = "" Then
                    sDbName = oADO.Connection.Database.ToString
                End If
                oADO.Close()
                StatusStrip.Items.Add(New ToolStripStatusLabel("DB: " & sDB & " " & sDbName))
            Else
                StatusStrip.Items.Add(New ToolStripStatusLabel("DB: No DB "))
            End If
        Catch ex As Exception
            Call ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
