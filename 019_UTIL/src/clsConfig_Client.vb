Imports ClassLibrary.mdlCommon
Imports xCommonStruct.mdlCommon

''' <summary>
''' The client's settings (login screen: server addresses, port, remembered login id, colour
''' ranges, option calculator and auto-refresh values), kept in StartupPath\&lt;name&gt;.cfg.
''' </summary>
Public Class clsConfig_Client
    Inherits clsConfig

#Region "Variables&Constants"
    Private Const cFROMCONFIG As String = "FROMCONFIG"
    Private Const cCONNECTIONTYPE As String = "CONNECTIONTYPE"
    Private Const cLOGINID As String = "LOGINID"
    Private Const cREMME As String = "REMME"
    Private Const cBROADCAST As String = "BROADCAST"
    Private Const cCOLOR1FROMVAL As String = "COLOR1FROMVAL"
    Private Const cCOLOR1TOVAL As String = "COLOR1TOVAL"
    Private Const cCOLOR2FROMVAL As String = "COLOR2FROMVAL"
    Private Const cCOLOR2TOVAL As String = "COLOR2TOVAL"
    Private Const cCOLOR3FROMVAL As String = "COLOR3FROMVAL"
    Private Const cCOLOR3TOVAL As String = "COLOR3TOVAL"
    Private Const cCOLOR4FROMVAL As String = "COLOR4FROMVAL"
    Private Const cCOLOR4TOVAL As String = "COLOR4TOVAL"
    Private Const cLANIP As String = "IP"
    Private Const cINTERNETIP As String = "PIP"
    Private Const cINTERNETIP1 As String = "PIP1"
    Private Const cPORT As String = "PORT"
    Private Const cAMTDIVIDEFACTOR As String = "AMTDIVIDEFACTOR"
    Private Const cNEGATIVEFORMAT As String = "NEGATIVEFORMAT"
    Private Const cBENCRYPTED As Boolean = True
    Private Const cRate As String = "Rate"
    Private Const cVOLATILITY As String = "Volatility"
    Private Const cDIVIDENTYEILD As String = "DividentYeild"
    Private Const cDays As String = "Days"
    Private Const cCall As String = "Call"
    Private Const cPut As String = "Put"
    Private Const cToday As String = "Today"
    Private Const cLotSize As String = "LotSize"
    Private Const cExpire As String = "Expire"
    Private Const cAutoRefreshVal As String = "AUTOREFRESHVALUE"
    Private Const cAutoRefreshValSTARTSTOP As String = "AUTOREFRESHSTARTSTOP"
    Private Const cAutoSaveVal As String = "AUTOSAVEVALUE"
    Private Const cAutoSaveSTARTSTOP As String = "AUTOSAVESTARTSTOP"
    Private Const cLastRefreshPosn As String = "LASTREFRESHPOSN"
    Private Const cMsgAlert As String = "MSGALERT"
    Private Const cMsgBalloon As String = "MSGBALLOON"
    Private Const cAutoLockVal As String = "AUTOLOCKVALUE"
#End Region

