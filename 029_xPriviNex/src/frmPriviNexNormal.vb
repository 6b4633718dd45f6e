' Turns clients' margin shortfalls into a square-off order file. A stored procedure returns each
' client's net margin for a risk percentage, and CreateMaalFodoNormal packs these into a
' MaalFodoRequest whose balances are in hundredths. For each client with a negative balance,
' CreatePriviNex4ReqClients loads the open positions through GetClientPosition4PriviNex and lets
' getPriviNexDetails choose which positions, and how many lots of each, to close.
' getPriviNexDetails builds order rows with AddRecord and ProcessOptFut, then trims any surplus
' with UpdateRecord and RemoveRecords, matching orders to positions through the Identifier column.
' CreatePrivinexFile writes the merged rows of all clients, and every query uses m_sConnStr, so
' ConnStr must be set first.
Imports System.Data
Imports System.Data.SqlClient
Imports xHawkEyeStructures.mdlStructures
Imports ClassLibrary
Imports ClassLibrary.clsADO
Imports ClassLibrary.mdlCommon
Public Class frmPriviNexNormal

#Region " Variable Declaration "

    ''' <summary>
    ''' Connection string passed to every clsADO call on this form; it stays Nothing until ConnStr
    ''' is set.
    ''' </summary>
    Private m_sConnStr As String

#End Region
#Region " Properties "

    ''' <summary>
    ''' Setting the connection also copies it into the shared g_sConstr_PriviNex, so anything
    ''' reading that variable uses the same database.
    ''' </summary>
    Public Property ConnStr() As String
        Get
            Return m_sConnStr
        End Get
        Set(ByVal Value As String)
            m_sConnStr = Value
            g_sConstr_PriviNex = Value
        End Set
    End Property

