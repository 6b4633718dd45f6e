' Computes derivatives margin for a client's positions and pending orders: risk-array scan loss,
' calendar-spread charges or credits, a short-option minimum, exposure margin, option premium, and
' segment extras such as MCX additional, special and tender margin or IPSTA tiered margin.
' CalcFNOMgn is the entry point. It builds traded and worst-case pending views of the input table,
' margins each, and keeps pending minus position in TotFNOMgn. Every calculation reads
' module-level Hashtables that callers fill beforehand, using composed string keys whose formats
' differ between routines. Most routines log exceptions and return a zero or partial result
' instead of throwing.
Imports ClassLibrary
Imports System.Text
Imports xHawkEyeStructures.Custom

''' <summary>
''' A Module's fields exist once per process, so every caller shares these caches. Replacing a table
''' through a property changes the data seen by every later calculation in the process.
''' </summary>
Public Module mdlFNORMS
    Public g_sngTrdgCostOpt As Single
    Public g_sngTrdgCostFut As Single

    ''' <summary>
    ''' Used here only for GetMktLot lot-size lookups. Each caller first strips the segment suffix
    ''' ("_4", "_6", "_17" or "_18") from the contract name.
    ''' </summary>
    Private m_objRMS As New clsRMS
    ''' <summary>
    ''' Built once, when the module is first touched, from the .udl file in the startup folder.
    ''' GetUndExp and GetClientType use it for their scalar queries.
    ''' </summary>
    Private m_sConnStr As String = New ClassLibrary.clsConnStr().GetConnectionString(Application.StartupPath & "\xHawkeye.udl")
    ''' <summary>
    ''' Values are read as RAD records (Price, Delta, RA scenario array, ANOV). CalcSPAN looks them
    ''' up as contract &amp; "_" &amp; segment number &amp; yyyyMMdd expiry &amp; option type &amp;
    ''' strike. CalcSPANMCX and GetHedgedContracts use the same key without the segment part.
    ''' CalcExp uses contract_segment &amp; expiry &amp; "F0". A position is only margined by a
    ''' routine if the table holds an entry under that routine's key format.
    ''' </summary>
    Private m_htRiskArrays As New Hashtable
    Private m_htStrikePrices As New Hashtable
    ''' <summary>
    ''' Holds ContractDetails rates under several key shapes: bare contract, contract_expiry,
    ''' contract_segment, contract_segment_yyyyMM, and contract plus a two-month spread suffix.
    ''' Which shape is tried depends on the routine.
    ''' </summary>
    Private m_htContractDetails As New Hashtable
    ''' <summary>
    ''' Read for the PDE multiplier, keyed by the upper-cased contract name. When no entry exists,
    ''' the spread routines use a multiplier of 1.
    ''' </summary>
    Private m_htUnderlyingDetails As New Hashtable
    Private m_htScripMasterDetails As New Hashtable
    Private m_htScripDetails As New Hashtable
    ''' <summary>
    ''' Lazily filled by GetClientType. It maps upper-cased client codes to their client type so the
    ''' database is queried only once per code.
    ''' </summary>
    Private m_htClientDetails As New Hashtable
    Private m_htClientsInfo As New Hashtable

    ''' <summary>
    ''' Each property returns and replaces the live table object itself. Code below reads some
    ''' tables through the properties and others through the backing fields; both paths reach the
    ''' same object.
    ''' </summary>
    Public Property htRiskArrays() As Hashtable
        Get
            Return m_htRiskArrays
        End Get
        Set(ByVal value As Hashtable)
            m_htRiskArrays = value
        End Set
    End Property

    Public Property htStrikePrices() As Hashtable
        Get
            Return m_htStrikePrices
        End Get
        Set(ByVal value As Hashtable)
            m_htStrikePrices = value
        End Set
    End Property

    Public Property htContractDetails() As Hashtable
        Get
            Return m_htContractDetails
        End Get
        Set(ByVal value As Hashtable)
            m_htContractDetails = value
        End Set
    End Property

    Public Property htUnderlyingDetails() As Hashtable
        Get
            Return m_htUnderlyingDetails
        End Get
        Set(ByVal value As Hashtable)
            m_htUnderlyingDetails = value
        End Set
    End Property

    Public Property htScripMasterDetails() As Hashtable
        Get
            Return m_htScripMasterDetails
        End Get
        Set(ByVal value As Hashtable)
            m_htScripMasterDetails = value
        End Set
    End Property

    Public Property htScripDetails() As Hashtable
        Get
            Return m_htScripDetails
        End Get
        Set(ByVal value As Hashtable)
            m_htScripDetails = value
        End Set
    End Property

    Public Property htClientDetails() As Hashtable
        Get
            Return m_htClientDetails
        End Get
        Set(ByVal value As Hashtable)
            m_htClientDetails = value
        End Set
    End Property

    Public Property htClientsInfo() As Hashtable
        Get
            Return m_htClientsInfo
        End Get
        Set(ByVal value As Hashtable)
            m_htClientsInfo = value
        End Set
    End Property

    Public retBrokerLimit As BrokerLimits

    ' Get available margin
    '	Return values -   0 indicates processed OK
    '				- -7 margin available is less than the margin required
    '				- -39 negative margin available for a margin increasing order
    Private Function ChkAvlbMgn(ByVal dDeltaMBPO As Double, _
                          ByVal stAvlbMgn As AvlbMgn, _
                          ByVal sClientCode As String, _
                          ByVal sOrdReqCode As String, _
                          ByVal bSqrOffOrder As Boolean) As Integer
        'for credit/-ve avlb mgn checking in 2 different places
        Try
            ' Starts from the client's own available margin.
            Dim dMgnAvlb As Double = stAvlbMgn.Client
            ' The Manager amount joins the pool only when a request code is present and differs
            ' from the client code. Example: Client 5000, Manager 2000, request code "X" for
            ' client "C" gives 7000. An empty request code, or one equal to the client code, uses
            ' 5000 alone.
            If (sOrdReqCode <> "" AndAlso sOrdReqCode <> sClientCode) Then
                dMgnAvlb += stAvlbMgn.Manager
            End If

            ' Checked before the shortfall test, so an order that raises margin against an already
            ' negative pool reports -39, not -7. A zero or negative requirement, such as an order
            ' that lowers margin, fails neither test.
            If dMgnAvlb < 0 AndAlso bSqrOffOrder = False AndAlso dDeltaMBPO > 0 Then        ''ngt orders cannot square-off margin insufficiency
                ChkAvlbMgn = -39
            ElseIf dMgnAvlb < dDeltaMBPO AndAlso dDeltaMBPO > 0 Then               'delta + MBPO > 0 done to ensure that it is not an SL order
                ' Example: pool 7000, requirement 9000 gives -7 for a normal order. A square-off
                ' order with the same shortfall leaves the function at its default return value of
                ' 0.
                If Not bSqrOffOrder Then ChkAvlbMgn = -7
            End If
            ' Both figures go into the shared g_stRMSErrParams whatever the outcome, so a caller
            ' reporting the error code can show them. The next check overwrites them.
            g_stRMSErrParams.MgnAvlb = dMgnAvlb
            g_stRMSErrParams.MgnReqd = dDeltaMBPO
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' A variant of ChkAvlbMgn that compares the requirement only against the InitMgn part of the
    ''' available margin. It ignores the client/manager split and the request code, has no
    ''' negative-pool test, and reports -61. Example: InitMgn 3000, requirement 4500, not a
    ''' square-off gives -61; a requirement of 0 or less passes. The compared figures are stored in
    ''' g_stRMSErrParams in the same way.
    ''' </summary>
    Private Function ChkAvlbMgn4Conc(ByVal dDeltaMBPO As Double, _
                          ByVal stAvlbMgn As AvlbMgn, _
                          ByVal sClientCode As String, _
                          ByVal sOrdReqCode As String, _
                          ByVal bSqrOffOrder As Boolean) As Integer
        'for credit/-ve avlb mgn checking in 2 different places
        Try
            If stAvlbMgn.InitMgn < dDeltaMBPO AndAlso dDeltaMBPO > 0 Then               'delta + MBPO > 0 done to ensure that it is not an SL order
                If Not bSqrOffOrder Then ChkAvlbMgn4Conc = -61
            End If
            g_stRMSErrParams.MgnAvlb = stAvlbMgn.InitMgn
            g_stRMSErrParams.MgnReqd = dDeltaMBPO
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    '	Data structure to hold the pending and position margins
    Public Structure TotFNOMgn
        ''' <summary>
        ''' CalcFNOMgn stores PendMgn's SPAN and exposure as the increment over the position
        ''' figures, so PendMgn describes what pending orders add on top of PosnMgn.
        ''' </summary>
        Public PendMgn As FNOMargin
        Public PosnMgn As FNOMargin
        ''' <summary>
        ''' Divides the margin parts in PSV and MBPO. It must be non-zero: a Double divided by zero
        ''' gives Infinity or NaN here instead of raising an error.
        ''' </summary>
        Public ExpMult As Single
        Public ReadOnly Property PSV() As Double
            Get
                ' Position margin without premium, scaled down by ExpMult, plus whatever
                ' FNOMargin.RevOptPrem returns for the same multiplier.
                Return PosnMgn.MgnExclPrem / ExpMult + PosnMgn.RevOptPrem(ExpMult)
            End Get
        End Property

        Public ReadOnly Property MBPO() As Double
            Get
                Dim dblGrossMBPO As Double
                ' A negative SPAN increment (pending orders that lower risk) is floored at zero,
                ' while the other parts of MgnExclPrem keep their sign. Example: SPANMgn -2000 and
                ' MgnExclPrem -500 (other parts +1500) give 0 + 1500 = 1500. With ExpMult 2 that
                ' becomes 750 before the premium term.
                dblGrossMBPO = Math.Max(PendMgn.SPANMgn, 0) + (PendMgn.MgnExclPrem - PendMgn.SPANMgn)
                Return dblGrossMBPO / ExpMult + PendMgn.RevOptPrem(ExpMult)
            End Get
        End Property

        Public ReadOnly Property TotMgn() As Double
            Get
                ' Total requirement: margin on current positions plus margin the pending orders
                ' would add.
                Return PSV + MBPO
            End Get
        End Property
    End Structure
#Region " RMS Client and Risk Arrays cache "


    ''' <summary>
    ''' Tells GetQty which quantity to put into each copied row: traded only, traded plus all
    ''' pending, or a one-sided worst case for SPAN or exposure.
    ''' </summary>
    Private Enum DtOptions
        Trd = 0
        Pend = 1
        SPANLong = 2
        SPANShort = 3
        ExpLong = 4
        ExpShort = 5
    End Enum



    Private Structure PremProdChg
        Public OnTrd As Double
        Public OnPendLong As Double
        Public OnPendShort As Double
    End Structure
    ''' <summary>
    ''' Result pair of CalcSPANMCX. SPAN holds scan loss plus spread; ANOV holds the option-value
    ''' total, kept apart so callers can add it separately.
    ''' </summary>
    Public Structure SPANItems
        Public SPAN As Double
        Public ANOV As Double
    End Structure

