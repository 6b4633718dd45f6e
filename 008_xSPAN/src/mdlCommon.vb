' Holds shared state and helpers for SPAN margin work: a connection string and hashtables declared
' for use across the program, value structures for per-contract parameters, risk arrays, hedged
' exposures and margin totals, and small utilities. LoadRBIRefRate2Memory fills g_htRBIRefRate
' from the database, and SaveThruXML sends a DataTable as XML to a stored procedure. Both use
' g_sSpanConnStr, so it must be set before either is called. FNOMargin combines its parts into one
' total through an exposure multiplier. GetMax and GetExchDetails are standalone helpers.
Imports xHawkEyeStructures.Custom
Imports C1.Win.C1FlexGrid
Imports ClassLibrary.mdlCommon

Public Module mdlCommon
    ''' <summary>
    ''' Connection string read by SaveThruXML and LoadRBIRefRate2Memory; both fail, log the error
    ''' and fall back if it is unset.
    ''' </summary>
    Public g_sSpanConnStr As String

    Public g_ofrmMastImportSPAN As frmMasterImport

    Public g_htRiskArrays As New Hashtable
    Public g_htStrikePrices As New Hashtable
    Public g_htContractDetails As New Hashtable
    Public g_htUnderlyingDetails As New Hashtable
    ''' <summary>
    ''' Keyed by the upper-cased Underlying value, holding the whole DataRow. A reload overwrites
    ''' matching keys but never removes keys missing from the new data.
    ''' </summary>
    Public g_htRBIRefRate As New Hashtable

    ''' <summary>
    ''' Unlike the tables above, this one is not created with New, so it stays Nothing until
    ''' assigned; using it earlier throws NullReferenceException.
    ''' </summary>
    Public g_htNMTokens As Hashtable
    ''' <summary>
    ''' Per-contract margin parameters. The contract-details table holds entries under several key
    ''' shapes: contract alone, contract_segment, contract_yyyyMM, contract_segment_yyyyMM, and
    ''' contract followed by two expiries for spread rates.
    ''' </summary>
    Public Structure ContractDetails
        Dim Seg As ExchSegment
        Dim Contract As String
        Dim Expiries() As String
        Dim IntraSpreads As Single
        Dim SOM As Single
        Dim ExpMgn As Single
        Dim Price As Single
        Dim TenderMgn As Single
        Dim AddLong As Single
        Dim AddShort As Single
        Dim SpCashMarginLong As Single
        Dim SpCashMarginShort As Single
        Dim IMSpread As Single
        Dim AddExpMgn As Single

    End Structure

    Public Structure SPANExp
        Dim SPANMgn As Double
        Dim ExpMgn As Double
    End Structure

    Public Structure HedgedExp
        Dim OrgQty As Single
        Dim Qty As Single
        Dim OrgPrice As Single

        Dim OpenQty As Single        ' OpenQty is residual position quantity with the same position (Long / short) and the same expiry
        Dim HedgedQty As Single      ' HedgedQty is the hedged quantity with the opposite position and the same expiry
        Dim PreExpMgn As Single
        Dim TenderMgn As Single      ' Tender Margin on the expiry
        Dim AddlLongMgn As Single    ' Additional margin for the long positions
        Dim AddlShortMgn As Single   ' Additional margin for the short positions
        Dim SplLongMgn As Single     ' Settlement margin for the long positions
        Dim SplShortMgn As Single    ' Settlement margin for the short positions
        Dim IMSpread As Single       ' Interexpiry spread
        Dim HedgeOpts As String      ' Part of logic for CalcIMSpreadCurr
        Dim HedgeOptKeys As String   ' Part of logic for CalcIMSpreadCurr
        Dim HedgeOptMin As Single    ' Part of logic for CalcIMSpreadCurr
        Dim ELMLongMgn As Single
        Dim ELMShortMgn As Single
        Dim DeliveryLongMgn As Double
        Dim DeliveryShortMgn As Double
        Dim Preexpirymgn As Double
        Dim Unidirectionalmgn As Double
        Dim Concentrationmgn As Double
        Dim ForwardInitialmgn As Double
        Dim ForwardIncrementalmgn As Double

    End Structure


    Public Structure FNOMargin
        Dim SPANMgn As Double
        Dim ExpMgn As Double
        Dim OptPrem As Double
        Dim AddMgn As Double
        Dim TenderMgn As Double
        Dim SpecialMgn As Double
        Dim ELMMgn As Double
        Dim DeliveryMgn As Double
        Dim AdhocMgn As Double
        Dim Preexpirymgn As Double
        Dim Unidirectionalmgn As Double
        Dim Concentrationmgn As Double
        Dim ForwardInitialmgn As Double
        Dim ForwardIncrementalmgn As Double
        Dim Charges As Double
        Dim PremCredit As Double
        ''' <summary>
        ''' Adds up only these five parts. ELM, delivery, adhoc and the other margins, premium and
        ''' charges are all left out.
        ''' </summary>
        Public ReadOnly Property MgnExclPrem() As Double
            Get
                Return SPANMgn + ExpMgn + AddMgn + TenderMgn + SpecialMgn
            End Get
        End Property

        ''' <summary>
        ''' Only a negative premium is divided by the multiplier; a positive one comes back
        ''' unscaled. For example, with a multiplier of 2, -500 gives -250 and 500 gives 500.
        ''' </summary>
        Public ReadOnly Property RevOptPrem(ByVal dblExpMult As Double) As Double
            Get
                If OptPrem < 0 Then Return OptPrem / dblExpMult     'This part brings the Opt Prem to the cash side
                Return OptPrem
            End Get
        End Property

        ''' <summary>
        ''' Applies the same sign rule to PremCredit: a negative value is divided by the multiplier,
        ''' a positive one is returned as is.
        ''' </summary>
        Public ReadOnly Property RevPremCredit(ByVal dblExpMult As Double) As Double
            Get
                If PremCredit < 0 Then Return PremCredit / dblExpMult
                Return PremCredit
            End Get
        End Property

        ''' <summary>
        ''' Default property, so a value can be read as m(mult). The margins are divided by the
        ''' multiplier but Charges is not. Example: SPANMgn 1000, ExpMgn 200, Charges 10, OptPrem
        ''' -100 and multiplier 2 give 1200/2 + 10 - 50 = 560.
        ''' </summary>
        Default Public ReadOnly Property TotalMgn(ByVal dblExpMult As Double) As Double
            Get
                Return MgnExclPrem / dblExpMult + Charges + RevOptPrem(dblExpMult)
            End Get
        End Property
    End Structure
    Public Structure RAD
        Dim ContDesc As String
        Dim Delta As Single
        Dim ANOV As Single
        Public RA() As Single
        Dim Price As Single
        Dim NCDEXExpMgn As Single
        Dim AddLong As Single
        Dim AddShort As Single
        Dim AddPreExpiryMargin As Single
        Dim TenderMgn As Single
        Dim SpCashMarginLong As Single
        Dim SpCashMarginShort As Single
        Dim InitialMargin As Single
        Dim ELMMarginLong As Single
        Dim ELMMarginShort As Single
        Dim DeliveryMargin As Single
        Dim DeliveryLongMgn As Double
        Dim DeliveryShortMgn As Double
        Dim Preexpirymgn As Double
        Dim Unidirectionalmgn As Double
        Dim Concentrationmgn As Double
        Dim ForwardInitialmgn As Double
        Dim ForwardIncrementalmgn As Double

        ''' <summary>
        ''' iLen is ignored, so RA always has 16 elements (0 to 15). A RAD made with the default
        ''' parameterless constructor has RA as Nothing.
        ''' </summary>
        Sub New(ByVal iLen As Integer)
            ReDim RA(15)

        End Sub
    End Structure
    Public Structure StrikePrices
        Dim ContDesc As String
        Dim StrikePrice() As Single
    End Structure
    ''' <summary>
    ''' The running maximum starts at 0, so an empty array or an array of only negative values
    ''' returns 0. A Nothing array throws inside the Try; the error is logged and the function
    ''' returns the default 0.
    ''' </summary>
    Public Function GetMax(ByVal aValues() As Double) As Double
        Dim dMax As Double
        Dim i As Integer

        Try
            dMax = 0
            For i = 0 To aValues.Length - 1
                If aValues(i) > dMax Then dMax = aValues(i)
            Next i
            Return dMax
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Single overload with the same behaviour: it returns 0 for empty or all-negative input and 0
    ''' after a logged error.
    ''' </summary>
    Public Function GetMax(ByVal aValues() As Single) As Single
        Dim dMax As Single
        Dim i As Integer

        Try
            dMax = 0
            For i = 0 To aValues.Length - 1
                If aValues(i) > dMax Then dMax = aValues(i)
            Next i
            Return dMax
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    Public Function GetExchDetails(ByVal Exch As String, ByVal ExchType As String) As String
        ' This fallback is returned unchanged when no case matches, so ("N","Z") gives "N:Z". The
        ' mapped labels have uneven leading and trailing spaces, so callers that compare them must
        ' match them exactly.
        GetExchDetails = Exch & ":" & ExchType
        Try
            Select Case Exch
                Case "N"
                    Select Case ExchType
                        Case "C"
                            GetExchDetails = " NSE CASH "

                        Case "D"

                            GetExchDetails = " NSE F&O "

                        Case "U"

                            GetExchDetails = " NSE Currency "
                        Case "X"
                            GetExchDetails = "NCDEX Commodities"
                    End Select
                Case "B"
                    Select Case ExchType
                        Case "C"
                            GetExchDetails = " BSE CASH "

                        Case "D"
                            GetExchDetails = " BSE Detail "

                        Case "U"

                            GetExchDetails = " BSE Currency "
                    End Select
                Case "M"
                    Select Case ExchType
                        Case "X"
                            GetExchDetails = " MCX Commodities"
                        Case "C"
                            GetExchDetails = " MCX-SX CASH"
                        Case "D"
                            GetExchDetails = " MCX-SX F&O"
                        Case "U"
                            GetExchDetails = " MCX Currency "
                    End Select

                ' For "I", ExchType is not checked, so every ICEX type gets the same label.
                Case "I"
                    GetExchDetails = " ICEX Commodities "
            End Select
            Return GetExchDetails
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Saves a result table through a stored procedure that takes the whole table as one XML
    ''' parameter (sParamName). Where the procedure returns the rows it inserted or updated, with
    ''' their record IDs, dt is replaced by them. Returns False after logging any error.
    ''' </summary>
    Public Function SaveThruXML(ByRef dt As DataTable, ByVal sProcName As String, ByVal sParamName As String) As Boolean
        Try
            If dt Is Nothing Then Return False
            ' WriteXml cannot serialize a table that has no name, so an unnamed table is given
            ' "Table" first.
            If dt.TableName = "" Then dt.TableName = "Table"
            Dim sw As New IO.StringWriter
            ' Writes only the rows, with no inline schema. The procedure receives the rows as an
            ' NVarChar string.
            dt.WriteXml(sw, XmlWriteMode.IgnoreSchema)

            Dim objADO As New ClassLibrary.clsADO
            objADO.BuildNewSQLCommand(sProcName)
            objADO.AddParameterToSQLCommand(SqlDbType.NVarChar, sParamName, sw.ToString)
            Dim dtRet As DataTable = objADO.GetDataTableFromSP(g_sSpanConnStr)
            ' dt is passed ByRef. It is replaced only when the procedure returns a table with
            ' columns; otherwise the caller keeps its own table, and the function still returns
            ' True.
            If Not dtRet Is Nothing AndAlso dtRet.Columns.Count > 0 Then dt = dtRet
            Return True
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    Public Sub LoadRBIRefRate2Memory()
        Try
            Dim dtRBIRefRate As New DataTable
            Dim oclsAdo As New ClassLibrary.clsADO
            With oclsAdo
                dtRBIRefRate = .GetDataTable("Select * from rbirefrate", g_sSpanConnStr)
            End With

            ' If the query returns nothing or no rows, the hashtable is left exactly as it was.
            If Not IsNothing(dtRBIRefRate) AndAlso dtRBIRefRate.Rows.Count > 0 Then
                Dim i As Integer
                Dim sUndr As String
                For i = 0 To dtRBIRefRate.Rows.Count - 1
                    ' Keys are upper-cased, so lookups must upper-case the underlying too. When
                    ' rows repeat an underlying, the last row read replaces the earlier ones.
                    sUndr = dtRBIRefRate.Rows(i)("Underlying").ToString.ToUpper()
                    If g_htRBIRefRate.Contains(sUndr) Then
                        g_htRBIRefRate(sUndr) = dtRBIRefRate.Rows(i)
                    Else
                        g_htRBIRefRate.Add(sUndr, dtRBIRefRate.Rows(i))
                    End If
                Next
            End If
            oclsAdo = Nothing
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


End Module
