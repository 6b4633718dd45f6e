' Part of the stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had):
' the records that the client's entry screens keep on the server (kits, limit requests, payout
' requests, CTCL activations, utility entries). One file a store, data\stores\<Store>.txt, a
' clsTextTable whose "#@" comment lines say which requests it takes (data/README.txt):
'   #@save <code> <Struct|table>   a request whose members (a structure of the libraries) or whose
'                                  table's first row fill the columns of one row
'   #@key <Column> [...]           a request naming an existing row's key updates that row's
'                                  non-empty columns; a new row with no key gets the next number
'   #@date <Column> <Member>       the column takes the request's member, a whole number of seconds
'                                  since 1980, as a yyyy-MM-dd date
'   #@as <Column> <Member>         the column takes the request's member of another name
'   #@new <Column> <Value>         the value a new row's column takes when the request has none
'   #@when <Member> <Value> [...]  a #@save request saves only when its member has one of the
'                                  values (an enum member by name), else it is only listed
'   #@list <code> [...]            a request answered by the list alone
'   #@match <Column> [...]         the list holds only the rows whose columns have the request's
'                                  values, where the request sets them (not empty or 0)
'   #@reply <code>                 the list: the rows (a branch login's own branch only) as a table
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Linq

Public Class clsRecordStore
    Private Shared ReadOnly m_oLock As New Object
    Private Shared ReadOnly m_dictTables As New Dictionary(Of String, clsSendRecv)

    ''' <summary>The code itself when a store file names it (so a Case arm can take it), else another code.</summary>
    Public Shared Function Claim(ByVal iCode As MessageCodes) As MessageCodes
        Return If(FindStore(iCode) IsNot Nothing, iCode, CType(CInt(iCode) Xor 1, MessageCodes))
    End Function

    Private Shared Function StoreDir() As String
        Return Path.Combine(g_oData.DataDir, "stores")
    End Function

    ''' <summary>The file of the store that names the code, or Nothing.</summary>
    Private Shared Function FindStore(ByVal iCode As MessageCodes) As String
        If Not Directory.Exists(StoreDir) Then Return Nothing
        For Each sFile As String In Directory.GetFiles(StoreDir, "*.txt")
            For Each sLine As String In File.ReadAllLines(sFile)
                Dim asWords As String() = Words(sLine)
                If asWords.Length > 1 AndAlso (asWords(0) = "#@save" OrElse asWords(0) = "#@list") Then
                    If Array.Exists(If(asWords(0) = "#@save", New String() {asWords(1)}, asWords.Skip(1).ToArray), Function(s) clsReportFile.CodeOf(s) = iCode) Then Return sFile
                End If
            Next
        Next
        Return Nothing
    End Function

    Private Shared Function Words(ByVal sLine As String) As String()
        Return sLine.Trim.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>Saves the request's row where the code saves, then sends the store's list.</summary>
    Public Shared Sub Answer(ByVal oSession As clsSession, ByVal iCode As MessageCodes, ByVal abData() As Byte)
        Dim oUser As Dictionary(Of String, String) = g_oData.GetUser(oSession.LoginID)
        If oUser Is Nothing Then Log("store refused: not logged in") : Exit Sub
        SyncLock m_oLock
            Dim sFile As String = FindStore(iCode)
            Dim asLines As String() = File.ReadAllLines(sFile)
            Dim asKey As String() = {}, iReply As Integer = 0, sStruct As String = Nothing, asWhen As String() = Nothing, asMatch As String() = {}
            Dim oNew As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim oDates As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim oAs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each sLine As String In asLines
                Dim asWords As String() = Words(sLine)
                If asWords.Length < 2 Then Continue For
                If asWords(0) = "#@key" Then asKey = asWords.Skip(1).ToArray
                If asWords(0) = "#@match" Then asMatch = asWords.Skip(1).ToArray
                If asWords(0) = "#@date" AndAlso asWords.Length > 2 Then oDates(asWords(1)) = asWords(2)
                If asWords(0) = "#@as" AndAlso asWords.Length > 2 Then oAs(asWords(1)) = asWords(2)
                If asWords(0) = "#@new" Then oNew(asWords(1)) = String.Join(" ", asWords.Skip(2))
                If asWords(0) = "#@reply" Then iReply = clsReportFile.CodeOf(asWords(1))
                If asWords(0) = "#@when" Then asWhen = asWords.Skip(1).ToArray
                If asWords(0) = "#@save" AndAlso asWords.Length > 2 AndAlso clsReportFile.CodeOf(asWords(1)) = iCode Then sStruct = asWords(2)
            Next
            Dim oTable As New clsTextTable(sFile)
            Dim oValues As New Dictionary(Of String, String)
            If sStruct IsNot Nothing Then
                oValues = ReadRequest(oSession, sStruct, abData)
                If oValues Is Nothing Then Exit Sub
                For Each oDate As KeyValuePair(Of String, String) In oDates
                    Dim dSecs As Double = Val(If(oValues.ContainsKey(oDate.Value), oValues(oDate.Value), ""))
                    oValues(oDate.Key) = If(dSecs > 0 AndAlso dSecs < UInteger.MaxValue, Text(ClassLibrary.mdlCommon.N2D(CUInt(dSecs))), "")
                Next
                For Each oCol As KeyValuePair(Of String, String) In oAs
                    If oValues.ContainsKey(oCol.Value) Then oValues(oCol.Key) = oValues(oCol.Value)
                Next
                If WhenMet(asWhen, sStruct, oValues) Then
                    SaveRow(oTable, oValues, asKey, oUser, oNew)
                    Log(Path.GetFileNameWithoutExtension(sFile) & ": saved " & If(asKey.Length > 0, String.Join(" ", asKey.Select(Function(k) k & " " & If(oValues.ContainsKey(k), oValues(k), ""))), "a row"))
                End If
            End If
            Dim lstRows As New List(Of String())
            For Each oRow As Dictionary(Of String, String) In oTable.Rows
                If oUser("IsHO") <> "1" AndAlso oRow.ContainsKey("BranchCode") AndAlso String.Compare(oRow("BranchCode"), oUser("BranchID"), True) <> 0 Then Continue For
                If asMatch.Any(Function(c) oValues.ContainsKey(c) AndAlso oValues(c) <> "" AndAlso oValues(c) <> "0" AndAlso String.Compare(oRow(c), oValues(c), True) <> 0) Then Continue For
                lstRows.Add(Array.ConvertAll(oTable.Columns, Function(c) oRow(c)))
            Next
            Log(Path.GetFileNameWithoutExtension(sFile) & ": reply " & iReply & ", " & lstRows.Count & " rows")
            oSession.SendTable(clsReportFile.ToTable(Path.GetFileNameWithoutExtension(sFile), oTable.Columns, lstRows), CType(iReply, MessageCodes), iReply)
        End SyncLock
    End Sub

    ''' <summary>
    ''' The request's values by member name: a structure's fields and properties, or a table's first
    ''' row (its pieces gather until the last; Nothing till then).
    ''' </summary>
    Private Shared Function ReadRequest(ByVal oSession As clsSession, ByVal sStruct As String, ByVal abData() As Byte) As Dictionary(Of String, String)
        Dim oValues As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        If sStruct.ToLower = "table" Then
            Dim st As ByteDatanew = CType(ClientServer.mdlCommon.Bytes2Struct(abData, GetType(ByteDatanew)), ByteDatanew)
            Dim sPiecesKey As String = oSession.SocketID & "/" & st.ReportCode
            If Not m_dictTables.ContainsKey(sPiecesKey) Then m_dictTables(sPiecesKey) = New clsSendRecv
            m_dictTables(sPiecesKey).Add(st.oByteData)
            If Not st.oByteData.SendComp Then Return Nothing
            Dim dt As DataTable = m_dictTables(sPiecesKey).GetDT(True)
            m_dictTables.Remove(sPiecesKey)
            If dt.Rows.Count = 0 Then Return oValues
            For Each oCol As DataColumn In dt.Columns
                oValues(oCol.ColumnName) = Text(dt.Rows(0)(oCol))
            Next
            Return oValues
        End If
        Dim t As Type = clsReportFile.FindStructure(sStruct)
        Dim iSize As Integer = Marshal.SizeOf(t)
        If abData.Length < iSize Then ReDim Preserve abData(iSize - 1)
        Dim oReq As Object = ClientServer.mdlCommon.Bytes2Struct(abData, t)
        For Each mi As MemberInfo In t.GetMembers(BindingFlags.Public Or BindingFlags.Instance)
            Try
                If TypeOf mi Is FieldInfo AndAlso Not CType(mi, FieldInfo).FieldType.IsArray Then oValues(mi.Name) = Text(CType(mi, FieldInfo).GetValue(oReq))
                If TypeOf mi Is PropertyInfo AndAlso CType(mi, PropertyInfo).GetIndexParameters.Length = 0 Then oValues(mi.Name) = Text(CType(mi, PropertyInfo).GetValue(oReq, Nothing))
            Catch ex As Exception
                ' A member whose bytes were never set reads as empty.
            End Try
        Next
        Return oValues
    End Function

    ''' <summary>Whether the request's #@when member (an enum member by its name) has one of the values; True without #@when.</summary>
    Private Shared Function WhenMet(ByVal asWhen As String(), ByVal sStruct As String, ByVal oValues As Dictionary(Of String, String)) As Boolean
        If asWhen Is Nothing Then Return True
        Dim sValue As String = If(oValues.ContainsKey(asWhen(0)), oValues(asWhen(0)), "")
        Dim fi As FieldInfo = If(sStruct.ToLower = "table", Nothing, clsReportFile.FindStructure(sStruct).GetField(asWhen(0)))
        If fi IsNot Nothing AndAlso fi.FieldType.IsEnum AndAlso IsNumeric(sValue) Then sValue = [Enum].ToObject(fi.FieldType, CLng(sValue)).ToString
        Return asWhen.Skip(1).Contains(sValue, StringComparer.OrdinalIgnoreCase)
    End Function

    Private Shared Function Text(ByVal o As Object) As String
        If o Is Nothing OrElse IsDBNull(o) Then Return ""
        If TypeOf o Is Date Then Return If(CDate(o).Year < 1981, "", CDate(o).ToString("yyyy-MM-dd"))
        If TypeOf o Is Boolean Then Return If(CBool(o), "1", "0")
        Return CStr(o).Replace("|", "/").Replace(ControlChars.NullChar, "").Trim
    End Function

    ''' <summary>
    ''' Adds the row, or updates the row of the same key with the request's non-empty values. The
    ''' columns the request lacks take: Date today, LoginID the login, BranchCode its branch, others
    ''' the store's #@new value.
    ''' </summary>
    Private Shared Sub SaveRow(ByVal oTable As clsTextTable, ByVal oValues As Dictionary(Of String, String), ByVal asKey As String(), ByVal oUser As Dictionary(Of String, String), ByVal oNew As Dictionary(Of String, String))
        Dim oRow As Dictionary(Of String, String) = Nothing
        If asKey.Length > 0 AndAlso asKey.All(Function(k) oValues.ContainsKey(k) AndAlso oValues(k) <> "") Then
            oRow = oTable.Rows.Find(Function(r) asKey.All(Function(k) String.Compare(r(k), oValues(k).Trim, True) = 0))
        End If
        If oRow Is Nothing Then
            oRow = oTable.AddRow()
            If asKey.Length = 1 AndAlso (Not oValues.ContainsKey(asKey(0)) OrElse oValues(asKey(0)) = "") Then oValues(asKey(0)) = CStr(oTable.Rows.Count)
            oValues("LoginID") = oUser("LoginID")
            If Not oValues.ContainsKey("BranchCode") OrElse oValues("BranchCode") = "" Then oValues("BranchCode") = oUser("BranchID")
            If Not oValues.ContainsKey("Date") OrElse oValues("Date") = "" Then oValues("Date") = Now.ToString("yyyy-MM-dd")
            For Each sCol As String In oNew.Keys
                If Not oValues.ContainsKey(sCol) OrElse oValues(sCol) = "" Then oValues(sCol) = oNew(sCol)
            Next
        End If
        For Each sCol As String In oTable.Columns
            If oValues.ContainsKey(sCol) AndAlso oValues(sCol) <> "" Then oRow(sCol) = oValues(sCol)
        Next
        oTable.Save()
    End Sub
End Class
