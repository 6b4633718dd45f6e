' Part of the stand-in for the server that 006_xHawkEyeClient logs into (the real one cannot be had):
' one report file of data\reports (data/README.txt describes the layout): the request codes it
' answers and, for each reply, its message code, its form (a ByteDatanew table, or paged packets of a
' structure of the project's structure libraries) and its rows. The replies are built from the rows
' left after the request's narrowing; no reply is fixed in code.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Globalization

Public Class clsReportFile
    Public ReadOnly Name As String
    Public ReadOnly RequestCodes As New List(Of Integer)
    Public ReadOnly Replies As New List(Of clsReply)

    ''' <summary>One reply of a report: its code, "table" or "packets" of StructName, its columns and rows.</summary>
    Public Class clsReply
        Public Code As Integer
        Public IsTable As Boolean
        Public StructName As String = ""
        ''' <summary>The column that the request's client code narrows (@client; ClientCode unless the file says).</summary>
        Public ClientColumn As String = "ClientCode"
        Public Columns As String() = New String() {}
        Public ReadOnly Rows As New List(Of String())
    End Class

    Public Sub New(ByVal sFile As String)
        Name = Path.GetFileNameWithoutExtension(sFile)
        Dim oReply As clsReply = Nothing, sClientColumn As String = "ClientCode"
        For Each sLine As String In File.ReadAllLines(sFile)
            If sLine.StartsWith("#") OrElse sLine.Trim = "" Then Continue For
            Dim asWords As String() = sLine.Trim.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If asWords(0).ToLower = "@request" Then
                For i As Integer = 1 To asWords.Length - 1
                    RequestCodes.Add(CodeOf(asWords(i)))
                Next
            ElseIf asWords(0).ToLower = "@client" Then
                sClientColumn = asWords(1)
            ElseIf asWords(0).ToLower = "@reply" Then
                oReply = New clsReply With {.Code = CodeOf(asWords(1)), .IsTable = asWords(2).ToLower = "table", .ClientColumn = sClientColumn}
                If asWords.Length > 3 Then oReply.StructName = asWords(3)
                Replies.Add(oReply)
            ElseIf oReply Is Nothing Then
                Throw New InvalidDataException(sFile & ": rows before an @reply line")
            ElseIf oReply.Columns.Length = 0 Then
                oReply.Columns = Array.ConvertAll(sLine.Split("|"c), Function(s) s.Trim)
            Else
                oReply.Rows.Add(Array.ConvertAll(sLine.Split("|"c), Function(s) s.Trim))
            End If
        Next
    End Sub

    ''' <summary>A message code given by number or by its MessageCodes name.</summary>
    Public Shared Function CodeOf(ByVal sCode As String) As Integer
        Dim iCode As Integer
        If Integer.TryParse(sCode, iCode) Then Return iCode
        Return CInt([Enum].Parse(GetType(MessageCodes), sCode, True))
    End Function

    ''' <summary>
    ''' The rows of a reply that the request and the login let through: the request's client,
    ''' segment and date (where the request names them and the reply has such a column), and a branch
    ''' login's own branch.
    ''' </summary>
    Public Shared Function Narrow(ByVal oReply As clsReply, ByVal oReq As clsRequest, ByVal oUser As Dictionary(Of String, String)) As List(Of String())
        Dim lstRows As New List(Of String())
        Dim iClient As Integer = Array.FindIndex(oReply.Columns, Function(s) String.Compare(s, oReply.ClientColumn, True) = 0)
        Dim iSeg As Integer = Array.FindIndex(oReply.Columns, Function(s) String.Compare(s, "Segment", True) = 0)
        Dim iBranch As Integer = Array.FindIndex(oReply.Columns, Function(s) String.Compare(s, "BranchCode", True) = 0)
        Dim iDate As Integer = Array.FindIndex(oReply.Columns, Function(s) String.Compare(s, "Date", True) = 0)
        For Each asRow As String() In oReply.Rows
            If iClient >= 0 AndAlso oReq.ClientCode <> "" AndAlso String.Compare(Cell(asRow, iClient), oReq.ClientCode, True) <> 0 Then Continue For
            If iSeg >= 0 AndAlso oReq.Segment <> "" AndAlso String.Compare(Cell(asRow, iSeg), oReq.Segment, True) <> 0 Then Continue For
            If iBranch >= 0 AndAlso oUser("IsHO") <> "1" AndAlso String.Compare(Cell(asRow, iBranch), oUser("BranchID"), True) <> 0 Then Continue For
            If iDate >= 0 AndAlso oReq.FromDate <> Date.MinValue Then
                Dim dtRow As Date
                If Not Date.TryParse(Cell(asRow, iDate), CultureInfo.InvariantCulture, DateTimeStyles.None, dtRow) _
                    OrElse dtRow.Date < oReq.FromDate.Date OrElse dtRow.Date > oReq.ToDate.Date Then Continue For
            End If
            lstRows.Add(asRow)
        Next
        Return lstRows
    End Function

    Private Shared Function Cell(ByVal asRow As String(), ByVal i As Integer) As String
        Return If(i < asRow.Length, asRow(i), "")
    End Function

    ''' <summary>The rows as a table (a column whose every value is a number is numeric).</summary>
    Public Shared Function ToTable(ByVal sName As String, ByVal asColumns As String(), ByVal lstRows As List(Of String())) As DataTable
        Dim dt As New DataTable(sName)
        For c As Integer = 0 To asColumns.Length - 1
            Dim iCol As Integer = c
            Dim bNumeric As Boolean = lstRows.Count > 0 AndAlso lstRows.TrueForAll(
                Function(r) Double.TryParse(Cell(r, iCol), NumberStyles.Float, CultureInfo.InvariantCulture, Nothing))
            dt.Columns.Add(asColumns(c), If(bNumeric, GetType(Double), GetType(String)))
        Next
        For Each asRow As String() In lstRows
            Dim oRow As DataRow = dt.NewRow
            For c As Integer = 0 To asColumns.Length - 1
                oRow(c) = If(dt.Columns(c).DataType Is GetType(Double), CObj(Double.Parse(Cell(asRow, c), CultureInfo.InvariantCulture)), Cell(asRow, c))
            Next
            dt.Rows.Add(oRow)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' The rows as paged packets of the structure: its first array of records holds as many rows as
    ''' its size allows, each record's members filled by column name; members of the packet itself take
    ''' the first row's values; Pktcount counts the packets still to come, down to 0. No rows give one
    ''' empty packet.
    ''' </summary>
    Public Shared Function ToPackets(ByVal sStruct As String, ByVal asColumns As String(), ByVal lstRows As List(Of String())) As List(Of Object)
        Dim tPacket As Type = FindStructure(sStruct)
        Dim fiRecs As FieldInfo = Array.Find(tPacket.GetFields(BindingFlags.Public Or BindingFlags.Instance),
            Function(f) f.FieldType.IsArray AndAlso f.FieldType.GetElementType.IsValueType AndAlso Not f.FieldType.GetElementType.IsPrimitive AndAlso Not f.FieldType.GetElementType.IsEnum)
        Dim iPerPacket As Integer = If(fiRecs Is Nothing, 1, CType(fiRecs.GetValue(Blank(tPacket)), Array).Length)
        Dim iPackets As Integer = Math.Max(1, CInt(Math.Ceiling(lstRows.Count / iPerPacket)))
        Dim lstPackets As New List(Of Object)
        For p As Integer = 0 To iPackets - 1
            Dim oPacket As ValueType = CType(Blank(tPacket), ValueType)
            Dim lstChunk As List(Of String()) = lstRows.GetRange(p * iPerPacket, Math.Min(iPerPacket, lstRows.Count - p * iPerPacket))
            If lstChunk.Count > 0 Then Fill(oPacket, asColumns, lstChunk(0))
            If fiRecs IsNot Nothing Then
                Dim aRecs As Array = CType(fiRecs.GetValue(oPacket), Array)
                For r As Integer = 0 To lstChunk.Count - 1
                    Dim oRec As ValueType = CType(aRecs.GetValue(r), ValueType)
                    Fill(oRec, asColumns, lstChunk(r))
                    aRecs.SetValue(oRec, r)
                Next
            End If
            Dim miCount As MemberInfo = Array.Find(tPacket.GetMembers(), Function(m) String.Compare(m.Name, "Pktcount", True) = 0)
            If miCount IsNot Nothing Then SetMember(oPacket, miCount, CStr(iPackets - 1 - p))
            lstPackets.Add(oPacket)
        Next
        Return lstPackets
    End Function

    ''' <summary>A structure of the project's structure libraries by its name.</summary>
    Public Shared Function FindStructure(ByVal sName As String) As Type
        For Each oAsm As Assembly In New Assembly() {GetType(ClientPosnRequest).Assembly, GetType(MessageCodes).Assembly}
            For Each t As Type In oAsm.GetTypes
                If t.IsValueType AndAlso String.Compare(t.Name, sName, True) = 0 Then Return t
            Next
        Next
        Throw New ArgumentException("no structure " & sName)
    End Function

    ''' <summary>A boxed structure read from zeros, so the marshaller allocates its fixed-size arrays (and its records').</summary>
    Public Shared Function Blank(ByVal t As Type) As Object
        Return ClientServer.mdlCommon.Bytes2Struct(New Byte(Marshal.SizeOf(t) - 1) {}, t)
    End Function

    ''' <summary>Each column whose name is a public field or property of the boxed structure sets it (ValueType, so Visual Basic does not copy the box).</summary>
    Private Shared Sub Fill(ByVal oStruct As ValueType, ByVal asColumns As String(), ByVal asRow As String())
        For c As Integer = 0 To asColumns.Length - 1
            Dim sCol As String = asColumns(c)
            Dim mi As MemberInfo = Array.Find(oStruct.GetType.GetMembers(BindingFlags.Public Or BindingFlags.Instance),
                Function(m) String.Compare(m.Name, sCol, True) = 0 AndAlso (TypeOf m Is FieldInfo OrElse (TypeOf m Is PropertyInfo AndAlso CType(m, PropertyInfo).CanWrite)))
            If mi IsNot Nothing Then SetMember(oStruct, mi, Cell(asRow, c))
        Next
    End Sub

    ''' <summary>Sets a member from its text: numbers, yes/no flags, enum names, and dates (a date in a whole-number member is its seconds since 1980).</summary>
    Private Shared Sub SetMember(ByVal oStruct As ValueType, ByVal mi As MemberInfo, ByVal sValue As String)
        Dim t As Type = If(TypeOf mi Is FieldInfo, CType(mi, FieldInfo).FieldType, CType(mi, PropertyInfo).PropertyType)
        Dim oValue As Object
        Dim dtValue As Date
        If t Is GetType(String) Then
            oValue = sValue
        ElseIf t.IsEnum Then
            oValue = If(sValue = "", Activator.CreateInstance(t), [Enum].Parse(t, sValue, True))
        ElseIf t Is GetType(Boolean) Then
            oValue = sValue = "1" OrElse String.Compare(sValue, "true", True) = 0 OrElse String.Compare(sValue, "Y", True) = 0
        ElseIf t Is GetType(Date) Then
            oValue = If(sValue = "", Date.MinValue, Date.Parse(sValue, CultureInfo.InvariantCulture))
        ElseIf sValue.Contains("-") AndAlso Not sValue.StartsWith("-") AndAlso Date.TryParse(sValue, CultureInfo.InvariantCulture, DateTimeStyles.None, dtValue) Then
            oValue = Convert.ChangeType(ClassLibrary.mdlCommon.D2N(dtValue), t, CultureInfo.InvariantCulture)
        ElseIf t.IsPrimitive OrElse t Is GetType(Decimal) Then
            oValue = Convert.ChangeType(If(sValue = "", "0", sValue), t, CultureInfo.InvariantCulture)
        Else
            Exit Sub
        End If
        If TypeOf mi Is FieldInfo Then CType(mi, FieldInfo).SetValue(oStruct, oValue) Else CType(mi, PropertyInfo).SetValue(oStruct, oValue, Nothing)
    End Sub
End Class

''' <summary>
''' What a report request names, read by member name from whichever request structure it is (the one of
''' the common request structures, then of any structure of the libraries, whose size is the payload's):
''' the client, the segment, the report number and the dates.
''' </summary>
Public Class clsRequest
    Public ClientCode As String = ""
    Public Segment As String = ""
    Public ReportNo As Integer
    Public FromDate As Date = Date.MinValue
    Public ToDate As Date = Date.MaxValue

    Private Shared ReadOnly m_atCommon As Type() = {GetType(ClientPosnRequest), GetType(ClientDataNEW), GetType(ClientReq)}

    Public Sub New(ByVal abData() As Byte)
        Dim tReq As Type = Array.Find(m_atCommon, Function(t) Marshal.SizeOf(t) = abData.Length)
        If tReq Is Nothing Then
            tReq = Array.Find(GetType(ClientPosnRequest).Assembly.GetTypes,
                Function(t) t.IsValueType AndAlso Not t.IsEnum AndAlso Not t.IsGenericType AndAlso t.IsLayoutSequential AndAlso SizeOrZero(t) = abData.Length)
        End If
        If tReq Is Nothing Then Exit Sub
        Dim oReq As Object = ClientServer.mdlCommon.Bytes2Struct(abData, tReq)
        If oReq Is Nothing Then Exit Sub
        Dim oValues As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        For Each mi As MemberInfo In tReq.GetMembers(BindingFlags.Public Or BindingFlags.Instance)
            If TypeOf mi Is FieldInfo Then oValues(mi.Name) = CType(mi, FieldInfo).GetValue(oReq)
            If TypeOf mi Is PropertyInfo AndAlso CType(mi, PropertyInfo).GetIndexParameters.Length = 0 Then oValues(mi.Name) = CType(mi, PropertyInfo).GetValue(oReq, Nothing)
        Next
        If oValues.ContainsKey("ClientCode") Then ClientCode = CStr(oValues("ClientCode")).Trim
        ' The segment as an ExchSegment (Seg, or a Segment of that type); ALL and ANY narrow nothing.
        For Each sKey As String In New String() {"Seg", "Segment"}
            If oValues.ContainsKey(sKey) AndAlso TypeOf oValues(sKey) Is xCommonStruct.Custom.ExchSegment Then
                Dim oSeg As xCommonStruct.Custom.ExchSegment = CType(oValues(sKey), xCommonStruct.Custom.ExchSegment)
                If oSeg <> xCommonStruct.Custom.ExchSegment.ALL AndAlso oSeg <> xCommonStruct.Custom.ExchSegment.ANY Then Segment = oSeg.ToString
            End If
        Next
        If oValues.ContainsKey("ReportNo") Then ReportNo = CInt(oValues("ReportNo"))
        Dim dtFrom As Date = DateOf(oValues, "FromDate"), dtTo As Date = DateOf(oValues, "ToDate")
        If dtFrom = Date.MinValue Then dtFrom = DateOf(oValues, "Date")
        If dtFrom <> Date.MinValue Then
            FromDate = dtFrom
            ToDate = If(dtTo = Date.MinValue, dtFrom, dtTo)
        End If
    End Sub

    Private Shared Function SizeOrZero(ByVal t As Type) As Integer
        Try
            Return Marshal.SizeOf(t)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>A date member: a Date, a text date, or seconds since 1980 in a whole number; MinValue when absent or empty.</summary>
    Private Shared Function DateOf(ByVal oValues As Dictionary(Of String, Object), ByVal sName As String) As Date
        If Not oValues.ContainsKey(sName) OrElse oValues(sName) Is Nothing Then Return Date.MinValue
        Dim o As Object = oValues(sName)
        Dim dt As Date
        If TypeOf o Is Date Then Return If(CDate(o).Year < 1981, Date.MinValue, CDate(o))
        If TypeOf o Is String Then Return If(Date.TryParse(CStr(o), CultureInfo.InvariantCulture, DateTimeStyles.None, dt), dt, Date.MinValue)
        If TypeOf o Is Integer OrElse TypeOf o Is Long OrElse TypeOf o Is UInteger OrElse TypeOf o Is Double Then
            Dim d As Double = Convert.ToDouble(o)
            If d > 0 AndAlso d < UInteger.MaxValue Then Return ClassLibrary.mdlCommon.N2D(CUInt(d))
        End If
        Return Date.MinValue
    End Function
End Class
