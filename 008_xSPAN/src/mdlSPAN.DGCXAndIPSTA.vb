' Computes per-client, per-contract margins for DGCX and IPSTA positions, using one function per
' segment that follows the same steps. Each function builds a quoted, comma-separated list of
' distinct scrip|client pairs from the input table. A stored procedure uses that list to return
' position rows. The function then walks those rows, collecting consecutive rows with the same
' client and contract into a scratch position table. When the key changes, that group goes to
' CalcSPAN and CalcExpComm and yields one margin row; the last group is flushed after the loop.
' The margin rows are saved through SaveThruXML and returned.
Imports xHawkEyeStructures
Imports NCLSPAN
Imports ClassLibrary
Imports System.Text

Partial Public Module mdlSPAN
    ''' <summary>
    ''' Only the sScripCol and sClCdCol columns of dt are read. When bCalcSPAN is False, SpanMgn is
    ''' set to -1 instead of calling CalcSPAN. bLastRate4Exp is passed straight to CalcExpComm.
    ''' </summary>
    Function CalcSpanDGCX(ByVal dt As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try

            Dim lRowCnt As Long
            Dim sbXML_BSE As New StringBuilder
            Dim sbXML_NSE As New StringBuilder
            Dim sbXML_DGCX As New StringBuilder

            For Each dr As DataRow In dt.Rows
                ' The pair is searched with its surrounding quotes so that a key is not matched as
                ' part of a longer one. For example, 'GOLD|C1' is not found inside 'GOLD|C10',
                ' because a 0 follows C1 there rather than a quote. Each check scans the whole
                ' list built so far.
                If sbXML_DGCX.ToString.Contains("'" & dr.Item(sScripCol).ToString.Replace("'", "''") & "|" & dr.Item(sClCdCol).ToString.Replace("'", "''") & "'") = False Then
                    sbXML_DGCX.Append("'" & dr.Item(sScripCol).ToString.Replace("'", "''") & "|" & dr.Item(sClCdCol).ToString.Replace("'", "''") & "',")
                    lRowCnt += 1
                End If
            Next

            ' The closing '' ends the list without a dangling comma. When dt is empty, the list is
            ' just ''.
            sbXML_DGCX.Append("''")

            Dim objclsADO As New clsADO
            objclsADO.BuildNewSQLCommand("Proc_DataForSPANDGCX")
            objclsADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@WhrCond", sbXML_DGCX.ToString, ParameterDirection.Input)
            Dim dtSPAN2Exch As DataTable = objclsADO.GetDataTableFromSP(g_sSpanConnStr)

            Dim dtSPANFF As New DataTable

            ' WHERE 1=0 returns no rows but gives the column layout of the target margin table, so
            ' the rows added below match what is saved.
            dtSPANFF = objclsADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TendMgn, AddMgn, SpecialMgn FROM spanexposuremgnDGCX WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            dtSPANFF.TableName = "SPANExpMgn"

            ' Holds the rows of one client/contract group at a time. It is cleared and reused for
            ' each new group.
            Dim dtPosition As DataTable = CreateDT()

            ' These two variables hold the key of the group being collected. Because they start
            ' empty, the first row normally starts a new group.
            Dim sClientCode As String = ""
            Dim sScripName As String = ""

            Dim drNew As DataRow

            Dim sContract As String

            For max As Integer = 0 To dtSPAN2Exch.Rows.Count - 1
                Dim dr As DataRow = dtSPAN2Exch.Rows(max)

                sContract = dr("contract").ToString()
                ' MINIFTY rows are keyed as NIFTY so that both contracts are margined as one
                ' group. This only happens when the rows arrive next to each other.
                If sContract = "MINIFTY" Then sContract = "NIFTY"

                ' Grouping depends on the order of the procedure's rows. If rows with the same key
                ' are not adjacent, they produce separate margin rows.
                If sClientCode = dr("ClientCode").ToString AndAlso sScripName = sContract Then
                    drNew = dtPosition.Rows.Add(New Object() {})
                    PopulateDR(drNew, dr)
                Else
                    ' This check skips the flush on the first row, when no group has been
                    ' collected yet.
                    If dtPosition.Rows.Count > 0 Then
                        Dim drFF As DataRow = dtSPANFF.Rows.Add(New Object() {})
                        drFF("ClientCode") = sClientCode
                        drFF("ScripName") = sScripName
                        If bCalcSPAN = True Then
                            drFF("SpanMgn") = CalcSPAN(dtPosition, "", False)
                        Else
                            drFF("SpanMgn") = -1
                        End If
                        Dim objMargin As New FNOMargin

                        objMargin = CalcExpComm(dtPosition, "DX", bLastRate4Exp)
                        drFF("ExposureMgn") = objMargin.ExpMgn
                        drFF("TendMgn") = objMargin.TenderMgn
                        drFF("AddMgn") = objMargin.AddMgn
                        drFF("SpecialMgn") = objMargin.SpecialMgn
                    End If

                    sClientCode = dr("ClientCode").ToString
                    sScripName = sContract

                    ' The table is cleared before the current row is added, so the new group
                    ' starts with only this row.
                    dtPosition.Clear()
                    drNew = dtPosition.Rows.Add(New Object() {})
                    PopulateDR(drNew, dr)
                End If
            Next
            ' The loop only flushes a group when the key changes, so the final group is written
            ' here.
            If dtPosition.Rows.Count > 0 Then
                Dim drFF As DataRow = dtSPANFF.Rows.Add(New Object() {})
                drFF("ClientCode") = sClientCode
                drFF("ScripName") = sScripName
                If bCalcSPAN = True Then
                    drFF("SpanMgn") = CalcSPAN(dtPosition, "", False)
                Else
                    drFF("SpanMgn") = -1
                End If
                Dim objMargin As New FNOMargin
                objMargin = CalcExpComm(dtPosition, "DX", bLastRate4Exp)
                drFF("ExposureMgn") = objMargin.ExpMgn
                drFF("TendMgn") = objMargin.TenderMgn
                drFF("AddMgn") = objMargin.AddMgn
                drFF("SpecialMgn") = objMargin.SpecialMgn

                ' AcceptChanges is reached only when at least one position row came back.
                dtSPANFF.AcceptChanges()
            End If
            ' The table is saved even when it has no rows.
            SaveThruXML(dtSPANFF, "Proc_UpdateSPANExpMgnDGCXXML", "@SPANExpMgn")
            Return dtSPANFF
        Catch ex As Exception
            ' Any failure, including one during the save, is logged and returns Nothing, so
            ' callers must handle a Nothing result.
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' This follows the same steps as CalcSpanDGCX but uses the IPSTA procedures and table. The
    ''' tender column is named TenderMgn here instead of TendMgn. CalcExpComm still receives "DX".
    ''' </summary>
    Function CalcSpanIPSTA(ByVal dt As DataTable, ByVal sScripCol As String, ByVal sClCdCol As String, Optional ByVal bCalcSPAN As Boolean = True, Optional ByVal bLastRate4Exp As Boolean = False) As DataTable
        Try
            Dim lRowCnt As Long
            Dim sbXML_BSE As New StringBuilder
            Dim sbXML_NSE As New StringBuilder
            Dim sbXML_IPSTA As New StringBuilder

            For Each dr As DataRow In dt.Rows
                ' The same quoted-key check as in the DGCX version stops duplicate scrip|client
                ' pairs from being sent.
                If sbXML_IPSTA.ToString.Contains("'" & dr.Item(sScripCol).ToString.Replace("'", "''") & "|" & dr.Item(sClCdCol).ToString.Replace("'", "''") & "'") = False Then
                    sbXML_IPSTA.Append("'" & dr.Item(sScripCol).ToString.Replace("'", "''") & "|" & dr.Item(sClCdCol).ToString.Replace("'", "''") & "',")
                    lRowCnt += 1
                End If
            Next

            sbXML_IPSTA.Append("''")

            Dim objclsADO As New clsADO
            objclsADO.BuildNewSQLCommand("Proc_DataForSPANIPSTA")
            objclsADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@WhrCond", sbXML_IPSTA.ToString, ParameterDirection.Input)
            Dim dtSPAN2Exch As DataTable = objclsADO.GetDataTableFromSP(g_sSpanConnStr)

            Dim dtSPANFF As New DataTable

            ' The column names here must match the drFF assignments below, which use TenderMgn.
            dtSPANFF = objclsADO.GetDataTable("SELECT clientcode, scripname, spanmgn, exposuremgn, TenderMgn, AddMgn, SpecialMgn FROM spanexposuremgnIPSTA WITH (NOLOCK) WHERE 1=0", g_sSpanConnStr)
            dtSPANFF.TableName = "SPANExpMgn"

            Dim dtPosition As DataTable = CreateDT()

            Dim sClientCode As String = ""
            Dim sScripName As String = ""

            Dim drNew As DataRow
            Dim sContract As String

            For max As Integer = 0 To dtSPAN2Exch.Rows.Count - 1
                Dim dr As DataRow = dtSPAN2Exch.Rows(max)

                sContract = dr("contract").ToString()
                ' MINIFTY is folded into NIFTY exactly as in the DGCX version.
                If sContract = "MINIFTY" Then sContract = "NIFTY"

                If sClientCode = dr("ClientCode").ToString AndAlso sScripName = sContract Then
                    drNew = dtPosition.Rows.Add(New Object() {})
                    PopulateDR(drNew, dr)
                Else
                    ' The previous group is flushed before the key moves to the current row.
                    If dtPosition.Rows.Count > 0 Then
                        Dim drFF As DataRow = dtSPANFF.Rows.Add(New Object() {})
                        drFF("ClientCode") = sClientCode
                        drFF("ScripName") = sScripName
                        If bCalcSPAN = True Then
                            drFF("SpanMgn") = CalcSPAN(dtPosition, "", False)
                        Else
                            drFF("SpanMgn") = -1
                        End If
                        Dim objMargin As New FNOMargin
                        objMargin = CalcExpComm(dtPosition, "DX", bLastRate4Exp)
                        drFF("ExposureMgn") = objMargin.ExpMgn
                        drFF("TenderMgn") = objMargin.TenderMgn
                        drFF("AddMgn") = objMargin.AddMgn
                        drFF("SpecialMgn") = objMargin.SpecialMgn
                    End If

                    sClientCode = dr("ClientCode").ToString
                    sScripName = sContract

                    dtPosition.Clear()
                    drNew = dtPosition.Rows.Add(New Object() {})
                    PopulateDR(drNew, dr)
                End If
            Next
            ' This writes the last collected group, which the loop never flushes.
            If dtPosition.Rows.Count > 0 Then
                Dim drFF As DataRow = dtSPANFF.Rows.Add(New Object() {})
                drFF("ClientCode") = sClientCode
                drFF("ScripName") = sScripName
                If bCalcSPAN = True Then
                    drFF("SpanMgn") = CalcSPAN(dtPosition, "", False)
                Else
                    drFF("SpanMgn") = -1
                End If
                Dim objMargin As New FNOMargin
                objMargin = CalcExpComm(dtPosition, "DX", bLastRate4Exp)
                drFF("ExposureMgn") = objMargin.ExpMgn
                drFF("TenderMgn") = objMargin.TenderMgn
                drFF("AddMgn") = objMargin.AddMgn
                drFF("SpecialMgn") = objMargin.SpecialMgn

                dtSPANFF.AcceptChanges()
            End If
            SaveThruXML(dtSPANFF, "Proc_UpdateSPANExpMgnIPSTAXML", "@SPANExpMgn")
            Return dtSPANFF
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
End Module
