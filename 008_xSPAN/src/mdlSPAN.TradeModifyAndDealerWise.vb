' Computes SPAN and exposure margins per client and underlying, for two groupings: trade-modify
' (TMCode) and dealer-wise (DealerCode). Position rows come from a stored procedure picked by the
' Type code. Consecutive rows that share a client and an underlying are buffered into a scratch
' table through the populate helpers. Each finished group goes to CalcSPAN or CalcMCXSPANNew and
' to an exposure routine, which produce one result row. The result table is saved through an XML
' procedure and the shared m_sbLog text is written to a CSV file.
Imports ClassLibrary.mdlCommon
Imports xHawkEyeStructures.structures
Imports System.Text
Imports C1.Win.C1FlexGrid

Partial Public Module mdlSPAN

#Region "Multi Tasking Member Variables"
#End Region

#Region "Trade Modify Functions"
    ''' <summary>
    ''' Returns one margin row per client and underlying group for the trade-modify types "FTM",
    ''' "CTM", "MTM", "NTM" or "XTM". Pass bCalcSPAN = False to skip the SPAN calculation and store
    ''' 0; exposure is still computed. bLastRate4Exp is passed unchanged to the exposure routines.
    ''' On any exception the method returns Nothing, and in that case the save and the log writes
    ''' are skipped.
    ''' </summary>
    Public Function CalcSpanExpTM(ByVal Type As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try
            Dim adoPTS As New ClassLibrary.clsADO
            ' Type picks both the stored procedure here and the target table and save procedure
            ' below, so the three If chains must stay in step when a type is added.
            If Type = "FTM" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpTM")
            ElseIf Type = "CTM" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpRestTM")
            ElseIf Type = "MTM" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpMCXTM")
            ElseIf Type = "NTM" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpNCDEXTM")
            ElseIf Type = "XTM" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpMCXCurrTM")
            End If
            Dim dtPosition As DataTable = adoPTS.GetDataTableFromSP(g_sSpanConnStr)
            Dim dtExp As New DataTable
            If Type = "FTM" Then
                ' WHERE 1=0 returns no rows, only the columns of the target table, so dtExp starts
                ' empty with the exact schema that the XML save expects. For an unknown Type no
                ' query runs and dtExp has no columns, so writing a group into it throws into the
                ' catch.
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn, TMCode FROM spanexposuremgnTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "CTM" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn, TMCode FROM spanexposuremgnRestTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "MTM" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, TMCode FROM spanexposuremgnMCXTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "NTM" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn, TMCode FROM spanexposuremgnNCDEXTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "XTM" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn, TMCode FROM spanexposuremgnMCXCURRTM WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            End If
            dtExp.TableName = "SPANExpMgnTM"
            Dim dtPos As DataTable
            ' dtPos holds the rows of the current group only; it is cleared and reused for each
            ' group.
            dtPos = CreateDTTM()
            Dim sClientCode As String = ""
            Dim sSymbol As String = ""
            Dim sTMCode As String = ""
            ' m_sbLog is shared module state; it is replaced here, so only this call's rows reach
            ' the log file, and PopulateDRTM appends to it.
            m_sbLog = New System.Text.StringBuilder
            m_sbLog.Append("ClientCode,Underlying,Contract,Qty,Rate,SCAN,IMS, ANOV, SOM, SPAN, Exp, ExpMgn%" & vbCrLf)
            ' Grouping depends on row order. For rows (A,X), (A,X), (A,Y), (B,Y), the third row
            ' flushes the two-row group A/X, the fourth flushes A/Y, and B/Y is flushed after the
            ' loop, giving three result rows. Rows of one pair that are not adjacent come out as
            ' separate rows.
            For i As Integer = 0 To dtPosition.Rows.Count - 1
                Dim dr As DataRow = dtPosition.Rows(i)
                Dim sUnderlying As String = dr("contract").ToString
                ' This remaps one contract value onto another, so positions in both fall into the
                ' same underlying group.
                If sUnderlying = "MINIFTY" Then sUnderlying = "NIFTY"
                If sClientCode = dr("ClientCode").ToString AndAlso sSymbol = sUnderlying Then
                    Dim drNew As DataRow = dtPos.Rows.Add()
                    ' A line break is written only between rows of the same group. The first row
                    ' of a new group follows whatever the margin calculation of the previous group
                    ' appended.
                    m_sbLog.Append(vbCrLf)
                    PopulateDRTM(drNew, dr)
                Else
                    ' The empty check stops the first row of the input from writing a blank group,
                    ' because the keys start as empty strings.
                    If dtPos.Rows.Count > 0 Then
                        Dim drAdd As DataRow = dtExp.Rows.Add()
                        ' The keys still hold the previous group's values here; they are
                        ' overwritten only after the flush, so this order must be kept.
                        drAdd("ClientCode") = sClientCode
                        drAdd("ScripName") = sSymbol
                        drAdd("TMCode") = sTMCode
                        If bCalcSPAN = True Then
                            If Type = "MTM" Then
                                Dim mg As New FNOMargin
                                ' "MTM" takes all its margins from one FNOMargin result, which
                                ' fills tender, additional and special margin as well as SPAN.
                                mg = CalcMCXSPANNew(dtPos, Type)
                                drAdd("SpanMgn") = mg.SPANMgn
                                drAdd("TendMgn") = mg.TenderMgn
                                drAdd("AddMgn") = mg.AddMgn
                                drAdd("SpecialMgn") = mg.SpecialMgn
                                ' The optional columns are written only when the target schema has
                                ' them, so a table without them doesn't throw.
                                If dtExp.Columns.IndexOf("ELMMgn") <> -1 Then drAdd("ELMMgn") = mg.ELMMgn
                                If dtExp.Columns.IndexOf("DeliveryMgn") <> -1 Then drAdd("DeliveryMgn") = mg.DeliveryMgn
                            Else
                                drAdd("SpanMgn") = CalcSPAN(dtPos, Type, False)
                            End If
                        Else
                            drAdd("SpanMgn") = 0
                        End If

                        If Type = "NTM" Then
                            drAdd("ExposureMgn") = CalcExpComm(dtPos, "NX", bLastRate4Exp).ExpMgn
                        ElseIf Type = "CTM" OrElse Type = "XTM" Then
                            drAdd("ExposureMgn") = CalcExpCurr(dtPos, bLastRate4Exp, Type)
                        ElseIf Type = "MTM" Then
                            ' "MTM" always stores zero exposure; other types use their own
                            ' exposure routine, "NTM" with the "NX" code.
                            drAdd("ExposureMgn") = 0
                        Else
                            drAdd("ExposureMgn") = CalcExp(dtPos, bLastRate4Exp)
                        End If
                    End If
                    sClientCode = dr("ClientCode").ToString
                    ' TMCode is taken from the first row of each group, and later rows of the
                    ' group don't change it.
                    sTMCode = dr("TMCode").ToString
                    sSymbol = sUnderlying
                    ' Clearing stops the previous group's positions from being counted again in
                    ' the next calculation.
                    dtPos.Clear()
                    Dim drNew As DataRow = dtPos.Rows.Add()
                    PopulateDRTM(drNew, dr)
                End If
            Next

            ' The last group has no following row to trigger its flush, so it is written here with
            ' the same logic.
            If dtPos.Rows.Count > 0 Then
                Dim drAdd As DataRow = dtExp.Rows.Add()
                drAdd("ClientCode") = sClientCode
                drAdd("ScripName") = sSymbol
                drAdd("TMCode") = sTMCode
                If bCalcSPAN = True Then
                    If Type = "MTM" Then
                        Dim mg As New FNOMargin
                        mg = CalcMCXSPANNew(dtPos, Type)
                        drAdd("SpanMgn") = mg.SPANMgn
                        drAdd("TendMgn") = mg.TenderMgn
                        drAdd("AddMgn") = mg.AddMgn
                        drAdd("SpecialMgn") = mg.SpecialMgn
                        If dtExp.Columns.IndexOf("ELMMgn") <> -1 Then drAdd("ELMMgn") = mg.ELMMgn
                        If dtExp.Columns.IndexOf("DeliveryMgn") <> -1 Then drAdd("DeliveryMgn") = mg.DeliveryMgn
                    Else
                        drAdd("SpanMgn") = CalcSPAN(dtPos, Type, False)
                    End If
                Else
                    drAdd("SpanMgn") = 0
                End If
                ' In the final flush, "NTM" also copies tender, additional and special margin from
                ' the exposure result.
                If Type = "NTM" Then
                    Dim mg As New FNOMargin
                    mg = CalcExpComm(dtPos, "NX", bLastRate4Exp)
                    drAdd("ExposureMgn") = mg.ExpMgn
                    drAdd("TenderMgn") = mg.TenderMgn
                    drAdd("AddMgn") = mg.AddMgn
                    drAdd("SpecialMgn") = mg.SpecialMgn
                ElseIf Type = "CTM" OrElse Type = "XTM" Then
                    drAdd("ExposureMgn") = CalcExpCurr(dtPos, bLastRate4Exp, Type)
                ElseIf Type = "MTM" Then
                    drAdd("ExposureMgn") = 0
                Else
                    drAdd("ExposureMgn") = CalcExp(dtPos, bLastRate4Exp)
                End If
                ' This marks every row in dtExp as unchanged before the table is saved.
                dtExp.AcceptChanges()
            End If

            ' The whole result table goes to a type-specific update procedure under the parameter
            ' name @SPANExpMgnTM.
            If Type = "FTM" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnTMXML", "@SPANExpMgnTM")
            ElseIf Type = "CTM" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnRestTMXML", "@SPANExpMgnTM")
            ElseIf Type = "MTM" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXTMXML", "@SPANExpMgnTM")
            ElseIf Type = "NTM" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnNCDEXTMXML", "@SPANExpMgnTM")
            ElseIf Type = "XTM" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXCurrTMXML", "@SPANExpMgnTM")
            End If

            Dim objFile As New ClassLibrary.clsFileIO
            ' The log path is the application folder, a SPAN subfolder and the Type code, for
            ' example "FTM SPANLog.csv".
            objFile.WriteToFile(Application.StartupPath & "\SPAN\" & Type & " SPANLog.csv", m_sbLog.ToString, True)


            ' m_sbCurrLog is not reset in this method, so it holds whatever earlier calls appended
            ' to it.
            objFile.WriteToFile(Application.StartupPath & "\SPAN\JM_" & Type & " SPANLog.csv", m_sbCurrLog.ToString, True)


            objFile = Nothing

            Return dtExp
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' The dealer-wise version of CalcSpanExpTM works the same way, but groups are keyed by client
    ''' and underlying with DealerCode in place of TMCode, and the types are "FDW", "CDW", "MDW",
    ''' "NDW" and "XDW".
    ''' </summary>
    Public Function CalcSpanExpDealerWise(ByVal Type As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try

            Dim adoPTS As New ClassLibrary.clsADO
            If Type = "FDW" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpDW")
            ElseIf Type = "CDW" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpRestDW")
            ElseIf Type = "MDW" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpMCXDW")
            ElseIf Type = "NDW" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpNCDEXDW")
            ElseIf Type = "XDW" Then : adoPTS.BuildNewSQLCommand("Proc_DataForSPANExpMCXCurrDW")
            End If
            Dim dtPosition As DataTable = adoPTS.GetDataTableFromSP(g_sSpanConnStr)
            Dim dtExp As New DataTable
            If Type = "FDW" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "CDW" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnRestDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "MDW" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, TendMgn, AddMgn, SpecialMgn, exposuremgn, DealerCode FROM spanexposuremgnMCXDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "NDW" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnNCDEXDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            ElseIf Type = "XDW" Then
                dtExp = adoPTS.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, DealerCode FROM spanexposuremgnMCXCURRDW WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            End If
            ' The table name is set after the schema query, so the saved table is always called
            ' "SPANExpMgnDW" whichever source table supplied the columns.
            dtExp.TableName = "SPANExpMgnDW"
            Dim dtPos As DataTable
            dtPos = CreateDTDW()
            Dim sClientCode As String = ""
            Dim sSymbol As String = ""
            Dim sDealerCode As String = ""
            m_sbLog = New System.Text.StringBuilder
            m_sbLog.Append("ClientCode,Underlying,Contract,Qty,Rate,SCAN,IMS, ANOV, SOM, SPAN, Exp, ExpMgn%" & vbCrLf)

            For i As Integer = 0 To dtPosition.Rows.Count - 1
                Dim dr As DataRow = dtPosition.Rows(i)
                Dim sUnderlying As String = dr("contract").ToString
                ' When the procedure returns an "Underlying" column, it decides the grouping;
                ' otherwise the "contract" value is used.
                If dtPosition.Columns.IndexOf("Underlying") <> -1 Then
                    sUnderlying = dr("Underlying").ToString
                ElseIf dtPosition.Columns.IndexOf("contract") <> -1 Then
                    sUnderlying = dr("contract").ToString
                End If

                If sUnderlying = "MINIFTY" Then sUnderlying = "NIFTY"
                If sClientCode = dr("ClientCode").ToString AndAlso sSymbol = sUnderlying Then
                    Dim drNew As DataRow = dtPos.Rows.Add()
                    m_sbLog.Append(vbCrLf)
                    PopulateDRDW(drNew, dr)
                Else
                    ' As in the trade-modify loop, the first row only opens a group, and every
                    ' later key change flushes the buffered group.
                    If dtPos.Rows.Count > 0 Then
                        Dim drAdd As DataRow = dtExp.Rows.Add()
                        drAdd("ClientCode") = sClientCode
                        drAdd("ScripName") = sSymbol
                        ' DealerCode comes from the first row of the group, so dealers that differ
                        ' inside one client and underlying group are not split.
                        drAdd("DealerCode") = sDealerCode
                        If bCalcSPAN = True Then
                            If Type = "MDW" Then
                                Dim mg As New FNOMargin
                                mg = CalcMCXSPANNew(dtPos, Type)
                                drAdd("SpanMgn") = mg.SPANMgn
                                drAdd("TendMgn") = mg.TenderMgn
                                drAdd("AddMgn") = mg.AddMgn
                                drAdd("SpecialMgn") = mg.SpecialMgn
                                If dtExp.Columns.IndexOf("ELMMgn") <> -1 Then drAdd("ELMMgn") = mg.ELMMgn
                                If dtExp.Columns.IndexOf("DeliveryMgn") <> -1 Then drAdd("DeliveryMgn") = mg.DeliveryMgn
                            Else
                                drAdd("SpanMgn") = CalcSPAN(dtPos, Type, False)
                            End If
                        Else
                            drAdd("SpanMgn") = 0
                        End If
                        ' "MDW" stores zero exposure like "MTM"; "NDW" uses the commodity exposure
                        ' routine with the "NX" code.
                        If Type = "MDW" Then
                            drAdd("ExposureMgn") = 0
                        ElseIf Type = "NDW" Then
                            Dim mg As New FNOMargin
                            mg = CalcExpComm(dtPos, "NX", bLastRate4Exp)
                            drAdd("ExposureMgn") = mg.ExpMgn
                            ' Tender, additional and special margins are copied only if the target
                            ' schema has a TendMgn column.
                            If dtExp.Columns.IndexOf("TendMgn") <> -1 Then
                                drAdd("TendMgn") = mg.TenderMgn
                                drAdd("AddMgn") = mg.AddMgn
                                drAdd("SpecialMgn") = mg.SpecialMgn
                            End If
                        ElseIf Type = "CDW" OrElse Type = "XDW" Then
                            drAdd("ExposureMgn") = CalcExpCurr(dtPos, bLastRate4Exp, Type)
                        Else
                            drAdd("ExposureMgn") = CalcExp(dtPos, bLastRate4Exp)
                        End If
                    End If
                    sClientCode = dr("ClientCode").ToString
                    ' The group keys are reset only after the flush above has used the old values.
                    sDealerCode = dr("DealerCode").ToString
                    sSymbol = sUnderlying
                    dtPos.Clear()
                    Dim drNew As DataRow = dtPos.Rows.Add()
                    PopulateDRDW(drNew, dr)
                End If
            Next

            ' The last group is flushed here. In this block "NDW" stores only the exposure value
            ' from CalcExpComm.
            If dtPos.Rows.Count > 0 Then
                Dim drAdd As DataRow = dtExp.Rows.Add()
                drAdd("ClientCode") = sClientCode
                drAdd("ScripName") = sSymbol
                drAdd("DealerCode") = sDealerCode
                If bCalcSPAN = True Then
                    If Type = "MDW" Then
                        Dim mg As New FNOMargin
                        mg = CalcMCXSPANNew(dtPos, Type)
                        drAdd("SpanMgn") = mg.SPANMgn
                        drAdd("TendMgn") = mg.TenderMgn
                        drAdd("AddMgn") = mg.AddMgn
                        drAdd("SpecialMgn") = mg.SpecialMgn
                        If dtExp.Columns.IndexOf("ELMMgn") <> -1 Then drAdd("ELMMgn") = mg.ELMMgn
                        If dtExp.Columns.IndexOf("DeliveryMgn") <> -1 Then drAdd("DeliveryMgn") = mg.DeliveryMgn
                    Else
                        drAdd("SpanMgn") = CalcSPAN(dtPos, Type, False)
                    End If
                Else
                    drAdd("SpanMgn") = 0
                End If
                If Type = "MDW" Then
                    drAdd("ExposureMgn") = 0
                ElseIf Type = "NDW" Then
                    drAdd("ExposureMgn") = CalcExpComm(dtPos, "NX", bLastRate4Exp).ExpMgn
                ElseIf Type = "CDW" OrElse Type = "XDW" Then
                    drAdd("ExposureMgn") = CalcExpCurr(dtPos, bLastRate4Exp, Type)
                Else
                    drAdd("ExposureMgn") = CalcExp(dtPos, bLastRate4Exp)
                End If
                dtExp.AcceptChanges()
            End If

            If Type = "FDW" Then
                ' The result table is saved under the parameter name @SPANExpMgnDW, with one
                ' update procedure per dealer-wise type.
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnDWXML", "@SPANExpMgnDW")
            ElseIf Type = "CDW" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnRestDWXML", "@SPANExpMgnDW")
            ElseIf Type = "MDW" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXDWXML", "@SPANExpMgnDW")
            ElseIf Type = "NDW" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnNCDEXDWXML", "@SPANExpMgnDW")
            ElseIf Type = "XDW" Then
                SaveThruXML(dtExp, "Proc_UpdateSPANExpMgnMCXCurrDWXML", "@SPANExpMgnDW")
            End If

            Dim objFile As New ClassLibrary.clsFileIO
            ' Only m_sbLog is written here; the dealer-wise path writes no JM_ file.
            objFile.WriteToFile(Application.StartupPath & "\SPAN\" & Type & " SPANLog.csv", m_sbLog.ToString, True)

            objFile = Nothing

            Return dtExp
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
#End Region

#Region "Trade Modify Utility Functions"
    ''' <summary>
    ''' Copies a source position into the calculation row, and copies TMCode and DealerCode only
    ''' when the target table has those columns. It then appends the same CSV fragment to up to
    ''' three shared log builders.
    ''' </summary>
    Private Sub PopulateDR(ByRef dr As DataRow, ByVal sourceDR As DataRow)
        Try
            dr("ClientCode") = sourceDR("ClientCode")
            If dr.Table.Columns.IndexOf("TMCode") <> -1 Then
                dr("TMCode") = sourceDR("TMCode")
            End If
            If dr.Table.Columns.IndexOf("DealerCode") <> -1 Then
                dr("DealerCode") = sourceDR("DealerCode")
            End If
            ' The source "Contract" holds the underlying used for grouping, and "Contract1" holds
            ' the individual contract that the margin calculation needs.
            dr("Contract") = sourceDR("Contract1")
            dr("OptType") = sourceDR("OptType")
            dr("Expiry") = sourceDR("Expiry")
            dr("StrikePrice") = sourceDR("StrikePrice")
            dr("Qty") = sourceDR("Qty")
            dr("LastRate") = sourceDR("LastRate")
            m_sbLog.Append(sourceDR("ClientCode").ToString & "," & sourceDR("Contract").ToString & "," & sourceDR("contract1").ToString & " " & sourceDR("Expiry").ToString & " " & sourceDR("OptType").ToString & " " & sourceDR("strikeprice").ToString & "," & sourceDR("qty").ToString & "," & sourceDR("lastrate").ToString & ",")
            ' Only rows for this fixed set of four client codes are also appended to m_sbCurrLog.
            If sourceDR("ClientCode").ToString = "90000001" OrElse sourceDR("ClientCode").ToString = "90000002" OrElse sourceDR("ClientCode").ToString = "90000003" OrElse sourceDR("ClientCode").ToString = "90000004" Then
                m_sbCurrLog.Append(sourceDR("ClientCode").ToString & "," & sourceDR("Contract").ToString & "," & sourceDR("contract1").ToString & " " & sourceDR("Expiry").ToString & " " & sourceDR("OptType").ToString & " " & sourceDR("strikeprice").ToString & "," & sourceDR("qty").ToString & "," & sourceDR("lastrate").ToString & ",")
            End If

            ' m_sbCurrSpanLog receives a fragment for every row, whatever the client code.
            m_sbCurrSpanLog.Append(sourceDR("ClientCode").ToString & "," & sourceDR("Contract").ToString & "," & sourceDR("contract1").ToString & " " & sourceDR("Expiry").ToString & " " & sourceDR("OptType").ToString & " " & sourceDR("strikeprice").ToString & "," & sourceDR("qty").ToString & "," & sourceDR("lastrate").ToString & ",")


        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' This copy is for the trade-modify path. TMCode is copied without a column check, so both the
    ''' source row and the table from CreateDTTM must have it. An exception is logged and swallowed,
    ''' so the row stays in dtPos with only the fields that were set before the failure.
    ''' </summary>
    Private Sub PopulateDRTM(ByRef dr As DataRow, ByVal sourceDR As DataRow)
        Try
            dr("ClientCode") = sourceDR("ClientCode")

            dr("TMCode") = sourceDR("TMCode")

            dr("Contract") = sourceDR("Contract1")
            dr("OptType") = sourceDR("OptType")
            dr("Expiry") = sourceDR("Expiry")
            dr("StrikePrice") = sourceDR("StrikePrice")
            dr("Qty") = sourceDR("Qty")
            dr("LastRate") = sourceDR("LastRate")
            ' Each fragment matches the log header order: client, underlying, contract with
            ' expiry, option type and strike, then quantity and rate. The line stays open for the
            ' margin figures that follow.
            m_sbLog.Append(sourceDR("ClientCode").ToString & "," & sourceDR("Contract").ToString & "," & sourceDR("contract1").ToString & " " & sourceDR("Expiry").ToString & " " & sourceDR("OptType").ToString & " " & sourceDR("strikeprice").ToString & "," & sourceDR("qty").ToString & "," & sourceDR("lastrate").ToString & ",")
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

End Module
