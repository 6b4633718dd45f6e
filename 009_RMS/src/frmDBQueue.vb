' Shows a mismatch count that is fetched from a stored procedure by polling, and queue counts that
' other code pushes in. The threading timer is one-shot: it is created in Load with an infinite
' period, so each callback stops it and then rearms it with the current m_interval. Timer
' callbacks and UpdQueueCount calls can arrive on non-UI threads, so both re-enter themselves on
' the UI thread through Invoke before touching labels. The Rapid and Normal buttons only swap
' m_interval between 1000 and 60000 ms and restart the countdown.
Imports System.Windows.Forms
Imports System.Threading
Imports ClassLibrary
Imports System.Math

Public Class frmDBQueue
    Dim m_objFS As FormSettings.clsFormSettings
    Dim m_timer As System.Threading.Timer
    ''' <summary>
    ''' Delay in milliseconds used whenever the timer is rearmed: 60000 normally, 1000 in rapid
    ''' mode.
    ''' </summary>
    Dim m_interval As Integer
    Dim m_sConnStr As String
    ''' <summary>
    ''' Number of queries fired since the form loaded, shown before each query runs.
    ''' </summary>
    Dim m_Count As Integer

    Public Sub New(ByVal rect As Rectangle)
        InitializeComponent()

        m_objFS = New FormSettings.clsFormSettings
        m_objFS.ParentForm = Me
        m_objFS.FormName = Me.Name
        m_objFS.UserId = ""
        m_objFS.CloseOnEscapeKey = True

        ' rect is treated as the outer size, so the border (Size minus ClientSize) is removed; for
        ' example, rect 800x600 with a 16x39 border gives a client size of 784x561.
        If Not rect.Size.IsEmpty Then
            m_objFS.ClientSize = Size.Subtract(rect.Size, Size.Subtract(Me.Size, Me.ClientSize))
        End If
    End Sub

    Private Sub btnRapid_Click(sender As System.Object, e As System.EventArgs) Handles btnRapid.Click
        Try
            btnNormal.Visible = True
            btnRapid.Visible = False
            m_interval = 1000
            ' Passing Infinite as the period keeps the timer one-shot; the next tick comes within
            ' a second and then rearms itself with m_interval.
            m_timer.Change(m_interval, Timeout.Infinite)
        Catch ex As Exception
            Call ClassLibrary.ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnNormal_Click(sender As System.Object, e As System.EventArgs) Handles btnNormal.Click
        Try
            btnNormal.Visible = False
            btnRapid.Visible = True
            m_interval = 60000

            m_timer.Change(m_interval, Timeout.Infinite)
        Catch ex As Exception
            Call ClassLibrary.ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmDBQueue_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            m_interval = 60000
            btnNormal.Visible = False
            btnRapid.Visible = True
            ' The first query runs 60 s after load, well after the connection string below has
            ' been read.
            m_timer = New System.Threading.Timer(AddressOf GetTrdMismatch, Nothing, m_interval, Timeout.Infinite)
            Dim oConnStr As New clsConnStr
            m_sConnStr = oConnStr.GetConnectionString(System.Windows.Forms.Application.StartupPath & "\xHawkeye.udl")
        Catch ex As Exception
            Call ClassLibrary.ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disposing the timer stops further scheduled ticks once the form is gone.
    ''' </summary>
    Private Sub frmDBQueue_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If m_timer IsNot Nothing Then
            m_timer.Dispose()
            m_timer = Nothing
        End If
    End Sub

    Private Delegate Sub dgGetTrdMismatch(ByVal state As Object)
    Private Sub GetTrdMismatch(ByVal state As Object)
        Try
            ' Timer ticks run on a thread-pool thread; Invoke blocks that thread until this same
            ' method has run on the UI thread.
            If Me.InvokeRequired Then
                Dim d As New dgGetTrdMismatch(AddressOf GetTrdMismatch)
                Me.Invoke(d, New Object() {state})
            Else
                ' The timer is halted during the query so that a slow query cannot overlap the
                ' next tick.
                m_timer.Change(Timeout.Infinite, Timeout.Infinite)
                Try
                m_Count += 1
                Me.lblMismatch.Text = "Fired Query. Count = " & m_Count
                Dim oADO As New clsADO
                Dim dt As DataTable
                oADO.BuildNewSQLCommand("PROC_HawkEyeMismatchCount")
                dt = oADO.GetDataTableFromSP(m_sConnStr)
                ' Only the first column of the first row is shown; with no rows, the label keeps
                ' its previous value.
                If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                    Me.lblMismatchQ.Text = Conv2Str(dt.Rows(0).Item(0))
                    Me.lblMismatchQ.Refresh()
                End If
                Finally
                ' The timer is rearmed even when the query throws, so polling continues; the
                ' exception still reaches the outer Catch and is logged.
                m_timer.Change(m_interval, Timeout.Infinite)
                End Try
            End If
        Catch ex As Exception
            Call ClassLibrary.ErrorLog(ex)
        End Try
    End Sub

    Private Delegate Sub dgUpdQueueCount(ByVal QType As Integer, ByVal QCnt As Integer)
    ''' <summary>
    ''' May be called from any thread; QType 0, 1 or 2 picks which label shows QCnt, and any other
    ''' value changes nothing.
    ''' </summary>
    Public Sub UpdQueueCount(ByVal QType As Integer, ByVal QCnt As Integer)
        Try
            If Me.InvokeRequired Then
                Dim d As New dgUpdQueueCount(AddressOf UpdQueueCount)
                Me.Invoke(d, New Object() {QType, QCnt})
            Else
                If QType = 0 Then
                    Me.lblOrdConfQ.Text = QCnt.ToString
                    Me.lblOrdConfQ.Refresh()
                ElseIf QType = 1 Then
                    Me.lblExchConfQ.Text = QCnt.ToString
                    Me.lblExchConfQ.Refresh()
                ElseIf QType = 2 Then
                    Me.lblTrdConfQ.Text = QCnt.ToString
                    Me.lblTrdConfQ.Refresh()
                End If

            End If
        Catch ex As Exception
            Call ClassLibrary.ErrorLog(ex)
        End Try
    End Sub
End Class
