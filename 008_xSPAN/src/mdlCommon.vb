Imports xHawkEyeStructures.Custom
Imports C1.Win.C1FlexGrid
Imports ClassLibrary.mdlCommon

Public Module mdlCommon
    Public g_sSpanConnStr As String

    Public g_ofrmMastImportSPAN As frmMasterImport

    Public g_htRiskArrays As New Hashtable
    Public g_htStrikePrices As New Hashtable
    Public g_htContractDetails As New Hashtable
    Public g_htUnderlyingDetails As New Hashtable
    Public g_htRBIRefRate As New Hashtable

    Public g_htNMTokens As Hashtable
    ''' <summary>
    ''' Per-contract margin parameters.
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

    ''' <summary>
    ''' Margin amounts for one position, split into open and hedged quantities.
    ''' </summary>
    Public Structure HedgedExp
        Dim OrgQty As Single
        Dim Qty As Single
        Dim OrgPrice As Single

        Dim OpenQty As Single
        Dim HedgedQty As Single
        Dim PreExpMgn As Single
        Dim TenderMgn As Single
        Dim AddlLongMgn As Single
        Dim AddlShortMgn As Single
        Dim SplLongMgn As Single
        Dim SplShortMgn As Single
        Dim IMSpread As Single
        Dim HedgeOpts As String
        Dim HedgeOptKeys As String
        Dim HedgeOptMin As Single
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


    ''' <summary>
    ''' Margin totals by component. The Double fields hold the SPANMgn and ExpMgn amounts also
    ''' carried by SPANExp.
    ''' </summary>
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
    End Structure
    ''' <summary>
    ''' One contract's risk array together with its price, delta and margin rates.
    ''' </summary>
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
        Dim DeliveryLongMgn As Double
        Dim DeliveryShortMgn As Double
        Dim Preexpirymgn As Double
        Dim Unidirectionalmgn As Double
        Dim Concentrationmgn As Double
        Dim ForwardInitialmgn As Double
        Dim ForwardIncrementalmgn As Double

        ''' <summary>
        ''' RA always gets 16 elements (indices 0 to 15), whatever iLen is passed. A RAD made
        ''' without this constructor leaves RA as Nothing.
        ''' </summary>
        Sub New(ByVal iLen As Integer)
            ReDim RA(15)

        End Sub
    End Structure
    ''' <summary>
    ''' Strike prices listed for one contract description.
    ''' </summary>
    Public Structure StrikePrices
        Dim ContDesc As String
        Dim StrikePrice() As Single
    End Structure
    Public Function GetMax(ByVal aValues() As Double) As Double
        Dim dMax As Double
        Dim i As Integer

        Try
            ' The running maximum starts at 0, so an empty array or one with only negative
            ' values returns 0, e.g. {-3, -1} gives 0.
            dMax = 0
            For i = 0 To aValues.Length - 1
                If aValues(i) > dMax Then dMax = aValues(i)
            Next i
            Return dMax
        Catch ex As Exception
            ' A null array throws here, which is logged, and the function then returns 0.
            ErrorLog(ex)
        End Try
    End Function

    Public Function GetMax(ByVal aValues() As Single) As Single
        Dim dMax As Single
        Dim i As Integer

        Try
            ' The running maximum starts at 0, so an empty array or one with only negative
            ' values returns 0.
            dMax = 0
            For i = 0 To aValues.Length - 1
                If aValues(i) > dMax Then dMax = aValues(i)
            Next i
            Return dMax
        Catch ex As Exception
            ' A null array throws here, which is logged, and the function then returns 0.
            ErrorLog(ex)
        End Try
    End Function

    Public Function GetExchDetails(ByVal Exch As String, ByVal ExchType As String) As String
        ' Set before the Try so an unknown pair, or a failure inside, still returns the raw
        ' codes, for example "N" and "Z" give "N:Z".
        GetExchDetails = Exch & ":" & ExchType
        Try
            Select Case Exch
                Case "N"
                    Select Case ExchType
                        Case "C"
                            ' The labels carry leading and trailing spaces that are returned
                            ' as they stand.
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

                ' Exch "I" maps to one label whatever ExchType is.
                Case "I"
                    GetExchDetails = " ICEX Commodities "
            End Select
            Return GetExchDetails
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    Public Sub LoadRBIRefRate2Memory()
        Try
            Dim dtRBIRefRate As New DataTable
            Dim oclsAdo As New ClassLibrary.clsADO
            With oclsAdo
                dtRBIRefRate = .GetDataTable("Select * from rbirefrate", g_sSpanConnStr)
            End With

            ' A null or empty result leaves the cache unchanged, so rates loaded earlier stay
            ' in use.
            If Not IsNothing(dtRBIRefRate) AndAlso dtRBIRefRate.Rows.Count > 0 Then
                Dim i As Integer
                Dim sUndr As String
                For i = 0 To dtRBIRefRate.Rows.Count - 1
                    ' Keys are stored upper-cased, so lookups must upper-case the underlying
                    ' to find a match.
                    sUndr = dtRBIRefRate.Rows(i)("Underlying").ToString.ToUpper()
                    ' A repeated underlying overwrites the earlier row, so the last row read
                    ' wins. Entries are never removed, so an underlying missing from a reload
                    ' keeps its old row.
                    If g_htRBIRefRate.Contains(sUndr) Then
                        ' The whole DataRow is cached, so callers read whichever rate column
                        ' they need from it.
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
