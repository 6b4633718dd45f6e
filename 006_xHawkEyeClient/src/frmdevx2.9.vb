Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ' The report code a reply hands over after its table (see vent).
    Private m_sReportCode As String = ""

#Region "Properties the menu handlers set"
    ''' <summary>
    ''' The window caption; the packet counter and populate steps append to it.
    ''' </summary>
    Public Property Title() As String
        Get
            Return m_sTitle
        End Get
        Set(ByVal value As String)
            m_sTitle = value
            Me.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Which dual report this window shows; the grid formatting branches on it.
    ''' </summary>
    Public Property ReportView() As eReportViewType
        Get
            Return m_ReportView
        End Get
        Set(ByVal value As eReportViewType)
            m_ReportView = value
        End Set
    End Property
#End Region

#Region "Packet counter, report code, errors"
    ''' <summary>
    ''' The caption shows how many packets of a paged reply are still to come; zero restores the
    ''' plain title.
    ''' </summary>
    Public Sub DisplayCounter(ByVal iPktcount As Integer)
        ShowPacketsLeft(Me, Title, iPktcount)
    End Sub

    ''' <summary>
    ''' Takes the report code a reply carries after its tables and shows it in the caption.
    ''' </summary>
    Public Sub vent(ByVal sReportCode As String)
        Try
            If Me.InvokeRequired Then
                Me.Invoke(New dg_PopulateDorlalixtimer(AddressOf vent), sReportCode)
                Exit Sub
            End If
            m_sReportCode = If(sReportCode, "").Trim
            If m_sReportCode <> "" Then Me.Text = Title & " : " & m_sReportCode
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Sub ShowErrMsg(ByVal sErrMsg As String)
        ShowReportError(Me, Title, sErrMsg)
    End Sub
#End Region

#Region "Generic upper / lower grid"
    ''' <summary>
    ''' Shows a reply table in the upper grid (GridControl1), read-only with a footer.
    ''' </summary>
    Public Sub PopulateUpperGrid(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf PopulateUpperGrid), dtNew)
            Exit Sub
        End If
        Try
            m_dt = dtNew
            BindReportGrid(GridControl1, GridView1, dtNew)
            If g_bCanReq4Data = False Then g_bCanReq4Data = True
            UpdateTitlePopulateDone()
            ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> " & Title, False, False)
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Shows a reply table (the details of the upper grid) in the lower grid (GridControl2).
    ''' </summary>
    Public Sub PopulateLowerGrid(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf PopulateLowerGrid), dtNew)
            Exit Sub
        End If
        Try
            BindReportGrid(GridControl2, GridView2, dtNew)
            UpdateTitlePopulateDone()
            ShowActivity(Now.TimeOfDay.ToString & ": Data Complete --> " & Title & " Details", False, False)
        Catch ex As Exception
            Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Turns a paged reply (a list of response records) into a table: one row per record, or,
    ''' where a record carries an array of row records (e.g. stposData), one row per filled
    ''' element. Columns are the records' public fields.
    ''' </summary>
    Public Shared Function RecordsToTable(ByVal alRecords As ArrayList) As DataTable
        Dim dtOut As New DataTable
        If alRecords Is Nothing Then Return dtOut
        Dim lRows As New List(Of Object)
        For Each oRec As Object In alRecords
            If oRec Is Nothing Then Continue For
            Dim oArr As Array = Nothing
            For Each fi As Reflection.FieldInfo In oRec.GetType.GetFields
                If fi.FieldType.IsArray AndAlso fi.FieldType.GetElementType IsNot Nothing _
                   AndAlso Not fi.FieldType.GetElementType.IsPrimitive _
                   AndAlso fi.FieldType.GetElementType IsNot GetType(String) Then
                    oArr = TryCast(fi.GetValue(oRec), Array)
                    Exit For
                End If
            Next
            If oArr Is Nothing Then
                lRows.Add(oRec)
            Else
                For Each oItem As Object In oArr
                    If oItem IsNot Nothing AndAlso FirstText(oItem) <> "" Then lRows.Add(oItem)
                Next
            End If
        Next
        If lRows.Count = 0 Then Return dtOut
        Dim oFields As Reflection.FieldInfo() = lRows(0).GetType.GetFields
        For Each fi As Reflection.FieldInfo In oFields
            If fi.FieldType.IsArray AndAlso fi.FieldType IsNot GetType(Char()) Then Continue For
            Dim tCol As Type = fi.FieldType
            If tCol Is GetType(Char()) OrElse Not (tCol.IsPrimitive OrElse tCol Is GetType(Decimal) OrElse tCol Is GetType(Date)) Then tCol = GetType(String)
            dtOut.Columns.Add(fi.Name, tCol)
        Next
        For Each oItem As Object In lRows
            Dim oRow As DataRow = dtOut.NewRow
            For Each oCol As DataColumn In dtOut.Columns
                Dim oVal As Object = oItem.GetType.GetField(oCol.ColumnName).GetValue(oItem)
                If TypeOf oVal Is Char() Then oVal = New String(CType(oVal, Char())).TrimEnd(ChrW(0)).Trim
                If oCol.DataType Is GetType(String) Then oVal = If(oVal Is Nothing, "", oVal.ToString.Trim)
                oRow(oCol) = oVal
            Next
            dtOut.Rows.Add(oRow)
        Next
        Return dtOut
    End Function

    ' The first text field of a row record, to skip the unused (blank) elements of a fixed array.
    Private Shared Function FirstText(ByVal oItem As Object) As String
        For Each fi As Reflection.FieldInfo In oItem.GetType.GetFields
            Dim oVal As Object = fi.GetValue(oItem)
            If TypeOf oVal Is String Then Return CStr(oVal).Trim
            If TypeOf oVal Is Char() Then Return New String(CType(oVal, Char())).TrimEnd(ChrW(0)).Trim
        Next
        Return "x"
    End Function
#End Region

#Region "Named dual reports"
    Public Sub PopulateORSDoubleGrid(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateDorlalixDualReportuppergrid(ByVal dt As DataTable)
        PopulateUpperGrid(dt)
    End Sub

    Public Sub PopulateDorlalixDualReportlowergrid(ByVal dt As DataTable)
        PopulateLowerGrid(dt)
    End Sub

    Public Sub PopulateNewAgeingData(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateLedgerBalDate(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateofrmCircuitObservation2(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulatePledge1Details(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulatePledge2Details(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulatePledgeReportIII(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulatePledgeReportIIIDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateUnPledgeReportI(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateUnPledgeReportIDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub
#End Region

End Class
End Namespace