#End Region

    ''' <summary>
    ''' The file name takes the date when the module is initialised, so a process running past
    ''' midnight keeps writing to the first day's file. Only the out-of-memory handlers in CalcSPAN
    ''' and CalcSPANMCX write to it.
    ''' </summary>
    Private m_OOMLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\ExceptionLog" & Now.ToString("yyMMdd") & ".txt")
    Private m_SPANLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\" & Now().ToString("yyMMdd") & "\" & "SPANCalcLog.txt")
    ''' <summary>
    ''' Position margins must be computed before the subtraction, because pending SPAN, exposure and
    ''' (for MCX) tender, additional and special margin are then replaced by their increment over
    ''' position. Premium and charges stay as totals and are not differenced. On an exception the
    ''' partly filled structure is returned.
    ''' </summary>
    Private Function CalcFNOMgn(ByVal dt As DataTable, ByVal Seg As ExchSegment, ByVal ExpMult As Single, ByVal bOnlySPAN As Boolean) As TotFNOMgn
        Dim FNO As New TotFNOMgn
        Try
            Dim PenMgn As FNOMargin
            Dim PosMgn As FNOMargin
            FNO.ExpMult = ExpMult

            '	Calculate Pending Margin - SPAN and Exposure

            PenMgn = CalcSpanExponPend(dt, Seg)

            '	Calculate Position Margin - SPAN and Exposure

            PosMgn = CalcSPANExponPosn(dt, Seg)

            '	Calculate the Total Pending and Position Margin

            If Seg = ExchSegment.MCX Then
                PenMgn.TenderMgn = PenMgn.TenderMgn - PosMgn.TenderMgn
                PenMgn.AddMgn = PenMgn.AddMgn - PosMgn.AddMgn
                PenMgn.SpecialMgn = PenMgn.SpecialMgn - PosMgn.SpecialMgn
            End If
            ' Example: worst-case pending SPAN 12000 and position SPAN 9000 leave PendMgn.SPANMgn
            ' 3000, the extra that the pending orders add. The increment can be negative, which
            ' the MBPO property floors.
            PenMgn.SPANMgn = PenMgn.SPANMgn - PosMgn.SPANMgn
            PenMgn.ExpMgn = PenMgn.ExpMgn - PosMgn.ExpMgn

            ' Applied after the subtraction, so exposure is dropped from both PSV and MBPO, not
            ' only from the pending side.
            If bOnlySPAN Then PenMgn.ExpMgn = 0 : PosMgn.ExpMgn = 0

            FNO.PendMgn = PenMgn
            FNO.PosnMgn = PosMgn
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        ' Returned even after a caught exception, carrying whatever was assigned before the
        ' failure.
        Return FNO

    End Function

    ''' <summary>
    ''' Copies each input row into a fresh seven-column table from CreateDT, replacing Qty with
    ''' GetQty's view-specific value. The input must have PendLongQty, PendShortQty and Qty columns;
    ''' otherwise the exception is logged and the rows copied so far are returned. Rows whose new
    ''' quantity is zero are kept; CalcSPAN skips them.
    ''' </summary>
    Private Function CreateNewDT(ByVal dt As DataTable, ByVal eDtOpt As DtOptions) As DataTable
        Dim dtFNO As DataTable = CreateDT()
        Try
            Dim dr As DataRow
            Dim newdr As DataRow
            For Each dr In dt.Rows
                newdr = dtFNO.Rows.Add()
                newdr.Item("ClientCode") = dr.Item("ClientCode")
                newdr.Item("Contract") = dr.Item("Contract")
                newdr.Item("OptType") = dr.Item("OptType")
                newdr.Item("Expiry") = dr.Item("Expiry")
                newdr.Item("StrikePrice") = dr.Item("StrikePrice")
                newdr.Item("Qty") = GetQty(eDtOpt, _
                Conv2Int(dr.Item("PendLongQty")), Conv2Int(dr.Item("PendShortQty")), Conv2Int(dr.Item("Qty")), dr.Item("OptType").ToString)
                newdr.Item("LastRate") = dr.Item("LastRate")
            Next
            dtFNO.AcceptChanges()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dtFNO
    End Function
    ''' <summary>
    ''' Treats pending short quantities as negative numbers, which the Min/Max against zero relies
    ''' on. Trd gives net traded; Pend gives traded plus both pending sides. For calls and futures
    ''' the Long views give Max(traded + pending buys, 0) and the Short views Min(traded + pending
    ''' sells, 0); puts swap the two formulas. Example: Qty 5, PendLong 3, PendShort -10 on a call
    ''' gives 8 for SPANLong and -5 for SPANShort. On a put, SPANLong is -5 and SPANShort is 8.
    ''' </summary>
    Private Function GetQty(ByVal eDtOpt As DtOptions, ByVal iPendLongQty As Integer, ByVal iPendShortQty As Integer, ByVal iTrdQty As Integer, ByVal sOptType As String) As Integer
        GetQty = 0
        Try
            Select Case eDtOpt
                Case DtOptions.Trd
                    GetQty = iTrdQty
                Case DtOptions.Pend
                    GetQty = iTrdQty + iPendLongQty + iPendShortQty
                Case DtOptions.SPANLong, DtOptions.ExpLong
                    If sOptType = "P" Then GetQty = Math.Min(iPendShortQty + iTrdQty, 0) Else GetQty = Math.Max(iPendLongQty + iTrdQty, 0)
                Case DtOptions.SPANShort, DtOptions.ExpShort
                    If sOptType = "P" Then GetQty = Math.Max(iPendLongQty + iTrdQty, 0) Else GetQty = Math.Min(iPendShortQty + iTrdQty, 0)
            End Select
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Margins the worst case of pending orders. MCX and IPSTA take their own branches and return
    ''' early. Other segments compute SPAN and, for NSEFO, NCDEX and NSX, exposure on both the
    ''' all-buys-filled and all-sells-filled views, then keep one side. Premium on pending orders
    ''' and trading cost are summed over the input rows in every branch except IPSTA.
    ''' </summary>
    Private Function CalcSpanExponPend(ByVal dt As DataTable, ByVal Seg As ExchSegment) As FNOMargin

        Dim FNOMgn As New FNOMargin
        Try

            Dim dPrem, dCharges As Double
            If Seg = ExchSegment.MCX Then
                Dim FNOMgnLong, FNOMgnShort As FNOMargin
                ' Each one-sided view is margined separately. CalcMCXSPANNew also supplies the
                ' additional, special and tender amounts for that view.
                FNOMgnLong = CalcMCXSPANNew(CreateNewDT(dt, DtOptions.SPANLong))
                FNOMgnShort = CalcMCXSPANNew(CreateNewDT(dt, DtOptions.SPANShort))

                ' The maximum is taken component by component, so SPAN may come from the long view
                ' and, for example, tender margin from the short view.
                FNOMgn.SPANMgn = Math.Max(FNOMgnLong.SPANMgn, FNOMgnShort.SPANMgn)
                FNOMgn.AddMgn = Math.Max(FNOMgnLong.AddMgn, FNOMgnShort.AddMgn)
                FNOMgn.SpecialMgn = Math.Max(FNOMgnLong.SpecialMgn, FNOMgnShort.SpecialMgn)
                FNOMgn.TenderMgn = Math.Max(FNOMgnLong.TenderMgn, FNOMgnShort.TenderMgn)

                dCharges = 0
                dPrem = 0
                For Each dr As DataRow In dt.Rows
                    Dim dOptPrem As Double
                    ' Compares the size of the buy-side total, Qty + PendLongQty, with the size of
                    ' the sell-side total, -(Qty + PendShortQty). Example: Qty 2, PendLong 3,
                    ' PendShort -6 gives 5 > 4, so the long premium is used. A tie uses the
                    ' negated short premium.
                    If Conv2Int(dr.Item("Qty")) + Conv2Int(dr.Item("PendLongQty")) > -1 * (Conv2Int(dr.Item("Qty")) + Conv2Int(dr.Item("PendShortQty"))) Then      '"PS Qty > -ve of Total short Pos Qty"
                        dOptPrem = Conv2Dbl(dr.Item("OptPremOnPendLong"))
                    Else
                        dOptPrem = -1 * Conv2Dbl(dr.Item("OptPremOnPendShort"))
                    End If
                    ' Only positive premiums are added, so a credit on one row never reduces the
                    ' premium charged on another.
                    If dOptPrem > 0 Then dPrem = dPrem + dOptPrem

                    ' Trading cost is added for every row, whichever side was chosen.
                    dCharges = dCharges + Conv2Dbl(dr.Item("TrdgCost"))
                Next
                FNOMgn.OptPrem = dPrem
                FNOMgn.Charges = dCharges

                Return FNOMgn

            Else
                ' IPSTA ignores the premium and charge columns and fills only SPANMgn.
                If Seg = ExchSegment.IPSTA Then Return CalcIPSTAMgnOnPend(dt)

                Dim bSq_OffConsideration As Boolean = False         ' Square-off has been put on hold and will require some changes in consideration of margins and reports.
                If bSq_OffConsideration Then
                    Dim dt1 As DataTable
                    Dim bPL As Boolean
                    dt1 = CreateNewDT(dt, DtOptions.Pend)
                    FNOMgn.SPANMgn = CalcSPAN(dt1, Seg)
                    If FNOMgn.SPANMgn < 0 Then FNOMgn.SPANMgn = 0
                    FNOMgn.ExpMgn = CalcExp(dt1, Seg)
                    Dim dCharge As Double
                    Dim dPrem1 As Double
                    Dim dOptPrem1 As Double
                    dCharge = 0 : dPrem1 = 0
                    For Each dr As DataRow In dt.Rows
                        bPL = IsPosnLong(Conv2Int(dr.Item("Qty")), Conv2Int(dr.Item("PendLongQty")), Conv2Int(dr.Item("PendShortQty")))
                        If bPL Then dOptPrem1 = Conv2Dbl(dr.Item("OptPremOnPendLong")) Else dOptPrem1 = -1 * Conv2Dbl(dr.Item("OptPremOnPendShort"))
                        If dOptPrem1 > 0 Then dPrem1 = dPrem1 + dOptPrem1

                        dCharge = dCharge + Conv2Dbl(dr.Item("TrdgCost"))
                    Next
                    FNOMgn.OptPrem = dPrem1
                    FNOMgn.Charges = dCharge
                Else
                    Dim dSPANLong As Double
                    Dim dSPANShort As Double
                    ' Each call gets its own one-sided copy of the rows, so a row's long and short
                    ' quantities are never netted against each other.
                    dSPANLong = CalcSPAN(CreateNewDT(dt, DtOptions.SPANLong), Seg)
                    dSPANShort = CalcSPAN(CreateNewDT(dt, DtOptions.SPANShort), Seg)

                    Dim dExpLong As Double = 0
                    Dim dExpShort As Double = 0

                    ' Exposure is calculated only for these three segments. Every other segment
                    ' keeps zero exposure on pending orders.
                    If Seg = ExchSegment.NSEFO OrElse Seg = ExchSegment.NCDEX OrElse Seg = ExchSegment.NSX Then
                        dExpLong = CalcExp(CreateNewDT(dt, DtOptions.ExpLong), Seg)
                        dExpShort = CalcExp(CreateNewDT(dt, DtOptions.ExpShort), Seg)
                    End If


                    dCharges = 0
                    dPrem = 0
                    Dim dOptPrem As Double

                    For Each dr As DataRow In dt.Rows
                        ' IsPosnLong returns True when the two totals are equal, so an all-zero
                        ' row takes the long premium. Unlike the MCX branch, the short premium is
                        ' used with its stored sign.
                        If IsPosnLong(Conv2Int(dr.Item("Qty")), Conv2Int(dr.Item("PendLongQty")), Conv2Int(dr.Item("PendShortQty"))) Then       'in case the Net Quantity is zero, the condition takes the else route
                            dOptPrem = Conv2Dbl(dr.Item("OptPremOnPendLong"))
                        Else
                            dOptPrem = Conv2Dbl(dr.Item("OptPremOnPendShort"))
                        End If
                        If dOptPrem > 0 Then dPrem = dPrem + dOptPrem

                        dCharges = dCharges + Conv2Dbl(dr.Item("TrdgCost"))
                    Next
                    FNOMgn.OptPrem = dPrem
                    FNOMgn.Charges = dCharges

                    ' If at least one side's SPAN is non-negative, the side with the larger
                    ' SPAN-plus-exposure total supplies both numbers, and ties go to the long
                    ' side. Example: long 8000 + 1200 = 9200 against short 8500 + 500 = 9000 takes
                    ' 8000 and 1200, even though short SPAN is higher. When both SPANs are
                    ' negative, each figure is maximised independently.
                    If (dSPANLong >= 0 OrElse dSPANShort >= 0) Then
                        Dim TotLong As Double
                        Dim TotShort As Double
                        TotLong = dSPANLong + dExpLong
                        TotShort = dSPANShort + dExpShort
                        If TotLong >= TotShort Then
                            FNOMgn.SPANMgn = dSPANLong
                            FNOMgn.ExpMgn = dExpLong
                        Else
                            FNOMgn.SPANMgn = dSPANShort
                            FNOMgn.ExpMgn = dExpShort

                        End If
                    Else
                        FNOMgn.SPANMgn = Math.Max(dSPANLong, dSPANShort)
                        FNOMgn.ExpMgn = Math.Max(dExpLong, dExpShort)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return FNOMgn

    End Function
    ''' <summary>
    ''' Long total is PendLongQty plus traded quantity when traded is long; short total is
    ''' -(PendShortQty plus traded quantity when traded is short). Example: Qty -4, PendLong 6,
    ''' PendShort -1 gives 6 against 5, so True. Equal totals, including all zeros, return True. A
    ''' caught exception returns False.
    ''' </summary>
    Private Function IsPosnLong(ByVal iQty As Integer, ByVal iPLongQ As Integer, ByVal iPShortQ As Integer) As Boolean
        Try
            Dim iTotPLongQty, iTotPShortQty As Integer
            If iQty > 0 Then iTotPLongQty = iQty + iPLongQ Else iTotPLongQty = iPLongQ
            If iQty < 0 Then iTotPShortQty = -1 * (iQty + iPShortQ) Else iTotPShortQty = -1 * iPShortQ
            Return iTotPLongQty >= iTotPShortQty
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Margins an MCX set of rows. For each contract, the rows (sorted by expiry) get full SPAN,
    ''' and the calendar-hedged part found by GetHedgedContracts gets SPAN with scan loss zeroed.
    ''' Their difference is the contract's unhedged SPAN. Open quantities of different contracts are
    ''' then offset after lot-size scaling, and the offset share of each unhedged SPAN is multiplied
    ''' by g_MCXSpdBenefit. Additional, special and tender margins come from CalcMCXAddSpeclTendMgn;
    ''' SPANMgn is SPAN plus ANOV.
    ''' </summary>
    Public Function CalcMCXSPANNew(ByVal dt As DataTable) As FNOMargin
        'For both FUT and Options

        Dim FNOMgn As New FNOMargin
        Dim SPANM As New SPANItems

        Try
            ' One row per distinct Contract value, in the order first seen. The SortedList below
            ' reorders contracts by key for the offsetting pass.
            Dim dtDistinctContracts As DataTable = dt.DefaultView.ToTable(True, "Contract")
            Dim slUnHedged As New SortedList
            ' -1 marks that no base lot has been read yet. The first contract handled sets the lot
            ' size that all later quantities are expressed in.
            Dim iQLot As Integer = -1

            For iCtr As Integer = 0 To dtDistinctContracts.Rows.Count - 1
                Dim sContract As String = dtDistinctContracts.Rows(iCtr).Item("Contract").ToString.Trim

                Dim dtYrContracts As DataTable
                dtYrContracts = New DataView(dt, "Contract='" & sContract & "'", "Expiry", DataViewRowState.CurrentRows).ToTable()

                Dim SPANU As New SPANItems
                SPANU = CalcSPANMCX(dtYrContracts)

                ' The option-value total of the full row set is accumulated here, and the hedged
                ' set's option value is also added further down.
                SPANM.ANOV += SPANU.ANOV
                Dim SPANH As New SPANItems
                Dim iYHQty As Single = 0

                ' iYHQty receives the delta-weighted quantity that stays open after offsetting
                ' between expiries. It must start at zero because GetHedgedContracts adds to it.
                Dim dtHedgedContracts As DataTable = GetHedgedContracts(dtYrContracts, iYHQty)
                If Not dtHedgedContracts Is Nothing AndAlso dtHedgedContracts.Rows.Count > 0 Then

                    SPANH = CalcSPANMCX(dtHedgedContracts, True)
                End If
                SPANM.SPAN += SPANH.SPAN
                SPANM.ANOV += SPANH.ANOV

                If slUnHedged.Contains(sContract) Then
                    Stop
                Else
                    Dim UnHedged As New UnHedgedCalc
                    UnHedged.Contract = sContract
                    UnHedged.Qty = iYHQty

                    'Set the QLot to be the one for the first contract
                    Dim sContLessSegment As String = ""
                    ' Quantities are brought into the first contract's lot units. Example: base
                    ' lot 100, this contract's lot 10, open quantity 50 gives EquivQty 50 × 10 /
                    ' 100 = 5. The "_4" segment suffix is removed before the lot lookup.
                    If iQLot = -1 Then 'normal case for first time
                        sContLessSegment = Replace(sContract, "_4", "")
                        iQLot = m_objRMS.GetMktLot(sContLessSegment, "M", "M")
                        UnHedged.EquivQty = iYHQty
                    Else
                        sContLessSegment = Replace(sContract, "_4", "")
                        Dim iQ As Integer = m_objRMS.GetMktLot(sContLessSegment, "M", "M")
                        UnHedged.EquivQty = iYHQty * iQ / iQLot
                    End If
                    ' The contract's SPAN without its calendar-hedged part. This amount is later
                    ' split between the offset and open quantities.
                    UnHedged.SPANMgn = SPANU.SPAN - SPANH.SPAN
                    slUnHedged.Add(sContract, UnHedged)
                End If

            Next
            If slUnHedged.Count > 0 Then


                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values

                Dim UP As New UnHedgedCalc
                Dim UN As New UnHedgedCalc
                For iCtr As Integer = 0 To slUnHedged.Count - 1
                    UP = slUnHedged.GetByIndex(iCtr)
                    For iCtr1 As Integer = iCtr + 1 To slUnHedged.Count - 1
                        UN = slUnHedged.GetByIndex(iCtr1)
                        ' Only opposite-signed open quantities offset, pairing each contract with
                        ' later ones in key order until it is used up. QtyHedged takes the sign
                        ' the quantity had before the offset.
                        ' Whenever QtyOpen is nonzero the two share a sign, so the ratios below
                        ' are never negative.
                        If (UP.EquivQty > 0 And UN.EquivQty < 0) Or (UP.EquivQty < 0 And UN.EquivQty > 0) Then
                            Dim iHedgedQty As Single = Math.Min(Math.Abs(UP.EquivQty), Math.Abs(UN.EquivQty))
                            If UP.EquivQty > 0 Then UP.QtyHedged += iHedgedQty Else UP.QtyHedged -= iHedgedQty
                            If UN.EquivQty > 0 Then UN.QtyHedged += iHedgedQty Else UN.QtyHedged -= iHedgedQty
                            If UP.EquivQty > 0 Then UP.EquivQty -= iHedgedQty Else UP.EquivQty += iHedgedQty
                            If UN.EquivQty > 0 Then UN.EquivQty -= iHedgedQty Else UN.EquivQty += iHedgedQty
                        End If
                        ' A later entry's QtyOpen is refreshed whenever it is visited. Its final
                        ' value is set when it becomes the outer entry itself, because every entry
                        ' gets a turn as the outer entry.
                        UN.QtyOpen = UN.EquivQty
                        slUnHedged(slUnHedged.GetKey(iCtr1)) = UN
                        If UP.EquivQty = 0 Then Exit For
                    Next
                    UP.QtyOpen = UP.EquivQty
                    slUnHedged(slUnHedged.GetKey(iCtr)) = UP

                Next
                Dim UT As UnHedgedCalc
                UT = slUnHedged.GetByIndex(0)
                slUnHedged(slUnHedged.GetKey(0)) = UT

                For iCtr As Integer = 0 To slUnHedged.Count - 1
                    UP = slUnHedged.GetByIndex(iCtr)
                    ' Qty is rebuilt from the offset and open parts, so the ratios split SPANMgn
                    ' in proportion. Example: SPANMgn 10000, QtyHedged 3, QtyOpen 1, benefit 0.25
                    ' gives 10000 × 3/4 × 0.25 + 10000 × 1/4 = 4375. When the parts sum to zero,
                    ' the full SPANMgn is charged.
                    UP.Qty = UP.QtyHedged + UP.QtyOpen
                    If Not UP.Qty = 0 Then
                        SPANM.SPAN += UP.SPANMgn * UP.QtyHedged / UP.Qty * g_MCXSpdBenefit + UP.SPANMgn * UP.QtyOpen / UP.Qty
                    Else
                        SPANM.SPAN += UP.SPANMgn
                    End If
                Next

            End If
            ' The assignment replaces the whole structure with the additional, special and tender
            ' result, so SPANMgn has to be set afterwards.
            FNOMgn = CalcMCXAddSpeclTendMgn(dt)
            FNOMgn.SPANMgn = SPANM.SPAN + SPANM.ANOV
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return FNOMgn

    End Function
    ''' <summary>
    ''' Groups rows by contract, sorting each group by OptType ascending (C, then F, then P) for
    ''' CalcMCXAddSpeclTendMgn1. Only the additional, special and tender sums are filled. An empty
    ''' table yields an empty array and zero totals. On an exception the default FNOMargin is
    ''' returned.
    ''' </summary>
    Private Function CalcMCXAddSpeclTendMgn(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As FNOMargin
        Try

            Dim dtDistinctContracts As DataTable = dt.DefaultView.ToTable(True, "Contract")
            Dim arrMgn() As FNOMargin
            ReDim arrMgn(dtDistinctContracts.Rows.Count - 1)
            For iCtr As Integer = 0 To dtDistinctContracts.Rows.Count - 1
                Dim r() As System.Data.DataRow

                r = dt.Select("Contract='" & dtDistinctContracts.Rows(iCtr).Item("Contract").ToString & "'", "OptType ASC")
                arrMgn(iCtr) = CalcMCXAddSpeclTendMgn1(r, bLastRate4Exp)
            Next

            Dim oMgn As New FNOMargin

            For iCtr As Integer = 0 To arrMgn.Length - 1
                oMgn.AddMgn += arrMgn(iCtr).AddMgn
                oMgn.SpecialMgn += arrMgn(iCtr).SpecialMgn
                oMgn.TenderMgn += arrMgn(iCtr).TenderMgn
            Next
            Return oMgn
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''For both FUT and Options

    Private Function CalcMCXAddSpeclTendMgn1(ByVal dr() As DataRow, Optional ByVal bLastRate4Exp As Boolean = False) As FNOMargin
        Try
            Dim FNOMgn As New FNOMargin
            Dim slHedgedExp As New SortedList
            Dim dAddMgn As Double = 0
            Dim dTendMgn As Double = 0
            Dim dSpLngMgn As Double = 0

            Dim iQtyTotLong As Integer
            Dim iQtyTotShort As Integer

            For iCtrA As Integer = 0 To dr.Length - 1
                Dim sContractA As String = dr(iCtrA).Item("Contract").ToString.Trim
                Dim sOrdTypeA As String = dr(iCtrA).Item("OptType").ToString.Trim
                Dim sExpiryA As String = dr(iCtrA).Item("Expiry").ToString.Trim
                Dim sExpiry As String
                ' Cuts an expiry of eight or more characters to its first six (yyyyMM) for the
                ' contract_expiry rate key. Shorter strings are used as they are.
                If sExpiryA.Length >= 8 Then sExpiry = sExpiryA.Substring(0, 6) Else sExpiry = sExpiryA

                Dim dStrikePriceA As Single = Conv2Sng(dr(iCtrA).Item("StrikePrice"))
                Dim sOptstrprice As String
                ' Formatting 0 with "#.00" would give ".00", so zero strikes are written as "0".
                ' Example: 1234.5 becomes "1234.50".
                If dStrikePriceA = 0 Then sOptstrprice = "0" Else sOptstrprice = dStrikePriceA.ToString("#.00")

                Dim iQtyA As Integer = CType(dr(iCtrA).Item("Qty"), Int32)

                Dim sRowKey As String = sContractA & "_" & sExpiry

                Dim CDA As ContractDetails
                Dim dLngAddMgn4EachContract As Single
                Dim dShrtAddMgn4EachContract As Single
                Dim dTendMgn4EachContracts As Single
                Dim dSpLngMgn4EachContracts As Single
                Dim dSpShtMgn4EachContracts As Single
                ' These five variables are declared inside the loop without initialisers, so in VB
                ' they keep the previous iteration's values. A row whose contract_expiry key is
                ' missing therefore reuses the previous row's rates.
                If htContractDetails.ContainsKey(sRowKey) Then
                    CDA = htContractDetails(sRowKey)
                    dLngAddMgn4EachContract = CDA.AddLong
                    dShrtAddMgn4EachContract = CDA.AddShort
                    dTendMgn4EachContracts = CDA.TenderMgn
                    dSpLngMgn4EachContracts = CDA.SpCashMarginLong
                    dSpShtMgn4EachContracts = CDA.SpCashMarginShort
                End If
                'for call
                If sOrdTypeA = "C" AndAlso dSpLngMgn4EachContracts <> Nothing Then dSpLngMgn4EachContracts = 0
                If sOrdTypeA = "C" AndAlso dSpShtMgn4EachContracts = Nothing Then dSpShtMgn4EachContracts = 1
                'for put
                If sOrdTypeA = "P" AndAlso dSpLngMgn4EachContracts = Nothing Then dSpLngMgn4EachContracts = 1

                If htContractDetails.ContainsKey(sContractA) Then 'Symbol Related details

                End If
                If iQtyA > 0 Then
                    If sOrdTypeA = "P" Then iQtyTotLong += iQtyA Else iQtyTotShort += iQtyA
                Else
                    If sOrdTypeA = "P" Then iQtyTotShort += iQtyA Else iQtyTotLong += iQtyA
                End If
                Dim sOptPosKey As String = sContractA & sExpiryA & sOrdTypeA & sOptstrprice
                Dim objHedgedExp As Object = htRiskArrays.Item(sOptPosKey)
                Dim RSP As New RAD            '---Stores the Risk Array Price
                RSP = objHedgedExp

                ' Rows group under expiry plus option type. Long option quantities are set to 0
                ' before grouping, so only futures of either sign and short options carry
                ' quantity. Example: a long call of 5 contributes 0, a short call of -5
                ' contributes -5.
                If slHedgedExp.ContainsKey(sExpiryA & sOrdTypeA) Then
                    Dim HE As HedgedExp
                    HE = slHedgedExp(sExpiryA & sOrdTypeA)
                    If sOrdTypeA <> "F" AndAlso iQtyA > 0 Then iQtyA = 0
                    HE.OrgQty += iQtyA
                    HE.Qty = HE.OrgQty

                    Dim dLastRate As Single = Conv2Sng(dr(iCtrA).Item("LastRate"))

                    ' Price rule: start from LastRate or the risk-array price depending on the
                    ' flag. Options always switch to LastRate, and futures switch only when both
                    ' candidates are zero. If the result and LastRate are both zero, the
                    ' risk-array price is used. Example: option with risk price 120 and LastRate
                    ' 118 takes 118. A future with risk price 5400 keeps 5400 when the flag is
                    ' False.
                    If bLastRate4Exp Then
                        HE.OrgPrice = dLastRate
                    Else
                        HE.OrgPrice = RSP.Price
                    End If
                    If Not (sOrdTypeA = "F" AndAlso (HE.OrgPrice <> 0 OrElse RSP.Price <> 0)) Then HE.OrgPrice = dLastRate
                    If HE.OrgPrice = 0 AndAlso dLastRate = 0 Then HE.OrgPrice = RSP.Price
                    slHedgedExp(sExpiryA & sOrdTypeA) = HE
                Else
                    Dim HE As New HedgedExp
                    If sOrdTypeA <> "F" AndAlso iQtyA > 0 Then iQtyA = 0
                    HE.OrgQty = iQtyA
                    HE.Qty = iQtyA

                    Dim dLastRate As Single = Conv2Sng(dr(iCtrA).Item("LastRate"))
                    ' The first row of a group also fixes the group's margin rates. Later rows of
                    ' the same group only add quantity and replace the price.
                    If bLastRate4Exp Then HE.OrgPrice = dLastRate Else HE.OrgPrice = RSP.Price
                    If Not (sOrdTypeA = "F" AndAlso (HE.OrgPrice <> 0 OrElse RSP.Price <> 0)) Then HE.OrgPrice = dLastRate
                    If HE.OrgPrice = 0 AndAlso dLastRate = 0 Then HE.OrgPrice = RSP.Price
                    HE.TenderMgn = dTendMgn4EachContracts
                    HE.AddlLongMgn = dLngAddMgn4EachContract
                    HE.AddlShortMgn = dShrtAddMgn4EachContract
                    HE.SplLongMgn = dSpLngMgn4EachContracts
                    HE.SplShortMgn = dSpShtMgn4EachContracts
                    slHedgedExp.Add(sExpiryA & sOrdTypeA, HE)
                End If
            Next
            ' Offsets opposite-signed groups in sorted key order, pairing each group with later
            ' ones until it is used up. Groups with a tender rate never take part. Example:
            ' "202401F" 10 and "202402F" -6 leave open 4 and 0, with HedgedQty 6 on both; here
            ' HedgedQty grows by the unsigned amount.
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE, HP As HedgedExp
                Dim bHedgeInit As Boolean
                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values
                HE = New HedgedExp
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    If HE.TenderMgn = 0 Then
                        For iCtr1 As Integer = iCtr + 1 To slHedgedExp.Count - 1
                            HP = slHedgedExp.GetByIndex(iCtr1)
                            If HP.TenderMgn = 0 Then      'tender months are not utilised for spreads
                                If (HE.Qty > 0 And HP.Qty < 0) Or (HE.Qty < 0 And HP.Qty > 0) Then   'checking whether the complementary positions to the current pos exist

                                    Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HP.Qty))

                                    If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty   ' set the Qty hedged in the current loop
                                    If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty	   ' set qty hedged in the outer loop

                                    HE.HedgedQty += iHedgedQty
                                    HP.HedgedQty += iHedgedQty

                                End If
                                HP.OpenQty = HP.Qty
                                slHedgedExp(slHedgedExp.GetKey(iCtr1)) = HP
                                If HE.Qty = 0 Then Exit For
                            End If
                        Next iCtr1
                    End If
                    HE.OpenQty = HE.Qty
                    slHedgedExp(slHedgedExp.GetKey(iCtr)) = HE

                Next iCtr

                HE = slHedgedExp.GetByIndex(0)
                bHedgeInit = HE.OrgQty > 0

                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    Dim [ME] As New HedgedExp
                    [ME] = slHedgedExp.GetByIndex(iCtr)

                    ' Tender margin uses the open quantity of every group. Additional margin uses
                    ' the open quantity with the long or short rate chosen by the open sign.
                    ' Special margin uses open plus offset quantity with the rate chosen by the
                    ' original sign. Example: OpenQty 4, OrgPrice 5000, AddlLongMgn 0.02 adds 400.
                    dTendMgn = dTendMgn + Math.Abs([ME].OpenQty) * [ME].OrgPrice * [ME].TenderMgn
                    If [ME].OpenQty > 0 Then
                        dAddMgn = dAddMgn + (Math.Abs([ME].OpenQty) * [ME].OrgPrice * [ME].AddlLongMgn)
                    Else
                        dAddMgn = dAddMgn + (Math.Abs([ME].OpenQty) * [ME].OrgPrice * [ME].AddlShortMgn)
                    End If
                    If [ME].OrgQty > 0 Then
                        dSpLngMgn += (Math.Abs([ME].OpenQty) * [ME].OrgPrice * [ME].SplLongMgn) + (Math.Abs([ME].HedgedQty) * [ME].OrgPrice * [ME].SplLongMgn)
                    Else
                        dSpLngMgn += (Math.Abs([ME].OpenQty) * [ME].OrgPrice * [ME].SplShortMgn) + (Math.Abs([ME].HedgedQty) * [ME].OrgPrice * [ME].SplShortMgn)
                    End If
                Next
            End If
            FNOMgn.AddMgn = dAddMgn
            FNOMgn.SpecialMgn = dSpLngMgn
            FNOMgn.TenderMgn = dTendMgn
            Return FNOMgn
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Works on one contract's rows. It sums delta-weighted quantities per expiry, offsets opposite
    ''' signs between non-tender expiries in ascending key order, and returns a table shaped like
    ''' the input with one row per expiry that has an offset quantity. iOpenQty is increased by the
    ''' remaining open quantities, not reset. When there are no rows, or an exception occurs, an
    ''' empty clone is returned.
    ''' </summary>
    Private Function GetHedgedContracts(ByVal dt As DataTable, ByRef iOpenQty As Single) As DataTable
        Try

            Dim slHedgeYrs As New SortedList
            Dim slHedgeRows As New SortedList
            Dim dr As DataRow
            Dim iQty As Integer, sContract As String, sExpiry As String, sOpTyp As String, sOptstrprice As String         '	Prepare the sorted list of quantities by expiry
            For iCtr As Integer = 0 To dt.Rows.Count - 1
                dr = dt.Rows(iCtr)
                iQty = Conv2Int(dr.Item("Qty"))
                sContract = Conv2Str(dr.Item("Contract")).Trim : sExpiry = dr.Item("Expiry").ToString
                ' Date-typed expiries become yyyyMMdd so that keys sort chronologically as strings
                ' and match the risk-array key format.
                If IsDate(dr.Item("Expiry")) Then
                    Dim date1 As DateTime
                    date1 = dr.Item("Expiry")
                    sExpiry = date1.ToString("yyyyMMdd")
                End If
                Dim dStrikePriceA As Single
                sOpTyp = Conv2Str(dr.Item("OptType"))
                sOptstrprice = String.Empty
                If sOpTyp = "F" Then
                    sOptstrprice = "0"
                Else
                    dStrikePriceA = Conv2Sng(dr.Item("StrikePrice"))
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If
                If sOptstrprice = String.Empty Then sOptstrprice = "0"
                Dim sOptPosKey As String = sContract & sExpiry & sOpTyp & sOptstrprice
                Dim objHedgedExp As Object = m_htRiskArrays.Item(sOptPosKey)
                Dim RSP As New RAD            '---Stores the Risk Array Price
                RSP = objHedgedExp

                ' The risk array's Delta is the quantity multiplier. When no entry exists it stays
                ' 1. Example: quantity 3 with Delta 0.5 counts as 1.5.
                Dim dMktLot As Single = 1         'Should not be Zero. 
                If Not IsNothing(RSP) Then dMktLot = RSP.Delta

                Dim dQty As Single = iQty * dMktLot

                Dim sKey As String = sContract & "_" & sExpiry
                Dim CD As ContractDetails
                Dim dTendMgn As Single
                If htContractDetails.ContainsKey(sKey) Then
                    CD = htContractDetails(sKey)
                    dTendMgn = CD.TenderMgn
                End If
                ' Chooses the row copied into the output for each expiry: the last futures row for
                ' that expiry if there is one, otherwise the first row seen.
                If sOpTyp = "F" OrElse Not slHedgeRows.ContainsKey(sExpiry) Then slHedgeRows(sExpiry) = iCtr
                If slHedgeYrs.ContainsKey(sExpiry) Then
                    Dim HE As HedgedExp
                    HE = slHedgeYrs(sExpiry)

                    HE.OrgQty += dQty
                    HE.Qty = HE.OrgQty
                    slHedgeYrs(sExpiry) = HE
                Else
                    Dim HE As New HedgedExp
                    HE.OrgQty = dQty
                    HE.Qty = dQty
                    HE.TenderMgn = dTendMgn
                    slHedgeYrs.Add(sExpiry, HE)
                End If
            Next
            If slHedgeYrs.Count > 0 Then 'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE As New HedgedExp
                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values

                For iCtr As Integer = 0 To slHedgeYrs.Count - 1
                    HE = slHedgeYrs.GetByIndex(iCtr)
                    If HE.TenderMgn = 0 Then
                        For iCtr1 As Integer = iCtr + 1 To slHedgeYrs.Count - 1
                            Dim HedgedExpiry As HedgedExp = slHedgeYrs.GetByIndex(iCtr1)
                            If HedgedExpiry.TenderMgn = 0 Then      'conditions to prevent tender months to be utilised for other spread purposes
                                If (HE.Qty > 0 And HedgedExpiry.Qty < 0) Or (HE.Qty < 0 And HedgedExpiry.Qty > 0) Then
                                    Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HedgedExpiry.Qty))
                                    If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty
                                    If HedgedExpiry.Qty > 0 Then HedgedExpiry.Qty -= iHedgedQty Else HedgedExpiry.Qty += iHedgedQty
                                    ' HedgedQty takes the sign of the expiry's original quantity.
                                    ' Example: expiry A at +10 and B at -4 give A hedged +4 with 6
                                    ' open, B hedged -4 with 0 open. The returned rows carry 4 and
                                    ' -4, and iOpenQty grows by 6.
                                    If HE.OrgQty > 0 Then HE.HedgedQty += iHedgedQty Else HE.HedgedQty -= iHedgedQty
                                    If HedgedExpiry.OrgQty > 0 Then HedgedExpiry.HedgedQty += iHedgedQty Else HedgedExpiry.HedgedQty -= iHedgedQty
                                End If
                                HedgedExpiry.OpenQty = HedgedExpiry.Qty
                                slHedgeYrs(slHedgeYrs.GetKey(iCtr1)) = HedgedExpiry

                                If HE.Qty = 0 Then Exit For
                            End If
                        Next iCtr1
                    End If
                    HE.OpenQty = HE.Qty
                    slHedgeYrs(slHedgeYrs.GetKey(iCtr)) = HE
                Next iCtr
                Dim dtRet As DataTable = dt.Clone
                For iCtr As Integer = 0 To slHedgeYrs.Count - 1
                    HE = slHedgeYrs.GetByIndex(iCtr)
                    If Not HE.HedgedQty = 0 Then
                        Dim dr2 As DataRow = dtRet.NewRow
                        For i As Integer = 0 To dt.Columns.Count - 1
                            dr2(i) = dt.Rows(CInt(slHedgeRows(slHedgeYrs.GetKey(iCtr))))(i)
                        Next
                        ' The representative row's columns are copied, then Qty is replaced by the
                        ' signed offset quantity, so the hedged SPAN is priced only on offset
                        ' legs.
                        dr2("Qty") = HE.HedgedQty
                        dtRet.Rows.Add(dr2)
                    End If
                    ' Open quantities are summed with their signs across expiries, so open longs
                    ' and shorts left in tender months can cancel in the total.
                    If Not HE.OpenQty = 0 Then iOpenQty += HE.OpenQty
                Next
                Return dtRet

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return dt.Clone
    End Function

    ''' <summary>
    ''' Returns a single Double from the same per-contract and cross-contract steps as
    ''' CalcMCXSPANNew. Differences: it uses CalcSPAN with the MCX segment (risk-array keys with the
    ''' segment suffix), the hedged SPAN keeps its scan loss, the offset share uses a fixed factor
    ''' of 0.25, and contracts whose rebuilt quantity is zero add nothing. It does not add
    ''' additional, special or tender margin.
    ''' </summary>
    Public Function CalcMCXSPAN1(ByVal dt As DataTable) As Double

        Dim d As Double

        Try
            Dim dtDistinctContracts As DataTable = dt.DefaultView.ToTable(True, "Contract")
            Dim slUnHedged As New SortedList
            Dim iQLot As Integer = -1

            For iCtr As Integer = 0 To dtDistinctContracts.Rows.Count - 1
                Dim sContract As String = dtDistinctContracts.Rows(iCtr).Item("Contract").ToString.Trim

                Dim dtYrContracts As DataTable
                dtYrContracts = New DataView(dt, "Contract='" & sContract & "'", "Expiry", DataViewRowState.CurrentRows).ToTable()

                Dim iSPANMu As Double      'SPAN of unhedged contracts
                'NOTE : this calculation drills down to the risk arrays received from the exchange

                iSPANMu = CalcSPAN(dtYrContracts, ExchSegment.MCX)
                Dim dSPANMh As Double = 0   'SPAN of hedged contracts
                Dim iYHQty As Single = 0

                Dim dtHedgedContracts As DataTable = GetHedgedContracts(dtYrContracts, iYHQty)

                If Not dtHedgedContracts Is Nothing AndAlso dtHedgedContracts.Rows.Count > 0 Then
                    dSPANMh = CalcSPAN(dtHedgedContracts, ExchSegment.MCX)
                End If

                ' The hedged rows' SPAN is added in full, on top of the weighted unhedged part
                ' added later.
                d += dSPANMh

                If slUnHedged.Contains(sContract) Then
                    Stop
                Else
                    Dim UnHedged As New UnHedgedCalc
                    UnHedged.Contract = sContract
                    UnHedged.Qty = iYHQty

                    'Set the QLot to be the one for the first contract
                    Dim sContLessSegment As String = ""
                    If iQLot = -1 Then 'normal case for first time
                        sContLessSegment = Replace(sContract, "_4", "")
                        iQLot = m_objRMS.GetMktLot(sContLessSegment, "M", "M")
                        UnHedged.EquivQty = iYHQty
                    Else
                        sContLessSegment = Replace(sContract, "_4", "")
                        Dim iQ As Integer = m_objRMS.GetMktLot(sContLessSegment, "M", "M")
                        UnHedged.EquivQty = iYHQty * iQ / iQLot
                    End If

                    UnHedged.SPANMgn = iSPANMu - dSPANMh
                    slUnHedged.Add(sContract, UnHedged)
                End If

            Next
            If slUnHedged.Count > 0 Then


                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values

                Dim UP As New UnHedgedCalc
                Dim UN As New UnHedgedCalc
                For iCtr As Integer = 0 To slUnHedged.Count - 1
                    UP = slUnHedged.GetByIndex(iCtr)
                    For iCtr1 As Integer = iCtr + 1 To slUnHedged.Count - 1
                        UN = slUnHedged.GetByIndex(iCtr1)
                        If (UP.EquivQty > 0 And UN.EquivQty < 0) Or (UP.EquivQty < 0 And UN.EquivQty > 0) Then
                            Dim iHedgedQty As Single = Math.Min(Math.Abs(UP.EquivQty), Math.Abs(UN.EquivQty))
                            If UP.EquivQty > 0 Then UP.QtyHedged += iHedgedQty Else UP.QtyHedged -= iHedgedQty
                            If UN.EquivQty > 0 Then UN.QtyHedged += iHedgedQty Else UN.QtyHedged -= iHedgedQty
                            If UP.EquivQty > 0 Then UP.EquivQty -= iHedgedQty Else UP.EquivQty += iHedgedQty
                            If UN.EquivQty > 0 Then UN.EquivQty -= iHedgedQty Else UN.EquivQty += iHedgedQty
                        End If
                        UN.QtyOpen = UN.EquivQty
                        slUnHedged(slUnHedged.GetKey(iCtr1)) = UN
                        If UP.EquivQty = 0 Then Exit For
                    Next
                    UP.QtyOpen = UP.EquivQty
                    slUnHedged(slUnHedged.GetKey(iCtr)) = UP

                Next

                For iCtr As Integer = 0 To slUnHedged.Count - 1
                    UP = slUnHedged.GetByIndex(iCtr)
                    UP.Qty = UP.QtyHedged + UP.QtyOpen
                    If Not UP.Qty = 0 Then
                        d += UP.SPANMgn * UP.QtyHedged / UP.Qty * 0.25 + UP.SPANMgn * UP.QtyOpen / UP.Qty
                    End If
                Next

            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return d

    End Function

    ''' <summary>
    ''' Margins traded quantity only. MCX takes SPAN and the extras from CalcMCXSPANNew and returns
    ''' before any exposure step. IPSTA returns the tiered margin alone. Other segments floor SPAN
    ''' at zero and add exposure for NSEFO, NCDEX and NSX. In the MCX and other-segment branches,
    ''' OptPremOnTrd is split into positive premium and negative credit.
    ''' </summary>
    Private Function CalcSPANExponPosn(ByVal dt As DataTable, ByVal Seg As ExchSegment) As FNOMargin
        Dim FNOMgn As New FNOMargin
        Try
            Dim dtTrd As DataTable = CreateNewDT(dt, DtOptions.Trd)
            If Seg = ExchSegment.MCX Then
                Dim FNOPosMgn As FNOMargin
                FNOPosMgn = CalcMCXSPANNew(dtTrd)
                FNOMgn = FNOPosMgn
                For Each dr As DataRow In dt.Rows
                    Dim dOptPrem As Double = Conv2Dbl(dr.Item("OptPremOnTrd"))
                    If dOptPrem > 0 Then FNOMgn.OptPrem += dOptPrem Else FNOMgn.PremCredit += dOptPrem
                Next
                ' When credit is not added to margin elsewhere, it is first used up against
                ' premium. Example: premium 5000, credit -3000 leaves premium 2000 and credit 0.
                ' Premium 1000, credit -3000 leaves premium 0 and credit -2000.
                If Not gblRMSVars.AddOptPremCrToMgn Then '' If FNOOptPremCreditApplicable (gbl var) 
                    Dim dOptPremCrAvlb As Double = Math.Min(-1 * FNOMgn.PremCredit, FNOMgn.OptPrem)
                    FNOMgn.OptPrem = FNOMgn.OptPrem - dOptPremCrAvlb
                    FNOMgn.PremCredit = FNOMgn.PremCredit - (-1 * dOptPremCrAvlb)
                End If
                Return FNOMgn
            ElseIf Seg = ExchSegment.IPSTA Then
                Return CalcIPSTAMgnOnPosn(dtTrd)
            Else
                FNOMgn.SPANMgn = CalcSPAN(dtTrd, Seg)
                If FNOMgn.SPANMgn < 0 Then FNOMgn.SPANMgn = 0       'SPAN cant be -ve in Posn region
            End If

            If Seg = ExchSegment.NSEFO OrElse Seg = ExchSegment.NCDEX OrElse Seg = ExchSegment.NSX Then
                FNOMgn.ExpMgn = CalcExp(dtTrd, Seg)
            End If

            For Each dr As DataRow In dt.Rows
                Dim dOptPrem As Double = Conv2Dbl(dr.Item("OptPremOnTrd"))
                If dOptPrem > 0 Then
                    FNOMgn.OptPrem = FNOMgn.OptPrem + dOptPrem
                Else
                    FNOMgn.PremCredit = FNOMgn.PremCredit + dOptPrem
                End If

            Next
            If Not gblRMSVars.AddOptPremCrToMgn Then '' If FNOOptPremCreditApplicable (gbl var) 
                Dim dOptPremCrAvlb As Double = Math.Min(-1 * FNOMgn.PremCredit, FNOMgn.OptPrem)
                FNOMgn.OptPrem = FNOMgn.OptPrem - dOptPremCrAvlb
                FNOMgn.PremCredit = FNOMgn.PremCredit - (-1 * dOptPremCrAvlb)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return FNOMgn

    End Function

    ' Calculate the SPAN for a given segment
    Public Function CalcSPAN(ByVal dt As DataTable, ByVal seg As ExchSegment, Optional ByVal bHedge As Boolean = False) As Double
        ' iLine records the last step reached so the out-of-memory log shows where the calculation
        ' stopped.
        Dim iLine As Integer = 0
        Dim iRow As Integer
        Try
            iLine = 1
            Dim dicAN_ov As New SortedDictionary(Of String, Double)
            Dim sContractName As String = ""                    'VariableContractName -> sContractName
            ' Sixteen scenario totals (indexes 0 to 15). A risk array with more entries would
            ' index past the end and end the calculation through the catch block.
            Dim IDetails(15) As Double
            Dim sngOptValue As Single = 0
            Dim bAllHedgeFlag As Boolean = True
            Dim bLongIsHigher As Boolean
            Dim iQty As Integer
            Dim iTotQty As Integer
            Dim sOptVar As String
            Dim sExpiry As String
            Dim sOptstrprice As String
            Dim sWrkSymName As String
            Dim RMArr As RAD             'Risk Margin Array
            Dim dDelta As Single
            Dim slHMkey As Double
            Dim dTotalSOM As Double
            Dim iNetLongTotal As Integer
            Dim iNetShortTotal As Integer
            Dim dAllCtrSpanTot As Double
            Dim dInterMonSpan As Double
            Dim dSOM As Double
            Dim dTotSPANMgn As Double
            Dim iQLot As Integer
            Dim sFinalExpiry As String
            Dim SysContDetails As ContractDetails

            For iRow = 0 To dt.Rows.Count - 1
                iQty = CInt(dt.Rows(iRow).Item("Qty"))
                iLine = 2
                ' NCDEX works with absolute quantities and keeps their total. That total later
                ' turns the scan loss into a per-lot figure for the NCDEX spread credit.
                If seg = ExchSegment.NCDEX Then
                    iQty = Math.Abs(iQty)
                    iTotQty = iTotQty + iQty
                End If
                If Not iQty = 0 Then
                    sContractName = dt.Rows(iRow).Item("Contract").ToString.Trim
                    iLine = 3
                    sOptVar = dt.Rows(iRow).Item("OptType").ToString
                    iLine = 4
                    sExpiry = dt.Rows(iRow).Item("Expiry").ToString
                    iLine = 5
                    If IsDate(dt.Rows(iRow).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iRow).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMMdd")
                    End If

                    If sOptVar = "F" Then
                        sOptstrprice = "0"
                    Else
                        Dim dStrikePriceA As Single
                        dStrikePriceA = Conv2Sng(dt.Rows(iRow).Item("StrikePrice"))
                        sOptstrprice = dStrikePriceA.ToString("#.00")
                    End If
                    ' Covers strikes that format to nothing or to ".00", so the key always ends in
                    ' "0" for a zero strike.
                    If sOptstrprice = "" OrElse sOptstrprice = ".00" Then
                        sOptstrprice = "0"
                        iLine = 6
                    End If
                    If sContractName <> "" AndAlso sOptVar <> "" AndAlso sExpiry <> "" AndAlso iQty <> 0 Then
                        ' This key includes "_" plus the segment number before the expiry. Risk
                        ' arrays loaded under the shorter key used by CalcSPANMCX are not found
                        ' here.
                        sWrkSymName = sContractName & "_" & Conv2Int(seg) & sExpiry & sOptVar & sOptstrprice
                        RMArr = m_htRiskArrays(sWrkSymName)
                        iLine = 8
                        If sOptVar = "C" OrElse sOptVar = "P" Then sngOptValue += iQty * RMArr.Price

                        If Not RMArr.RA Is Nothing Then
                            Dim sngRA() As Single = RMArr.RA
                            iLine = 9
                            For k As Integer = 0 To sngRA.Length - 1
                                '-----Storing rounded values to ensure that the premiums are equal to the sum of the PMs.
                                IDetails(k) += iQty * Math.Round(sngRA(k), 2)
                            Next k
                            iLine = 10
                            ' Net delta per expiry feeds the calendar-spread calculation. MCX
                            ' option deltas are moved to the expiry of the underlying future from
                            ' GetUndExp, so they net with that future's month. A failed lookup
                            ' files them under an empty-string expiry.
                            dDelta = iQty * RMArr.Delta
                            If seg = ExchSegment.MCX AndAlso (sOptVar = "C" OrElse sOptVar = "P") Then
                                sExpiry = GetUndExp(sContractName, sExpiry)
                            End If

                            If dicAN_ov.ContainsKey(sExpiry) Then
                                slHMkey = dicAN_ov(sExpiry)
                                dicAN_ov(sExpiry) = slHMkey + dDelta
                            Else
                                dicAN_ov.Add(sExpiry, dDelta)
                            End If

                            iLine = 11
                            ' For options, -ANOV × quantity is accumulated, so short options add
                            ' and long options subtract. Example: ANOV 12.5 on quantity -100 adds
                            ' 1250. Any short option turns bLongIsHigher on and adds to the short
                            ' total. A futures row, or long and short options together, clears
                            ' bAllHedgeFlag.
                            If sOptVar = "C" Or sOptVar = "P" Then
                                dTotalSOM = dTotalSOM + (Math.Round(RMArr.ANOV, 2) * iQty * -1)
                                If iQty < 0 AndAlso Not bLongIsHigher Then bLongIsHigher = True
                                If iQty < 0 Then
                                    iNetShortTotal = iNetShortTotal + iQty
                                Else
                                    iNetLongTotal = iNetLongTotal + iQty
                                End If
                            Else
                                bAllHedgeFlag = False
                            End If
                            iLine = 12
                            If iNetShortTotal < 0 And iNetLongTotal > 0 Then bAllHedgeFlag = False
                        End If
                    End If
                End If
            Next
            '	Compute the MgnPoint Delta based on Net Exposure
            dAllCtrSpanTot = Math.Round(GetMax(IDetails) + 0.001, 4)
            iLine = 13
            If bHedge Then dAllCtrSpanTot = 0
            If seg = ExchSegment.NCDEX Then
                ' The spread needs more than one row for NCDEX and the currency segments. NCDEX
                ' gets its per-lot margin as scan loss divided by total absolute quantity. All
                ' remaining segments use the per-expiry net deltas.
                If dt.Rows.Count > 1 Then dInterMonSpan = Math.Round(CalcIMSpreadNCDEX(dt, Divide(dAllCtrSpanTot, iTotQty)) + 0.001, 0)
            ElseIf seg = ExchSegment.NSX OrElse seg = ExchSegment.MCXCurr OrElse seg = ExchSegment.NCDEXCurr Then
                If dt.Rows.Count > 1 Then dInterMonSpan = Math.Round(CalcIMSpreadCurr(dt, False) + 0.001, 0)
            Else
                dInterMonSpan = Math.Round(CalcInterMonSpread(sContractName & "_" & CInt(seg), dicAN_ov) + 0.001, 0)
            End If

            iLine = 14
            ' Applies when only options on one side are present and their option-value total is
            ' negative (net long options). Scan plus spread is then capped at the option value.
            ' Example: long options with value -800 and scan 1000 set scan to 800 and spread to 0,
            ' so the final total 800 + 0 - 800 is 0.
            If bAllHedgeFlag AndAlso dAllCtrSpanTot + dInterMonSpan > -1 * dTotalSOM AndAlso dTotalSOM < 0 Then
                dAllCtrSpanTot = -1 * dTotalSOM
                dInterMonSpan = 0
            End If

            iLine = 15
            ' The short-option minimum rate comes from contract details under the contract_segment
            ' key. When no such entry exists, the minimum stays zero.
            sFinalExpiry = sContractName & "_" & CInt(seg)
            If sFinalExpiry = "MINIFTY" OrElse sFinalExpiry = "DEFTY" Then sFinalExpiry = "NIFTY"
            If bLongIsHigher AndAlso m_htContractDetails.ContainsKey(sFinalExpiry) Then
                SysContDetails = m_htContractDetails(sFinalExpiry)
                ' Minimum equals the rate times total short option quantity, made positive.
                ' Example: rate 50 and shorts of -20 give 1000. If scan 700 plus spread 100 fall
                ' below it, scan becomes 1000 and spread 0.
                dSOM = SysContDetails.SOM * iNetShortTotal * -1
            End If

            iLine = 16
            If dAllCtrSpanTot + dInterMonSpan < dSOM Then
                dAllCtrSpanTot = dSOM
                dInterMonSpan = 0
            End If

            iQLot = 1
            ' Only NCDEX converts the total to money with the market lot. The lot is looked up
            ' with "_6" removed from the contract name. Other segments return the total unscaled.
            If seg = ExchSegment.NCDEX Then
                Dim sContLessSegment As String = Replace(sContractName, "_6", "")
                iQLot = m_objRMS.GetMktLot(sContLessSegment, "N", "M")
                dTotSPANMgn = (dAllCtrSpanTot + dInterMonSpan + dTotalSOM) * iQLot
            Else
                dTotSPANMgn = dAllCtrSpanTot + dInterMonSpan + dTotalSOM
                If sngOptValue > 0 AndAlso seg = ExchSegment.MCX Then
                    Dim sContLessSegment As String = Replace(sContractName, "_4", "")
                    iQLot = m_objRMS.GetMktLot(sContLessSegment, "M", "M")
                    sngOptValue *= iQLot
                End If
            End If
            iLine = 17
            CalcSPAN = dTotSPANMgn

        Catch ex As Exception
            ErrorLog(ex)
            ' On out-of-memory, the whole input table is written as comma-separated header and
            ' rows, followed by the iLine and iRow breadcrumbs. In every exception case the
            ' function returns 0.
            If TypeOf ex Is OutOfMemoryException Then
                Dim sb As New StringBuilder
                sb.Append(Now.ToString("dd-MMM-yy HH:mm:ss.fff")).Append(" ").AppendLine(ex.Message)

                For iLogRow As Integer = -1 To dt.Rows.Count - 1
                    If iLogRow < 0 Then
                        For iColumn As Integer = 0 To dt.Columns.Count - 1
                            sb.Append(dt.Columns(iColumn).ColumnName).Append(",")
                        Next
                    Else
                        For iColumn As Integer = 0 To dt.Columns.Count - 1
                            sb.Append(Conv2Str(dt.Rows(iLogRow)(iColumn))).Append(",")
                        Next
                    End If
                    sb.AppendLine()
                Next
                sb.Append("iLine at this time is ").Append(iLine).Append("; iRow at this time is ").Append(iRow)
                m_OOMLog.Add(sb.ToString())
            End If
        End Try

    End Function

    ''' <summary>
    ''' Finds, for an option's yyyyMMdd expiry, the earliest later expiry of a 'XX' CPType record
    ''' among ScripMaster names that have the option's expiry and underlying. Expiries are stored as
    ''' seconds, so dates are converted with dt2secs and secs2dt. Each call runs a database query. A
    ''' bad expiry string, no match, or an error returns an empty string.
    ''' </summary>
    Private Function GetUndExp(ByVal sContract As String, ByVal sExpiry As String) As String

        Try
            Dim clsADO As New clsADO
            Dim dateExpiry As Date
            Dim iExpiry As Integer
            Dim iFutExp As Integer
            Dim sSQLQuery As String
            dateExpiry = Date.ParseExact(sExpiry, "yyyyMMdd", Nothing)
            iExpiry = ClassLibrary.dt2secs(dateExpiry)
            sSQLQuery = "SELECT min(Expiry) FROM ScripMaster (NOLOCK) WHERE Name IN (SELECT Name FROM ScripMaster (NOLOCK) WHERE Expiry=" & iExpiry & " and Underlying='" & Replace(sContract, "'", "''") & "') and Expiry>" & iExpiry & " and CPType='XX'"

            iFutExp = Conv2Int(clsADO.ExecuteScalarQuery(sSQLQuery, m_sConnStr))
            If iFutExp <> 0 Then
                Dim dateFutExp As Date
                dateFutExp = ClassLibrary.secs2dt(iFutExp)
                Return dateFutExp.ToString("yyyyMMdd")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return String.Empty
    End Function

    ''' <summary>
    ''' Calculate SPAN for MCX segment
    ''' </summary>
    ''' <param name="dt">DataTable of RMS entries</param>
    ''' <param name="bHedge">Hedged contracts if True</param>
    ''' <returns>SPANItems of ANOV and SPAN</returns>
    ''' <remarks></remarks>
    Public Function CalcSPANMCX(ByVal dt As DataTable, Optional ByVal bHedge As Boolean = False) As SPANItems
        Dim SPANInt As New SPANItems
        Dim iLine As Integer = 0
        Dim seg As ExchSegment = ExchSegment.MCX
        Dim iRow As Integer
        Try
            iLine = 1
            Dim dicAN_ov As New SortedDictionary(Of String, Double)
            Dim sContractName As String = ""                    'VariableContractName -> sContractName
            Dim IDetails(15) As Double
            Dim bAllHedgeFlag As Boolean = True
            Dim bLongIsHigher As Boolean
            Dim iQty As Integer
            Dim iTotQty As Integer
            Dim sOptVar As String
            Dim sExpiry As String
            Dim sOptstrprice As String
            Dim sWrkSymName As String
            Dim RMArr As RAD             'Risk Margin Array
            Dim dDelta As Single
            Dim slHMkey As Double
            Dim dTotalSOM As Double
            Dim iNetLongTotal As Integer
            Dim iNetShortTotal As Integer
            Dim dAllCtrSpanTot As Double
            Dim dInterMonSpan As Double
            Dim dSOM As Double
            Dim dTotSPANMgn As Double
            Dim iQLot As Integer
            Dim sFinalExpiry As String
            Dim SysContDetails As ContractDetails

            For iRow = 0 To dt.Rows.Count - 1
                iQty = CInt(dt.Rows(iRow).Item("Qty"))
                iLine = 2
                If seg = ExchSegment.NCDEX Then
                    iQty = Math.Abs(iQty)
                    iTotQty = iTotQty + iQty
                End If
                If Not iQty = 0 Then
                    sContractName = dt.Rows(iRow).Item("Contract").ToString.Trim
                    iLine = 3
                    sOptVar = dt.Rows(iRow).Item("OptType").ToString
                    iLine = 4
                    sExpiry = dt.Rows(iRow).Item("Expiry").ToString
                    iLine = 5
                    If IsDate(dt.Rows(iRow).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iRow).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMMdd")
                    End If

                    If sOptVar = "F" Then
                        sOptstrprice = "0"
                    Else
                        Dim dStrikePriceA As Single
                        dStrikePriceA = Conv2Sng(dt.Rows(iRow).Item("StrikePrice"))
                        sOptstrprice = dStrikePriceA.ToString("#.00")
                    End If
                    If sOptstrprice = "" Then sOptstrprice = "0" : iLine = 6
                    If sContractName <> "" AndAlso sOptVar <> "" _
                    AndAlso sExpiry <> "" AndAlso iQty <> 0 Then

                        ' No segment suffix here, matching the keys used by GetHedgedContracts and
                        ' CalcMCXAddSpeclTendMgn1.
                        sWrkSymName = sContractName & sExpiry & sOptVar & sOptstrprice
                        RMArr = m_htRiskArrays(sWrkSymName)
                        iLine = 8

                        If Not RMArr.RA Is Nothing Then
                            Dim sngRA() As Single = RMArr.RA
                            iLine = 9
                            For k As Integer = 0 To sngRA.Length - 1
                                '-----Storing rounded values to ensure that the premiums are equal to the sum of the PMs.
                                IDetails(k) += iQty * Math.Round(sngRA(k), 2)
                            Next k
                            iLine = 10
                            dDelta = iQty * RMArr.Delta
                            If seg = ExchSegment.MCX AndAlso (sOptVar = "C" OrElse sOptVar = "P") Then
                                sExpiry = GetUndExp(sContractName, sExpiry)
                            End If

                            If dicAN_ov.ContainsKey(sExpiry) Then
                                slHMkey = dicAN_ov(sExpiry)
                                dicAN_ov(sExpiry) = slHMkey + dDelta
                            Else
                                dicAN_ov.Add(sExpiry, dDelta)
                            End If

                            iLine = 11
                            If sOptVar = "C" Or sOptVar = "P" Then
                                dTotalSOM = dTotalSOM + (Math.Round(RMArr.ANOV, 2) * iQty * -1)
                                If iQty < 0 AndAlso Not bLongIsHigher Then bLongIsHigher = True
                                If iQty < 0 Then
                                    iNetShortTotal = iNetShortTotal + iQty
                                Else
                                    iNetLongTotal = iNetLongTotal + iQty
                                End If
                            Else
                                bAllHedgeFlag = False
                            End If
                            iLine = 12
                            If iNetShortTotal < 0 And iNetLongTotal > 0 Then bAllHedgeFlag = False
                        End If
                    End If
                End If
            Next
            '	Compute the MgnPoint Delta based on Net Exposure
            dAllCtrSpanTot = Math.Round(GetMax(IDetails) + 0.001, 0)
            iLine = 13
            ' CalcMCXSPANNew passes True for the hedged rows, so their result holds only spread,
            ' the short-option floor, and the separately returned option value.
            If bHedge Then dAllCtrSpanTot = 0
            If seg = ExchSegment.NCDEX Then
                If dt.Rows.Count > 1 Then dInterMonSpan = Math.Round(CalcIMSpreadNCDEX(dt, Divide(dAllCtrSpanTot, iTotQty)) + 0.001, 0)
            ElseIf seg = ExchSegment.NSX OrElse seg = ExchSegment.MCXCurr OrElse seg = ExchSegment.NCDEXCurr Then
                If dt.Rows.Count > 1 Then dInterMonSpan = Math.Round(CalcIMSpreadCurr(dt, False) + 0.001, 0)
            Else
                dInterMonSpan = Math.Round(CalcInterMonSpread(sContractName, dicAN_ov) + 0.001, 0)
            End If

            iLine = 14
            If bAllHedgeFlag AndAlso dAllCtrSpanTot + dInterMonSpan > -1 * dTotalSOM AndAlso dTotalSOM < 0 Then
                dAllCtrSpanTot = -1 * dTotalSOM
                dInterMonSpan = 0
            End If

            iLine = 15
            ' Short-option minimum rate is looked up under the bare contract name here.
            sFinalExpiry = sContractName
            If sFinalExpiry = "MINIFTY" OrElse sFinalExpiry = "DEFTY" Then sFinalExpiry = "NIFTY"
            If bLongIsHigher AndAlso m_htContractDetails.ContainsKey(sFinalExpiry) Then
                SysContDetails = m_htContractDetails(sFinalExpiry)
                dSOM = SysContDetails.SOM * iNetShortTotal * -1
            End If

            iLine = 16
            If dAllCtrSpanTot + dInterMonSpan < dSOM Then
                dAllCtrSpanTot = dSOM
                dInterMonSpan = 0
            End If

            iQLot = 1
            If seg = ExchSegment.NCDEX Then
                Dim sContLessSegment As String = Replace(sContractName, "_6", "")
                iQLot = m_objRMS.GetMktLot(sContLessSegment, "N", "M")
                dTotSPANMgn = (dAllCtrSpanTot + dInterMonSpan) * iQLot
                dTotalSOM *= iQLot
            Else
                dTotSPANMgn = dAllCtrSpanTot + dInterMonSpan
            End If
            iLine = 17
            SPANInt.SPAN = dTotSPANMgn
            ' Returned apart from SPAN. CalcMCXSPANNew adds it back into SPANMgn.
            SPANInt.ANOV = dTotalSOM

        Catch ex As Exception
            ErrorLog(ex)
            If TypeOf ex Is OutOfMemoryException Then
                Dim sb As New StringBuilder
                sb.Append(Now.ToString("dd-MMM-yy HH:mm:ss.fff")).Append(" ").AppendLine(ex.Message)

                For iLogRow As Integer = -1 To dt.Rows.Count - 1
                    If iLogRow < 0 Then
                        For iColumn As Integer = 0 To dt.Columns.Count - 1
                            sb.Append(dt.Columns(iColumn).ColumnName).Append(",")
                        Next
                    Else
                        For iColumn As Integer = 0 To dt.Columns.Count - 1
                            sb.Append(Conv2Str(dt.Rows(iLogRow)(iColumn))).Append(",")
                        Next
                    End If
                    sb.AppendLine()
                Next
                sb.Append("iLine at this time is ").Append(iLine).Append("; iRow at this time is ").Append(iRow)
                m_OOMLog.Add(sb.ToString())
            End If
        End Try
        Return SPANInt
    End Function

    ''' <summary>
    ''' Exposure from contract rates keyed by bare contract name, defaulting to 0.03 when the entry
    ''' is missing or zero. Short options pay quantity × price × rate. Futures are grouped by expiry
    ''' and offset in key order; open quantity pays the full rate, and qualifying offset quantity
    ''' pays a third. The rate applied to all futures groups is the one from the last row processed.
    ''' </summary>
    Private Function CalcExpold(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            Const iDiv As Integer = 3

            Dim sContract, sOpTyp, sExpiry, sOptstrprice As String
            Dim iQty As Integer
            Dim RSP As RAD
            Dim iPosLongQty As Integer
            Dim iPosShortQty As Integer
            Dim ExpMgn As Single
            Dim bHedgeInit As Boolean

            ' Sorting the caller's DefaultView changes that table's view as a side effect. Working
            ' on the sorted copy makes rows run C, F, P.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedExp As New SortedList
            Dim d As Double = 0

            For iRow As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(iRow).Item("Contract").ToString.Trim
                sOpTyp = dt.Rows(iRow).Item("OptType").ToString
                If IsDate(dt.Rows(iRow).Item("Expiry")) Then
                    Dim date1 As DateTime
                    date1 = dt.Rows(iRow).Item("Expiry")
                    sExpiry = date1.ToString("yyyyMMdd")
                Else
                    sExpiry = CStr(dt.Rows(iRow).Item("Expiry"))
                End If
                Dim dStrikePriceA As Single
                dStrikePriceA = Conv2Sng(dt.Rows(iRow).Item("StrikePrice"))
                If sOpTyp = "F" Then
                    sOptstrprice = "0"
                Else
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If
                If sOptstrprice = "" Then sOptstrprice = "0"
                iQty = CInt(dt.Rows(iRow).Item("Qty"))

                If m_htContractDetails.ContainsKey(sContract) Then
                    Dim CD As ContractDetails = m_htContractDetails(sContract)
                    ExpMgn = CD.ExpMgn
                Else
                    ExpMgn = 0.03
                End If
                If ExpMgn = 0 Then ExpMgn = 0.03

                If sOpTyp = "C" OrElse sOpTyp = "P" Then
                    If iQty < 0 Then
                        Dim CD1 As ContractDetails = m_htContractDetails(sContract)
                        If bLastRate4Exp AndAlso CSng(dt.Rows(iRow).Item("LastRate")) <> 0 Then
                            d = d + (-1 * iQty) * CSng(dt.Rows(iRow).Item("LastRate")) * ExpMgn
                        Else
                            d = d + (-1 * iQty) * CD1.Price * ExpMgn
                        End If
                    End If
                Else
                    If iQty > 0 Then
                        iPosLongQty = iPosLongQty + iQty
                    Else
                        iPosShortQty = iPosShortQty + iQty
                    End If
                    Dim sOptPosKeyExp As String = sContract & sExpiry & "F0"
                    RSP = m_htRiskArrays.Item(sOptPosKeyExp)
                    If slHedgedExp.ContainsKey(sExpiry) Then
                        Dim HE As HedgedExp
                        HE = slHedgedExp(sExpiry)
                        HE.OrgQty += iQty
                        HE.Qty = HE.OrgQty
                        If bLastRate4Exp Then
                            HE.OrgPrice = CSng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            HE.OrgPrice = RSP.Price
                        End If

                        slHedgedExp(sExpiry) = HE
                    Else
                        Dim HE As New HedgedExp
                        HE.OrgQty = iQty
                        HE.Qty = iQty
                        If bLastRate4Exp Then
                            HE.OrgPrice = CSng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            HE.OrgPrice = RSP.Price
                        End If
                        If HE.OrgPrice = Nothing Then '0 For the Settlement Rate
                            If htContractDetails.Contains(sContract) Then
                                Dim CD2 As ContractDetails = htContractDetails(sContract)
                                HE.OrgPrice = CD2.Price
                            End If
                        End If
                        slHedgedExp.Add(sExpiry, HE)
                    End If
                End If
            Next
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE, HP As HedgedExp
                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values
                HE = New HedgedExp
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    For iCtr1 As Integer = iCtr + 1 To slHedgedExp.Count - 1
                        HP = slHedgedExp.GetByIndex(iCtr1)
                        If HP.TenderMgn = 0 Then
                            If (HE.Qty > 0 And HP.Qty < 0) Or (HE.Qty < 0 And HP.Qty > 0) Then   'checking whether the complementary positions to the current pos exist

                                Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HP.Qty))

                                If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty   ' set the Qty hedged in the current loop
                                If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty	   ' set qty hedged in the outer loop

                                HE.HedgedQty += iHedgedQty
                                HP.HedgedQty += iHedgedQty

                            End If
                            HP.OpenQty = HP.Qty
                            slHedgedExp(slHedgedExp.GetKey(iCtr1)) = HP
                            If HE.Qty = 0 Then Exit For
                        End If
                    Next iCtr1
                    HE.OpenQty = HE.Qty
                    slHedgedExp(slHedgedExp.GetKey(iCtr)) = HE

                Next iCtr

                HE = slHedgedExp.GetByIndex(0)
                bHedgeInit = HE.OrgQty > 0

                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    Dim [ME] As New HedgedExp
                    [ME] = slHedgedExp.GetByIndex(iCtr)
                    d = d + (Math.Abs([ME].OpenQty) * [ME].OrgPrice * ExpMgn)

                    ' Offset quantity is charged only on groups whose original sign is opposite to
                    ' the first group's. When the first group is long it is itself skipped.
                    ' Example: first expiry long, later expiry -6 at 5100, rate 0.03 adds 6 × 5100
                    ' × 0.03 / 3 = 306.
                    If (iCtr >= 1 AndAlso bHedgeInit AndAlso [ME].OrgQty < 0) OrElse (Not bHedgeInit AndAlso [ME].OrgQty > 0) Then
                        d = d + (Math.Abs([ME].HedgedQty) * [ME].OrgPrice * ExpMgn / iDiv)
                    End If
                Next
            End If
            CalcExpold = Math.Round(d, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Calculates the Exposure margin for FNO segments
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="bLastRate4Exp">If True then use the LastRate to calculate</param>
    ''' <returns>Double - Exposure for the dt</returns>
    ''' <remarks>For MCX options bLastRate4Exp should be FALSE</remarks>
    Public Function CalcExp(ByVal dt As DataTable, ByVal Seg As ExchSegment, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Try
            Dim sContract, sOpTyp, sExpiry, sOptstrprice As String
            Dim iQty As Integer
            Dim RSP As RAD
            Dim iPosLongQty As Integer
            Dim iPosShortQty As Integer
            Dim ExpMgn As Single
            Dim sngAddLong As Single
            Dim sngAddShort As Single
            Dim sngSpLong As Single
            Dim sngSpShort As Single
            Dim sngTendMgn As Single
            Dim sRowKey As String
            Dim sOptPosKeyExp As String
            Dim bHedgeInit As Boolean

            ' Changes the caller's DefaultView.Sort as a side effect. The loop then reads a sorted
            ' copy, so options and futures are processed in C, F, P order.
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedExp As New SortedList
            Dim d As Double = 0
            sContract = String.Empty
            ' The divisor for the charge on offset futures. It stays 2 unless an NSEFO or NSX row
            ' sets it to 3.
            Dim iDivisor As Integer = 2

            For iRow As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(iRow).Item("Contract").ToString.Trim
                sOpTyp = dt.Rows(iRow).Item("OptType").ToString

                ' NSEFO and NSX look up rates per contract_segment regardless of expiry. Other
                ' segments use contract_segment_yyyyMM, and a non-date Expiry string shorter than
                ' six characters throws, making the function return 0.
                If Seg = ExchSegment.NSEFO OrElse Seg = ExchSegment.NSX Then
                    sExpiry = ""
                    iDivisor = 3
                Else
                    If IsDate(dt.Rows(iRow).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iRow).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMM")
                    Else
                        sExpiry = CStr(dt.Rows(iRow).Item("Expiry")).Substring(0, 6)
                    End If
                End If

                Dim dStrikePriceA As Single
                dStrikePriceA = Conv2Sng(dt.Rows(iRow).Item("StrikePrice"))
                If sOpTyp = "F" Then
                    sOptstrprice = "0"
                Else
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If
                If sOptstrprice = "" Then sOptstrprice = "0"
                iQty = CInt(dt.Rows(iRow).Item("Qty"))

                If Seg = ExchSegment.NSEFO OrElse Seg = ExchSegment.NSX Then
                    sRowKey = sContract & "_" & CInt(Seg)
                Else
                    sRowKey = sContract & "_" & CInt(Seg) & "_" & sExpiry
                End If

                ''Getting the margin details of the contract
                If htContractDetails.ContainsKey(sRowKey) Then
                    Dim CD As ContractDetails = htContractDetails(sRowKey)
                    ExpMgn = CD.ExpMgn
                    sngAddLong = CD.AddLong
                    sngAddShort = CD.AddShort
                    sngTendMgn = CD.TenderMgn
                    sngSpLong = CD.SpCashMarginLong
                    sngSpShort = CD.SpCashMarginShort
                Else
                    ' Defaults: a missing key gives 0.03, or 0.01 for DGCX; a zero rate gives 0.01
                    ' for NSX and DGCX and 0.03 otherwise. The additional, tender and special
                    ' rates are declared outside the loop, so a missing key leaves the previous
                    ' row's values in place.
                    ExpMgn = 0.03
                    If Seg = ExchSegment.DGCX Then ExpMgn = 0.01
                End If
                If ExpMgn = 0 Then
                    If Seg = ExchSegment.NSX OrElse Seg = ExchSegment.DGCX Then
                        ExpMgn = 0.01
                    Else
                        ExpMgn = 0.03
                    End If
                End If

                '	Execute this section only if it is an Option Type
                If sOpTyp = "C" OrElse sOpTyp = "P" Then
                    ' Only short options pay exposure: |quantity| × price × rate. The price is
                    ' LastRate when the flag is set and LastRate is non-zero, otherwise the Price
                    ' of the bare-contract details entry. Example: -10 at 200 with rate 0.03 gives
                    ' 60.
                    If iQty < 0 Then
                        Dim CD1 As ContractDetails = m_htContractDetails(sContract)
                        If bLastRate4Exp AndAlso CSng(dt.Rows(iRow).Item("LastRate")) <> 0 Then
                            d = d + (-1 * iQty) * CSng(dt.Rows(iRow).Item("LastRate")) * ExpMgn
                        Else
                            d = d + (-1 * iQty) * CD1.Price * ExpMgn
                        End If
                    End If
                Else
                    'add to the ExpiryLevel Long or short position. 
                    If iQty > 0 Then
                        iPosLongQty = iPosLongQty + iQty
                    Else
                        iPosShortQty = iPosShortQty + iQty
                    End If
                    ' Futures are regrouped under yyyyMM when Expiry is a date, otherwise under
                    ' the full stored string. The risk-array key is contract_segment & that expiry
                    ' & "F0".
                    If IsDate(dt.Rows(iRow).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iRow).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMM")
                    Else
                        sExpiry = CStr(dt.Rows(iRow).Item("Expiry"))
                    End If
                    sOptPosKeyExp = sContract & "_" & CInt(Seg) & sExpiry & "F0"
                    RSP = m_htRiskArrays.Item(sOptPosKeyExp)
                    'Checking whether the current expiry is available in the expiry ordered list
                    If slHedgedExp.ContainsKey(sExpiry) Then
                        Dim HE As HedgedExp
                        HE = slHedgedExp(sExpiry)
                        HE.OrgQty += iQty
                        HE.Qty = HE.OrgQty
                        ' Later rows in the same expiry replace the price. Tender, additional and
                        ' special rates stay as captured from the group's first row.
                        If bLastRate4Exp Then
                            HE.OrgPrice = CSng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            HE.OrgPrice = RSP.Price
                        End If
                        slHedgedExp(sExpiry) = HE
                    Else
                        Dim HE As New HedgedExp
                        HE.OrgQty = iQty
                        HE.Qty = iQty
                        If bLastRate4Exp Then
                            HE.OrgPrice = CSng(dt.Rows(iRow).Item("LastRate"))
                        Else
                            HE.OrgPrice = RSP.Price
                        End If

                        ' A zero price falls back to the Price in the bare-contract details entry.
                        If HE.OrgPrice = Nothing Then '0 For the Settlement Rate
                            If htContractDetails.Contains(sContract) Then
                                Dim CD2 As ContractDetails = htContractDetails(sContract)
                                HE.OrgPrice = CD2.Price
                            End If
                        End If
                        HE.TenderMgn = sngTendMgn
                        HE.AddlLongMgn = sngAddLong
                        HE.AddlShortMgn = sngAddShort
                        HE.SplLongMgn = sngSpLong
                        HE.SplShortMgn = sngSpShort
                        slHedgedExp.Add(sExpiry, HE)
                    End If
                End If
            Next

            ' The tripling depends on the option type of the last row processed after sorting.
            ' Example: rows C and F end on F, so option exposure is not tripled.
            If Seg = ExchSegment.NSX AndAlso (sOpTyp = "C" OrElse sOpTyp = "P") Then
                d = d * 3
            End If

            ' Same pairwise offsetting as in CalcMCXAddSpeclTendMgn1: groups with a tender rate
            ' are skipped, HedgedQty grows by unsigned amounts, and OpenQty is what remains.
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE, HP As HedgedExp
                'First find out the futures that can be spread using other contracts and set the Internal offsets for positive values
                HE = New HedgedExp
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    If HE.TenderMgn = 0 Then
                        For iCtr1 As Integer = iCtr + 1 To slHedgedExp.Count - 1
                            HP = slHedgedExp.GetByIndex(iCtr1)
                            If HP.TenderMgn = 0 Then
                                If (HE.Qty > 0 And HP.Qty < 0) Or (HE.Qty < 0 And HP.Qty > 0) Then   'checking whether the complementary positions to the current pos exist

                                    Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HP.Qty))

                                    If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty   ' set the Qty hedged in the current loop
                                    If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty	   ' set qty hedged in the outer loop

                                    HE.HedgedQty += iHedgedQty
                                    HP.HedgedQty += iHedgedQty

                                End If
                                HP.OpenQty = HP.Qty
                                slHedgedExp(slHedgedExp.GetKey(iCtr1)) = HP
                                If HE.Qty = 0 Then Exit For
                            End If
                        Next iCtr1
                    End If
                    HE.OpenQty = HE.Qty
                    slHedgedExp(slHedgedExp.GetKey(iCtr)) = HE

                Next iCtr

                HE = slHedgedExp.GetByIndex(0)
                bHedgeInit = HE.OrgQty > 0

                For iCtr3 As Integer = 0 To slHedgedExp.Count - 1
                    Dim HM As HedgedExp
                    HM = slHedgedExp.GetByIndex(iCtr3)

                    ' NCDEX charges the full original quantity at exposure plus tender rate, with
                    ' no spread relief. Additional and special margin use the long or short rates
                    ' chosen by the original sign.
                    If Seg = ExchSegment.NCDEX Then
                        d = d + (Math.Abs(HM.OrgQty) * HM.OrgPrice * (ExpMgn + HM.TenderMgn))
                        If HM.OrgQty > 0 Then
                            d = d + (Math.Abs(HM.OrgQty) * HM.OrgPrice * (HM.AddlLongMgn + HM.SplLongMgn))
                        Else
                            d = d + (Math.Abs(HM.OrgQty) * HM.OrgPrice * (HM.AddlShortMgn + HM.SplShortMgn))
                        End If
                    Else
                        ' Other segments charge open quantity at exposure plus tender rate,
                        ' additional and special on original quantity, and offset quantity on
                        ' opposite-sign groups at rate/divisor. Example: +10 at 5000 and -6 at
                        ' 5100, rate 0.03, divisor 2 give 4 × 5000 × 0.03 = 600 plus 6 × 5100 ×
                        ' 0.03 / 2 = 459. The rate used is the last row's.
                        d = d + (Math.Abs(HM.OpenQty) * HM.OrgPrice * (ExpMgn + HM.TenderMgn))
                        If HM.OrgQty > 0 Then
                            d = d + (Math.Abs(HM.OrgQty) * HM.OrgPrice * (HM.AddlLongMgn + HM.SplLongMgn))
                        Else
                            d = d + (Math.Abs(HM.OrgQty) * HM.OrgPrice * (HM.AddlShortMgn + HM.SplShortMgn))
                        End If

                        If (iCtr3 >= 1 AndAlso bHedgeInit AndAlso HM.OrgQty < 0) OrElse (Not bHedgeInit AndAlso HM.OrgQty > 0) Then
                            d = d + (Math.Abs(HM.HedgedQty) * HM.OrgPrice * ExpMgn / iDivisor)
                        End If
                    End If
                Next
            End If

            ' NSX totals are multiplied by 1000 after all other steps.
            If Seg = ExchSegment.NSX Then
                d = d * 1000
            End If

            ' NCDEX, DGCX and BSEFO totals are multiplied by the market lot of the last row's
            ' contract, after removing its segment suffix. Other segments use a lot of 1. The
            ' result is rounded to four decimals.
            Dim iLot As Integer = 1
            If Seg = ExchSegment.NCDEX Then
                Dim sQuantContract As String = Replace(sContract, "_6", "")
                iLot = m_objRMS.GetMktLot(sQuantContract, "N", "M")
            ElseIf Seg = ExchSegment.DGCX Then
                Dim sQuantContract As String = Replace(sContract, "_17", "")
                iLot = m_objRMS.GetMktLot(sQuantContract, "N", "G")
            ElseIf Seg = ExchSegment.BSEFO Then
                Dim sQuantContract As String = Replace(sContract, "_18", "")
                iLot = m_objRMS.GetMktLot(sQuantContract, "B", "M")
            End If

            CalcExp = Math.Round(d * iLot, 4)

        Catch ex As Exception
            ErrorLog(ex)

        End Try

    End Function

    ''' <summary>
    ''' Sums quantity × rate over all rows, so longs add and shorts subtract. Example: 10 × 5 plus
    ''' -4 × 6 gives 26.
    ''' </summary>
    Private Function CalcOptPrem(ByVal dt As DataTable) As Double
        Dim sSum As Double = 0
        Try
            Dim dr As DataRow
            For Each dr In dt.Rows
                sSum = sSum + Conv2Int(dr.Item("qty")) * Conv2Sng(dr.Item("rate"))
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sSum
    End Function

    ''' <summary>
    ''' Pairs net deltas of different expiries in the given sorted order. Starting from the latest
    ''' expiry, it offsets against earlier opposite-sign expiries and records the offset under the
    ''' key later &amp; earlier. Example: A +10, B -4, C +3 give "CB" 3 and then "BA" 1. Each pair's
    ''' lots are charged at IntraSpreads × PDE, using the contract-plus-pair rate or else the
    ''' contract rate. A pair with no rate adds nothing.
    ''' </summary>
    Private Function CalcInterMonSpread(ByVal sContract As String, ByVal sdctExpiry As SortedDictionary(Of String, Double)) As Double
        Try
            Dim dictSpan As New Generic.Dictionary(Of String, Double)
            Dim sKey As String
            Dim dExp() As String
            Dim dblQty() As Double

            ReDim dExp(sdctExpiry.Count - 1)
            ReDim dblQty(sdctExpiry.Count - 1)

            Dim iCtr As Integer = 0
            For Each kvp As KeyValuePair(Of String, Double) In sdctExpiry
                dExp(iCtr) = kvp.Key : dblQty(iCtr) = kvp.Value
                iCtr += 1
            Next
            For iCtrExpArr As Integer = dExp.Length - 1 To 0 Step -1
                Dim dQty1 As Double = dblQty(iCtrExpArr)

                For iCtr2 As Integer = iCtrExpArr - 1 To 0 Step -1
                    If (dQty1 > 0 AndAlso dblQty(iCtr2) < 0) OrElse (dQty1 < 0 AndAlso dblQty(iCtr2) > 0) Then
                        Dim dDiff As Double = (Math.Min(Math.Abs(dQty1), Math.Abs(dblQty(iCtr2))))
                        ' Only the local copy of the later expiry is reduced. That expiry is never
                        ' visited again, while reduced earlier expiries carry their remainder into
                        ' later passes.
                        If dQty1 < 0 Then dQty1 += dDiff Else dQty1 -= dDiff
                        If dblQty(iCtr2) < 0 Then dblQty(iCtr2) += dDiff Else dblQty(iCtr2) -= dDiff
                        sKey = dExp(iCtrExpArr) & dExp(iCtr2)
                        If dictSpan.ContainsKey(sKey) Then dictSpan(sKey) += dDiff Else dictSpan.Add(sKey, dDiff)
                    End If
                Next
            Next
            Dim dMonthlySpan As Double = 0
            For Each kvp As KeyValuePair(Of String, Double) In dictSpan
                dMonthlySpan += kvp.Value   'Broken Spd MTHs * Spd lot
            Next
            ' The contract name is also the key for the PDE and rate lookups, so the mapping
            ' affects both. CalcSPAN passes the name with its segment suffix.
            If sContract = "MINIFTY" Then sContract = "NIFTY"
            Dim sngPDE As Single = 1
            If m_htUnderlyingDetails.Contains(sContract.ToUpper) Then
                Dim objUD As New UnderlyingDetails
                objUD = m_htUnderlyingDetails(sContract.ToUpper)
                sngPDE = objUD.PDE
            End If

            Dim d As Double = 0
            If dMonthlySpan > 0 Then
                For Each kvp As KeyValuePair(Of String, Double) In dictSpan
                    Dim sCSKey As String = sContract & kvp.Key
                    Dim sContDescA(m_htContractDetails.Count - 1) As String
                    m_htContractDetails.Keys.CopyTo(sContDescA, 0)
                    If m_htContractDetails.ContainsKey(sCSKey) Then
                        Dim SysCont As ContractDetails = m_htContractDetails(sCSKey)
                        d += SysCont.IntraSpreads * sngPDE * kvp.Value
                    ElseIf m_htContractDetails.ContainsKey(sContract) Then
                        Dim SysCont As ContractDetails = m_htContractDetails(sContract)
                        d += SysCont.IntraSpreads * sngPDE * kvp.Value
                    End If
                Next
            End If
            CalcInterMonSpread = d
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Futures quantities are summed per yyyyMM and offset in key order. Every offset lot earns a
    ''' credit of per-lot margin × 0.75 × 2, returned as a negative number. Example: per-lot margin
    ''' 1000 and 3 offset lots give -4500. The table must have at least one row because the first
    ''' row is read before the loop; CalcSPAN calls this only with more than one row.
    ''' </summary>
    Private Function CalcIMSpreadNCDEX(ByVal dt As DataTable, ByVal dMgnPerLot As Double) As Double
        Dim dSpread1, dSpreadMgns As Double
        Try
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedExp As New SortedList
            Dim sContract, sOpType, sExpiry, sOptstrprice As String 'Keys
            Dim iQty As Integer, iLongs, iShorts As Integer
            sContract = dt.Rows(0).Item("Contract").ToString.Trim
            For iCtr As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(iCtr).Item("Contract").ToString.Trim
                sOpType = dt.Rows(iCtr).Item("OptType").ToString
                If IsDate(dt.Rows(iCtr).Item("Expiry")) Then
                    Dim date1 As DateTime
                    date1 = dt.Rows(iCtr).Item("Expiry")
                    sExpiry = date1.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(iCtr).Item("Expiry")).Substring(0, 6)
                End If
                Dim dStrikePriceA As Single
                dStrikePriceA = Conv2Sng(dt.Rows(iCtr).Item("StrikePrice"))
                If sOpType = "F" Then
                    sOptstrprice = "0"
                Else
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If
                'for future contract
                If sOptstrprice = "" Then sOptstrprice = "0"

                iQty = dt.Rows(iCtr).Item("Qty")
                Dim sKey As String = sContract & "_" & sExpiry
                If htContractDetails.ContainsKey(sKey) Then
                    Dim CD As ContractDetails = htContractDetails.Item(sKey)
                    If CD.IMSpread = Nothing Then
                        If htContractDetails.ContainsKey(sContract) Then
                            CD = htContractDetails.Item(sContract)
                        End If
                    End If
                    dSpread1 = CD.IMSpread
                End If
                If Not (sOpType = "C" OrElse sOpType = "P") Then
                    If iQty > 0 Then
                        iLongs = iLongs + iQty
                    Else
                        iShorts = iShorts + iQty
                    End If
                    If IsDate(dt.Rows(iCtr).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iCtr).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMM")
                    Else
                        sExpiry = CStr(dt.Rows(iCtr).Item("Expiry")).Substring(0, 6)
                    End If
                    Dim sOptPosKeyExp As String = sContract & sExpiry & "F0"    'RISKARRAYS
                    Dim objHedgedExp As Object = m_htRiskArrays(sOptPosKeyExp)
                    Dim RSP As New RAD : RSP = objHedgedExp
                    If slHedgedExp.ContainsKey(sExpiry) Then
                        Dim HE As HedgedExp
                        HE = slHedgedExp(sExpiry)
                        HE.OrgQty += iQty
                        HE.Qty = HE.OrgQty
                        slHedgedExp(sExpiry) = HE
                    Else
                        Dim HE As New HedgedExp
                        HE.OrgQty = iQty
                        HE.Qty = iQty
                        ' OrgPrice is always zero for a new group here, so each group takes the
                        ' bare contract's Price. Groups of one contract therefore usually share a
                        ' price and fall into the equal-price branch.
                        If HE.OrgPrice = Nothing Then '0 For the Settlement Rate
                            If htContractDetails.Contains(sContract) Then
                                Dim CD2 As ContractDetails = htContractDetails(sContract)
                                HE.OrgPrice = CD2.Price
                            End If
                        End If
                        slHedgedExp.Add(sExpiry, HE)
                    End If
                End If
            Next
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE, HP As HedgedExp
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    For iCtr1 As Integer = iCtr + 1 To slHedgedExp.Count - 1
                        HP = slHedgedExp.GetByIndex(iCtr1)
                        Dim bComplementary As Boolean
                        If (HE.Qty > 0 AndAlso HP.Qty < 0) OrElse (HE.Qty < 0 AndAlso HP.Qty > 0) Then bComplementary = True Else bComplementary = False
                        Dim bNullExposure As Boolean = False
                        If bComplementary Then
                            Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HP.Qty))
                            ' Only the higher-priced leg has its HedgedQty counted. On equal
                            ' prices the later expiry's leg is the one counted, and then the
                            ' earlier leg's quantity is reduced as well.
                            If HE.OrgPrice > HP.OrgPrice Then
                                If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty
                                HE.HedgedQty += iHedgedQty
                                bNullExposure = HE.Qty = 0
                            Else
                                If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty
                                If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty
                                HP.HedgedQty += iHedgedQty
                                bNullExposure = HE.Qty = 0
                            End If
                        End If
                        HP.OpenQty = HP.Qty
                        slHedgedExp(slHedgedExp.GetKey(iCtr1)) = HP
                        ' Stops scanning later expiries once the current group is fully offset.
                        If bNullExposure Then Exit For
                    Next
                    HE.OpenQty = HE.Qty
                    slHedgedExp(slHedgedExp.GetKey(iCtr)) = HE
                Next
                Dim bHedgeInit As Boolean
                HE = slHedgedExp.GetByIndex(0) : bHedgeInit = HE.OrgQty > 0
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    dSpreadMgns += (-1 * Math.Abs(HE.HedgedQty) * dMgnPerLot * 0.75 * 2)
                Next
            End If
            Return Math.Round(dSpreadMgns, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function
    ''' <summary>
    ''' Calculates IMSpread for NCDEX & NCDEXCurr
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="bLastRate4Exp"> should be FALSE for exposure calculation</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CalcIMSpreadNCDEXOld(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Dim d, dSpread As Double
        Try
            dt.DefaultView.Sort = String.Format("{0} {1}", "OptType", "ASC")
            dt = dt.DefaultView.ToTable

            Dim slHedgedExp As New SortedList
            Dim sContract, sOpType, sExpiry, sOptstrprice As String 'Keys
            Dim iQty As Integer, iLongs, iShorts As Integer
            sContract = dt.Rows(0).Item("Contract").ToString.Trim
            For iCtr As Integer = 0 To dt.Rows.Count - 1
                sContract = dt.Rows(iCtr).Item("Contract").ToString.Trim
                sOpType = dt.Rows(iCtr).Item("OptType").ToString
                If IsDate(dt.Rows(iCtr).Item("Expiry")) Then
                    Dim date1 As DateTime
                    date1 = dt.Rows(iCtr).Item("Expiry")
                    sExpiry = date1.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(iCtr).Item("Expiry")).Substring(0, 6)
                End If
                Dim dStrikePriceA As Single
                dStrikePriceA = Conv2Sng(dt.Rows(iCtr).Item("StrikePrice"))
                If sOpType = "F" Then
                    sOptstrprice = "0"
                Else
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If
                If sOptstrprice = "" Then sOptstrprice = "0"

                iQty = dt.Rows(iCtr).Item("Qty")
                Dim sKey As String = sContract & "_" & sExpiry
                If htContractDetails.ContainsKey(sKey) Then
                    Dim CD As ContractDetails = htContractDetails.Item(sKey)
                    If CD.IMSpread = Nothing Then
                        If htContractDetails.ContainsKey(sContract) Then
                            CD = htContractDetails.Item(sContract)
                        End If
                    End If
                    dSpread = CD.IMSpread
                End If
                If Not (sOpType = "C" OrElse sOpType = "P") Then
                    If iQty > 0 Then
                        iLongs = iLongs + iQty
                    Else
                        iShorts = iShorts + iQty
                    End If
                    If IsDate(dt.Rows(iCtr).Item("Expiry")) Then
                        Dim date1 As DateTime
                        date1 = dt.Rows(iCtr).Item("Expiry")
                        sExpiry = date1.ToString("yyyyMM")
                    Else
                        sExpiry = CStr(dt.Rows(iCtr).Item("Expiry")).Substring(0, 6)
                    End If
                    Dim sOptPosKeyExp As String = sContract & sExpiry & "F0"
                    Dim objHedgedExp As Object = m_htRiskArrays(sOptPosKeyExp)
                    Dim RSP As New RAD : RSP = objHedgedExp
                    If slHedgedExp.ContainsKey(sExpiry) Then
                        Dim HE As HedgedExp
                        HE = slHedgedExp(sExpiry)
                        HE.OrgQty += iQty
                        HE.Qty = HE.OrgQty
                        If bLastRate4Exp Then
                            HE.OrgPrice = dt.Rows(iCtr).Item("LastRate")
                        Else
                            HE.OrgPrice = RSP.Price
                        End If
                        slHedgedExp(sExpiry) = HE
                    Else
                        Dim HE As New HedgedExp
                        HE.OrgQty = iQty
                        HE.Qty = iQty
                        If bLastRate4Exp Then
                            HE.OrgPrice = dt.Rows(iCtr).Item("LastRate")
                        Else
                            HE.OrgPrice = RSP.Price
                        End If
                        If HE.OrgPrice = Nothing Then '0 For the Settlement Rate
                            If htContractDetails.Contains(sContract) Then
                                Dim CD2 As ContractDetails = htContractDetails(sContract)
                                HE.OrgPrice = CD2.Price
                            End If
                        End If
                        slHedgedExp.Add(sExpiry, HE)
                    End If
                End If
            Next
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim HE, HP As HedgedExp
                For i As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(i)
                    For i1 As Integer = i + 1 To slHedgedExp.Count - 1
                        HP = slHedgedExp.GetByIndex(i1)
                        Dim bComplementary As Boolean
                        If (HE.Qty > 0 AndAlso HP.Qty < 0) OrElse (HE.Qty < 0 AndAlso HP.Qty > 0) Then bComplementary = True Else bComplementary = False
                        Dim bNullExposure As Boolean = False
                        If bComplementary Then
                            Dim iHedgedQty As Single = Math.Min(Math.Abs(HE.Qty), Math.Abs(HP.Qty))
                            If HE.OrgPrice > HP.OrgPrice Then
                                If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty
                                If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty
                                HE.HedgedQty += iHedgedQty
                                bNullExposure = HE.Qty = 0
                            Else
                                If HP.Qty > 0 Then HP.Qty -= iHedgedQty Else HP.Qty += iHedgedQty
                                If HE.Qty > 0 Then HE.Qty -= iHedgedQty Else HE.Qty += iHedgedQty
                                HP.HedgedQty += iHedgedQty
                                bNullExposure = HE.Qty = 0
                            End If
                        End If
                        HP.OpenQty = HP.Qty
                        slHedgedExp(slHedgedExp.GetKey(i1)) = HP
                        If bNullExposure Then Exit For
                    Next
                    HE.OpenQty = HE.Qty
                    slHedgedExp(slHedgedExp.GetKey(i)) = HE
                Next
                Dim bHedgeInit As Boolean
                HE = slHedgedExp.GetByIndex(0) : bHedgeInit = HE.OrgQty > 0
                For iCtr As Integer = 0 To slHedgedExp.Count - 1
                    HE = slHedgedExp.GetByIndex(iCtr)
                    ' Each offset quantity is charged price × IMSpread / 100, then the total is
                    ' multiplied by PDE. Example: 5 lots at 2000 with IMSpread 3 give 300, and PDE
                    ' 10 makes it 3000. IMSpread is the value from the last row with a
                    ' contract_yyyyMM entry, falling back to the bare contract entry when it is
                    ' zero.
                    d = d + (Math.Abs(HE.HedgedQty) * HE.OrgPrice * dSpread / 100)
                Next
                '''''Underlying Factor Multiplication=====ClientPDE/Lotsize
                Dim iMDUnd As Single = 1
                If htUnderlyingDetails.Contains(sContract.ToUpper) Then
                    Dim objUD As New UnderlyingDetails
                    objUD = htUnderlyingDetails(sContract.ToUpper)
                    iMDUnd = objUD.PDE
                End If
                d *= iMDUnd
            End If
            Return Math.Round(d, 4)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Calculates the spread margin for the hedged positions of currency contracts
    ''' </summary>
    ''' <param name="dt"></param>
    ''' <param name="bLastRate4Exp">Should be FALSE for exposure calculations</param>
    ''' <returns>Double - hedge benefit for currency contracts</returns>
    ''' <remarks></remarks>
    Private Function CalcIMSpreadCurr(ByVal dt As DataTable, Optional ByVal bLastRate4Exp As Boolean = False) As Double
        Dim dSpread As Double
        Dim iLongT, iShortT As Single
        Try
            ' Rows are sorted by expiry, and quantities are delta-weighted from risk arrays keyed
            ' contract & yyyyMM & type & strike. The closest-month opposite legs are paired
            ' repeatedly, each pairing charged at the IntraSpreads of the matching month-pair key.
            ' The total is multiplied by PDE. Only the first row's contract is used for keys.
            dt.DefaultView.Sort = String.Format("{0} {1}", "Expiry", "ASC")
            dt = dt.DefaultView.ToTable
            Dim slHedgedExp As New SortedList
            Dim sContract, sOpTyp, sExpiry, sOptstrprice As String 'Keys
            Dim LongQty As Single
            sContract = dt.Rows(0).Item("Contract").ToString.Trim
            sContract = dt.Rows(0).Item("Contract").ToString.Trim

            For iCtr As Integer = 0 To dt.Rows.Count - 1
                sOpTyp = dt.Rows(iCtr).Item("OptType").ToString
                ' Expiry text of eight characters (yyyyMMdd) or six (yyyyMM) is turned into a date
                ' by ConvDate and grouped under its yyyyMM.
                If IsDate(ConvDate(dt.Rows(iCtr).Item("Expiry").ToString)) Then
                    Dim date1 As DateTime = ConvDate(dt.Rows(iCtr).Item("Expiry").ToString)
                    sExpiry = date1.ToString("yyyyMM")
                Else
                    sExpiry = CStr(dt.Rows(iCtr).Item("Expiry")).Substring(0, 6)
                End If
                Dim dStrikePriceA As Single
                If sOpTyp = "F" Then
                    sOptstrprice = "0"
                Else
                    dStrikePriceA = Conv2Sng(dt.Rows(iCtr).Item("StrikePrice"))
                    sOptstrprice = dStrikePriceA.ToString("#.00")
                End If

                'for future contract
                If sOptstrprice = "" Then sOptstrprice = "0"

                Dim sOptPosKeyExp As String = sContract & sExpiry & sOpTyp & sOptstrprice
                Dim objHedgedExp As Object = m_htRiskArrays(sOptPosKeyExp)
                Dim RSPExp As New RAD : RSPExp = objHedgedExp
                LongQty = CInt(dt.Rows(iCtr).Item("Qty")) * RSPExp.Delta
                If LongQty > 0 Then iLongT = iLongT + LongQty Else iShortT = iShortT + LongQty
                If slHedgedExp.ContainsKey(sExpiry) Then
                    Dim HE As HedgedExp
                    HE = slHedgedExp(sExpiry)
                    HE.OrgQty += LongQty
                    HE.Qty = HE.OrgQty
                    HE.OrgPrice = dt.Rows(iCtr).Item("LastRate")
                    slHedgedExp(sExpiry) = HE
                Else
                    Dim HE As New HedgedExp
                    HE.OrgQty = LongQty
                    HE.Qty = LongQty
                    HE.OrgPrice = dt.Rows(iCtr).Item("LastRate")
                    slHedgedExp.Add(sExpiry, HE)
                End If
            Next
            If slHedgedExp.Count > 0 Then       'Create Null Hedged Exposures only if HedgeExp table is+-ve
                Dim bHedgeInit As Boolean
                Dim N As HedgedExp
                ' Chooses which side seeks partners. Example: long total 10 against short -15
                ' gives True, so long legs are matched to shorts; equal sizes also give True.
                bHedgeInit = iLongT <= Math.Abs(iShortT)
                Dim MeasDisT As Integer = MeasureDist(slHedgedExp, bHedgeInit)
                N = New HedgedExp
                While True
                    For iCtr As Integer = 0 To slHedgedExp.Count - 1
                        N = slHedgedExp.GetByIndex(iCtr)
                        ' Handles every leg whose nearest partner lies at the current global
                        ' minimum distance. It picks the first listed partner at that distance;
                        ' the stored intervals are signed, so the comparison uses absolute values.
                        If N.HedgeOptMin <> Nothing AndAlso N.HedgeOptMin = MeasDisT Then
                            Dim iHedgedOpts() As String = N.HedgeOpts.Split(","c)
                            Dim idx As Integer
                            For iCtr3 As Integer = 0 To iHedgedOpts.Length - 1
                                If Math.Abs(Conv2Int(iHedgedOpts(iCtr3))) = N.HedgeOptMin Then idx = iCtr3 : Exit For
                            Next
                            Dim strHedgeOptKeys() As String = N.HedgeOptKeys.Split(","c)
                            Dim sHedgedOptKey As String = strHedgeOptKeys(idx)
                            Dim HEOpp As HedgedExp = slHedgedExp(sHedgedOptKey)
                            Dim iHedgedQty As Single = Math.Min(Math.Abs(N.Qty), Math.Abs(HEOpp.Qty))
                            N = UpdateHedgedQty(N, iHedgedQty)
                            HEOpp = UpdateHedgedQty(HEOpp, iHedgedQty)
                            Dim sSpdConfigurationKey As String = sContract
                            ' A negative interval means the partner is earlier. Either way the key
                            ' is contract & earlier month & later month. Example: "USDINR" at
                            ' 202403 with a partner at 202401 (interval -2) gives
                            ' "USDINR202401202403".
                            If Conv2Int(iHedgedOpts(idx)) < 0 Then
                                sSpdConfigurationKey += sHedgedOptKey & slHedgedExp.GetKey(iCtr).ToString
                            Else
                                sSpdConfigurationKey += slHedgedExp.GetKey(iCtr).ToString & sHedgedOptKey
                            End If
                            Dim arrAllContDets(htContractDetails.Count - 1) As String
                            htContractDetails.Keys.CopyTo(arrAllContDets, 0)
                            If htContractDetails.ContainsKey(sSpdConfigurationKey) Then
                                Dim CD As ContractDetails = htContractDetails(sSpdConfigurationKey)
                                N.IMSpread = N.IMSpread + Conv2Sng(CD.IntraSpreads * iHedgedQty)
                                dSpread += Conv2Sng(CD.IntraSpreads * iHedgedQty)
                            End If
                            'update the object properties in the sortedlist
                            slHedgedExp(slHedgedExp.GetKey(iCtr)) = N
                            slHedgedExp(sHedgedOptKey) = HEOpp
                            ' Distances are recomputed after each pairing so that used-up legs
                            ' stop being offered. When no pairs remain, MeasureDist returns 0 and
                            ' the While loop ends.
                            MeasDisT = MeasureDist(slHedgedExp, bHedgeInit)
                            ' A leg that still has positive quantity is revisited at the same
                            ' index, because decrementing the For counter cancels the coming
                            ' increment.
                            If N.Qty > 0 Then iCtr -= 1
                        End If
                    Next
                    If MeasDisT <= 0 Then
                        Exit While
                    End If
                End While

                'Underlying Factor Multiplication=====ClientPDE/Lotsize
                Dim iMDUnd As Single = 1
                If htUnderlyingDetails.Contains(sContract.ToUpper) Then
                    Dim objUD As New UnderlyingDetails
                    objUD = htUnderlyingDetails(sContract.ToUpper)
                    iMDUnd = objUD.PDE
                End If
                dSpread = dSpread * iMDUnd
            End If
            Return Math.Round(dSpread, 4)

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Accepts yyyyMMdd, or yyyyMM read as the first of that month. Other lengths return the
    ''' default Date. Non-numeric parts raise a conversion error, which is logged, and the default
    ''' Date is returned.
    ''' </summary>
    Private Function ConvDate(ByVal sDate As String) As DateTime
        Try
            If sDate.Length = 8 Then
                Return DateSerial(sDate.Substring(0, 4), sDate.Substring(4, 2), sDate.Substring(6, 2))
            End If
            If sDate.Length = 6 Then
                Return DateSerial(sDate.Substring(0, 4), sDate.Substring(4, 2), 1)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Updates the list in place. Each leg on the seeking side with non-zero quantity gets
    ''' comma-terminated lists of signed intervals and keys to every opposite-sign leg, plus its
    ''' smallest absolute distance. The return value is the smallest distance over all legs. Integer
    ''' Nothing is 0, so zero means no pair; distinct month keys are always at least one month
    ''' apart.
    ''' </summary>
    Private Function MeasureDist(ByRef slExpiry As SortedList, ByVal bHedgeLongs As Boolean) As Integer
        Dim iMinDist As Integer
        Dim N As HedgedExp
        Try
            Dim P As HedgedExp
            Dim i As Integer, j As Integer
            Dim iDist As Integer
            N = New HedgedExp
            For i = 0 To slExpiry.Count - 1
                N = slExpiry.GetByIndex(i)
                N.HedgeOptMin = Nothing
                N.HedgeOpts = String.Empty
                N.HedgeOptKeys = String.Empty
                If (N.OrgQty > 0 AndAlso bHedgeLongs) OrElse (N.OrgQty < 0 AndAlso Not bHedgeLongs) Then
                    For j = 0 To slExpiry.Count - 1
                        P = slExpiry.GetByIndex(j)
                        If j <> i AndAlso N.Qty <> 0 Then
                            If (P.Qty < 0 AndAlso bHedgeLongs) OrElse (P.Qty > 0 AndAlso Not bHedgeLongs) Then
                                iDist = CalcInterval(slExpiry, i, j)
                                N.HedgeOpts += iDist & ","
                                N.HedgeOptKeys += slExpiry.GetKey(j).ToString & ","
                                iDist = Math.Abs(iDist)
                                If N.HedgeOptMin = Nothing Then
                                    N.HedgeOptMin = iDist
                                Else
                                    N.HedgeOptMin = Math.Min(N.HedgeOptMin, iDist)
                                End If
                                If iMinDist = Nothing Then
                                    iMinDist = iDist
                                Else
                                    iMinDist = Math.Min(iMinDist, iDist)
                                End If
                            End If
                        Else
                            ' Legs that are already fully used keep no partner lists and so are
                            ' never picked again.
                            If N.Qty = 0 Then
                                N.HedgeOptMin = Nothing
                                N.HedgeOpts = String.Empty
                                N.HedgeOptKeys = String.Empty
                            End If
                        End If
                    Next
                End If
                slExpiry(slExpiry.GetKey(i)) = N
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return iMinDist
    End Function

    Private Function CalcInterval(ByVal slExpiry As SortedList, ByVal i As Integer, ByVal j As Integer) As Integer
        Try
            Dim date1 As DateTime = ConvDate(slExpiry.GetKey(i).ToString)
            Dim date2 As DateTime = ConvDate(slExpiry.GetKey(j).ToString)
            ' Month difference from key i to key j, positive when j is later. Example: 202401 to
            ' 202404 gives 3.
            Return DateDiff(DateInterval.Month, date1, date2)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

    End Function
    ''' <summary>
    ''' Shrinks the quantity's size by the paired amount and moves HedgedQty the opposite way to the
    ''' quantity's sign. Example: Qty +5 paired 3 gives Qty 2 and HedgedQty -3; Qty -5 gives -2 and
    ''' +3.
    ''' </summary>
    Private Function UpdateHedgedQty(ByVal st As HedgedExp, ByVal iHedgedQty As Single) As HedgedExp
        Try
            If st.Qty > 0 Then
                st.Qty = st.Qty - iHedgedQty
                st.HedgedQty = st.HedgedQty - iHedgedQty
            Else
                st.Qty = st.Qty + iHedgedQty
                st.HedgedQty = st.HedgedQty + iHedgedQty
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return st
    End Function

    ''' <summary>
    ''' The seven-column schema used for the pending and traded views. Qty is Int32 and Expiry is a
    ''' String, so later routines parse Expiry with IsDate.
    ''' </summary>
    Private Function CreateDT() As DataTable
        Try
            Dim dtiteration As New DataTable
            dtiteration.Columns.Add("ClientCode", GetType(String))
            dtiteration.Columns.Add("Contract", GetType(String))
            dtiteration.Columns.Add("OptType", GetType(String))
            dtiteration.Columns.Add("Expiry", GetType(String))
            dtiteration.Columns.Add("StrikePrice", GetType(Single))
            dtiteration.Columns.Add("Qty", GetType(Int32))
            dtiteration.Columns.Add("LastRate", GetType(Single))
            Return dtiteration
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    Private Function CalcIPSTAMgnOnPend(ByVal dt As DataTable) As FNOMargin
        Dim FNOMgn As New FNOMargin
        Try
            'SPANMgn for pending quantity in IPSTA is on the larger of the long and short totals
            Dim iRMSQty As Integer = Conv2Int(dt.Rows(0).Item("Qty"))
            ' Example: Qty 50, PendLong 80, PendShort -200 give a long size of 130 and a short
            ' size of 150. The larger, 150, falls in the 24000 tier and gives 3,600,000. Only the
            ' first row is read.
            Dim iPendLongQty As Integer = Math.Max(iRMSQty + Conv2Int(dt.Rows(0).Item("PendLongQty")), 0)
            Dim iPendShortQty As Integer = Math.Max(-1 * (iRMSQty + Conv2Int(dt.Rows(0).Item("PendShortQty"))), 0)
            Dim iPendQty As Integer = Math.Max(iPendLongQty, iPendShortQty)
            FNOMgn.SPANMgn = ComputeIPSTAMgn(iPendQty)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return FNOMgn
    End Function

    Private Function CalcIPSTAMgnOnPosn(ByVal dt As DataTable) As FNOMargin
        Dim FNOMgn As New FNOMargin
        'SPANMgn for RMSQty in IPSTA
        Try
            Dim iRMSQty As Integer = Conv2Int(dt.Rows(0).Item("Qty"))
            ' The size of the position quantity is passed, so a short position is charged at the
            ' same tiers as a long one.
            FNOMgn.SPANMgn = ComputeIPSTAMgn(Math.Abs(iRMSQty))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return FNOMgn
    End Function

    ''' <summary>
    ''' The whole quantity is charged at the rate of the tier its total falls in, not tier by tier.
    ''' Example: 100 gives 2,000,000, 101 gives 2,424,000, and 301 gives 12,040,000.
    ''' </summary>
    Private Function ComputeIPSTAMgn(ByVal iRMSQty As Integer) As Double
        Try
            Dim d1 As Double
            Try
                If iRMSQty <= 100 Then
                    d1 = 20000 * iRMSQty
                Else
                    If iRMSQty <= 300 Then
                        d1 = 24000 * iRMSQty
                    Else
                        ' The Long literal makes this product 64-bit. An Integer product of 40000
                        ' × quantity would exceed Int32 above 53,687 units.
                        d1 = 40000L * iRMSQty
                    End If
                End If
            Catch ex As Exception
                ErrorLog(ex)
            End Try
            Return d1
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Finds the row whose scripcode equals the token and returns True only when its SqOffOrd is
    ''' "Y". No match, or an exception, returns False.
    ''' </summary>
    Private Function IsSqOffOrder(ByVal dt As DataTable, ByVal iToken As UInt32) As Boolean
        Try
            Dim dr As DataRow
            Dim dr1() As DataRow = dt.Select("scripcode=" & iToken)
            If dr1.Length > 0 Then
                dr = dr1(0)
                Return dr.Item("SqOffOrd").ToString = "Y"
            Else
                System.Diagnostics.Debug.Print("This should never happen!!")
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function


    Public Function GetClientType(ByVal sClientCode As String) As Int16
        Dim clsADO As New clsADO
        Try
            ' Cache keys are upper-cased, while the query uses the code as passed. On an exception
            ' the function returns 0 and caches nothing, so the next call queries the database
            ' again.
            If m_htClientDetails.Contains(sClientCode.ToUpper) Then
                Return m_htClientDetails.Item(sClientCode.ToUpper)
            End If

            Dim sSQLQuery As String
            sSQLQuery = "SELECT clienttype FROM clients WHERE clientcode='" & Replace(sClientCode, "'", "''") & "'"

            Dim sclienttype As Short
            sclienttype = clsADO.ExecuteScalarQuery(sSQLQuery, m_sConnStr)
            m_htClientDetails.Add(sClientCode.ToUpper, sclienttype)
            Return sclienttype
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        Finally
            clsADO = Nothing
        End Try
    End Function
End Module
