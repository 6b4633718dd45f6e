' Computes SPAN and exposure margins for each client and underlying in one exchange segment,
' chosen by a short type code, and stores the results. The type code selects a stored procedure
' that fetches position rows, and a segment used for logging. It also selects an empty,
' schema-only copy of the destination table, so each family of types gets its own result columns.
' Rows are grouped by consecutive ClientCode and underlying in a scratch table, and each finished
' group is priced into one result row. The result table is then saved through SaveThruXML and
' returned, while the module-level logs m_sbLog, m_sbCurrLog and m_sbCurrSpanLog collect per-row
' text that is appended to m_CurrLog and m_CurrSpanLog at the end.
Option Strict Off
Option Explicit On

Imports ClassLibrary
Imports System
Imports System.Text
Imports System.Math
Imports System.Runtime.InteropServices
Imports xHawkEyeStructures.Custom

Partial Public Module mdlSPAN

#Region "SPAN & Exposure Margin Main Functions"
    ''' <summary>
    ''' Type is one of the codes tested below; any other value builds no command and matches no
    ''' branch. When bCalcSPAN is False, SpanMgn is written as 0 for every group and only the
    ''' exposure-side values are calculated. bLastRate4Exp is passed unchanged to CalcExp,
    ''' CalcExpComm, CalcExpCurr and CalcAddExpMgn. Returns the filled result table, or Nothing
    ''' after an exception has been logged.
    ''' </summary>
    Public Function CalcSpanExp(ByVal Type As String, Optional bCalcSPAN As Boolean = True, Optional bLastRate4Exp As Boolean = False) As DataTable
        ' The TM and DW flags decide the result table name and which Create function builds the
        ' scratch table, so they must be set in the dispatch below for every TM or DW code.
        Dim bIsTypeTM As Boolean
        Dim bIsTypeDW As Boolean
        ' NCDEX_FO is the default, so the start, end and error log entries still carry a segment
        ' when Type matches none of the codes.
        Dim eSegment As ExchSegment = ExchSegment.NCDEX_FO
        Try

            Dim bIsTypeGU As Boolean

            Dim objADO As ClassLibrary.clsADO = New ClassLibrary.clsADO
            ' Codes ending in TM set bIsTypeTM and codes ending in DW set bIsTypeDW. The remaining
            ' codes leave both flags False and fall into the plain SPANExpMgn layout. Each branch
            ' pairs a fetch procedure with the segment reported by AddLog.
            If Type = "FTM" Then
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpTM")
                eSegment = ExchSegment.NCDEX_FO
            ElseIf Type = "CTM" Then
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpRestTM")
                eSegment = ExchSegment.MCX_FO
            ElseIf Type = "MTM" Then
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXTM")
                eSegment = ExchSegment.MCX_COMM
            ElseIf Type = "NTM" Then
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpNCDEXTM")
                eSegment = ExchSegment.NCDEX_COMM
            ElseIf Type = "XTM" Then
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXCurrTM")
                eSegment = ExchSegment.MCX_COMMOPT
            ElseIf Type = "TBU" Then
                ' TBU counts as a TM type for the table name and scratch layout. However, its
                ' destination select below has no TMCode column, so no TMCode is ever written for
                ' it.
                bIsTypeTM = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpBSECurrTM")
                eSegment = ExchSegment.BSECurrFO
            ElseIf Type = "F" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExp")
                eSegment = ExchSegment.NCDEX_FO
            ElseIf Type = "C" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpRest")
                eSegment = ExchSegment.MCX_FO
            ElseIf Type = "M" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCX")
                eSegment = ExchSegment.MCX_COMM
            ElseIf Type = "X" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXCurr")
                eSegment = ExchSegment.MCX_COMMOPT
            ElseIf Type = "E" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpNCDEX")
                eSegment = ExchSegment.NCDEX_COMM
            ElseIf Type = "B" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpBSE")
                eSegment = ExchSegment.BSE_FO
            ElseIf Type = "BU" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpBSECurr")
                eSegment = ExchSegment.BSECurrFO
            ElseIf Type = "DG" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpDGCX")
                eSegment = ExchSegment.NCDEX_Commodity
            ElseIf Type = "FDW" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpDW")
                bIsTypeDW = True
                eSegment = ExchSegment.NCDEX_FO
            ElseIf Type = "CDW" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpRestDW")
                bIsTypeDW = True
                eSegment = ExchSegment.MCX_FO
            ElseIf Type = "MDW" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXDW")
                bIsTypeDW = True
                eSegment = ExchSegment.MCX_COMM
            ElseIf Type = "NDW" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpNCDEXDW")
                bIsTypeDW = True
                eSegment = ExchSegment.NCDEX_COMM
            ElseIf Type = "XDW" Then
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXCurrDW")
                bIsTypeDW = True
                eSegment = ExchSegment.MCX_COMMOPT
            ElseIf Type = "MGU" Then
                bIsTypeGU = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXGU")
                eSegment = ExchSegment.MCX_COMM


            ElseIf Type = "MECO" Then
                bIsTypeGU = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpMCXECO")
                eSegment = ExchSegment.MCX_COMM


            ElseIf Type = "NG" Then
                ' NG and BM call the same fetch procedure and differ only in the @Seg integer
                ' parameter. That parameter is taken from the ExchSegment value, so the procedure
                ' receives that enum value for its segment.
                bIsTypeGU = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpNew")
                objADO.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", ExchSegment.NSECOMM, ParameterDirection.Input)
                eSegment = ExchSegment.NSECOMM

            ElseIf Type = "BM" Then
                bIsTypeGU = True
                objADO.BuildNewSQLCommand("Proc_DataForSPANExpNew")
                objADO.AddParameterToSQLCommand(SqlDbType.Int, "@Seg", ExchSegment.BSECOMM, ParameterDirection.Input)
                eSegment = ExchSegment.BSECOMM

            End If

            Dim dt As DataTable
            ' Every position row for the segment comes back in one table. The grouping loop
            ' depends on rows for the same client and underlying arriving next to each other.
            dt = objADO.GetDataTableFromSP(g_sSpanConnStr)

            Dim dtSPANExpMgn As DataTable
            dtSPANExpMgn = New DataTable()
            ' Each WHERE 1=0 query returns no rows but carries the destination table's column
            ' schema. This gives the result table exactly the columns its save procedure expects.
            ' Later code probes these columns with IndexOf instead of assuming them, so adding a
            ' column here is enough to switch on an optional value below.
            If (Type = "F") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, AddExpMgn  FROM spanexposuremgn WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "C") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnRest WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "M") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, ELMMgn, DeliveryMgn FROM spanexposuremgnMCX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "X") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnMCXCurr WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "E") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn FROM spanexposuremgnNCDEX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "B") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnBSE WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "BU") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM spanexposuremgnBSECurr WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "DG") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn FROM spanexposuremgnDGCX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "NTM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn, TMCode FROM spanexposuremgnNCDEXTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "XTM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TMCode FROM spanexposuremgnMCXCURRTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "FTM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TMCode FROM spanexposuremgnTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "CTM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TMCode FROM spanexposuremgnRestTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "MTM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, TMCode, ELMMgn, DeliveryMgn FROM spanexposuremgnMCXTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "TBU") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn FROM SPANExposureMgnBSECurrTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "FDW") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode, AddExpMgn FROM spanexposuremgnDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "CDW") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnRestDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "MDW") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, DealerCode FROM spanexposuremgnMCXDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "NDW") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnNCDEXDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "XDW") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnMCXCURRDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "MGU") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn,  ELMMgn, DeliveryMgn FROM spanexposuremgnMCXGU WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "MECO") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn,  ELMMgn, DeliveryMgn FROM spanexposuremgnMCXECO WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "NG") Then
                ' NG and BM read the same destination schema; they are told apart only by their
                ' fetch parameter and their save procedure.
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn,  ELMMgn, DeliveryMgn FROM spanexposuremgNnEW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf (Type = "BM") Then
                dtSPANExpMgn = objADO.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn,  ELMMgn, DeliveryMgn FROM spanexposuremgNnEW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)

            End If
            ' The table name depends only on the family (TM, DW or plain), not on the segment, so
            ' for example FTM and MTM results both carry SPANExpMgnTM.
            If (bIsTypeTM = True) Then
                dtSPANExpMgn.TableName = "SPANExpMgnTM"
            ElseIf (bIsTypeDW = True) Then
                dtSPANExpMgn.TableName = "SPANExpMgnDW"
            Else
                dtSPANExpMgn.TableName = "SPANExpMgn"
            End If

            Dim dtTmp As DataTable
            ' The scratch table holds the source rows of the group being built. PopulateDR copies
            ' each source row into it, in the layout matching the TM, DW or plain family.
            If (bIsTypeTM = True) Then
                dtTmp = CreateDTTM()
            ElseIf (bIsTypeDW = True) Then
                dtTmp = CreateDTDW()
            Else
                dtTmp = CreateDT()
            End If

            ' These hold the key of the group now in dtTmp. Because they start empty, the first
            ' source row with a non-empty ClientCode always opens a new group, and nothing is
            ' flushed then because dtTmp is still empty.
            Dim sClientCode As String = ""
            Dim sUnderlying As String = ""
            Dim sTmCode As String = ""
            Dim sDealerCode As String = ""
            ' Both CSV logs are rebuilt on every call with the same header, so each call
            ' contributes exactly one entry to m_CurrLog and one to m_CurrSpanLog at the end.
            m_sbCurrLog = New StringBuilder
            m_sbCurrLog.Append("ClientCode,Underlying,Contract,Qty,Rate, SPAN, Exp, ExpMgn%,Time" & vbCrLf)
            m_sbCurrSpanLog = New StringBuilder
            m_sbCurrSpanLog.Append("ClientCode,Underlying,Contract,Qty,Rate, SPAN, Exp, ExpMgn%,Time" & vbCrLf)
            AddLog(eSegment, Type, "", True, False, "CalSPanExp", False)
            For iCtr As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(iCtr)
                ' The underlying comes from the Underlying column if the fetch returned one,
                ' otherwise from contract, otherwise it stays empty. In that last case rows group
                ' by client alone.
                Dim Underlyings As String = ""
                If Not (dt.Columns.IndexOf("Underlying") = -1) Then
                    Underlyings = dr("Underlying").ToString
                ElseIf Not (dt.Columns.IndexOf("contract") = -1) Then
                    Underlyings = dr("contract").ToString
                End If
                ' MINIFTY is folded into NIFTY so both count as one underlying. For example,
                ' consecutive rows for one client on NIFTY and then MINIFTY go into the same group
                ' and produce a single result row with ScripName NIFTY.
                If (Underlyings = "MINIFTY") Then
                    Underlyings = "NIFTY"
                End If
                ' The row continues the current group: it is appended to dtTmp and a line break is
                ' added to the logs. m_sbCurrLog gets the break only for the four client codes
                ' listed.
                If (sClientCode = dr("ClientCode").ToString) AndAlso (sUnderlying = Underlyings) Then
                    Dim newdr As DataRow = dtTmp.Rows.Add()
                    m_sbLog.Append(vbCrLf)
                    If dr("ClientCode").ToString = "10000001" OrElse dr("ClientCode").ToString = "10000002" _
            OrElse dr("ClientCode").ToString = "10000003" OrElse dr("ClientCode").ToString = "10000004" Then
                        m_sbCurrLog.Append(vbCrLf)
                    End If
                    m_sbCurrSpanLog.Append(vbCrLf)
                    PopulateDR(newdr, dr)
                Else
                    ' A new key closes the previous group, which is priced into one result row
                    ' before the scratch table is reset. The guard skips this on the first row,
                    ' when no group exists yet.
                    If (dtTmp.Rows.Count > 0) Then
                        Dim drSPANExpMgn As DataRow = dtSPANExpMgn.Rows.Add()
                        drSPANExpMgn("ClientCode") = sClientCode
                        drSPANExpMgn("ScripName") = sUnderlying
                        ' TMCode and DealerCode are written only when the destination schema has
                        ' them. Among the shown selects these are the TM and DW tables, except
                        ' TBU.
                        If (Not dtSPANExpMgn.Columns.IndexOf("TMCode") = -1) Then
                            drSPANExpMgn("TMCode") = sTmCode
                        End If
                        If (Not dtSPANExpMgn.Columns.IndexOf("DealerCode") = -1) Then
                            drSPANExpMgn("DealerCode") = sDealerCode
                        End If
                        Dim drTmp As DataRow = dtTmp.Rows(0)
                        If bCalcSPAN Then
                            ' The MCX-style types (MTM, M, MDW, MECO, MGU, NG, BM) are priced by
                            ' CalcMCXSPANNew. It returns one FNOMargin carrying SPAN, tender,
                            ' additional, special and further components. TendMgn, AddMgn and
                            ' SpecialMgn are assigned without a column check because every select
                            ' for these types includes them.
                            If (Type = "MTM") OrElse (Type = "M") OrElse (Type = "MDW") OrElse (Type = "MECO") OrElse (Type = "MGU") OrElse (Type = "NG") OrElse (Type = "BM") Then
                                Dim mcxMgn As FNOMargin = New FNOMargin()
                                mcxMgn = CalcMCXSPANNew(dtTmp, Type)
                                drSPANExpMgn("SpanMgn") = mcxMgn.SPANMgn
                                drSPANExpMgn("TendMgn") = mcxMgn.TenderMgn
                                drSPANExpMgn("AddMgn") = mcxMgn.AddMgn
                                drSPANExpMgn("SpecialMgn") = mcxMgn.SpecialMgn
                                ' Optional components are copied only if the column exists. Of
                                ' these names, only ELMMgn and DeliveryMgn appear in the shown
                                ' selects, and only for M, MTM, MGU, MECO, NG and BM; MDW has
                                ' neither. The test is > 0, so a column at index 0 would not
                                ' count. That is not an issue here, since clientcode comes first
                                ' in every select.
                                If (drSPANExpMgn.Table.Columns.IndexOf("ELMMgn") > 0) Then
                                    drSPANExpMgn("ELMMgn") = mcxMgn.ELMMgn
                                End If
                                If (drSPANExpMgn.Table.Columns.IndexOf("Concentrationmgn") > 0) Then
                                    drSPANExpMgn("Concentrationmgn") = mcxMgn.Concentrationmgn
                                End If
                                If (drSPANExpMgn.Table.Columns.IndexOf("DeliveryMgn") > 0) Then
                                    drSPANExpMgn("DeliveryMgn") = mcxMgn.DeliveryMgn
                                End If
                                If (drSPANExpMgn.Table.Columns.IndexOf("Unidirectionalmgn") > 0) Then
                                    drSPANExpMgn("Unidirectionalmgn") = mcxMgn.Unidirectionalmgn
                                End If
                                If (drSPANExpMgn.Table.Columns.IndexOf("ForwardIncrementalmgn") > 0) Then
                                    drSPANExpMgn("ForwardIncrementalmgn") = mcxMgn.ForwardIncrementalmgn
                                End If
                                If (drSPANExpMgn.Table.Columns.IndexOf("ForwardInitialmgn") > 0) Then
                                    drSPANExpMgn("ForwardInitialmgn") = mcxMgn.ForwardInitialmgn
                                End If
                            Else
                                ' All other types get a single SPAN figure from CalcSPAN for the
                                ' whole group.
                                drSPANExpMgn("SpanMgn") = CalcSPAN(dtTmp, Type, False)
                            End If
                        Else
                            ' With SPAN turned off, the column is still filled with 0, so the
                            ' saved row never has a null SpanMgn.
                            drSPANExpMgn("SpanMgn") = 0
                        End If
                        ' NCDEX commodity types (NTM, E, NDW) take exposure, tender, additional
                        ' and special margins from one CalcExpComm call with the "NX" code, while
                        ' their SPAN came from CalcSPAN above. The TendMgn test guards all three
                        ' tender-side columns together. NTM and E have them, but NDW does not, so
                        ' for NDW only ExposureMgn is stored.
                        If (Type = "NTM") OrElse (Type = "E") OrElse (Type = "NDW") Then
                            Dim ncdexMgn As FNOMargin = New FNOMargin()
                            ncdexMgn = CalcExpComm(dtTmp, "NX", bLastRate4Exp)
                            drSPANExpMgn("ExposureMgn") = ncdexMgn.ExpMgn
                            If (drSPANExpMgn.Table.Columns.IndexOf("TendMgn") > 0) Then
                                drSPANExpMgn("TendMgn") = ncdexMgn.TenderMgn
                                drSPANExpMgn("AddMgn") = ncdexMgn.AddMgn
                                drSPANExpMgn("SpecialMgn") = ncdexMgn.SpecialMgn
                            End If
                            If (drSPANExpMgn.Table.Columns.IndexOf("Concentrationmgn") > 0) Then
                                drSPANExpMgn("Concentrationmgn") = ncdexMgn.Concentrationmgn
                            End If
                            If (drSPANExpMgn.Table.Columns.IndexOf("DeliveryMgn") > 0) Then
                                drSPANExpMgn("DeliveryMgn") = ncdexMgn.DeliveryMgn
                            End If
                            If (drSPANExpMgn.Table.Columns.IndexOf("Unidirectionalmgn") > 0) Then
                                drSPANExpMgn("Unidirectionalmgn") = ncdexMgn.Unidirectionalmgn
                            End If
                            If (drSPANExpMgn.Table.Columns.IndexOf("ForwardIncrementalmgn") > 0) Then
                                drSPANExpMgn("ForwardIncrementalmgn") = ncdexMgn.ForwardIncrementalmgn
                            End If
                            If (drSPANExpMgn.Table.Columns.IndexOf("ForwardInitialmgn") > 0) Then
                                drSPANExpMgn("ForwardInitialmgn") = ncdexMgn.ForwardInitialmgn
                            End If
                        ElseIf (Type = "CTM") OrElse (Type = "XTM") OrElse (Type = "C") OrElse (Type = "X") _
            OrElse (Type = "CDW") OrElse (Type = "XDW") OrElse (Type = "BU") Then
                            drSPANExpMgn("ExposureMgn") = CalcExpCurr(dtTmp, bLastRate4Exp, Type)
                        Else
                            ' For MCX-style types, exposure is fixed at 0 here and "0,0" is
                            ' logged, so any exposure-like amount must come through the
                            ' CalcMCXSPANNew components above.
                            If (Type = "MTM") OrElse (Type = "MDW") OrElse (Type = "M") OrElse (Type = "MECO") OrElse (Type = "MGU") OrElse (Type = "NG") OrElse (Type = "BM") Then
                                drSPANExpMgn("ExposureMgn") = 0
                                m_sbLog.Append("0,0" & vbCrLf)
                            Else
                                ' The remaining types (F, B, DG, FTM, TBU, FDW) use CalcExp.
                                ' AddExpMgn is filled only where the select includes it, which
                                ' among the shown selects is F and FDW.
                                drSPANExpMgn("ExposureMgn") = CalcExp(dtTmp, bLastRate4Exp)
                                If (drSPANExpMgn.Table.Columns.IndexOf("AddExpMgn") > 0) Then
                                    drSPANExpMgn("AddExpMgn") = CalcAddExpMgn(dtTmp, bLastRate4Exp)
                                End If
                            End If
                        End If
                    End If
                    ' The new group's key is taken from the current row. TMCode and DealerCode are
                    ' read from the source row only when the destination table has those columns,
                    ' so in that case the fetch procedure must return them or the lookup throws.
                    sClientCode = dr("ClientCode").ToString
                    If Not (dtSPANExpMgn.Columns.IndexOf("TMCode") = -1) Then
                        sTmCode = dr("TMCode").ToString
                    End If
                    If Not (dtSPANExpMgn.Columns.IndexOf("DealerCode") = -1) Then
                        sDealerCode = dr("DealerCode").ToString
                    End If
                    sUnderlying = Underlyings
                    ' The scratch table is emptied and then seeded with the current row, which
                    ' becomes the first member of the new group.
                    dtTmp.Clear()
                    Dim newdr As DataRow = dtTmp.Rows.Add()
                    PopulateDR(newdr, dr)
                End If
            Next

            ' After the loop the last group is still in dtTmp, so it is priced here with the same
            ' steps as the in-loop flush. A change to the pricing or column rules must be made in
            ' both places or the last group will differ from the others. If the fetch returned no
            ' rows, dtTmp is empty and the result table stays empty.
            If (dtTmp.Rows.Count > 0) Then
                Dim drSPANExpMgn As DataRow = dtSPANExpMgn.Rows.Add()
                drSPANExpMgn("ClientCode") = sClientCode
                drSPANExpMgn("ScripName") = sUnderlying
                If (Not dtSPANExpMgn.Columns.IndexOf("TMCode") = -1) Then
                    drSPANExpMgn("TMCode") = sTmCode
                End If
                If (Not dtSPANExpMgn.Columns.IndexOf("DealerCode") = -1) Then
                    drSPANExpMgn("DealerCode") = sDealerCode
                End If
                If bCalcSPAN Then
                    If (Type = "MTM") OrElse (Type = "M") OrElse (Type = "MDW") OrElse (Type = "MECO") OrElse (Type = "MGU") _
        OrElse (Type = "NG") OrElse (Type = "BM") Then
                        Dim mcxMgn As FNOMargin = New FNOMargin()
                        mcxMgn = CalcMCXSPANNew(dtTmp, Type)
                        drSPANExpMgn("SpanMgn") = mcxMgn.SPANMgn
                        drSPANExpMgn("TendMgn") = mcxMgn.TenderMgn
                        drSPANExpMgn("AddMgn") = mcxMgn.AddMgn
                        drSPANExpMgn("SpecialMgn") = mcxMgn.SpecialMgn
                        If (drSPANExpMgn.Table.Columns.IndexOf("ELMMgn") > 0) Then
                            drSPANExpMgn("ELMMgn") = mcxMgn.ELMMgn
                        End If
                        If (drSPANExpMgn.Table.Columns.IndexOf("Concentrationmgn") > 0) Then
                            drSPANExpMgn("Concentrationmgn") = mcxMgn.Concentrationmgn
                        End If
                        If (drSPANExpMgn.Table.Columns.IndexOf("DeliveryMgn") > 0) Then
                            drSPANExpMgn("DeliveryMgn") = mcxMgn.DeliveryMgn
                        End If
                        If (drSPANExpMgn.Table.Columns.IndexOf("Unidirectionalmgn") > 0) Then
                            drSPANExpMgn("Unidirectionalmgn") = mcxMgn.Unidirectionalmgn
                        End If
                        If (drSPANExpMgn.Table.Columns.IndexOf("ForwardIncrementalmgn") > 0) Then
                            drSPANExpMgn("ForwardIncrementalmgn") = mcxMgn.ForwardIncrementalmgn
                        End If
                        If (drSPANExpMgn.Table.Columns.IndexOf("ForwardInitialmgn") > 0) Then
                            drSPANExpMgn("ForwardInitialmgn") = mcxMgn.ForwardInitialmgn
                        End If
                    Else
                        drSPANExpMgn("SpanMgn") = CalcSPAN(dtTmp, Type, False)
                    End If
                Else
                    drSPANExpMgn("SpanMgn") = 0
                End If
                If (Type = "NTM") OrElse (Type = "E") OrElse (Type = "NDW") Then
                    Dim ncdexMgn As FNOMargin = New FNOMargin()
                    ncdexMgn = CalcExpComm(dtTmp, "NX", bLastRate4Exp)
                    drSPANExpMgn("ExposureMgn") = ncdexMgn.ExpMgn
                    If (drSPANExpMgn.Table.Columns.IndexOf("TendMgn") > 0) Then
                        drSPANExpMgn("TendMgn") = ncdexMgn.TenderMgn
                        drSPANExpMgn("AddMgn") = ncdexMgn.AddMgn
                        drSPANExpMgn("SpecialMgn") = ncdexMgn.SpecialMgn
                    End If
                    If (drSPANExpMgn.Table.Columns.IndexOf("Concentrationmgn") > 0) Then
                        drSPANExpMgn("Concentrationmgn") = ncdexMgn.Concentrationmgn
                    End If
                    If (drSPANExpMgn.Table.Columns.IndexOf("DeliveryMgn") > 0) Then
                        drSPANExpMgn("DeliveryMgn") = ncdexMgn.DeliveryMgn
                    End If
                    If (drSPANExpMgn.Table.Columns.IndexOf("Unidirectionalmgn") > 0) Then
                        drSPANExpMgn("Unidirectionalmgn") = ncdexMgn.Unidirectionalmgn
                    End If
                    If (drSPANExpMgn.Table.Columns.IndexOf("ForwardIncrementalmgn") > 0) Then
                        drSPANExpMgn("ForwardIncrementalmgn") = ncdexMgn.ForwardIncrementalmgn
                    End If
                    If (drSPANExpMgn.Table.Columns.IndexOf("ForwardInitialmgn") > 0) Then
                        drSPANExpMgn("ForwardInitialmgn") = ncdexMgn.ForwardInitialmgn
                    End If
                ElseIf (Type = "CTM") OrElse (Type = "XTM") OrElse (Type = "C") OrElse (Type = "X") OrElse (Type = "CDW") OrElse (Type = "XDW") OrElse (Type = "BU") Then
                    drSPANExpMgn("ExposureMgn") = CalcExpCurr(dtTmp, bLastRate4Exp, Type)
                Else
                    If (Type = "MTM") OrElse (Type = "MDW") OrElse (Type = "M") OrElse (Type = "MECO") OrElse (Type = "MGU") OrElse (Type = "NG") OrElse (Type = "BM") Then
                        drSPANExpMgn("ExposureMgn") = 0
                        m_sbLog.Append("0,0" & vbCrLf)
                    Else
                        drSPANExpMgn("ExposureMgn") = CalcExp(dtTmp, bLastRate4Exp)
                        If (drSPANExpMgn.Table.Columns.IndexOf("AddExpMgn") > 0) Then
                            drSPANExpMgn("AddExpMgn") = CalcAddExpMgn(dtTmp, bLastRate4Exp)
                        End If
                    End If
                End If
                ' AcceptChanges marks the result rows unchanged. It runs only inside this block,
                ' that is, only when at least one group was produced.
                dtSPANExpMgn.AcceptChanges()
            End If

            ' Each type saves through its own procedure. TM types pass the table as @SPANExpMgnTM
            ' and DW types as @SPANExpMgnDW, but TBU, although a TM type, uses @SPANExpMgn like
            ' the plain types.
            If (Type = "F") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnXML", "@SPANExpMgn")
            ElseIf (Type = "C") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnRestXML", "@SPANExpMgn")
            ElseIf (Type = "M") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXXML", "@SPANExpMgn")
            ElseIf (Type = "X") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXCurrXML", "@SPANExpMgn")
            ElseIf (Type = "E") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnNCDEXXML", "@SPANExpMgn")
            ElseIf (Type = "B") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnBSEXML", "@SPANExpMgn")
            ElseIf (Type = "BU") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnBSECurrXML", "@SPANExpMgn")
            ElseIf (Type = "DG") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnDGCXXML", "@SPANExpMgn")
            ElseIf (Type = "FTM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnTMXML", "@SPANExpMgnTM")
            ElseIf (Type = "CTM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnRestTMXML", "@SPANExpMgnTM")
            ElseIf (Type = "MTM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXTMXML", "@SPANExpMgnTM")
            ElseIf (Type = "XTM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXCurrTMXML", "@SPANExpMgnTM")
            ElseIf (Type = "TBU") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnBSECurrTMXML", "@SPANExpMgn")
            ElseIf (Type = "NTM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnNCDEXTMXML", "@SPANExpMgnTM")
            ElseIf (Type = "B") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnBSEXML", "@SPANExpMgn")
            ElseIf (Type = "FDW") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnDWXML", "@SPANExpMgnDW")
            ElseIf (Type = "CDW") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnRestDWXML", "@SPANExpMgnDW")
            ElseIf (Type = "MDW") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXDWXML", "@SPANExpMgnDW")
            ElseIf (Type = "NDW") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnNCDEXDWXML", "@SPANExpMgnDW")
            ElseIf (Type = "XDW") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXCurrDWXML", "@SPANExpMgnDW")
            ElseIf (Type = "MGU") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXguXML", "@SPANExpMgn")
            ElseIf (Type = "MECO") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnMCXECOXML", "@SPANExpMgn")
            ElseIf (Type = "NG") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnNSECOMMXML", "@SPANExpMgn")
            ElseIf (Type = "BM") Then
                SaveThruXML(dtSPANExpMgn, "Proc_UpdateSPANExpMgnBSECOMMXML", "@SPANExpMgn")
            End If

            ' The closing log entry mirrors the opening one. Each rebuilt CSV log is then appended
            ' as one string to its list, so the lists grow by one entry per successful call.
            AddLog(eSegment, Type, "----------------------------------------------------", False, True, "CalSPanExp", False)
            m_CurrLog.Add(m_sbCurrLog.ToString())
            m_CurrSpanLog.Add(m_sbCurrSpanLog.ToString())

            ' The returned table is the same one that was saved, with one row per client and
            ' underlying group.
            Return dtSPANExpMgn
        Catch ex As Exception
            ' Any failure, including one from a margin function or the save, is logged and turns
            ' into a Nothing result. Callers must check for Nothing, and the two CSV logs are not
            ' appended in this case.
            ErrorLog(ex)
            AddLog(eSegment, Type, "Process ERROR", False, True, "CalSPanExp-ERROR", False)
            Return Nothing
        Finally
        End Try
    End Function
#End Region

End Module
