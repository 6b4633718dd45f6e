''' <summary>
''' Shows a list of price rows for one scrip in a grid, newest first, and closes when Escape is
''' pressed. Callers set Token and ScripName before the form loads, because Load copies them into
''' the title. They set IntraDay and TimeInterval before ChartData, because assigning ChartData runs
''' DispData at once and reads those two values then. DispData re-invokes itself on the form's
''' thread before touching the grid, so ChartData may be assigned from another thread. For intraday
''' data with interval 0 only time, close and volume are shown; otherwise open, high and low appear
''' as well.
''' </summary>
Public Class frmTickList

    ''' <summary>
    ''' Grid column indices. Row 0 is the header.
    ''' </summary>
    Private Const cDATETIME As Short = 1
    Private Const cOPEN As Short = 2
    Private Const cHIGH As Short = 3
    Private Const cLOW As Short = 4
    Private Const cCLOSE As Short = 5
    Private Const cVOL As Short = 6

    ''' <summary>
    ''' Count of elements already written: DispData fills rows only for elements after this count,
    ''' so at its default of 0 every element is written.
    ''' </summary>
    Private iNoOfRows As Integer
    Private m_iToken As Integer
    Private m_sScripName As String
    Dim m_ChartData() As frmChart.stChartData
    Private m_bIntraDay As Boolean
    Private m_iTimeInterval As Short
    ''' <summary>
    ''' Lets DispData call itself through Invoke when it runs off the form's thread.
    ''' </summary>
    Private Delegate Sub dgDispData()

    Public Property Token() As Integer
        Get
            Return m_iToken
        End Get
        Set(ByVal Value As Integer)
            m_iToken = Value
        End Set
    End Property
    Public WriteOnly Property ScripName() As String

        Set(ByVal sScripName As String)
            m_sScripName = sScripName.Trim
        End Set
    End Property
    Public WriteOnly Property ChartData() As frmChart.stChartData()
        Set(ByVal Value As frmChart.stChartData())
            m_ChartData = Value
            ' Refreshes the grid immediately, so IntraDay and TimeInterval must already hold their
            ' final values.
            DispData()
        End Set
    End Property
    Public WriteOnly Property IntraDay() As Boolean
        Set(ByVal bIntraDay As Boolean)
            m_bIntraDay = bIntraDay
        End Set
    End Property
    Public WriteOnly Property TimeInterval() As Short
        Set(ByVal iTimeInterval As Short)
            m_iTimeInterval = iTimeInterval
        End Set
    End Property

    Private Sub frmTickList_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyUp
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub


    Private Sub frmTickList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Appends token and scrip name, so token 500 with name ABC gives " [500-ABC ]"; both
            ' must be set before the form is shown.
            Me.Text = Me.Text & " [" & m_iToken & "-" & m_sScripName & " ]"
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The grid normally has focus and receives the key itself, so it repeats the form's
    ''' Escape-to-close check.
    ''' </summary>
    Private Sub c1fgTickList_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles c1fgTickList.KeyUp
        Try
            If e.KeyCode = Keys.Escape Then
                Me.Close()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub DispData()
        Try
            ' Invoke blocks until the form's thread has run DispData, so the caller returns only
            ' after the grid is filled.
            If Me.InvokeRequired Then
                Dim objDg As New dgDispData(AddressOf DispData)
                Me.Invoke(objDg, New Object() {})
            Else
                ' Nothing leaves the grid untouched; an empty array gets past this check, but the
                ' loop then runs zero times.
                If m_ChartData Is Nothing Then Return
                Dim iNewRows As Integer = m_ChartData.Length
                With c1fgTickList
                    ' Sizes the grid to one header row plus one row per element, so 20 elements
                    ' give 21 rows. This happens only when the grid already has a header and at
                    ' least one data row and the data is not empty.
                    If .Rows.Count >= 2 And m_ChartData.Length > 0 Then
                        .Rows.Count = iNewRows + 1
                    End If
                    ' Open, high and low are hidden only for intraday data with interval 0; daily
                    ' data, or intraday data with any other interval, shows them.
                    Dim bShowOHLC As Boolean = Not (m_bIntraDay And m_iTimeInterval = 0)
                    .Rows(0).Item(cDATETIME) = IIf(m_bIntraDay, "Time", "Date")

                    If bShowOHLC Then
                        .Rows(0).Item(cCLOSE) = "Price"
                        Me.Width = 489
                    Else
                        .Rows(0).Item(cCLOSE) = "Close"
                        ' Nothing in this method makes these columns visible again, so once an
                        ' instance has shown the narrow layout it keeps it.
                        .Cols(cOPEN).Visible = False
                        .Cols(cHIGH).Visible = False
                        .Cols(cLOW).Visible = False
                        Me.Width = 258
                    End If

                    Dim iRow As Integer
                    For iCntr As Integer = iNoOfRows + 1 To iNewRows
                        ' Reverses the order so the last element lands in row 1: with 3 elements,
                        ' iCntr 1 fills row 3 and iCntr 3 fills row 1.
                        iRow = iNewRows - iCntr + 1
                        If bShowOHLC Then
                            ' The array index is iCntr - 1 because the loop counts from 1.
                            .Rows(iRow).Item(cDATETIME) = Format(m_ChartData(iCntr - 1).dtmDateTime, "hh:mm tt")
                            ' "#.00" always prints two decimals and drops a zero integer part, so
                            ' 0.5 shows as ".50" and 12.3 as "12.30".
                            .Rows(iRow).Item(cOPEN) = Format(m_ChartData(iCntr - 1).sngOpen, "#.00")
                            .Rows(iRow).Item(cHIGH) = Format(m_ChartData(iCntr - 1).sngHigh, "#.00")
                            .Rows(iRow).Item(cLOW) = Format(m_ChartData(iCntr - 1).sngLow, "#.00")
                        Else
                            ' Seconds are included here, so entries within the same minute still
                            ' show different times.
                            .Rows(iRow).Item(cDATETIME) = Format(m_ChartData(iCntr - 1).dtmDateTime, "hh:mm:ss tt")
                        End If
                        .Rows(iRow).Item(cCLOSE) = Format(m_ChartData(iCntr - 1).sngClose, "#.00")
                        ' "#0" prints a whole number with at least one digit, so zero volume shows
                        ' as "0".
                        .Rows(iRow).Item(cVOL) = Format(m_ChartData(iCntr - 1).lVol, "#0")
                    Next
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

End Class
