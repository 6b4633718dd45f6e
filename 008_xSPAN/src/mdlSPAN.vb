' Computes SPAN and exposure margins for each client and underlying in a batch of deals and saves
' them through stored procedures. CalcSpanExp handles NSE segments, MCX and NSE/BSE commodity,
' CalcSpanExpBSE handles BSE, and CalcSpanNCDEX handles NCDEX. Each one builds a quoted,
' comma-separated list of distinct scrip|client pairs from the caller's table and passes it as
' @WhrCond to a segment-specific data procedure. It then walks the returned rows, collects
' consecutive rows of the same client and underlying in a scratch table, turns each finished group
' into one output row, and sends the output table to SaveThruXML. g_htScripMaster supplies scrip
' aliases applied to the filter list, and on any exception the functions log the error and return
' Nothing.
Imports ClassLibrary
Imports System.Text
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures
Partial Public Module mdlSPAN
    Dim m_sbLog As New StringBuilder
    Dim m_sbCurrLog As New StringBuilder
    Dim m_sbCurrSpanLog As New StringBuilder
    Dim m_sbLogSumm As New StringBuilder
    Dim m_sbLogdtls As New StringBuilder
    ''' <summary>
    ''' Keys are compared ordinally against filter entries that have already been upper-cased, so a
    ''' key containing lower-case letters never matches. Each key's value replaces the scrip part of
    ''' the entry it matches.
    ''' </summary>
    Public g_htScripMaster As New Hashtable
    ''' <summary>
    ''' The file name is built once, when the module is first used, from the date at that moment. A
    ''' process that keeps running past midnight therefore keeps writing under the first day's name.
    ''' </summary>
    Private m_ReadMCXLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\logs\ReadMCXLog_" & DateTime.Now.ToString("yyyyMMdd") & ".txt")
    ''' <summary>
    ''' This writer and the next receive the two CSV builders' text, and only at the end of a
    ''' successful CalcSpanExp call.
    ''' </summary>
    Private m_CurrLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\SPAN\JM_Curr_Exp_" & DateTime.Now.ToString("yyyyMMdd") & ".csv")
    Private m_CurrSpanLog As New ClassLibrary.clsWriteLog(Application.StartupPath & "\SPAN\JM_Curr_Span_" & DateTime.Now.ToString("yyyyMMdd") & ".csv")
    Public g_ht_MCXContracts As New Hashtable
    Private m_SPName As String = ""

    '*****************************************************************************
    'Function Name : CalcSpanExp
    'Created On    : 18-Feb-10
    '*****************************************************************************
    Public Function CalcSpanExp(ByVal dt As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, ByVal SEG As xCommonStruct.Custom.ExchSegment, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False, Optional ByVal bFNO As Boolean = True, Optional ByVal bMCX As Boolean = False, Optional ByVal bGiveUpTrades As Boolean = False, Optional ByVal bTMTrades As Boolean = False, Optional ByVal bNseComm As Boolean = False, Optional ByVal bBseComm As Boolean = False) As DataTable
        ' sStep collects a trail of stage names. The Catch block writes this trail after the
        ' exception, so the log shows the last stage reached before the failure.
        Dim sStep As String = "Step1"
        Try
            Dim sSPCode As String = ""
            Dim sb As New StringBuilder
            Dim sbS As New StringBuilder
            Dim sbB As New StringBuilder
            Dim alFNOScrips As New ArrayList
            Dim dtFNO As DataTable
            Dim StartTime As Date = Now

            'populating arraylist with distinct scrips from current day deals
            For Each dr As DataRow In dt.Rows
                ' Each entry carries its own quotes, so the joined list can be passed straight
                ' into the procedure's filter text. For example, scrip ABC and client C1 give
                ' 'ABC|C1'. Contains compares whole strings, so one scrip traded by two clients
                ' gives two entries.
                Dim sT As String = "'" & dr.Item(sScripCol).ToString & "|" & dr.Item(sClCdCol).ToString & "'"
                If Not alFNOScrips.Contains(sT) Then
                    alFNOScrips.Add(sT)
                End If
            Next

            sStep &= ",Step2"
            ' With no input rows, iLast is -1. aF is then an empty array and sCond is an empty string.
            Dim iLast As Int32 = alFNOScrips.Count - 1
            Dim aF(iLast) As String
            alFNOScrips.CopyTo(aF)
            ' Joining gives, for example, 'ABC|C1','XYZ|C2' with no trailing comma.
            Dim sCond As String = String.Join(",", aF)
            Dim sCond2 As New String("")

            ' Aliasing runs only for MCX without FNO, or for either commodity flag. All other
            ' segments send the list unchanged, in the caller's original case.
            If (Not bFNO And bMCX) OrElse bNseComm OrElse bBseComm Then  ''  added for mcx currency New scrip alias - April 06 2017
                sStep &= ",Step2 New"
                sCond2 = sCond
                '''''''''''''''''''''''''''''''''''''''''''
                '' replace clcode for new symbols aliased in NSECM and MCXCM 
                For i As Integer = 0 To iLast
                    ' Upper-casing happens only when the alias table has entries. The case of the
                    ' whole filter, client codes included, therefore depends on whether the table
                    ' is loaded.
                    If g_htScripMaster.Count > 0 Then aF(i) = aF(i).ToUpper
                    For Each item As DictionaryEntry In g_htScripMaster
                        ' The key is matched with its leading quote and trailing "|", so only a whole
                        ' scrip part is swapped, and each pair is swapped at most once.
                        If aF(i).StartsWith("'" & item.Key.ToString.Trim & "|", StringComparison.Ordinal) Then
                            ' Worked example: entry 'ABC|C1' with key ABC and value XYZ.
                            ' Substring(4) drops the quote and the three key characters, leaving
                            ' |C1', so the result is 'XYZ|C1'.
                            aF(i) = "'" & item.Value.ToString.Trim & aF(i).Substring(item.Key.ToString.Trim.Length + 1)
                            Exit For
                        End If
                    Next
                Next
                sCond2 = String.Join(",", aF)
                ' From here on, sCond is the aliased list, used both for the data procedure call
                ' and for the MCX read log.
                sCond = sCond2.Trim
                '''''''''''''''''''''''''''''''''''''''''''
            End If  '' added for mcx currency New scrip alias - April 06 2017 added "bBseComm"

            sStep &= ",Step3"
            'preparing SQL statement
            sb.Append("''")
            'get FNO exposure from the NSECM
            Dim oData As New clsADO

            ' These flag tests choose the data procedure, and the same tests later choose the
            ' output table and the save procedure, so a new segment needs a branch in all three
            ' chains. sSPCode is set only in the FNO, currency and MCX-currency branches and stays
            ' empty in the others; it is passed on to the margin calculators.
            If bFNO And Not bMCX Then
                oData.BuildNewSQLCommand("Proc_DataForSpanExp1")
                sSPCode = "F"
            ElseIf Not bFNO And Not bMCX And Not bNseComm And Not bBseComm Then
                oData.BuildNewSQLCommand("Proc_DataForSpanExpCurr")
                sSPCode = "C"
            ElseIf Not bFNO And bMCX Then
                If bGiveUpTrades Then
                    oData.BuildNewSQLCommand("Proc_DataForSpanExpMCXGU")
                ElseIf bTMTrades Then
                    oData.BuildNewSQLCommand("Proc_DataForSPANExpMCXTM1")
                Else
                    oData.BuildNewSQLCommand("Proc_DataForSpanExpMCX1")
                End If
                ' Records, with a timestamp, the filter list sent for MCX reads.
                m_ReadMCXLog.Add(sCond.Trim & ",Date: " & System.DateTime.Now.ToString("dd-MM-yyyy hh:mm:ss tt"))
            ElseIf bFNO And bMCX Then
                oData.BuildNewSQLCommand("Proc_DataForSpanExpMCXCurr1")
                sSPCode = "X"
            ElseIf bNseComm OrElse bBseComm Then

                oData.BuildNewSQLCommand("Proc_DataForSpanExpNEW")
                ' Only this branch passes @SEG, so one procedure serves both NSE and BSE commodity
                ' and is told which segment to read.
                oData.AddParameterToSQLCommand(SqlDbType.Int, "@SEG", SEG, ParameterDirection.Input)

            End If

            sStep &= ",Step4"
            oData.AddParameterToSQLCommand(SqlDbType.VarChar, "@WhrCond", sCond.Trim, ParameterDirection.Input)
            ' The loop below groups rows by comparing each one with the previous row, so rows of
            ' one client and underlying must arrive next to each other. A pair whose rows are
            ' split apart produces more than one output row.
            dtFNO = oData.GetDataTableFromSP(g_sSpanConnStr)

            'get a datatable with column and table definition from SpanExposureMgn table
            Dim dtExp As New DataTable
            ' NSE and BSE commodity (read through Proc_DataForSpanExpNEW above) are margined like MCX.
            Dim bComm As Boolean = Not bFNO And Not bMCX And (bNseComm OrElse bBseComm)
            If bFNO And Not bMCX Then
                ' WHERE 1=0 returns no rows, only the target table's columns, so dtExp starts
                ' empty with the shape the save procedure expects. TendMgn, AddMgn, SpecialMgn,
                ' ElmMgn and DeliveryMgn exist only in the MCX and commodity tables, which are
                ' also the only cases where the loop writes them.
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, AddExpMgn  FROM spanexposuremgn WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Not bFNO And Not bMCX And Not bNseComm And Not bBseComm Then
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnRest WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Not bFNO And bMCX Then
                If bGiveUpTrades Then
                    dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ElmMgn, DeliveryMgn FROM spanexposuremgnMCXGU WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
                ElseIf bTMTrades Then
                    dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ElmMgn, DeliveryMgn FROM spanexposuremgnMCXTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
                Else
                    dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ElmMgn, DeliveryMgn FROM spanexposuremgnMCX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
                End If
            ElseIf bFNO And bMCX Then
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnMCXCurr WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf bNseComm Then

                ' If both commodity flags are set, the NSE table is chosen because bNseComm is
                ' tested first.
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ElmMgn, DeliveryMgn FROM spanexposuremgnNSECOM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf bBseComm Then

                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ElmMgn, DeliveryMgn FROM spanexposuremgnBSECOM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            End If
            'changing table name so that
            'the procedure Proc_UpdateSPANExpMgnXML gets the correct table type param
            dtExp.TableName = "SPANExpMgn"

            sStep &= ",Step5"
            'loop through currdeals datatable and create a datatable for each client+scrip combination
            Dim dtScrips As DataTable = CreateDT()
            Dim sClientCode As String = ""
            Dim sScripName As String = ""
            ' Both CSV builders are replaced and given a fresh header on every call, so each
            ' call's log holds only that call's output.
            m_sbCurrLog = New StringBuilder
            m_sbCurrLog.Append("ClientCode,Underlying,Contract,Qty,Rate, SPAN, Exp, ExpMgn%,Time" & vbCrLf)

            m_sbCurrSpanLog = New StringBuilder
            m_sbCurrSpanLog.Append("ClientCode,Underlying,Contract,Qty,Rate, SPAN, Exp, ExpMgn%,Time" & vbCrLf)

            For iDealCntr As Integer = 0 To dtFNO.Rows.Count - 1

                Dim drFNO As DataRow = dtFNO.Rows(iDealCntr)

                Dim sUnderLying As String = ""
                ' The grouping key comes from the Underlying column if present, otherwise from the
                ' contract column. With neither column, the key stays empty and groups split on
                ' client code alone.
                If dtFNO.Columns.IndexOf("Underlying") <> -1 Then
                    sUnderLying = drFNO.Item("Underlying").ToString
                ElseIf dtFNO.Columns.IndexOf("contract") <> -1 Then
                    sUnderLying = drFNO.Item("contract").ToString
                End If

                ' MINIFTY rows are grouped under NIFTY, so a client's adjacent MINIFTY and NIFTY
                ' rows are margined together as one group.
                If sUnderLying = "MINIFTY" Then
                    sUnderLying = "NIFTY"
                End If

                ' Example: rows (C1,NIFTY), (C1,MINIFTY), (C1,BANKNIFTY), (C2,NIFTY) form three
                ' groups: C1/NIFTY with two rows, then C1/BANKNIFTY and C2/NIFTY with one row
                ' each. The key starts empty, so the first row takes the Else branch unless its
                ' client code and underlying are both empty.
                If sClientCode = drFNO.Item("ClientCode").ToString AndAlso sScripName = sUnderLying Then 'same clientcode and scripname/symbol, add a new row
                    Dim drExp As DataRow = dtScrips.Rows.Add()
                    ' Each additional row in a group adds only a line break to the two CSV
                    ' builders in this function.
                    m_sbCurrLog.Append(vbCrLf)
                    m_sbCurrSpanLog.Append(vbCrLf)
                    PopulateDR(drExp, drFNO)
                Else
                    ' On the first pass dtScrips is empty, so nothing is emitted. After that, this
                    ' block turns the previous group into an output row before the new row
                    ' replaces it.
                    If dtScrips.Rows.Count > 0 Then
                        'save the DT in DB and then clear it
                        Dim drExp As DataRow = dtExp.Rows.Add()
                        drExp.Item("ClientCode") = sClientCode
                        drExp.Item("ScripName") = sScripName
                        If (bCalcSPAN) Then
                            ' MCX-style margining fills six margin columns from one FNOMargin
                            ' result, while every other segment gets only SpanMgn from CalcSPAN.
                            If (Not bFNO And bMCX) OrElse bComm Then
                                Dim MCXMargin As New FNOMargin

                                MCXMargin = CalcMCXSPANNew(dtScrips, sSPCode)

                                drExp.Item("SpanMgn") = MCXMargin.SPANMgn
                                drExp.Item("TendMgn") = MCXMargin.TenderMgn
                                drExp.Item("AddMgn") = MCXMargin.AddMgn
                                drExp.Item("SpecialMgn") = MCXMargin.SpecialMgn
                                drExp.Item("ELMMgn") = MCXMargin.ELMMgn
                                drExp.Item("DeliveryMgn") = MCXMargin.DeliveryMgn
                            Else
                                drExp.Item("SpanMgn") = CalcSPAN(dtScrips, sSPCode, False)
                            End If
                        Else
                            ' With bCalcSPAN off, SpanMgn is written as -1 instead of being
                            ' computed, and the exposure branch below still runs.
                            drExp.Item("SpanMgn") = -1
                        End If
                        ' Currency and MCX currency take exposure from CalcExpCurr with the
                        ' segment code, while MCX and commodity exposure is set to zero here.
                        If Not bFNO And Not bMCX And Not bComm Then
                            drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                        ElseIf bFNO And bMCX Then
                            drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                        ElseIf (Not bFNO And bMCX) OrElse bComm Then
                            drExp.Item("ExposureMgn") = 0
                        Else
                            ' This branch covers FNO without MCX. It is the only one that fills
                            ' AddExpMgn.
                            drExp.Item("ExposureMgn") = CalcExp(dtScrips, bLastRate4Exp)
                            drExp.Item("AddExpMgn") = CalcAddExpMgn(dtScrips, bLastRate4Exp)
                        End If

                    End If
                    ' The key is taken from the current row only after the flush above, so the
                    ' flushed output row carries the previous pair's values.
                    sClientCode = drFNO.Item("ClientCode").ToString
                    sScripName = sUnderLying

                    ' Clearing must come after the flush, because the margin calculators above
                    ' read dtScrips. Clearing first would produce empty groups.
                    dtScrips.Clear()
                    'add a new clientcode and scripname, and begin the next table
                    Dim dr As DataRow = dtScrips.Rows.Add()
                    PopulateDR(dr, drFNO)
                End If
            Next

            'add the last row
            sStep &= ",Step6"
            ' The loop flushes only when a new pair arrives, so the last group is still in
            ' dtScrips and is handled here by the same rules. Any change to the flush logic must
            ' be made in both places.
            If dtScrips.Rows.Count > 0 Then
                'save the DT in DB and then clear it
                Dim drExp As DataRow = dtExp.Rows.Add()
                drExp.Item("ClientCode") = sClientCode
                drExp.Item("ScripName") = sScripName
                If bCalcSPAN Then
                    If (Not bFNO And bMCX) OrElse bComm Then
                        Dim MCXMargin As New FNOMargin

                        MCXMargin = CalcMCXSPANNew(dtScrips, sSPCode)

                        drExp.Item("SpanMgn") = MCXMargin.SPANMgn
                        drExp.Item("TendMgn") = MCXMargin.TenderMgn
                        drExp.Item("AddMgn") = MCXMargin.AddMgn
                        drExp.Item("SpecialMgn") = MCXMargin.SpecialMgn
                        drExp.Item("ELMMgn") = MCXMargin.ELMMgn
                        drExp.Item("DeliveryMgn") = MCXMargin.DeliveryMgn
                    Else
                        drExp.Item("SpanMgn") = CalcSPAN(dtScrips, sSPCode, False)
                    End If
                Else
                    drExp.Item("SpanMgn") = -1
                End If
                If Not bFNO And Not bMCX And Not bComm Then
                    drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                ElseIf bFNO And bMCX Then
                    drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                ElseIf (Not bFNO And bMCX) OrElse bComm Then
                    drExp.Item("ExposureMgn") = 0
                Else
                    drExp.Item("ExposureMgn") = CalcExp(dtScrips, bLastRate4Exp)
                    drExp.Item("AddExpMgn") = CalcAddExpMgn(dtScrips, bLastRate4Exp)
                End If

                ' AcceptChanges marks every row of dtExp, including those added inside the loop,
                ' as Unchanged before the table goes to SaveThruXML.
                dtExp.AcceptChanges()
            End If

            sStep &= ",Step7"
            'call the update proc
            'dtExp after this will contain all rows inserted by the Proc, and the record IDs of the rows inserted/updated
            'save the expmgn table & its field values in DB table SPANExpMgn
            If bFNO And Not bMCX Then
                ' The save procedure is chosen by the same flag tests as the fetch, and each one
                ' receives the table through the @SPANExpMgn parameter.
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnXML", "@SPANExpMgn")
            ElseIf Not bFNO And Not bMCX And Not bNseComm And Not bBseComm Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnRestXML", "@SPANExpMgn")
            ElseIf Not bFNO And bMCX Then
                If bGiveUpTrades Then
                    SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXguXML", "@SPANExpMgn")
                Else
                    SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXXML", "@SPANExpMgn")
                End If
            ElseIf bFNO And bMCX Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXCurrXML", "@SPANExpMgn")
            ElseIf bNseComm Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnNSECOMMXML", "@SPANExpMgn")
            ElseIf bBseComm Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnBSECOMMXML", "@SPANExpMgn")
            End If
            sStep &= ",Step8"

            ' The CSV text reaches the writers only after the save has completed, so an exception
            ' anywhere earlier skips both logs.
            m_CurrLog.Add(m_sbCurrLog.ToString)
            m_CurrSpanLog.Add(m_sbCurrSpanLog.ToString)

            Return dtExp
        Catch ex As Exception
            ' On failure the exception and the step trail are logged and Nothing is returned, so
            ' callers must test the result before using it.
            ErrorLog(ex)
            ErrorLog(vbCrLf & "---------" & vbCrLf & sStep & "----------------" & vbCrLf)
            Return Nothing
        End Try
    End Function

    '*****************************************************************************
    'Function Name : CalcSpanExpBSE
    'Created On    : 18-Feb-10
    '*****************************************************************************
    Public Function CalcSpanExpBSE(ByVal dt As DataTable, ByVal sScripCol As String, ByVal sClCdColB As String, ByVal sClCdColS As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False, Optional ByVal bFNO As Boolean = True, Optional ByVal bBSE As Boolean = False) As DataTable
        ' Same stage trail as in CalcSpanExp, written to the error log on failure.
        Dim sStep As String = "Step1"
        Try
            Dim sSPCode As String = ""
            Dim sb As New StringBuilder
            Dim sbS As New StringBuilder
            Dim sbB As New StringBuilder
            Dim alFNOScrips As New ArrayList
            Dim dtFNO As DataTable
            Dim StartTime As Date = Now
            Dim sClCd As String = ""

            'populating arraylist with distinct scrips from current day deals
            For Each dr As DataRow In dt.Rows
                'if clcode is blank, fetch from the s column
                If dr.Item(sClCdColB).ToString = "" Then
                    sClCd = dr.Item(sClCdColS).ToString
                Else
                    sClCd = dr.Item(sClCdColB).ToString
                End If
                Dim sT As String = "'" & dr.Item(sScripCol).ToString & "|" & sClCd & "'"
                If Not alFNOScrips.Contains(sT) Then
                    alFNOScrips.Add(sT)
                End If
            Next

            sStep &= ",Step2"
            Dim iLast As Int32 = alFNOScrips.Count - 1
            Dim aF(iLast) As String
            alFNOScrips.CopyTo(aF)
            Dim sCond As String = String.Join(",", aF)
            Dim sCond2 As New String("")

            ' Unlike CalcSpanExp, aliasing runs on every call here, so the filter is upper-cased
            ' whenever g_htScripMaster has entries.
            sStep &= ",Step2 New"
            sCond2 = sCond
            '''''''''''''''''''''''''''''''''''''''''''
            '' replace clcode for new symbols aliased in NSECM and MCXCM 
            For i As Integer = 0 To iLast
                If g_htScripMaster.Count > 0 Then aF(i) = aF(i).ToUpper
                For Each item As DictionaryEntry In g_htScripMaster
                    ' The first matching key wins and later keys are not tried for that entry.
                    If aF(i).StartsWith("'" & item.Key.ToString.Trim & "|", StringComparison.Ordinal) Then
                        aF(i) = "'" & item.Value.ToString.Trim & aF(i).Substring(item.Key.ToString.Trim.Length + 1)
                        Exit For
                    End If
                Next
            Next
            sCond2 = String.Join(",", aF)
            sCond = sCond2.Trim
            '''''''''''''''''''''''''''''''''''''''''''
            sStep &= ",Step3"
            'preparing SQL statement
            sb.Append("''")
            'get FNO exposure from the NSECM
            Dim oData As New clsADO

            ' bBSE chooses between the two data procedures and sets the segment code passed on to
            ' CalcSPAN and CalcExpCurr.
            If bFNO And bBSE Then
                oData.BuildNewSQLCommand("Proc_DataForSpanExpBSE1")
                sSPCode = "BF"
            ElseIf bFNO And Not bBSE Then
                oData.BuildNewSQLCommand("Proc_DataForSpanExpBSECurr1")
                sSPCode = "BU"
            End If

            sStep &= ",Step4"
            oData.AddParameterToSQLCommand(SqlDbType.VarChar, "@WhrCond", sCond.Trim, ParameterDirection.Input)
            ' The same precondition applies: rows of one client and underlying must arrive next to
            ' each other to form a single group.
            dtFNO = oData.GetDataTableFromSP(g_sSpanConnStr)


            'get a datatable with column and table definition from SpanExposureMgn table
            Dim dtExp As New DataTable
            ' Both BSE output tables carry only SpanMgn and ExposureMgn as margin columns.
            If bFNO And bBSE Then
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnBSE WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf bFNO And Not bBSE Then
                dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnBSECurr WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            End If


            'changing table name so that
            'the procedure Proc_UpdateSPANExpMgnXML gets the correct table type param
            dtExp.TableName = "SPANExpMgn"

            sStep &= ",Step5"
            'loop through currdeals datatable and create a datatable for each client+scrip combination
            Dim dtScrips As DataTable = CreateDT()
            Dim sClientCode As String = ""
            Dim sScripName As String = ""
            For iDealCntr As Integer = 0 To dtFNO.Rows.Count - 1


                Dim drFNO As DataRow = dtFNO.Rows(iDealCntr)

                Dim sUnderLying As String = ""
                ' There is no MINIFTY mapping in this function, so underlyings are grouped exactly
                ' as returned.
                If dtFNO.Columns.IndexOf("Underlying") <> -1 Then
                    sUnderLying = drFNO.Item("Underlying").ToString
                ElseIf dtFNO.Columns.IndexOf("contract") <> -1 Then
                    sUnderLying = drFNO.Item("contract").ToString
                End If


                If sClientCode = drFNO.Item("ClientCode").ToString AndAlso sScripName = sUnderLying Then 'same clientcode and scripname, add a new row
                    Dim drExp As DataRow = dtScrips.Rows.Add()
                    PopulateDR(drExp, drFNO)
                Else
                    If dtScrips.Rows.Count > 0 Then
                        'save the DT in DB and then clear it
                        Dim drExp As DataRow = dtExp.Rows.Add()
                        drExp.Item("ClientCode") = sClientCode
                        drExp.Item("ScripName") = sScripName
                        If (bCalcSPAN) Then
                            drExp.Item("SpanMgn") = CalcSPAN(dtScrips, sSPCode, False)
                        Else
                            drExp.Item("SpanMgn") = -1
                        End If
                        ' With bBSE, exposure comes from CalcExp with no segment code; otherwise
                        ' it comes from CalcExpCurr with the BU code.
                        If bFNO And Not bBSE Then
                            drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                        ElseIf bFNO And bBSE Then
                            drExp.Item("ExposureMgn") = CalcExp(dtScrips, bLastRate4Exp)
                        End If

                    End If
                    sClientCode = drFNO.Item("ClientCode").ToString
                    sScripName = sUnderLying

                    dtScrips.Clear()
                    'add a new clientcode and scripname, and begin the next table
                    Dim dr As DataRow = dtScrips.Rows.Add()
                    PopulateDR(dr, drFNO)
                End If
            Next

            'add the last row
            sStep &= ",Step6"
            ' The last group is still pending after the loop and is flushed here by the same rules
            ' as inside it.
            If dtScrips.Rows.Count > 0 Then
                'save the DT in DB and then clear it
                Dim drExp As DataRow = dtExp.Rows.Add()
                drExp.Item("ClientCode") = sClientCode
                drExp.Item("ScripName") = sScripName
                If bCalcSPAN Then
                    drExp.Item("SpanMgn") = CalcSPAN(dtScrips, sSPCode, False)
                Else
                    drExp.Item("SpanMgn") = -1
                End If
                If bFNO And Not bBSE Then
                    drExp.Item("ExposureMgn") = CalcExpCurr(dtScrips, bLastRate4Exp, sSPCode)
                ElseIf bFNO And bBSE Then
                    drExp.Item("ExposureMgn") = CalcExp(dtScrips, bLastRate4Exp)
                End If

                dtExp.AcceptChanges()
            End If

            sStep &= ",Step7"
            'call the update proc
            'dtExp after this will contain all rows inserted by the Proc, and the record IDs of the rows inserted/updated
            If bFNO And bBSE Then
                ' As in CalcSpanExp, the save procedure follows the same bBSE test as the fetch
                ' and the output table.
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnBSEXML", "@SPANExpMgn")
            ElseIf bFNO And Not bBSE Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnBSECurrXML", "@SPANExpMgn")
            End If
            'save the expmgn table & its field values in DB table SPANExpMgn
            sStep &= ",Step8"

            ' The table is returned after the save. The Catch path returns Nothing instead.
            Return dtExp

        Catch ex As Exception
            ErrorLog(ex)
            ErrorLog(vbCrLf & "---------" & vbCrLf & sStep & "----------------" & vbCrLf)
            Return Nothing
        End Try
    End Function

    '*****************************************************************************
    'Function Name : CalcSpanNCDEX
    'Created On    : 18-Feb-10
    '*****************************************************************************
    Public Function CalcSpanNCDEX(ByVal dt As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try
            Dim sSPCode As String = ""
            Dim sb As New StringBuilder
            Dim sbS As New StringBuilder
            Dim sbB As New StringBuilder
            Dim alFNOScrips As New ArrayList
            Dim dtFNO As DataTable
            Dim StartTime As Date = Now

            'populating arraylist with distinct scrips from current day deals
            Dim lCnt As Long = 0
            For Each dr As DataRow In dt.Rows
                Dim sT As String = ""
                ' Duplicates are detected by searching the text built so far for the quoted pair.
                ' The quotes on both sides keep 'AB|C1' from matching inside 'XAB|C1'.
                If Not sb.ToString.Contains("'" & dr.Item(sScripCol).ToString & "|" & dr.Item(sClCdCol).ToString & "'") Then
                    sb.Append("'" & dr.Item(sScripCol).ToString & "|" & dr.Item(sClCdCol).ToString & "',")
                    lCnt += 1
                End If
            Next

            'preparing SQL statement
            sb.Append("''")
            'get FNO exposure from the NSECM
            Dim oData As New clsADO
            oData.BuildNewSQLCommand("Proc_DataForSPANNCDEX")

            ' The filter sent is, for example, 'ABC|C1','XYZ|C2','', where the closing '' absorbs
            ' the trailing comma each append leaves. No alias mapping or upper-casing is applied
            ' in this function.
            oData.AddParameterToSQLCommand(SqlDbType.VarChar, "@WhrCond", sb.ToString, ParameterDirection.Input)
            dtFNO = oData.GetDataTableFromSP(g_sSpanConnStr)

            'get a datatable with column and table definition from SpanExposureMgn table
            Dim dtExp As New DataTable
            ' The NCDEX table holds tender, additional and special margins next to exposure, and
            ' all four come from CalcExpComm below.
            dtExp = oData.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn FROM spanexposuremgnNCDEX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            'changing table name so that
            'the procedure Proc_UpdateSPANExpMgnXML gets the correct table type param
            dtExp.TableName = "SPANExpMgn"

            'loop through currdeals datatable and create a datatable for each client+scrip combination
            Dim dtScrips As DataTable = CreateDT()
            Dim sClientCode As String = ""
            Dim sScripName As String = ""
            For iDealCntr As Integer = 0 To dtFNO.Rows.Count - 1

                Dim drFNO As DataRow = dtFNO.Rows(iDealCntr)

                ' Grouping here uses only the contract column, with the same MINIFTY to NIFTY
                ' mapping as CalcSpanExp.
                Dim sUnderLying As String = drFNO.Item("contract").ToString
                If sUnderLying = "MINIFTY" Then
                    sUnderLying = "NIFTY"
                End If

                If sClientCode = drFNO.Item("ClientCode").ToString AndAlso sScripName = sUnderLying Then 'same clientcode and scripname, add a new row
                    Dim drExp As DataRow = dtScrips.Rows.Add()
                    PopulateDR(drExp, drFNO)
                Else
                    If dtScrips.Rows.Count > 0 Then
                        'save the DT in DB and then clear it
                        Dim drExp As DataRow = dtExp.Rows.Add()
                        drExp.Item("ClientCode") = sClientCode
                        drExp.Item("ScripName") = sScripName
                        If bCalcSPAN Then
                            ' CalcSPAN receives an empty segment code for NCDEX.
                            drExp.Item("SpanMgn") = CalcSPAN(dtScrips, "", False)
                        Else
                            drExp.Item("SpanMgn") = -1
                        End If

                        Dim NCDEXMargin As New FNOMargin

                        ' A single CalcExpComm call with the NX code fills four columns, and it
                        ' runs whether or not bCalcSPAN is set.
                        NCDEXMargin = CalcExpComm(dtScrips, "NX", bLastRate4Exp)

                        drExp.Item("ExposureMgn") = NCDEXMargin.ExpMgn
                        drExp.Item("TendMgn") = NCDEXMargin.TenderMgn
                        drExp.Item("AddMgn") = NCDEXMargin.AddMgn
                        drExp.Item("SpecialMgn") = NCDEXMargin.SpecialMgn
                    End If
                    sClientCode = drFNO.Item("ClientCode").ToString
                    sScripName = sUnderLying

                    dtScrips.Clear()
                    'add a new clientcode and scripname, and begin the next table
                    Dim dr As DataRow = dtScrips.Rows.Add()
                    PopulateDR(dr, drFNO)
                End If
            Next

            'add the last row

            If dtScrips.Rows.Count > 0 Then
                'save the DT in DB and then clear it
                Dim drExp As DataRow = dtExp.Rows.Add()
                ' The final pending group is written here by the same rules as inside the loop.
                drExp.Item("ClientCode") = sClientCode
                drExp.Item("ScripName") = sScripName
                If bCalcSPAN Then
                    drExp.Item("SpanMgn") = CalcSPAN(dtScrips, "", False)
                Else
                    drExp.Item("SpanMgn") = -1
                End If

                Dim NCDEXMargin As New FNOMargin

                NCDEXMargin = CalcExpComm(dtScrips, "NX", bLastRate4Exp)

                drExp.Item("ExposureMgn") = NCDEXMargin.ExpMgn
                drExp.Item("TendMgn") = NCDEXMargin.TenderMgn
                drExp.Item("AddMgn") = NCDEXMargin.AddMgn
                drExp.Item("SpecialMgn") = NCDEXMargin.SpecialMgn

                dtExp.AcceptChanges()
            End If

            'save the expmgn table & its field values in DB table SPANExpMgn

            SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnNCDEXXML", "@SPANExpMgn")
            ' This function keeps no step trail, so a failure logs only the exception and returns
            ' Nothing.
            Return dtExp
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

End Module