#Region "Constructor"
    ''' <summary>
    ''' Opens StartupPath\&lt;sCfgName&gt;.cfg (the client keeps no database, so sUDLName is not used).
    ''' </summary>
    Public Sub New(ByVal sCfgName As String, Optional ByVal sUDLName As String = "")
        m_sServerCfgFilePath = m_sPath & "\" & sCfgName & ".cfg"
        m_oUserINFO = New ClassLibrary.clsPersistValues(m_sServerCfgFilePath)
        m_isDataLoaded = m_oUserINFO.isDataLoaded
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property ConnType() As eConnType
        Get
            Return CType([Enum].Parse(GetType(eConnType), ReadValue(cCONNECTIONTYPE)), eConnType)
        End Get
    End Property

    Private ReadOnly Property FromConfig() As String
        Get
            Return ReadValue(cFROMCONFIG)
        End Get
    End Property

    Public ReadOnly Property LoadFromConfig() As Boolean
        Get
            Return FromConfig = "Y"
        End Get
    End Property

    Public Property Loginid() As String
        Get
            Return ReadValue(cLOGINID)
        End Get
        Set(ByVal value As String)
            WriteValue(cLOGINID, value)
        End Set
    End Property

    Public ReadOnly Property isInternet() As Boolean
        Get
            Return LoadFromConfig AndAlso ConnType = eConnType.eINTERNET
        End Get
    End Property

    Public Property RemMe() As Boolean
        Get
            Return ReadValue(cREMME) = "Y"
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cREMME, If(value, "Y", "N"))
        End Set
    End Property

    Public ReadOnly Property Broadcast() As Boolean
        Get
            Return ReadValue(cBROADCAST) = "N"
        End Get
    End Property

    Public ReadOnly Property COLOR1FromVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR1FROMVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR1ToVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR1TOVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR2FromVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR2FROMVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR2ToVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR2TOVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR3FromVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR3FROMVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR3ToVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR3TOVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR4FromVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR4FROMVAL))
        End Get
    End Property
    Public ReadOnly Property COLOR4ToVal() As Double
        Get
            Return Conv2Dbl(ReadValue(cCOLOR4TOVAL))
        End Get
    End Property

    Public ReadOnly Property LANIP() As String
        Get
            Return GetIP(ReadValue(cLANIP))
        End Get
    End Property
    Public ReadOnly Property INTERNETIP() As String
        Get
            Return GetIP(ReadValue(cINTERNETIP))
        End Get
    End Property
    Public ReadOnly Property INTERNETIP1() As String
        Get
            Return GetIP(ReadValue(cINTERNETIP1))
        End Get
    End Property

    Public ReadOnly Property PORT() As Integer
        Get
            Return Conv2Int(ReadValue(cPORT))
        End Get
    End Property
    Public ReadOnly Property AMTDIVIDEFACTOR() As Integer
        Get
            Return Conv2Int(ReadValue(cAMTDIVIDEFACTOR))
        End Get
    End Property
    Public ReadOnly Property NEGATIVEFORMAT() As Integer
        Get
            Return Conv2Int(ReadValue(cNEGATIVEFORMAT))
        End Get
    End Property

    ''' <summary>
    ''' The server address for the connection chosen on the login screen.
    ''' </summary>
    Public ReadOnly Property GetIPfromConfig(ByVal bLan As Boolean, ByVal bInternet As Boolean, ByVal bInternet1 As Boolean) As String
        Get
            Dim sIP As String = ""
            If bLan Then
                sIP = LANIP
            ElseIf bInternet Then
                sIP = INTERNETIP
            ElseIf bInternet1 Then
                sIP = INTERNETIP1
            End If
            Return sIP
        End Get
    End Property

    Public Property Rate() As String
        Get
            Return ReadValue(cRate)
        End Get
        Set(ByVal value As String)
            WriteValue(cRate, value)
        End Set
    End Property
    Public Property Volatility() As String
        Get
            Return ReadValue(cVOLATILITY)
        End Get
        Set(ByVal value As String)
            WriteValue(cVOLATILITY, value)
        End Set
    End Property
    Public Property DividentYeild() As String
        Get
            Return ReadValue(cDIVIDENTYEILD)
        End Get
        Set(ByVal value As String)
            WriteValue(cDIVIDENTYEILD, value)
        End Set
    End Property
    Public Property Days() As String
        Get
            Return ReadValue(cDays)
        End Get
        Set(ByVal value As String)
            WriteValue(cDays, value)
        End Set
    End Property
    Public Property Call1() As String
        Get
            Return ReadValue(cCall)
        End Get
        Set(ByVal value As String)
            WriteValue(cCall, value)
        End Set
    End Property
    Public Property Put() As String
        Get
            Return ReadValue(cPut)
        End Get
        Set(ByVal value As String)
            WriteValue(cPut, value)
        End Set
    End Property
    Public Property LotSize() As String
        Get
            Return ReadValue(cLotSize)
        End Get
        Set(ByVal value As String)
            WriteValue(cLotSize, value)
        End Set
    End Property
    Public Property Today() As String
        Get
            Return ReadValue(cToday)
        End Get
        Set(ByVal value As String)
            WriteValue(cToday, value)
        End Set
    End Property
    Public Property Expire() As String
        Get
            Return ReadValue(cExpire)
        End Get
        Set(ByVal value As String)
            WriteValue(cExpire, value)
        End Set
    End Property
    Public Property AutoRefreshVal() As Integer
        Get
            Return Conv2Int(ReadValue(cAutoRefreshVal))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cAutoRefreshVal, value.ToString)
        End Set
    End Property
    Public Property AutoRefreshValSTARTSTOP() As String
        Get
            Return ReadValue(cAutoRefreshValSTARTSTOP)
        End Get
        Set(ByVal value As String)
            WriteValue(cAutoRefreshValSTARTSTOP, value)
        End Set
    End Property
    Public Property AutoSaveVal() As Integer
        Get
            Return Conv2Int(ReadValue(cAutoSaveVal))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cAutoSaveVal, value.ToString)
        End Set
    End Property
    Public Property AutoSaveSTARTSTOP() As String
        Get
            Return ReadValue(cAutoSaveSTARTSTOP)
        End Get
        Set(ByVal value As String)
            WriteValue(cAutoSaveSTARTSTOP, value)
        End Set
    End Property
    Public Property LastRefreshPosn() As Short
        Get
            Return Conv2Int16(ReadValue(cLastRefreshPosn))
        End Get
        Set(ByVal value As Short)
            WriteValue(cLastRefreshPosn, value.ToString)
        End Set
    End Property
    Public Property AutoLockVal() As Integer
        Get
            Return Conv2Int(ReadValue(cAutoLockVal))
        End Get
        Set(ByVal value As Integer)
            WriteValue(cAutoLockVal, value.ToString)
        End Set
    End Property
    ''' <summary>
    ''' Stored as -1 for on (the way VB writes True as a number), read back the same way.
    ''' </summary>
    Public Property MsgAlert() As Boolean
        Get
            Return ReadValue(cMsgAlert) = "-1"
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cMsgAlert, CInt(value).ToString)
        End Set
    End Property
    Public Property MsgBalloon() As Boolean
        Get
            Return ReadValue(cMsgBalloon) = "-1"
        End Get
        Set(ByVal value As Boolean)
            WriteValue(cMsgBalloon, CInt(value).ToString)
        End Set
    End Property
#End Region

#Region "Methods"
    Public Sub SetConnType(ByVal bLan As Boolean, ByVal bInternet As Boolean, ByVal bInternet1 As Boolean)
        Try
            Dim iConnType As Short = 0
            If bInternet Then
                iConnType = eConnType.eINTERNET
            ElseIf bInternet1 Then
                iConnType = eConnType.eMULTILAN
            End If
            WriteValue(cCONNECTIONTYPE, iConnType.ToString)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Public Sub RemoveField(ByVal sFieldName As String)
        Try
            m_oUserINFO.Remove(sFieldName)
            m_oUserINFO.SaveToFile(True)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region
End Class
