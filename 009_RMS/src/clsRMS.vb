' Wraps the risk-management database calls that order checks use. Each database method builds a
' clsADO command for a stored procedure or an ad hoc query and runs it against the connection
' string that the constructor loads. It then either maps the first result row into a structure
' from xHawkEyeStructures or returns the DataTable unchanged. Apart from that string, the class
' keeps no state of its own; GetSymbol, GetMktLot and GetBrokerLimits also read the shared values
' htScripMasterDetails, htScripDetails and retBrokerLimit. Each method catches its own exceptions
' and sends them to ErrorLog, so callers get a default, empty or Nothing result instead of an
' exception.
Imports System.Data.SqlClient
Imports ClassLibrary.mdlCommon
Imports xHawkEyeStructures

Public Class clsRMS
    ''' <summary>
    ''' Connection string passed to every clsADO call in the class. The constructor fills it, and
    ''' ConnStr can replace it later. It stays Nothing if the constructor's read throws.
    ''' </summary>
    Private m_sConnStr As String
    Public Property ConnStr() As String
        Get
            Return m_sConnStr
        End Get
        Set(ByVal Value As String)
            m_sConnStr = Value
        End Set
    End Property
    ''' <summary>
    ''' The .udl file is looked up in the folder of the running executable
    ''' (Application.StartupPath), so it must sit beside the program. A failure here is only logged,
    ''' so later calls pass Nothing as the connection string.
    ''' </summary>
    Public Sub New()
        Try
            Dim objConn As New ClassLibrary.clsConnStr
            m_sConnStr = objConn.GetConnectionString(Application.StartupPath & "\xHawkeye.udl")
            objConn = Nothing
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes one client's per-scrip margin figures through Proc_RMSUpdateMargin. AHV, PSV, HldgCr
    ''' and BkdPL come from stCM, while MBPO is a separate argument, so a caller can send a newly
    ''' computed MBPO with the stored CashMargin values. Returns what ExecuteStoredProcedure
    ''' returns. If an exception is caught the function ends without a Return, so VB yields False.
    ''' </summary>
    Public Function UpdateRMSMargin(ByVal sClCd As String, ByVal iScripCode As UInteger, ByVal dMBPO As Double, ByVal stCM As CashMargin) As Boolean
        Dim bRetVal As Boolean
        Try
            Dim objADO As New ClassLibrary.clsADO
            objADO.BuildNewSQLCommand("Proc_RMSUpdateMargin")

            objADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClCd, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@AHV", stCM.AHV, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@PSV", stCM.PSV, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@HldgCr", stCM.HldgCr, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@MBPO", dMBPO, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@BkdPL", stCM.BkdPL, ParameterDirection.Input)
            bRetVal = objADO.ExecuteStoredProcedure(m_sConnStr, Nothing)
            objADO = Nothing
            Return bRetVal
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Narrower form of UpdateRMSMargin that sends only MBPO for one client and scrip through
    ''' Proc_RMSUpdateMBPO. Like UpdateRMSMargin, it yields False when an exception is caught.
    ''' </summary>
    Public Function UpdateRMSMBPO(ByVal sClCd As String, ByVal iScripCode As UInteger, ByVal dMBPO As Double) As Boolean
        Dim bRetVal As Boolean
        Try
            Dim objADO As New ClassLibrary.clsADO
            objADO.BuildNewSQLCommand("Proc_RMSUpdateMBPO")

            objADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClCd, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.Money, "@MBPO", dMBPO, ParameterDirection.Input)
            bRetVal = objADO.ExecuteStoredProcedure(m_sConnStr, Nothing)
            objADO = Nothing
            Return bRetVal
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Marks the order found by lBOI with the fixed status text "Rejected By Broker" and stores
    ''' sMsg as the reason. Because the status is hard-coded, every call records a broker rejection.
    ''' Yields False after a caught exception.
    ''' </summary>
    Public Function UpdateOrderHistoryEquityTable(ByVal lBOI As ULong, ByVal sMsg As String) As Boolean
        Try
            Dim objADO As New ClassLibrary.clsADO
            objADO.BuildNewSQLCommand("Proc_RMSUpdateOrderHistoryEquity")

            objADO.AddParameterToSQLCommand(SqlDbType.Int, "@BrokerOrderID", lBOI, ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@Status", "Rejected By Broker", ParameterDirection.Input)
            objADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@Reason", sMsg, ParameterDirection.Input)

            Return objADO.ExecuteStoredProcedure(m_sConnStr, Nothing)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Looks up an earlier order by exchange order id and copies its Qty and Rate into a QtyPrice.
    ''' When no row comes back, or the query throws, the QtyPrice created at the top is returned
    ''' with its default values in both cases.
    ''' </summary>
    Public Function GetOldOrder(ByVal sEOI As String) As QtyPrice
        Dim stQP As New QtyPrice
        Try
            Dim dtTable As DataTable
            Dim objCmd As New ClassLibrary.clsADO
            objCmd.BuildNewSQLCommand("Proc_RMSGetOldOrder")
            objCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ExchOrderId", sEOI, ParameterDirection.Input)
            dtTable = objCmd.GetDataTableFromSP(m_sConnStr)
            ' Only the first row is read; any further rows for the same id are ignored.
            If dtTable.Rows.Count > 0 Then
                stQP.Qty = dtTable.Rows(0).Item("Qty")
                stQP.Price = dtTable.Rows(0).Item("Rate")
            End If
            dtTable = Nothing
            objCmd = Nothing
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return stQP
    End Function

    ''' <summary>
    ''' Hands back the shared retBrokerLimit value as it stands, without any database call.
    ''' </summary>
    Public Function GetBrokerLimits() As BrokerLimits
        Return retBrokerLimit
    End Function

    ''' <summary>
    ''' Loads the client's trading flags and per-segment limits from the first row of
    ''' Proc_RMSGetClientInfo into a ClientInfo. With bIgnore True no query runs and a default
    ''' ClientInfo is returned. On any exception the result is Nothing, so callers must test for it
    ''' before reading fields.
    ''' </summary>
    Public Function GetClientInfo(ByVal sClientCode As String, ByVal sSeg As String, Optional ByVal bIgnore As Boolean = False) As ClientInfo
        Dim objCmd As New ClassLibrary.clsADO
        Try
            Dim stClientInfo As New ClientInfo
            If bIgnore = False Then
                objCmd.BuildNewSQLCommand("Proc_RMSGetClientInfo")

                objCmd.AddParameterToSQLCommand(SqlDbType.Char, "@ClientCode", sClientCode, ParameterDirection.Input)

                Dim dtTable As DataTable
                dtTable = objCmd.GetDataTableFromSP(m_sConnStr)

                If dtTable.Rows.Count > 0 Then
                    Dim drRow As DataRow
                    drRow = dtTable.Rows(0)  'ASSIGN DATA FROM FIRST ROW ONLY
                    ' Columns read here with no Contains check must be in the result set. A
                    ' missing one throws, is logged, and makes the whole call return Nothing.
                    stClientInfo.ClientType = drRow.Item("ClientType")
                    stClientInfo.Suspended = drRow.Item("Suspended").ToString
                    stClientInfo.Active = drRow.Item("Active").ToString
                    stClientInfo.Seg4Trading = Conv2UInt(drRow.Item("Seg4Trading"))
                    stClientInfo.MgnMult = drRow.Item("MgnMult")
                    stClientInfo.SqOffOnly = drRow.Item("SqOffOnly").ToString
                    stClientInfo.BlockNSell = drRow.Item("BlockNSell").ToString

                    stClientInfo.CMTransLimit = drRow.Item("CMTransLimit")
                    stClientInfo.CMBuyLimit = drRow.Item("CMBuyLimit")
                    stClientInfo.CMSellLimit = drRow.Item("CMSellLimit")
                    stClientInfo.CMExpLimit = drRow.Item("CMExpLimit")
                    stClientInfo.CMTOverLimit = drRow.Item("CMTOverLimit")

                    stClientInfo.FOTransLimit = drRow.Item("FOTransLimit")
                    stClientInfo.FOBuyLimit = drRow.Item("FOBuyLimit")
                    stClientInfo.FOSellLimit = drRow.Item("FOSellLimit")
                    stClientInfo.FOExpLimit = drRow.Item("FOExpLimit")
                    stClientInfo.FOTOverLimit = drRow.Item("FOTOverLimit")

                    ' The five option limits are read only when the procedure returns those
                    ' columns. Each absent one is set to -1, which keeps it apart from a real
                    ' limit of zero.
                    If dtTable.Columns.Contains("OptTransLimit") Then
                        stClientInfo.OptTransLimit = Conv2Dbl(drRow.Item("OptTransLimit"))
                    Else
                        stClientInfo.OptTransLimit = -1
                    End If
                    If dtTable.Columns.Contains("OptBuyLimit") Then
                        stClientInfo.OptBuyLimit = Conv2Dbl(drRow.Item("OptBuyLimit"))
                    Else
                        stClientInfo.OptBuyLimit = -1
                    End If
                    If dtTable.Columns.Contains("OptSellLimit") Then
                        stClientInfo.OptSellLimit = Conv2Dbl(drRow.Item("OptSellLimit"))
                    Else
                        stClientInfo.OptSellLimit = -1
                    End If
                    If dtTable.Columns.Contains("OptExpLimit") Then
                        stClientInfo.OptExpLimit = Conv2Dbl(drRow.Item("OptExpLimit"))
                    Else
                        stClientInfo.OptExpLimit = -1
                    End If
                    If dtTable.Columns.Contains("OptTOverLimit") Then
                        stClientInfo.OptTOverLimit = Conv2Dbl(drRow.Item("OptTOverLimit"))
                    Else
                        stClientInfo.OptTOverLimit = -1
                    End If

                    stClientInfo.BankName = drRow.Item("BankName").ToString
                    stClientInfo.BankDPID = drRow.Item("BankDPId").ToString

                    stClientInfo.ClientCat = drRow.Item("ClientCat").ToString

                    ' Chooses which limit pair is copied into the ErrParam fields. "C" takes the
                    ' CM limits, and any code other than "C" or "M", including an empty string,
                    ' takes the FO limits. For example, sSeg "F" copies FOTransLimit and
                    ' FOTOverLimit.
                    If sSeg = "C" Then
                        stClientInfo.ErrParamTransLimit = stClientInfo.CMTransLimit
                        stClientInfo.ErrParamTOverLimit = stClientInfo.CMTOverLimit
                    ElseIf sSeg = "M" Then
                        stClientInfo.ErrParamTransLimit = stClientInfo.MTransLimit
                        stClientInfo.ErrParamTOverLimit = stClientInfo.MTransLimit
                    Else
                        stClientInfo.ErrParamTransLimit = stClientInfo.FOTransLimit
                        stClientInfo.ErrParamTOverLimit = stClientInfo.FOTOverLimit
                    End If

                    ' ExpMult has no column check, so the procedure must always return it.
                    ' PendOrdLimit falls back to -1 when its column is absent.
                    stClientInfo.ExpMult = drRow.Item("ExpMult")
                    If dtTable.Columns.Contains("PendOrdLimit") Then
                        stClientInfo.PendOrdLimit = Conv2Dbl(drRow.Item("PendOrdLimit"))
                    Else
                        stClientInfo.PendOrdLimit = -1
                    End If
                    ' OnlySPAN becomes True only for the exact text "Y". When either the OnlySPAN
                    ' or the ClientBasketID column is missing, that field keeps its structure
                    ' default.
                    If dtTable.Columns.Contains("OnlySPAN") Then
                        stClientInfo.OnlySPAN = Conv2Str(drRow.Item("OnlySPAN")) = "Y"
                    End If
                    If dtTable.Columns.Contains("ClientBasketID") Then
                        stClientInfo.ClientBasketID = Conv2Int(drRow.Item("ClientBasketID"))
                    End If

                End If
                dtTable = Nothing
            End If
            Return stClientInfo
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        Finally
            ' Finally runs on both the success and the exception path, after Return has already
            ' fixed the value to hand back.
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Loads scrip data for a scrip and client basket from the first row of Proc_RMSScripInfo into
    ''' a ScripInfo. As in GetClientInfo, bIgnore True returns a default structure without querying,
    ''' and any exception returns Nothing.
    ''' </summary>
    Public Function GetScripInfo(ByVal iScripCode As UInteger, ByVal iClientBasketID As Integer, Optional ByVal bIgnore As Boolean = False) As ScripInfo
        Dim objCmd As New ClassLibrary.clsADO
        Try
            Dim stScripInfo As New ScripInfo
            If bIgnore = False Then
                Dim dtTable As DataTable
                objCmd.BuildNewSQLCommand("Proc_RMSScripInfo")
                objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
                objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ClientBasketID", iClientBasketID, ParameterDirection.Input)
                dtTable = objCmd.GetDataTableFromSP(m_sConnStr)
                If dtTable.Rows.Count > 0 Then
                    With stScripInfo
                        .Name = dtTable.Rows(0).Item("Name").ToString
                        ' DataColumnCollection.IndexOf and DataRow.Item match column names without
                        ' regard to case, so "NSEBSECode" and "NseBseCode" refer to the same
                        ' column. The code is stored only when the column exists and its value is
                        ' above zero; otherwise the default stays.
                        If dtTable.Columns.IndexOf("NSEBSECode") <> -1 AndAlso Conv2UInt(dtTable.Rows(0).Item("NseBseCode")) > 0 Then
                            .NSEBSECode = Conv2UInt(dtTable.Rows(0).Item("NseBseCode"))
                        End If
                        .ISIN = dtTable.Rows(0).Item("ISIN").ToString
                        .LastRate = dtTable.Rows(0).Item("LastRate")
                        .AllowedToTrade = dtTable.Rows(0).Item("AllowedToTrade").ToString.ToUpper
                        .TradeToTrade = dtTable.Rows(0).Item("T2T").ToString.ToUpper
                        .Allowed4NRI = dtTable.Rows(0).Item("AllowedForNRI").ToString.ToUpper

                        ' ValueLimit and QtyLimit keep the structure default when their columns
                        ' are absent. The buy, sell and net limits that follow fall back to -1
                        ' instead.
                        If dtTable.Columns.IndexOf("ValueLimit") <> -1 Then
                            .ValueLimit = dtTable.Rows(0).Item("ValueLimit")
                        End If
                        If dtTable.Columns.IndexOf("QtyLimit") <> -1 Then
                            .QtyLimit = dtTable.Rows(0).Item("QtyLimit")
                        End If
                        If dtTable.Columns.IndexOf("BuyQtyLimit") <> -1 Then
                            .BuyQtyLimit = dtTable.Rows(0).Item("BuyQtyLimit")
                        Else
                            .BuyQtyLimit = -1
                        End If
                        If dtTable.Columns.IndexOf("SellQtyLimit") <> -1 Then
                            .SellQtyLimit = dtTable.Rows(0).Item("SellQtyLimit")
                        Else
                            .SellQtyLimit = -1
                        End If
                        If dtTable.Columns.IndexOf("NetQtyLimit") <> -1 Then
                            .NetQtyLimit = dtTable.Rows(0).Item("NetQtyLimit")
                        Else
                            .NetQtyLimit = -1
                        End If
                        If dtTable.Columns.IndexOf("BuyValueLimit") <> -1 Then
                            .BuyValueLimit = dtTable.Rows(0).Item("BuyValueLimit")
                        Else
                            .BuyValueLimit = -1
                        End If
                        If dtTable.Columns.IndexOf("SellValueLimit") <> -1 Then
                            .SellValueLimit = dtTable.Rows(0).Item("SellValueLimit")
                        Else
                            .SellValueLimit = -1
                        End If
                        If dtTable.Columns.IndexOf("NetValueLimit") <> -1 Then
                            .NetValueLimit = dtTable.Rows(0).Item("NetValueLimit")
                        Else
                            .NetValueLimit = -1
                        End If
                        ' ExpMult falls back to 1, so multiplying by it leaves a value unchanged.
                        ' ExpMultID also falls back to 1.
                        If dtTable.Columns.IndexOf("ExpMult") <> -1 Then
                            .ExpMult = dtTable.Rows(0).Item("ExpMult")
                        Else
                            .ExpMult = 1
                        End If

                        If dtTable.Columns.IndexOf("ExpMultID") <> -1 Then
                            .ExpMultID = dtTable.Rows(0).Item("ExpMultID")
                        Else
                            .ExpMultID = 1
                        End If

                        ' PendOrdLimit and ScripConc use the same -1 fallback as the optional
                        ' limits above.
                        If dtTable.Columns.IndexOf("PendOrdLimit") <> -1 Then
                            .PendOrdLimit = dtTable.Rows(0).Item("PendOrdLimit")
                        Else
                            .PendOrdLimit = -1
                        End If

                        If dtTable.Columns.IndexOf("ScripConc") <> -1 Then
                            .ScripConc = dtTable.Rows(0).Item("ScripConc")
                        Else
                            .ScripConc = -1
                        End If

                        ' The four margin columns have no column check and must be present. A
                        ' missing one throws and the call returns Nothing.
                        .IDMgn.BuyMgn = Conv2Sng(dtTable.Rows(0).Item("IBuyMgn"))
                        .IDMgn.SellMgn = dtTable.Rows(0).Item("ISellMgn")
                        .DelvMgn.BuyMgn = dtTable.Rows(0).Item("DBuyMgn")
                        .DelvMgn.SellMgn = dtTable.Rows(0).Item("DSellMgn")
                        .StrikeRate = dtTable.Rows(0).Item("StrikeRate")
                        .CPType = dtTable.Rows(0).Item("CPType").ToString.ToUpper
                        ' MgnPerShare is the sum of the SpanMgn and ExposureMgn columns; for
                        ' example, 120.5 and 30 give 150.5. CDbl throws on a DBNull in either
                        ' column, which also ends in Nothing.
                        .MgnPerShare = CDbl(dtTable.Rows(0).Item("SpanMgn")) + CDbl(dtTable.Rows(0).Item("ExposureMgn"))
                        .MktLot = Conv2Int(dtTable.Rows(0).Item("MktLot"))
                        .UpperPriceRange = Conv2Sng(dtTable.Rows(0).Item("UpperCircuit"))
                        .LowerPriceRange = Conv2Sng(dtTable.Rows(0).Item("LowerCircuit"))
                        ' SqOffOnly falls back to "N" when its column is absent. AllowIntraday and
                        ' AllowDelivery become True only when the column exists and converts to
                        ' exactly 1, so a missing column leaves the flag False.
                        If dtTable.Columns.IndexOf("SqOffOnly") <> -1 Then
                            .SqOffOnly = dtTable.Rows(0).Item("SqOffOnly").ToString.ToUpper
                        Else
                            .SqOffOnly = "N"
                        End If
                        If dtTable.Columns.IndexOf("AllowIntraday") <> -1 AndAlso Conv2Int(dtTable.Rows(0).Item("AllowIntraday")) = 1 Then
                            .AllowIntraday = True
                        Else
                            .AllowIntraday = False
                        End If
                        If dtTable.Columns.IndexOf("AllowDelivery") <> -1 AndAlso Conv2Int(dtTable.Rows(0).Item("AllowDelivery")) = 1 Then
                            .AllowDelivery = True
                        Else
                            .AllowDelivery = False
                        End If

                        ' MWPLHit is True only for the text "Y" and keeps its default when the
                        ' column is missing.
                        If dtTable.Columns.IndexOf("MWPLHit") <> -1 Then
                            .MWPLHit = Conv2Str(dtTable.Rows(0).Item("MWPLHit")) = "Y"
                        End If

                        ' Runs after all columns are read. Any margin still at zero is raised to
                        ' 1; for example, a DBuyMgn of 0 in the table ends up as 1.
                        If .IDMgn.BuyMgn = 0 Then .IDMgn.BuyMgn = 1
                        If .IDMgn.SellMgn = 0 Then .IDMgn.SellMgn = 1
                        If .DelvMgn.BuyMgn = 0 Then .DelvMgn.BuyMgn = 1
                        If .DelvMgn.SellMgn = 0 Then .DelvMgn.SellMgn = 1
                    End With
                End If
                dtTable = Nothing
            End If
            Return stScripInfo
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        Finally
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns a short symbol for a scrip token. It tries htScripMasterDetails first and queries
    ''' the database only when there is no entry or the cached text is "0" or empty. On an exception
    ''' the value set so far is returned, which starts as String.Empty.
    ''' </summary>
    Public Function GetSymbol(ByVal iToken As UInteger) As String
        GetSymbol = String.Empty
        Try
            If htScripMasterDetails.Contains(iToken) Then GetSymbol = Conv2Str(htScripMasterDetails(iToken))
            If GetSymbol = "0" OrElse GetSymbol = "" Then
                Dim objCmd As New ClassLibrary.clsADO
                Dim dtTable As DataTable
                ' The query returns the underlying column when it is non-blank and the scrip Name
                ' otherwise. Because exposuremargin is joined with LEFT JOIN, a scrip with no
                ' matching exposure row still returns its name. The token is a UInteger, so only
                ' digits are concatenated into the WHERE clause.
                Dim sQuery As String = "SELECT case when isnull([underlying],'') = '' THEN Name ELSE [underlying] END underlying " & _
                    " FROM scripmaster SM WITH (NOLOCK) " & _
                    "LEFT JOIN  exposuremargin em  ON em.scripname = rtrim(SM.Name) + CASE WHEN SM.EXCH='M' and SM.EXCHTYPE='M' THEN '_4' ELSE " & _
                    "CASE WHEN SM.EXCH='N' AND SM.EXCHTYPE='M' THEN +'_6' ELSE '' END END " & _
                    " AND convert(varchar, dbo.ntod(SM.expiry), 112) = em.expiry WHERE ScripCode = " & iToken
                dtTable = objCmd.GetDataTable(sQuery, m_sConnStr)
                If Not dtTable Is Nothing AndAlso dtTable.Rows.Count > 0 Then
                    ' Only the first column of the first row is used. It is trimmed and then cut
                    ' to at most 10 characters, so "ABCDEFGHIJKL" becomes "ABCDEFGHIJ".
                    GetSymbol = Left(Conv2Str(dtTable.Rows(0).Item(0)).Trim, 10)
                Else
                    GetSymbol = String.Empty
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Finds the market lot in htScripDetails under a key built as exchange_type_contract; for
    ''' example, "N", "D" and "XYZ" give "N_D_XYZ". A missing key leaves the lot at 1. An exception
    ''' ends the function without a Return, so 0 comes back.
    ''' </summary>
    Public Function GetMktLot(ByVal sCont As String, ByVal sExch As String, ByVal sExchType As String) As Integer
        Try
            Dim iMktLot As Integer = 1
            Dim sFullCont As String = sExch & "_" & sExchType & "_" & sCont
            Dim sKeysList(htScripDetails.Count - 1) As String
            htScripDetails.Keys.CopyTo(sKeysList, 0)
            ' The cached value goes through Conv2Int, so the table may hold the lot as text or as
            ' a number.
            If htScripDetails.Contains(sFullCont) = True Then
                iMktLot = Conv2Int(htScripDetails(sFullCont))
            End If
            Return iMktLot
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Returns the client's BoDQty and AdjRate for one scrip from Proc_RMSGetBodHolding. Only the
    ''' client code and scrip code are sent to the procedure. With no row it returns a default
    ''' QtyPrice, and on an exception it returns Nothing.
    ''' </summary>
    Public Function GetBodHolding(ByVal sClientCode As String, ByVal iScripCode As UInteger, Optional ByVal iTransCode As Short = -1, Optional ByVal iBrokerOrderID As Integer = 0) As QtyPrice
        Dim objCmd As New ClassLibrary.clsADO
        Try
            Dim dtTable As DataTable
            Dim stQtyPrice As New QtyPrice
            objCmd.BuildNewSQLCommand("Proc_RMSGetBodHolding")
            objCmd.AddParameterToSQLCommand(SqlDbType.Char, "@ClientCode", sClientCode, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
            dtTable = objCmd.GetDataTableFromSP(m_sConnStr)
            If dtTable.Rows.Count > 0 Then
                stQtyPrice.Qty = dtTable.Rows(0).Item("BoDQty")
                stQtyPrice.Price = dtTable.Rows(0).Item("AdjRate")
            End If
            dtTable = Nothing
            Return stQtyPrice
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        Finally
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the PROC_ClientwiseBuySell table for one client, exchange and exchange type
    ''' unchanged, or Nothing on an exception.
    ''' </summary>
    Public Function GetClientwiseBuySell(ByVal sClCd As String, ByVal Exch As String, ByVal ExchType As String) As DataTable
        Try
            Dim clsCmd As New ClassLibrary.clsADO
            clsCmd.BuildNewSQLCommand("PROC_ClientwiseBuySell")
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClCd, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@Exch", Exch, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ExchType", ExchType, ParameterDirection.Input)
            Return clsCmd.GetDataTableFromSP(m_sConnStr)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Public Function GetDealerwiseBuySell(ByVal sDlrCd As String, ByVal Exch As String, ByVal ExchType As String) As DataTable
        Try
            Dim objCmd As New ClassLibrary.clsADO

            objCmd.BuildNewSQLCommand("PROC_ClientwiseBuySell")
            objCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@DealerCode", sDlrCd, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@Exch", Exch, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ExchType", ExchType, ParameterDirection.Input)

            Return objCmd.GetDataTableFromSP(m_sConnStr)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads the client's position for a pair of scrip codes from the first row of
    ''' Proc_RMSGetClientPositionFNOSPD. It fills traded buy and sell and pending buy and sell, each
    ''' as quantity plus average price. bHasData tells the caller whether a row came back. An
    ''' exception ends the function without a Return, so the caller gets ClientPosn's default value.
    ''' </summary>
    Public Function GetClientPosnFNOSPD(ByVal sClientCode As String, ByVal iScripCode As UInteger, ByVal iScripCode1 As UInteger) As ClientPosn
        Dim objCmd As New ClassLibrary.clsADO
        Try
            Dim stClientPosn As New ClientPosn
            objCmd.BuildNewSQLCommand("Proc_RMSGetClientPositionFNOSPD")
            objCmd.AddParameterToSQLCommand(SqlDbType.Char, "@ClientCode", sClientCode, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@Leg1ScripCode", iScripCode, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@Leg2ScripCode", iScripCode1, ParameterDirection.Input)
            Dim dtTable As DataTable
            dtTable = objCmd.GetDataTableFromSP(m_sConnStr)
            If Not dtTable Is Nothing AndAlso dtTable.Rows.Count > 0 Then
                With dtTable.Rows(0)
                    stClientPosn.Buy.Qty = .Item("BQ")
                    stClientPosn.Buy.Price = .Item("BAP")
                    stClientPosn.Sell.Qty = .Item("SQ")
                    stClientPosn.Sell.Price = .Item("SAP")
                    stClientPosn.PendBuy.Qty = .Item("PBQ")
                    stClientPosn.PendBuy.Price = .Item("PBAP")
                    stClientPosn.PendSell.Qty = .Item("PSQ")
                    stClientPosn.PendSell.Price = .Item("PSAP")
                    stClientPosn.bHasData = True
                End With
            Else
                stClientPosn.bHasData = False
            End If
            dtTable = Nothing
            Return stClientPosn
        Catch ex As Exception
            ErrorLog(ex)
        Finally
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a SortedList from Proc_GetRMSErrorCodes, with the integer ErrorCode as key and
    ''' ErrorDesc as value, kept in key order. SortedList.Add throws on a duplicate key, so a
    ''' repeated code stops the load and the call returns Nothing. An empty result gives an empty
    ''' list.
    ''' </summary>
    Public Function LoadRMSErrCodes() As SortedList
        Dim objCmd As New ClassLibrary.clsADO
        Try
            Dim slTemp As New SortedList
            Dim i As Integer
            objCmd.BuildNewSQLCommand("Proc_GetRMSErrorCodes")
            Dim dtTable As DataTable
            dtTable = objCmd.GetDataTableFromSP(m_sConnStr)
            If dtTable.Rows.Count > 0 Then
                For i = 0 To dtTable.Rows.Count - 1
                    slTemp.Add(CInt(dtTable.Rows(i).Item("ErrorCode")), dtTable.Rows(i).Item("ErrorDesc").ToString)
                Next
            End If
            Return slTemp
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        Finally
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads AHV, PSV, MBPO and HldgCr from RMSMgnScripWise for one client and scrip. Quotes in the
    ''' client code are doubled before it goes into the SQL literal, so O'X becomes O''X. If the
    ''' query throws, the empty DataTable created at the start is returned.
    ''' </summary>
    Public Function GetCurrMargin(ByVal sClCd As String, ByVal iToken As UInteger) As DataTable
        Dim dtTblData As New DataTable
        Try
            Dim objCmd As New ClassLibrary.clsADO
            Dim sSQLQuery As String = "SELECT AHV, PSV, MBPO, HldgCr FROM RMSMgnScripWise (NOLOCK) WHERE Clientcode='" & Replace(sClCd, "'", "''") & "' AND  scripcode=" & iToken
            dtTblData = objCmd.GetDataTable(sSQLQuery, m_sConnStr)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dtTblData
    End Function

    ''' <summary>
    ''' Sums spanmgn for the client over every scrip except the given underlying. NIFTY, MINIFTY and
    ''' DEFTY are handled as one group, so passing "MINIFTY" excludes all three names. The sum goes
    ''' through Conv2Dbl. An exception ends the function without a Return, giving 0.
    ''' </summary>
    Public Function GetSPANMgn(ByVal sClCd As String, ByVal sUnderlying As String) As Double
        Try
            If sUnderlying = "NIFTY" OrElse sUnderlying = "MINIFTY" OrElse sUnderlying = "DEFTY" Then
                sUnderlying = " (scripname='NIFTY' or scripname='MINIFTY' or scripname='DEFTY')"
            Else
                sUnderlying = " scripname='" & Replace(sUnderlying, "'", "''") & "'"
            End If
            Dim objCmd As New ClassLibrary.clsADO
            Dim sSQLQuery As String = "SELECT sum(spanmgn) FROM spanexposuremgn WITH (NOLOCK) WHERE clientcode='" & Replace(sClCd, "'", "''") & "' and not " & sUnderlying
            Return Conv2Dbl(objCmd.ExecuteScalarQuery(sSQLQuery, m_sConnStr))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Same filter as GetSPANMgn, but it sums SPANMgnOnPendOrd, the margin held for pending orders,
    ''' instead of spanmgn.
    ''' </summary>
    Public Function GetPendSPANMgn(ByVal sClCd As String, ByVal sUnderlying As String) As Double
        Try
            If sUnderlying = "NIFTY" OrElse sUnderlying = "MINIFTY" OrElse sUnderlying = "DEFTY" Then
                sUnderlying = " (scripname='NIFTY' or scripname='MINIFTY' or scripname='DEFTY')"
            Else
                sUnderlying = " scripname='" & Replace(sUnderlying, "'", "''") & "'"
            End If
            Dim objCmd As New ClassLibrary.clsADO
            Dim sSQLQuery As String = "SELECT sum(SPANMgnOnPendOrd) FROM spanexposuremgn WITH (NOLOCK) WHERE clientcode='" & Replace(sClCd, "'", "''") & "' and not " & sUnderlying
            Return Conv2Dbl(objCmd.ExecuteScalarQuery(sSQLQuery, m_sConnStr))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function IsOrderAllwd(ByVal iScripCode As UInteger, ByVal sClientCode As String, ByVal bSqOffOrd As Boolean) As Integer
        Dim objCmd As New ClassLibrary.clsADO
        Try
            objCmd.BuildNewSQLCommand("Proc_IsOrderAllwd")
            objCmd.AddParameterToSQLCommand(SqlDbType.Char, "@ClientCode", sClientCode, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
            objCmd.AddParameterToSQLCommand(SqlDbType.Int, "@SqOffOrd", CInt(bSqOffOrd = True), ParameterDirection.Input)
            Dim dtTable As DataTable = objCmd.GetDataTableFromSP(m_sConnStr)
            If Not dtTable Is Nothing AndAlso dtTable.Rows.Count > 0 Then
                Return dtTable.Rows(0).Item(0)
            Else
                dtTable = Nothing
            End If
        Catch ex As Exception
            ErrorLog(ex)
        Finally
            objCmd = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Sends the client, scrip and current order quantity to PROC_GetLimits4MWPL and returns its
    ''' table unchanged. After an exception the empty DataTable created first is returned.
    ''' </summary>
    Public Function ChkMWPL(ByVal sClientCode As String, ByVal iScripCode As UInteger, ByVal iCurrQty As Long) As DataTable
        Dim dtTable As New DataTable
        Try
            Dim clsCmd As New ClassLibrary.clsADO
            clsCmd.BuildNewSQLCommand("PROC_GetLimits4MWPL")
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClientCode, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iScripCode, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.Int, "@CurrQty", iCurrQty, ParameterDirection.Input)
            dtTable = clsCmd.GetDataTableFromSP(m_sConnStr)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dtTable
    End Function

    ''' <summary>
    ''' Returns the pending-order rows from PROC_RMSGetPendOrders for one scrip and client.
    ''' sOrdReqCd and the segment enum, sent as its integer value, go to the procedure as
    ''' parameters. Returns Nothing on an exception.
    ''' </summary>
    Public Function GetPendOrdValues(ByVal iToken As UInteger, ByVal sClCd As String, ByVal sOrdReqCd As String, ByVal Seg As xCommonStruct.Custom.ExchSegment) As DataTable
        Try
            Dim clsCmd As New ClassLibrary.clsADO
            clsCmd.BuildNewSQLCommand("PROC_RMSGetPendOrders")
            clsCmd.AddParameterToSQLCommand(SqlDbType.Int, "@ScripCode", iToken, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClCd, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.VarChar, "@OrdReqCode", sOrdReqCd, ParameterDirection.Input)
            clsCmd.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", Seg, ParameterDirection.Input)
            Return clsCmd.GetDataTableFromSP(m_sConnStr)
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the client's AdminCode from Clients, trimmed, with the client code quote-escaped the
    ''' same way as in GetCurrMargin. Gives String.Empty after an exception.
    ''' </summary>
    Public Function GetDealer(ByVal sClCd As String) As String
        Try
            Dim sSQLQuery As String = "SELECT AdminCode FROM Clients (NOLOCK) WHERE ClientCode='" & Replace(sClCd, "'", "''") & "'"
            Dim objCmd As New ClassLibrary.clsADO
            GetDealer = Conv2Str(objCmd.ExecuteScalarQuery(sSQLQuery, m_sConnStr)).Trim
        Catch ex As Exception
            ErrorLog(ex)
            GetDealer = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the ParentID of the given entity from EntityMaster. Unlike GetDealer it does not
    ''' trim the result, and it gives String.Empty after an exception.
    ''' </summary>
    Public Function GetBranch(ByVal sDlr As String) As String
        Try
            Dim sSQLQuery As String = "SELECT ParentID FROM EntityMaster (NOLOCK) WHERE entityID='" & Replace(sDlr, "'", "''") & "'"
            Dim objCmd As New ClassLibrary.clsADO
            GetBranch = Conv2Str(objCmd.ExecuteScalarQuery(sSQLQuery, m_sConnStr))
        Catch ex As Exception
            ErrorLog(ex)
            GetBranch = String.Empty
        End Try
    End Function

    ''' <summary>
    ''' Returns the CPType column for a scrip straight from ScripMaster. Unlike GetScripInfo it does
    ''' not upper-case the text, and it gives String.Empty after an exception.
    ''' </summary>
    Public Function GetCPType(ByVal iToken As UInteger) As String
        Try
            Dim sSQLQuery As String = "SELECT CPType FROM ScripMaster (NOLOCK) WHERE scripcode=" & iToken
            Dim objCmd As New ClassLibrary.clsADO
            GetCPType = Conv2Str(objCmd.ExecuteScalarQuery(sSQLQuery, m_sConnStr))
        Catch ex As Exception
            ErrorLog(ex)
            GetCPType = String.Empty
        End Try
    End Function

End Class
