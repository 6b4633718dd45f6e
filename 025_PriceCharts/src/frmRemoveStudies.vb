''' <summary>
''' Shows the studies currently drawn on a chart as a checklist and removes the checked ones. The
''' Load handler fills lstStudies and, row for row, alStudies with a code naming each study, so a
''' checked index maps back to a study kind; each moving average gets cMA plus its array index.
''' btnRemove clears each chosen study's data and unchecks its chart menu option. It then uses
''' GetExistingPosn and ApplyNewPosn to close gaps in the panel positions of the remaining studies,
''' compacts the MA array, and hands the result back to the chart form. Studies and ChartForm must
''' be set before the form is shown, and every handler sends exceptions to ErrorLog.
''' </summary>
Public Class frmRemoveStudies

#Region "Data Definitions"
    'Integer constants for the currently selected rb_
    Public Const cMA As Short = 100
    ''' <summary>
    ''' Single-study codes stay below cMA, so cMA plus an MA index (100, 101, ...) never collides
    ''' with them.
    ''' </summary>
    Public Const cBOLLBAND As Short = 2
    Public Const cATR As Short = 3
    Public Const cWILLR As Short = 4
    Public Const cRSI As Short = 5
    Public Const cROC As Short = 6
    Public Const cMFI As Short = 7
    Public Const cMACD As Short = 8
    Public Const cSTOC As Short = 9
    Public Const cMOME As Short = 10
    Public Const cSTDDEV As Short = 11
    Public Const cOBV As Short = 12

    ''' <summary>
    ''' Holds one study code per lstStudies row, in the same order, so a CheckedIndices value
    ''' indexes straight into it.
    ''' </summary>
    Private alStudies As New ArrayList

    ''' <summary>
    ''' Working set of studies, edited by btnRemove and passed back through the chart form's Studies
    ''' property.
    ''' </summary>
    Private m_Studies As frmChart.stStudies
    Private m_ChartForm As frmChart

#End Region

#Region "Properties"
    Public Property Studies() As frmChart.stStudies
        Get
            Studies = m_Studies
        End Get
        Set(ByVal value As frmChart.stStudies)
            m_Studies = value
        End Set
    End Property

    ''' <summary>
    ''' Needed before Remove is clicked, because btnRemove unchecks menu options on this form and
    ''' writes the edited studies back to it.
    ''' </summary>
    Public WriteOnly Property ChartForm() As frmChart
        Set(ByVal value As frmChart)
            m_ChartForm = value
        End Set
    End Property
#End Region

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            Dim bScroll As Boolean = False

            ' Takes the slot table before any Posn is cleared, because the per-study branches
            ' below need the old Posn as an index into it.
            Dim aPosn() As Short = GetExistingPosn()
            For Each nStudyIndex As Integer In lstStudies.CheckedIndices
                ' Moving averages only lose their Data here, so the indexes encoded in the other
                ' MA codes stay valid inside this loop. The array is compacted after the loop. For
                ' example, code 102 clears MA(2).
                If CShort(alStudies(nStudyIndex)) >= cMA Then
                    m_Studies.MA(CShort(alStudies(nStudyIndex)) - cMA).Data = Nothing
                ElseIf CShort(alStudies(nStudyIndex)) = cBOLLBAND Then
                    m_Studies.BollBand.Data = Nothing
                    ' Bollinger Band is not tracked in the slot table, so only its Posn is reset.
                    m_Studies.BollBand.Posn = 0

                    m_ChartForm.csmOpt_BollBand.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cATR Then
                    m_Studies.ATR.Data = Nothing
                    ' Marks the old slot -1 before Posn is zeroed, since Posn is the index.
                    ' ApplyNewPosn keeps only slots above zero, so this study drops out of the
                    ' numbering.
                    aPosn(m_Studies.ATR.Posn) = -1
                    m_Studies.ATR.Posn = 0

                    m_ChartForm.csmOpt_ATR.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cWILLR Then
                    m_Studies.WillR.Data = Nothing
                    aPosn(m_Studies.WillR.Posn) = -1
                    m_Studies.WillR.Posn = 0

                    m_ChartForm.csmOpt_WilliamsR.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cRSI Then
                    m_Studies.RSI.Data = Nothing
                    aPosn(m_Studies.RSI.Posn) = -1
                    m_Studies.RSI.Posn = 0

                    m_ChartForm.csmOpt_RSI.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cROC Then
                    m_Studies.ROC.Data = Nothing
                    aPosn(m_Studies.ROC.Posn) = -1
                    m_Studies.ROC.Posn = 0

                    m_ChartForm.csmOpt_ROC.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cMFI Then
                    m_Studies.MFI.Data = Nothing
                    aPosn(m_Studies.MFI.Posn) = -1
                    m_Studies.MFI.Posn = 0

                    m_ChartForm.csmOpt_MFI.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cMACD Then
                    m_Studies.MACD.Data = Nothing
                    aPosn(m_Studies.MACD.Posn) = -1
                    m_Studies.MACD.Posn = 0

                    m_ChartForm.csmOpt_MACD.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cSTOC Then
                    m_Studies.Stoc.Data = Nothing
                    aPosn(m_Studies.Stoc.Posn) = -1
                    m_Studies.Stoc.Posn = 0

                    m_ChartForm.csmOpt_Stochastics.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cMOME Then
                    m_Studies.Mome.Data = Nothing
                    aPosn(m_Studies.Mome.Posn) = -1
                    m_Studies.Mome.Posn = 0

                    m_ChartForm.csmOpt_Momentum.CheckState = CheckState.Unchecked
                ElseIf CShort(alStudies(nStudyIndex)) = cOBV Then
                    m_Studies.OBV.Data = Nothing
                    aPosn(m_Studies.OBV.Posn) = -1
                    m_Studies.OBV.Posn = 0

                    m_ChartForm.csmOpt_OnBalVol.CheckState = CheckState.Unchecked
                End If
            Next
            ' Renumbers the surviving panel studies so their positions run 1, 2, 3 with no gaps.
            ApplyNewPosn(aPosn)

            If Not m_Studies.MA Is Nothing Then
                ' Sized for every existing entry and filled from the front with the moving
                ' averages that still have Data.
                Dim aMA(m_Studies.MA.GetUpperBound(0)) As frmChart.stMA
                Dim nMAIndex As Integer
                For ctr As Integer = 0 To m_Studies.MA.GetUpperBound(0)
                    If Not m_Studies.MA(ctr).Data Is Nothing Then
                        aMA(nMAIndex) = m_Studies.MA(ctr)
                        nMAIndex += 1
                    End If
                Next
                ' Trims to the survivor count. With no survivors this becomes ReDim to -1, which
                ' leaves an empty array rather than Nothing.
                ReDim Preserve aMA(nMAIndex - 1)
                m_Studies.MA = aMA
                ' Keeps the chart's moving average menu check in step with whether any moving
                ' average remains.
                If nMAIndex > 0 Then
                    m_ChartForm.csmOpt_MovAvg.CheckState = CheckState.Checked
                Else
                    m_ChartForm.csmOpt_MovAvg.CheckState = CheckState.Unchecked
                End If
            End If
            ' Hands the edited studies back so the chart sees the removals and the new positions.
            m_ChartForm.Studies = m_Studies
            Me.Close()
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmRemoveStudies_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If Not m_Studies.MA Is Nothing Then
                Dim ctr As Integer
                With Studies
                    For ctr = 0 To .MA.GetUpperBound(0)
                        If Not m_Studies.MA(ctr).Data Is Nothing Then
                            ' The label shows the average's Type and period so that several moving
                            ' averages can be told apart.
                            lstStudies.Items.Add("Moving Average (" & m_Studies.MA(ctr).Type & ", " & m_Studies.MA(ctr).n.ToString & ")", False)
                            ' Encodes the MA index in the code, so MA(3) becomes 103 and btnRemove
                            ' recovers 3 by subtracting cMA.
                            alStudies.Add(cMA + ctr)
                        End If
                    Next
                End With
            End If

            If Not m_Studies.BollBand.Data Is Nothing Then
                lstStudies.Items.Add("Bollinger Band (" & m_Studies.BollBand.n & ")", False)
                alStudies.Add(cBOLLBAND)
            End If

            If Not m_Studies.ATR.Data Is Nothing Then
                lstStudies.Items.Add("Average True Range (" & m_Studies.ATR.n & ")", False)
                alStudies.Add(cATR)
            End If

            If Not m_Studies.WillR.Data Is Nothing Then
                lstStudies.Items.Add("Williams %R (" & m_Studies.WillR.n & ")", False)
                alStudies.Add(cWILLR)
            End If

            If Not m_Studies.RSI.Data Is Nothing Then
                lstStudies.Items.Add("Relative Strength Index (" & m_Studies.RSI.n & ")", False)
                alStudies.Add(cRSI)
            End If

            If Not m_Studies.ROC.Data Is Nothing Then
                lstStudies.Items.Add("Price Rate of Change (" & m_Studies.ROC.n & ")", False)
                alStudies.Add(cROC)
            End If

            If Not m_Studies.MFI.Data Is Nothing Then
                lstStudies.Items.Add("Money Flow Index (" & m_Studies.MFI.n & ")", False)
                alStudies.Add(cMFI)
            End If

            If Not m_Studies.MACD.Data Is Nothing Then
                lstStudies.Items.Add("Moving Average Convergence Divergence (" & m_Studies.MACD.nLong & ", " & m_Studies.MACD.nShort & ", " & m_Studies.MACD.SignalPeriods & ")", False)
                alStudies.Add(cMACD)
            End If

            If Not m_Studies.Stoc.Data Is Nothing Then
                lstStudies.Items.Add("Stochastics (" & m_Studies.Stoc.KPeriod & ", " & m_Studies.Stoc.NPeriod & ")", False)
                alStudies.Add(cSTOC)
            End If

            If Not m_Studies.Mome.Data Is Nothing Then
                lstStudies.Items.Add("Momentum (" & m_Studies.Mome.n & ")", False)
                alStudies.Add(cMOME)
            End If

            If Not m_Studies.OBV.Data Is Nothing Then
                lstStudies.Items.Add("On Balance Volume", False)
                alStudies.Add(cOBV)
            End If

            ' With nothing to remove, the dialog closes as soon as it loads.
            If lstStudies.Items.Count = 0 Then
                Me.Close()
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a table indexed by panel position, holding the code of the study in each slot. Slot
    ''' 0 stays unused because Posn 0 means the study has no panel. For example, MACD at Posn 1 and
    ''' RSI at Posn 2 give aPosn(1)=8 and aPosn(2)=5. A Posn above 9 throws, and the caller then
    ''' gets Nothing.
    ''' </summary>
    Private Function GetExistingPosn() As Short()
        Try
            Dim aPosn(9) As Short
            If Not m_Studies.ATR.Posn = 0 Then
                aPosn(m_Studies.ATR.Posn) = cATR
            End If
            If Not m_Studies.WillR.Posn = 0 Then
                aPosn(m_Studies.WillR.Posn) = cWILLR
            End If
            If Not m_Studies.RSI.Posn = 0 Then
                aPosn(m_Studies.RSI.Posn) = cRSI
            End If
            If Not m_Studies.ROC.Posn = 0 Then
                aPosn(m_Studies.ROC.Posn) = cROC
            End If
            If Not m_Studies.MFI.Posn = 0 Then
                aPosn(m_Studies.MFI.Posn) = cMFI
            End If
            If Not m_Studies.MACD.Posn = 0 Then
                aPosn(m_Studies.MACD.Posn) = cMACD
            End If
            If Not m_Studies.Stoc.Posn = 0 Then
                aPosn(m_Studies.Stoc.Posn) = cSTOC
            End If
            If Not m_Studies.Mome.Posn = 0 Then
                aPosn(m_Studies.Mome.Posn) = cMOME
            End If
            If Not m_Studies.OBV.Posn = 0 Then
                aPosn(m_Studies.OBV.Posn) = cOBV
            End If
            Return aPosn
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Copies codes above zero into consecutive slots from 1 up, skipping empty slots and removed
    ''' (-1) slots, then sets each study's Posn to its new slot. For example, slots 3, 5, 8 with RSI
    ''' (5) removed become 3, -1, 8 and then 3, 8, so MACD moves from Posn 3 to Posn 2.
    ''' </summary>
    Private Sub ApplyNewPosn(ByVal aPosn() As Short)
        Try
            Dim i As Integer
            Dim ctr As Integer
            Dim aNewPosn(9) As Short
            For ctr = 1 To aPosn.GetUpperBound(0)
                If aPosn(ctr) > 0 Then
                    i += 1
                    aNewPosn(i) = aPosn(ctr)
                End If
            Next
            ' Shrinks the array to the last filled slot, so the loop below visits only real
            ' entries.
            ReDim Preserve aNewPosn(i)

            ' Removed studies already have Posn 0 and no slot here, so they keep Posn 0.
            For ctr = 1 To aNewPosn.GetUpperBound(0)
                If aNewPosn(ctr) = cATR Then
                    m_Studies.ATR.Posn = ctr
                ElseIf aNewPosn(ctr) = cWILLR Then
                    m_Studies.WillR.Posn = ctr
                ElseIf aNewPosn(ctr) = cRSI Then
                    m_Studies.RSI.Posn = ctr
                ElseIf aNewPosn(ctr) = cROC Then
                    m_Studies.ROC.Posn = ctr
                ElseIf aNewPosn(ctr) = cMFI Then
                    m_Studies.MFI.Posn = ctr
                ElseIf aNewPosn(ctr) = cMACD Then
                    m_Studies.MACD.Posn = ctr
                ElseIf aNewPosn(ctr) = cSTOC Then
                    m_Studies.Stoc.Posn = ctr
                ElseIf aNewPosn(ctr) = cMOME Then
                    m_Studies.Mome.Posn = ctr
                ElseIf aNewPosn(ctr) = cOBV Then
                    m_Studies.OBV.Posn = ctr
                End If
            Next
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
End Class