#End Region
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Close()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#Region " Create Normal MaalFodo File "

    ''' <summary>
    ''' Runs the whole square-off with the percentage typed in xtbPercent; a non-numeric entry makes
    ''' CInt throw inside CreateMaalFodoNormal, which logs it and creates nothing.
    ''' </summary>
    Private Sub btnMaalFodo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMaalFodo.Click
        Try

            CreateMaalFodoNormal(xtbPercent.Text, "OWN")
            pgb.Visible = True

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''''''''--------------MODIFIED FOR MAAL PHODO NORMAL FILE------------------''''''''

    Public Sub CreateMaalFodoNormal(ByVal sPercent As String, ByVal sCreatedBy As String)
        Try

            Dim oclsADO As clsADO = New clsADO
            Dim dtViolatedClient As DataTable
            Dim oFinalPass As ArrayList
            oclsADO.BuildNewSQLCommand("Proc_GetClientsNetMargin4Privinex")
            ' The percentage goes through CInt, so "12.5" is rounded to even and sent as 12.
            oclsADO.AddParameterToSQLCommand(SqlDbType.Int, "@RiskPer", CInt(sPercent), ParameterDirection.Input)
            dtViolatedClient = oclsADO.GetDataTableFromSP(m_sConnStr)


            'Create Violation File
            If Not IsNothing(dtViolatedClient) Then
                Dim PriviNexClients As MaalFodoRequest = New MaalFodoRequest

                ' ReDim takes the upper bound, so the array has one slot more than there are rows;
                ' that last slot is never filled here, and CreatePriviNex4ReqClients skips entries
                ' whose m_ClientCode is Nothing.
                ReDim PriviNexClients.MaalFodoReqDet(dtViolatedClient.Rows.Count)

                For iClientDetCount As Integer = 0 To dtViolatedClient.Rows.Count - 1
                    PriviNexClients.MaalFodoReqDet(iClientDetCount).ClientCode = CStr(dtViolatedClient.Rows(iClientDetCount)("ClientCode"))
                    ' Net margin is kept as whole hundredths: -1234.56 becomes -123456, and
                    ' CreatePriviNex4ReqClients multiplies by -0.01 to get back a positive
                    ' requirement of 1234.56.
                    PriviNexClients.MaalFodoReqDet(iClientDetCount).LedgBal = CLng(CDbl(dtViolatedClient.Rows(iClientDetCount)("NetMargin")) * 100)
                Next
                oFinalPass = New ArrayList
                oFinalPass.Add(PriviNexClients)
                ' The request is wrapped in an ArrayList because CreatePriviNex4ReqClients takes
                ' several requests at once and writes one file for all of them.
                If CreatePriviNex4ReqClients(oFinalPass) Then
                    MsgBox("Square Off File Created")
                Else : MsgBox("Unable to Square Off File Created")
                End If
            End If


        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Returns True whenever the loops finish, even if no file was written because no client was
    ''' short or no orders were built; it returns False only when an exception escapes.
    ''' </summary>
    Public Function CreatePriviNex4ReqClients(ByVal oalPriviNexClients As ArrayList) As Boolean
        Try
            ' Starts with no columns; the first Merge adds the schema of getPriviNexDetails'
            ' output, so rows of later clients line up by column name.
            Dim dtFileData As DataTable = New DataTable

            For iCount As Integer = 0 To oalPriviNexClients.Count - 1
                Dim PriviNexClients As MaalFodoRequest = New MaalFodoRequest
                PriviNexClients = DirectCast(oalPriviNexClients.Item(iCount), MaalFodoRequest)

                ' The progress bar counts detail slots per request, including the ones that are
                ' skipped.
                pgb.Maximum = PriviNexClients.MaalFodoReqDet.GetUpperBound(0)
                pgb.Value = 0
                pgb.Minimum = 0

                For iClientCount As Integer = 0 To PriviNexClients.MaalFodoReqDet.GetUpperBound(0)

                    pgb.Value = iClientCount
                    pgb.Refresh()

                    If Not IsNothing(PriviNexClients.MaalFodoReqDet(iClientCount).m_ClientCode) Then
                        If PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode = "" OrElse PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode Is String.Empty Then Continue For
                        ' Only a negative balance, that is a margin shortfall, leads to square-off
                        ' orders.
                        If PriviNexClients.MaalFodoReqDet(iClientCount).LedgBal < 0 Then

                            Dim custType As eCustomerType = getCustomerType(PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode)

                            Dim dt As DataTable = GetClientPosition4PriviNex(PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode)
                            Dim dt2 As DataTable = getPriviNexDetails(dt, PriviNexClients.MaalFodoReqDet(iClientCount).LedgBal * -0.01, PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode)
                            ' A client for whom no orders could be built, because of an error or
                            ' nothing to close, is appended to logs\exception.txt and adds nothing
                            ' to the file.
                            If IsNothing(dt2) OrElse dt2.Rows.Count = 0 Then
                                Dim IO As clsFileIO = New clsFileIO
                                With IO
                                    .WriteToFile(Application.StartupPath & "\logs\exception.txt", PriviNexClients.MaalFodoReqDet(iClientCount).ClientCode & "," & vbCrLf, False)
                                End With
                            End If

                            If Not IsNothing(dt2) Then
                                dtFileData.Merge(dt2)
                            End If
                        End If
                    End If

                Next iClientCount
            Next

            ' The file is written once, after all clients, and only if at least one order row
            ' exists.
            If Not IsNothing(dtFileData) AndAlso dtFileData.Rows.Count >= 1 Then CreatePrivinexFile("Online", dtFileData)
            Return True

        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Loads the client's open positions and numbers them 0, 1, 2... in the identifier column;
    ''' AddRecord copies that number into each order and UpdateRecord uses it to find the order for
    ''' a position. On any error, including a Nothing table, it returns Nothing.
    ''' </summary>
    Public Function GetClientPosition4PriviNex(ByVal sClientCode As String) As DataTable
        Try

            Dim oclsADO As clsADO = New clsADO
            Dim dtContractPosition As DataTable

            oclsADO.BuildNewSQLCommand("Proc_MaalFodoClientPosition")
            oclsADO.AddParameterToSQLCommand(SqlDbType.VarChar, "@ClientCode", sClientCode.Trim, ParameterDirection.Input)
            dtContractPosition = oclsADO.GetDataTableFromSP(m_sConnStr)

            For iRowCounter As Integer = 0 To dtContractPosition.Rows.Count - 1
                dtContractPosition.Rows(iRowCounter)("identifier") = iRowCounter
            Next

            Return dtContractPosition

        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Picks positions from dt in row order until their value covers ReqAmt, returning orders in
    ''' the layout made by CreateNewDTNBangNEAT. A position's value is |EachLot × NetPosition /
    ''' MktLot|, EachLot being the value of one lot. Priority 1 rows are taken one at a time and a
    ''' contiguous priority 2–4 run goes to ProcessOptFut as a whole. Remaining rows are taken in a
    ''' second pass if the amount is still short, and any surplus (dblMargin) is then cut back lot
    ''' by lot, walking from the last picked row towards the first.
    ''' </summary>
    Public Function getPriviNexDetails(ByVal dt As DataTable, ByVal ReqAmt As Double, ByVal sClientCode As String) As DataTable
        Try
            ' dblReqdAmt is the amount still to cover; it goes negative when the last pick
            ' overshoots.
            Dim dblReqdAmt As Double = ReqAmt
            Dim dblPos As Double, dblEachLot As Double, dblMargin As Double
            Dim iQty As Integer, iLot As Integer, iChkEle As Integer

            Dim newDt As DataTable = New DataTable
            CreateNewDTNBangNEAT(newDt)


            ' Rows with a priority outside 1–4 are passed over in this loop without moving
            ' iChkEle, so the second pass can pick them up.
            For iRow As Integer = 0 To dt.Rows.Count - 1

                Dim dr As DataRow = dt.Rows(iRow)

                ' The whole position is closed if it does not cover the remainder, otherwise just
                ' enough lots. Example: NetPosition 500, MktLot 100 and EachLot 2000 give dblPos
                ' 10000; for a remainder of 3500, 5 × 3500 / 10000 = 1.75 is rounded up to 2 lots,
                ' so 200 is ordered, carrying the sign of NetPosition.
                If CInt(dr("priority")) = 1 Then

                    dblEachLot = CDbl(dr("EachLot"))
                    iQty = CInt(dr("NetPosition"))
                    iLot = CInt(dr("MktLot"))
                    dblPos = Math.Abs(dblEachLot * (iQty / iLot))

                    If dblReqdAmt > dblPos Then
                        AddRecord(newDt, dr, iQty, sClientCode, ReqAmt)
                    ElseIf dblPos > 0 Then

                        Dim iTmpQty As Integer = Math.Ceiling(Math.Abs(iQty) / iLot * dblReqdAmt / dblPos) * iLot * (Math.Abs(iQty) / iQty)
                        AddRecord(newDt, dr, iTmpQty, sClientCode, ReqAmt)
                        ' dblPos now holds the value actually ordered, 2 × 2000 = 4000 in the
                        ' example, so dblMargin is the overshoot of 500 and the remainder falls to
                        ' -500, which ends the loop.
                        dblPos = Math.Abs(iTmpQty / iLot * dblEachLot)
                        dblMargin = dblPos - dblReqdAmt

                    End If
                    ' iChkEle marks the row after the last one handled; trimming starts just
                    ' before it and the second pass starts at it.
                    iChkEle = iRow + 1
                    dblReqdAmt -= dblPos

                    If dblReqdAmt <= 0 Then Exit For

                ElseIf (CInt(dr("priority")) >= 2 AndAlso CInt(dr("priority")) <= 4) Then

                    ' ProcessOptFut updates dblReqdAmt by reference and returns the row after the
                    ' run; the loop ends here in every case, and a negative remainder becomes
                    ' surplus to trim.
                    iChkEle = ProcessOptFut(dt, iRow, dblReqdAmt, newDt, sClientCode, 2, ReqAmt)
                    If dblReqdAmt < 0 Then dblMargin = dblReqdAmt * -1
                    Exit For

                Else : dblReqdAmt = Math.Abs(dblReqdAmt)
                End If


            Next

            ' Surplus after the first pass: orders are reduced by whole lots while the surplus
            ' exceeds one lot's value. Example: a surplus of 4500 with EachLot 2000 and MktLot 100
            ' gives Floor(2.25) = 2 lots, so the order drops by 200 and the surplus by 4000 to
            ' 500, too small to cut any row further back.
            If dblMargin > 0 Then
                ' Errors in this loop are caught and ignored, so RemoveRecords still runs on
                ' whatever was cut.
                Try
                    For iChkRow As Integer = iChkEle - 1 To 0 Step -1

                        Dim dr As DataRow = dt.Rows(iChkRow)

                        ' An EachLot below 1 is treated as 1, so the division cannot be by zero.
                        dblEachLot = Math.Max(CDbl(dr("EachLot")), 1)
                        iQty = CInt(dr("NetPosition"))
                        iLot = CInt(dr("MktLot"))

                        If dblMargin > dblEachLot Then
                            ' Max limits the cut to no more than the size of the position.
                            Dim iTmpQty As Integer = Math.Max(CInt(Math.Floor(dblMargin / dblEachLot) * iLot * -1), Math.Abs(iQty) * -1)
                            Dim res As Boolean = False
                            ' UpdateRecord fails when the position has no order row, for example
                            ' when AddRecord skipped a zero quantity, and the surplus then stays
                            ' as it was.
                            res = UpdateRecord(newDt, dr, iTmpQty)
                            If res Then dblMargin += (iTmpQty / iLot * dblEachLot)
                        End If

                    Next iChkRow
                Catch ex As Exception
                End Try
                ' Orders that were cut to zero are dropped here.
                RemoveRecords(newDt)
            ElseIf dblReqdAmt > 0 Then
                ' Still short after the first pass: rows from iChkEle onward, of any priority, are
                ' taken with the same whole-or-partial rule as priority 1.
                For iTmpCount As Integer = iChkEle To dt.Rows.Count - 1

                    Dim dr As DataRow = dt.Rows(iTmpCount)

                    dblEachLot = CDbl(dr("EachLot"))
                    iQty = CInt(dr("NetPosition"))
                    iLot = CInt(dr("MktLot"))
                    dblPos = Math.Abs(dblEachLot * (iQty / iLot))

                    If dblReqdAmt > dblPos Then
                        AddRecord(newDt, dr, iQty, sClientCode, ReqAmt)
                    ElseIf dblPos > 0 Then

                        Dim iTmpQty As Integer = Math.Ceiling(Math.Abs(iQty) / iLot * dblReqdAmt / dblPos) * iLot * (Math.Abs(iQty) / iQty)
                        AddRecord(newDt, dr, iTmpQty, sClientCode, ReqAmt)
                        dblPos = Math.Abs(iTmpQty / iLot * dblEachLot)
                        dblMargin = dblPos - dblReqdAmt

                    End If
                    iChkEle = iTmpCount + 1
                    dblReqdAmt -= dblPos

                    If dblReqdAmt <= 0 Then Exit For
                Next

                ' Trimming after the second pass works the same way, except that a zero EachLot is
                ' logged by scrip code to logs\eachlotexception.txt and replaced by 1.
                If dblMargin > 0 Then
                    For iChkRow As Integer = iChkEle - 1 To 0 Step -1


                        Dim dr As DataRow = dt.Rows(iChkRow)

                        dblEachLot = CDbl(dr("EachLot"))
                        If dblEachLot = 0 Then
                            dblEachLot = 1
                            Dim ItemFile As clsFileIO = New clsFileIO
                            With ItemFile
                                .WriteToFile(Application.StartupPath & "\logs\eachlotexception.txt", dr("ScripCodeNSE").ToString & "," & vbCrLf, False)
                            End With
                        End If
                        iQty = CInt(dr("NetPosition"))
                        iLot = CInt(dr("MktLot"))

                        If dblMargin > dblEachLot Then
                            Dim iTmpQty As Integer = Math.Max(CInt(Math.Floor(dblMargin / dblEachLot) * iLot * -1), Math.Abs(iQty) * -1)
                            Dim res As Boolean = False
                            res = UpdateRecord(newDt, dr, iTmpQty)
                            If res Then dblMargin += iTmpQty / iLot * dblEachLot
                        End If

                        ' The walk back stops after handling the first row met with a priority
                        ' below 5.
                        If CInt(dr("priority")) < 5 Then Exit For

                    Next iChkRow

                    RemoveRecords(newDt)
                    ' This branch drops the Identifier column itself; in the other branches
                    ' CreatePrivinexFile removes it before writing.
                    newDt.Columns.Remove("Identifier")

                End If
            End If

            'Final Check to remove records with 0 quantity
            RemoveRecords(newDt)
            ' Returns an empty table when nothing was picked; on error it logs, shows the
            ' exception and returns Nothing.
            Return newDt

        Catch ex As Exception
            ErrorLog(ex)
            MsgBox(ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Adds 21 columns by name, which makes them all String, so QTY and Identifier hold text.
    ''' Lookups elsewhere such as "acNo", "BOOK Type" and "Qty" match these names regardless of
    ''' case.
    ''' </summary>
    Private Sub CreateNewDTNBangNEAT(ByRef newDt As DataTable)
        Try

            Dim ColArray As Object() = New Object(20) {"Reference Number", "Book Type", "Buy/Sell", _
                                                       "symbol", "Series", "Instructions", "GTDate", "Special Terms", _
                                                       "MF Qty", "Price", "Trg Price", "QTY", "DQ", "Participant", _
                                                       "PRO/CLI/WHS", "ACNO", "Remarks", "Order Number", "NewScrip", "Requirement", "Identifier"}

            For i As Integer = 0 To ColArray.GetUpperBound(0)
                newDt.Columns.Add(ColArray(i).ToString)
            Next

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Appends one order for position dr with quantity iQty and adds nothing for a zero quantity.
    ''' QTY keeps only the absolute value; direction comes from the position's status, where "S"
    ''' gives Buy/Sell 1 and anything else gives 0.
    ''' </summary>
    Private Sub AddRecord(ByRef newDt As DataTable, ByVal dr As DataRow, ByVal iQty As Integer, ByVal sClientcode As String, ByVal ReqAmt As Double)
        Try
            If Not iQty = 0 Then
                Dim drNew As DataRow = newDt.NewRow

                drNew("acNo") = sClientcode
                ' The Static counter lasts as long as this form instance and is incremented before
                ' use, so reference numbers start at 2 and keep rising across clients and runs.
                Static i As Integer = 1
                i += 1
                drNew("Reference Number") = i
                drNew("BOOK Type") = 1
                If dr("status").ToString = "S" Then drNew("Buy/Sell") = 1 Else drNew("Buy/Sell") = 0
                drNew("symbol") = dr("SymbolSeries").ToString.Trim
                ' Rows whose AZCAT is not "F" take Series from NewSeries, and their Instructions
                ' and default Participant depend on whether ScripCodeNSE is numeric; AZCAT "F"
                ' rows leave Series empty. A Participant column in the source row always overrides
                ' the default.
                If Not dr("AZCAT").ToString = "F" Then
                    If IsNumeric(dr("ScripCodeNSE")) Then
                        drNew("Series") = dr("NewSeries")
                        drNew("Instructions") = 5
                        If Not dr.Table.Columns.IndexOf("Participant") = -1 Then drNew("Participant") = dr("Participant") Else drNew("Participant") = "09391"
                        drNew("Price") = dr("LastRate")
                    Else
                        drNew("Series") = dr("NewSeries")
                        drNew("Instructions") = 0
                        If Not dr.Table.Columns.IndexOf("Participant") = -1 Then drNew("Participant") = dr("Participant") Else drNew("Participant") = "12838"
                        drNew("Price") = dr("LastRate")
                    End If
                    drNew("GTDate") = ""
                Else
                    drNew("Instructions") = 0
                    drNew("GTDate") = ""
                    drNew("Price") = dr("LastRate")
                    If Not dr.Table.Columns.IndexOf("Participant") = -1 Then drNew("Participant") = dr("Participant") Else drNew("Participant") = "12838"
                End If

                ' Without a NewSeries the contract becomes the scrip code, "~F:" and the expiry as
                ' dd-MMM-yy; otherwise it is "~O:", the expiry, the series and the trimmed strike,
                ' joined by colons.
                If dr("Newseries").ToString = "" Then
                    drNew("NewScrip") = dr("ScripCodeNSE").ToString & "~F:" + Format(dr("Expiry"), "dd-MMM-yy")
                Else
                    drNew("NewScrip") = dr("ScripCodeNSE").ToString & "~O:" & Format(dr("Expiry"), "dd-MMM-yy") & ":" & dr("NewSeries").ToString & ":" & dr("StrikePrice").ToString.Trim
                End If

                drNew("MF Qty") = ""
                drNew("Trg Price") = ""
                drNew("QTY") = Math.Abs(iQty)
                drNew("DQ") = 0
                drNew("PRO/CLI/WHS") = 2
                drNew("ACNO") = sClientcode.Trim
                drNew("Remarks") = ""
                drNew("Order Number") = ""
                ' Requirement holds the client's full requirement, not the remainder at the moment
                ' of this pick.
                drNew("Requirement") = ReqAmt
                ' Identifier links this order back to its position so UpdateRecord can find it
                ' later.
                drNew("Identifier") = dr("Identifier")

                newDt.Rows.Add(drNew)
            End If

        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes the rows into the application folder under sFileType followed by the current date as
    ''' yyyyMMdd, such as "Online" + yyyyMMdd + ".csv". Any extension other than csv gets
    ''' pipe-separated content, and no header line is written unless bCreateHdr is set.
    ''' </summary>
    Private Sub CreatePrivinexFile(ByVal sFileType As String, ByVal dt As DataTable, Optional ByVal sFileExt As String = "csv", Optional ByVal bCreateHdr As Boolean = False)
        Try

            Dim oclsADO As clsADO = New clsADO
            Dim IO As clsFileIO = New clsFileIO
            Dim sSQL As String, sFileName As String, dtPathName As DataTable, sMemberCode As String, sFilePath As String
            Dim sFileContent = String.Empty

            sSQL = "SELECT FileName FROM FileImport WITH(NOLOCK) WHERE TableName='PriviNex'"
            dtPathName = oclsADO.GetDataTable(sSQL, m_sConnStr)
            sFilePath = Application.StartupPath & "\"

            If Not IsNothing(dtPathName) Then If dtPathName.Rows.Count >= 1 Then sMemberCode = dtPathName.Rows(0)("FileName").ToString

            ' Identifier is internal bookkeeping and is removed from the caller's table before the
            ' content is generated.
            If dt.Columns.Contains("Identifier") Then dt.Columns.Remove("Identifier")
            dt.AcceptChanges()

            If Not System.IO.Directory.Exists(sFilePath) Then System.IO.Directory.CreateDirectory(sFilePath)
            sFileName = sFilePath & sFileType & Now.ToString("yyyyMMdd") & "." & sFileExt

            If sFileExt = "csv" Then sFileContent &= GenerateCSV(dt, bCreateHdr, False) Else sFileContent &= GeneratePipeSep(dt, bCreateHdr, False)

            IO.WriteToFile(sFileName, sFileContent, True)

        Catch ex As Exception
            MsgBox(ex.ToString)
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handles the run of priority 2–4 rows starting at iRow, returns the index after the run and
    ''' updates dblBalAmt by reference. When the run's total value fits within the balance, every
    ''' position is closed whole and the balance drops by that total; otherwise CalcBestFit chooses
    ''' the lots for each row.
    ''' </summary>
    Private Function ProcessOptFut(ByVal dt As DataTable, ByVal iRow As Integer, ByRef dblBalAmt As Double, ByRef newDt As DataTable, ByVal sClientCode As String, ByVal iPriority As Integer, ByVal reqAmt As Double) As Integer
        Try

            Dim dblTotalAmt As Double
            Dim iStart As Integer = 0, iEnd As Integer = 0

            ' iEnd counts the rows in the run so dblArr can hold one [lots, value per lot] pair
            ' per position.
            For iStartCounter As Integer = iRow To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(iStartCounter)
                If CInt(dr("priority")) >= 2 AndAlso CInt(dr("priority")) <= 4 Then
                    iEnd += 1
                Else : Exit For
                End If
            Next

            Dim dblArr(iEnd - 1, 1) As Double
            For iCounter As Integer = iRow To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(iCounter)
                If CInt(dr("priority")) >= 2 AndAlso CInt(dr("priority")) <= 4 Then
                    ' Example: NetPosition -300 with MktLot 100 gives 3 lots, and with EachLot
                    ' 1000 adds 3000 to the total; iStart ends as the index after the last row of
                    ' the run.
                    dblArr(iCounter - iRow, 0) = Math.Abs(CInt(dr("NetPosition")) / CInt(dr("MktLot")))
                    dblArr(iCounter - iRow, 1) = CDbl(dr("EachLot"))
                    dblTotalAmt += dblArr(iCounter - iRow, 0) * dblArr(iCounter - iRow, 1)
                    iStart = iCounter + 1
                Else
                    Exit For
                End If
            Next

            ' Example: positions worth 3000 and 5000 against a balance of 9000 are both closed
            ' whole, leaving 1000, so getPriviNexDetails continues with its second pass from the
            ' returned index.
            If dblTotalAmt <= dblBalAmt Then
                ' Unlike the counting loops, this one has no Exit For, so priority 2–4 rows that
                ' appear after a break in the run are added as well.
                For iCounter As Integer = iRow To dt.Rows.Count - 1
                    Dim dr As DataRow = dt.Rows(iCounter)
                    If CInt(dr("priority")) >= 2 AndAlso CInt(dr("priority")) <= 4 Then
                        AddRecord(newDt, dr, Math.Abs(CInt(dr("NetPosition"))), sClientCode, reqAmt)
                    End If
                Next
                dblBalAmt = dblBalAmt - dblTotalAmt
            Else

                Dim arrBF() As BestFit
                ' Each result names a row of the run by iElem, counted from iRow, and a number of
                ' lots, which is turned into a quantity with MktLot.
                arrBF = CalcBestFit(dblArr, dblBalAmt)
                If Not arrBF Is Nothing Then
                    For Cntr As Integer = 0 To arrBF.Length - 1
                        Dim dr As DataRow = dt.Rows(arrBF(Cntr).iElem + iRow)
                        AddRecord(newDt, dr, arrBF(Cntr).iQty * CInt(dr("MktLot")), sClientCode, reqAmt)

                    Next
                    ' The balance becomes minus the first result's dblValue, and
                    ' getPriviNexDetails reads a negative balance as surplus to trim; if
                    ' CalcBestFit returns Nothing the balance is unchanged.
                    dblBalAmt = -1 * arrBF(0).dblValue
                End If

            End If

            Return iStart

        Catch ex As Exception
            ErrorLog(ex)
            Return iRow
        End Try
    End Function

    ''' <summary>
    ''' Adds iQty, which is negative when trimming, to the QTY of the order whose Identifier matches
    ''' the position. It returns True only when exactly one row matches, and False when none or
    ''' several match or on error.
    ''' </summary>
    Private Function UpdateRecord(ByRef newDt As DataTable, ByVal dr As DataRow, ByVal iQty As Integer) As Boolean
        Try

            Dim drUpdateCash As DataRow()
            ' Identifier is a String column, so its value is quoted in the filter.
            Dim sCashFilter As String = String.Concat("Identifier='", dr("identifier").ToString, "'")
            drUpdateCash = newDt.Select(sCashFilter)
            If drUpdateCash.Length = 1 Then
                drUpdateCash(0)("QTY") = CInt(drUpdateCash(0)("QTY")) + iQty
                newDt.AcceptChanges()
                Return True
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function

    'Deleting Records from the new datatable for which the quantity is 0, unable to perform in AddRecord Function and hence outside
    Private Sub RemoveRecords(ByRef dt As DataTable)
        ' Walks backwards so that RemoveAt does not shift rows not yet checked. Tables from
        ' CreateNewDTNBangNEAT have no "Quantity" column, so the lookup falls back to "Qty", which
        ' matches QTY.
        Try
            Dim sSearchColumn As String = "Quantity"
            If dt.Columns.IndexOf(sSearchColumn) = -1 Then sSearchColumn = "Qty"
            For iCounter As Integer = dt.Rows.Count - 1 To 0 Step -1
                If CInt(dt.Rows(iCounter)(sSearchColumn)) = 0 Then dt.Rows.RemoveAt(iCounter)
            Next
            dt.AcceptChanges()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

#End Region

End Class
