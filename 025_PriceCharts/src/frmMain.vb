''' <summary>
''' Loads price series from CSV files in the application folder and passes them to the chart form.
''' Each button click reads the start index from a text box and calls DisplayChart. DisplayChart
''' picks the end-of-day or intraday reader, sets the chart form's range and properties, shows the
''' form and then opens the chart with the parsed records. Both readers use file number 1, grow
''' their arrays in blocks of 100 and trim them to the record count. Errors are logged and swallowed
''' at each level, so a failed read yields Nothing and the chart is never opened.
''' </summary>
Public Class frmMain

    Private Sub btnEoDChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEoDChart.Click
        Try
            ' The chart type is the combo's selected index cast to eChartType. CLng throws on a
            ' non-numeric start point, and the Catch only logs it, so no chart appears.
            DisplayChart(eChart.EoD, CType(cmbChartType.SelectedIndex, eChartType), Application.StartupPath & "\iil.csv", CLng(txtStartDataPoint.Text))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub btnIntraDayChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIntraDayChart.Click
        Try
            ' Intraday charts always use the line type, whatever the combo holds.
            DisplayChart(eChart.IntraDay, eChartType.Line, Application.StartupPath & "\RPLIntraDay.csv", CLng(txtStartDataPoint.Text))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub DisplayChart(ByVal emChart As eChart, ByVal emChartType As eChartType, ByVal sDataFile As String, Optional ByVal lStartDataPoint As Long = 0)
        Dim oChartData() As frmChart.stChartData
        Dim sngBestBuy(,) As Single

        Try
            With frmChart
                oChartData = Nothing
                .Chart = emChart
                .ChartType = emChartType

                If emChart = eChart.IntraDay Then
                    oChartData = ReadIntraDayFromFile(sDataFile)

                    ' Convert.ToInt32 throws when the start point lies outside the Int32 range,
                    ' and that error goes to this method's Catch.
                    .StartDataPoint = Convert.ToInt32(lStartDataPoint)
                    ' EndDataPoint is the last index of the parsed array. A Nothing array from a
                    ' failed read throws here, before Show, and lands in the Catch.
                    .EndDataPoint = oChartData.GetUpperBound(0)
                    .Show()

                    ' Ten fixed rows of two values each go to UpdateBest5. Fixed average traded
                    ' price and previous close are also set before the intraday records are
                    ' opened.
                    sngBestBuy = New Single(,) {{22901, 167.6}, {48214, 167.45}, {757, 167.4}, {8765, 167.25}, {9582, 167.2}, _
                                                {3126, 167.8}, {10325, 167.85}, {5000, 167.9}, {16352, 168}, {13317, 168.05}}
                    .UpdateBest5(sngBestBuy)
                    .AverageTradedPrice = 167.06
                    .PreviousClose = 166.0
                    .OpenChartIntraday(1, "", oChartData)
                Else
                    oChartData = ReadEoDFromFile(sDataFile)

                    .StartDataPoint = Convert.ToInt32(lStartDataPoint)
                    .EndDataPoint = oChartData.GetUpperBound(0)
                    ' The form is shown before OpenChartEOD is called, the same order as the
                    ' intraday branch.
                    .Show()
                    .OpenChartEOD(1, "", oChartData)
                End If

            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Function ReadEoDFromFile(ByVal sFileName As String) As frmChart.stChartData()
        Dim oChartData() As frmChart.stChartData = Nothing
        Dim lCount As Integer

        Try
            lCount = 0
            FileOpen(1, sFileName, OpenMode.Input, OpenAccess.Read)

            Dim sTemp As String = ""
            Do While EOF(1) = False
                ' Capacity grows in blocks of 100. At lCount 0, 100 and 200 the upper bound
                ' becomes 99, 199 and 299, so each block fills before the next ReDim.
                If (lCount Mod 100 = 0) Then ReDim Preserve oChartData(lCount + 99)

                Input(1, sTemp)
                ' A first field of "Date" marks the header row. Its six remaining names are
                ' skipped, and the next field read becomes the first record's date.
                If sTemp = "Date" Then
                    Input(1, sTemp) 'Open
                    Input(1, sTemp) 'High
                    Input(1, sTemp) 'low
                    Input(1, sTemp) 'Close
                    Input(1, sTemp) 'Pcls
                    Input(1, sTemp) 'Volume
                End If
                ' After the date string come open, high, low, close and volume, read straight into
                ' the record.
                oChartData(lCount).dtmDateTime = ctod(sTemp)
                Input(1, oChartData(lCount).sngOpen) 'open
                Input(1, oChartData(lCount).sngHigh) 'high
                Input(1, oChartData(lCount).sngLow) 'low
                Input(1, oChartData(lCount).sngClose) 'close
                Input(1, oChartData(lCount).lVol)
                lCount = lCount + 1
            Loop

            ' Trims the spare slots, so 250 records leave an upper bound of 249.
            ReDim Preserve oChartData(lCount - 1)
        Catch ex As Exception
            ErrorLog(ex)
            ShowMessage(ex)
            ' On any read or parse error the caller gets Nothing rather than a partial array.
            oChartData = Nothing
        Finally
            ' File number 1 is shared by both readers, so it is closed here even after an error.
            FileClose(1)
        End Try

        Return oChartData
    End Function

    Private Function ReadIntraDayFromFile(ByVal sFileName As String) As frmChart.stChartData()
        Dim oChartData() As frmChart.stChartData = Nothing
        Dim lCount As Integer

        Try
            lCount = 0
            FileOpen(1, sFileName, OpenMode.Input, OpenAccess.Read)
            Dim sTemp As String = String.Empty
            Dim sngTemp As Single = 0

            Do While EOF(1) = False
                If (lCount Mod 100 = 0) Then ReDim Preserve oChartData(lCount + 99)
                Input(1, sTemp)
                ' The intraday header holds four names, and the three after "Date" are skipped.
                If sTemp = "Date" Then
                    Input(1, sTemp)
                    Input(1, sTemp) 'Close
                    Input(1, sTemp) 'Volume
                End If
                ' CDate parses date and time with the current culture, unlike the fixed character
                ' positions used by ctod.
                oChartData(lCount).dtmDateTime = CDate(sTemp)
                Input(1, sngTemp) ' Open = High = low = Close
                oChartData(lCount).sngOpen = sngTemp
                oChartData(lCount).sngHigh = sngTemp
                oChartData(lCount).sngLow = sngTemp
                oChartData(lCount).sngClose = sngTemp
                Input(1, oChartData(lCount).lVol)
                lCount = lCount + 1
            Loop
            ReDim Preserve oChartData(lCount - 1)
        Catch ex As Exception
            ErrorLog(ex)
            ShowMessage(ex)
            oChartData = Nothing
        Finally
            FileClose(1)
        End Try

        Return oChartData
    End Function

    Private Function ctod(ByVal sDate As String) As Date
        Try
            ' Takes the day from characters 0–1, the month from 3–4 and the year from 6–9, so any
            ' single-character separators work. On a short or non-numeric string the error is
            ' logged and the default Date value is returned.
            ctod = DateSerial(CInt(sDate.Substring(6, 4)), CInt(sDate.Substring(3, 2)), CInt(sDate.Substring(0, 2)))
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

End Class
