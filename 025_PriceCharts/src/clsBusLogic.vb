Public Class clsBusLogic

    ' Calculates SMA (Simple Moving Average) for the given data in Array of type stChartData
    ' n - Number of periods
    Public Function CalcSMA(ByVal ChartData() As frmChart.stChartData, ByVal n As Integer) As Single()
        Try
            Dim dblSum As Double
            Dim sngSMA() As Single
            Dim j As Integer

            ' The output has one entry per input row. The first n-1 entries stay 0 because a full
            ' window is not yet available.
            ReDim sngSMA(ChartData.GetUpperBound(0))
            'Calculate the sum for first 'n-1' elements, basic SMA formula
            ' SMA = Sum of last n ChartData / n

            For j = 0 To n - 1
                dblSum += ChartData(j).sngClose
            Next

            ' For the first SMA value, store the sum
            ' Keep the first (n-1) values of sngSMA as 0
            sngSMA(n - 1) = dblSum / n

            ' OK; The first sum is calcluated and also the first SMA is calculated, make the dblSum += lastclose - firstclose

            For j = n To ChartData.GetUpperBound(0)
                ' Running sum: add the newest close and drop the one n back. For n = 3 and closes
                ' 10, 11, 12, 13, the sum 33 gives 11, then 33 + 13 - 10 = 36 gives 12.
                dblSum += ChartData(j).sngClose - ChartData(j - n).sngClose
                sngSMA(j) = dblSum / n
            Next

            CalcSMA = sngSMA

        Catch excp As Exception
            ErrorLog(excp)
            CalcSMA = Nothing

        End Try

    End Function

    ' Calculates WMA (Weighted Moving Average) for the given data in Array of type stChartData
    ' n - Number of periods
    Public Function CalcWMA(ByVal ChartData() As frmChart.stChartData, ByVal n As Integer) As Single()
        Try
            Dim sngWMA() As Single
            Dim sngWtSum, sngDivBy As Double
            Dim i As Integer

            ReDim sngWMA(ChartData.GetUpperBound(0))

            ' The WMA is derived according to a weighted formula. The type of price being weighted is relative to the benchmark being derived.

            ' The divisor in the WMA NUMBER of days for which the WMA is considered.
            ' Sum upto 'n' in AP is = (2a + (n-1)d) * n/2 [a=1, d=1]

            sngDivBy = SumOfAP(1, n, 1)

            sngWtSum = GetWtSum(ChartData, 0, n - 1)
            sngWMA(n - 1) = sngWtSum / sngDivBy

            For i = n To ChartData.GetUpperBound(0)

                sngWtSum = GetWtSum(ChartData, (i - n + 1), i)
                sngWMA(i) = sngWtSum / sngDivBy
            Next

            CalcWMA = sngWMA
        Catch excp As Exception
            ErrorLog(excp)
            CalcWMA = Nothing
        End Try

    End Function

    ' Returns the weighted sum of chart data from iStart to iEnd
    Private Function GetWtSum(ByVal ChartData() As frmChart.stChartData, ByVal iStart As Short, ByVal iEnd As Short) As Double
        Try
            Dim dblWtSum As Double

            Dim i As Integer

            dblWtSum = 0

            ' Multiply each close with the weight.
            For i = iStart To iEnd
                ' Weights run from 1 for the oldest close to (iEnd - iStart + 1) for the newest,
                ' so recent closes count most.
                dblWtSum += ChartData(i).sngClose * (i - iStart + 1)
            Next
            ' On an exception nothing is assigned, so the function returns 0.
            GetWtSum = dblWtSum
        Catch excp As Exception
            ErrorLog(excp)

        End Try
    End Function

    ' Calculates EMA (Exponential Moving Average) for the given data in Array of type stChartData
    ' n - Number of periods
    Public Function CalcEMA(ByVal ChartData() As frmChart.stChartData, ByVal n As Integer) As Single()
        Try
            Dim dblSum As Double
            Dim sngK As Single
            Dim sngEMA() As Single
            Dim i As Integer

            ReDim sngEMA(ChartData.GetUpperBound(0))

            ' EMA =  (CurClose x K)  + Prev EMA (1-K), K = SmooFactor / (1 + time periods)

            ' Smoothing factor 2/1+n
            sngK = 2 / (1 + n)

            ' The first calculated value is an N-period SMA and used as the EMA value for the previous period. Ths the
            ' first value is just SMA

            ' Sum is calculated for the very first element (1..n), store this sum value

            For i = 0 To n - 1
                dblSum += ChartData(i).sngClose
            Next

            ' The first EMA is the SMA of the first n closes, placed at n-1. Each later value
            ' builds on it.
            sngEMA(n - 1) = dblSum / n

            ' Continue the rest of the calculations

            For i = n To ChartData.GetUpperBound(0)
                sngEMA(i) = (ChartData(i).sngClose * sngK) + (sngEMA(i - 1) * (1 - sngK))
            Next

            CalcEMA = sngEMA

        Catch excp As Exception
            ErrorLog(excp)
            CalcEMA = Nothing
        End Try

    End Function


    Private Function SumOfAP(ByVal a As Single, ByVal n As Long, ByVal d As Single) As Double
        Try
            'SumOfAP = (2a + (n-1)d)(n/2) is sum of n elements of an AP series

            SumOfAP = ((2 * a) + ((n - 1) * d)) * n / 2

        Catch excp As Exception
            ErrorLog(excp)
        End Try
    End Function

    ' Calculates Bollinger Band  for the given data in Array of type Chart Data
    Public Function CalcBollBand(ByVal ChartData() As frmChart.stChartData, ByVal n As Short, ByVal sd As Short) As Single(,)
        Try
            Dim sngMiddleBand() As Single
            Dim sngStdDev As Single
            Dim sngBnd(,) As Single
            Dim i As Short

            ' Bollinger bands use the following formula for determining the three bands: 
            ' (1) MBand = n-period moving average of price 
            ' (2) UBand = MBand + (k * sd) 'n-period standard deviation of price 
            ' (3) LBand = MBand - (k * sd) 

            ' Preferred practice is to use a 20 period moving average for the moving average and standard deviation, and 2 for k. 
            ' Statistically, 20-period standard deviation and k=2 will include approx 95% of price movement 

            'Mband is 20 period EMA of c

            sngMiddleBand = CalcEMA(ChartData, n)

            ' Column 0 holds the lower band, 1 the middle and 2 the upper. Rows before n stay 0.
            ReDim sngBnd(ChartData.GetUpperBound(0), 2)
            For i = n To ChartData.GetUpperBound(0)
                sngStdDev = StdDev(ChartData, i - n + 1, i)
                ' sd is the band-width multiplier applied to the standard deviation.
                sngBnd(i, 0) = sngMiddleBand(i) - (sd * sngStdDev)      ' LBand
                sngBnd(i, 1) = sngMiddleBand(i)                         ' MBand
                sngBnd(i, 2) = sngMiddleBand(i) + (sd * sngStdDev)      ' UBand
            Next

            CalcBollBand = sngBnd

        Catch excp As Exception
            ErrorLog(excp)
            CalcBollBand = Nothing
        End Try

    End Function

    ' Returns the standard deviation of Close at the give index
    Private Function StdDev(ByVal ChartData() As frmChart.stChartData, ByVal iStart As Short, ByVal iEnd As Short) As Single
        Try

            ' Standard Deviation SD is defined as the sqrt of (1/n-1) SUMi=1 to n of [c(i) - AvgClose]^2
            ' n = 1/n-1 is replaced by 1/n if n > 30

            Dim dblSum As Double
            Dim i, n As Integer
            Dim sngSD, sngAvg As Single

            dblSum = 0

            n = iEnd - iStart + 1
            sngAvg = Average(ChartData, iStart, iEnd)

            For i = iStart To iEnd

                dblSum += (ChartData(i).sngClose - sngAvg) ^ 2
            Next

            ' Two to 30 closes are divided by n - 1 (the sample form); a single close and longer
            ' windows are divided by n. For example, 21 closes divide the squared-deviation sum by 20.
            If n > 1 And n <= 30 Then
                n = n - 1
            End If

            sngSD = System.Math.Sqrt(dblSum / n)
            StdDev = (dblSum / n) ^ 0.5

        Catch excp As Exception
            ErrorLog(excp)

        End Try
    End Function

    ' Returns the average of Close at the give index
    Private Function Average(ByVal ChartData() As frmChart.stChartData, ByVal iStart As Short, ByVal iEnd As Short) As Single
        Try
            Dim dblSum As Double
            Dim i, n As Integer

            dblSum = 0

            n = iEnd - iStart + 1

            For i = iStart To iEnd
                dblSum += ChartData(i).sngClose
            Next

            Average = dblSum / n

        Catch excp As Exception
            ErrorLog(excp)

        End Try
    End Function


    ' Calculates ATR (Average True Range) for the given data in Array ChartData
    ' n - Number of periods
    Public Function CalcATR(ByVal ChartData() As frmChart.stChartData, ByVal n As Short) As Single()
        Try
            'The ATR indicator is exponentially smoothed over a period of fourteen days.

            '(Previous ATR * (13) + current TR)/ 14

            ' The 14-day ATR is simply the average of the daily true range over the last 14 days.

            'What is the Average True Range
            'The average true range is an N-period smoothed moving average 'simple' of the true range values.

            'True Range Formula
            'Define the true range as the greatest of the following:
            ' (1) current high less the current low ( the daily range) 
            '(2) the absolute value of the current high less the previous close 
            '(3) the absolute value of the current low less the previous close 


            Dim sngTR, sngATR() As Single
            Dim sngTRSum As Double
            Dim i, iStart As Short

            ' Day 0 has no previous close, so its true range is just high minus low.
            sngTR = ChartData(0).sngHigh - ChartData(0).sngLow
            sngTRSum = sngTR

            For iStart = 1 To n - 1
                ' Calculate the SUm of True Range for the first 14 days
                sngTR = GetDailyTR(ChartData(iStart).sngHigh, ChartData(iStart).sngLow, ChartData(iStart - 1).sngClose)
                sngTRSum += sngTR
            Next

            ' On the 15th day sum of TR of last 14 days is calculated
            ' Now take the avg; which is ATR as of now

            ReDim sngATR(ChartData.GetUpperBound(0))
            sngATR(n - 1) = sngTRSum / n

            For i = n To ChartData.GetUpperBound(0)
                sngTR = GetDailyTR(ChartData(i).sngHigh, ChartData(i).sngLow, ChartData(i - 1).sngClose)
                ' Smoothed average: for n = 14, the new ATR is (previous ATR x 13 + today's TR) /
                ' 14. Entries before n-1 stay 0.
                sngATR(i) = (((sngATR(i - 1) * (n - 1)) + sngTR) / n)
            Next

            CalcATR = sngATR

        Catch excp As Exception
            ErrorLog(excp)

            CalcATR = Nothing
        End Try
    End Function


    ' Calculates Daily True Range
    Private Function GetDailyTR(ByVal CurrHigh As Single, ByVal CurrLow As Single, ByVal PrevClose As Single) As Single
        Try
            Dim sngDailyRange, sngPrevClsRange, sngCurLowRange As Single

            'What is a daily trading range

            'As the day's high is the highest value price attained during the day and the day's low is the lowest price achieved during the day,
            'the daily range is calculated by subtracting the lowest price from the highest price

            sngDailyRange = CurrHigh - CurrLow

            ' Here PrevClose = PrevClose-1
            sngPrevClsRange = System.Math.Abs(CurrHigh - PrevClose)

            ' SIncei t s prev close, current low will be less than that.
            ' So doing abs
            sngCurLowRange = System.Math.Abs(CurrLow - PrevClose)

            'The greatest of the daily range or the absolute values of the difference between yesterday's close and today's high and low is the true range

            'TrueRange = Max(DailyRange, Max(Abs(PreClose-CurHigh),Abs(PreClose-CurLow)))
            GetDailyTR = Math.Max(sngDailyRange, Math.Max(sngPrevClsRange, sngCurLowRange))
        Catch excp As Exception
            ' On an exception nothing is assigned, so the function returns 0.
            ErrorLog(excp)

        End Try
    End Function

    'Calculates Williams Percent R Index for the given d
    Public Function CalcWilliamsR(ByVal ChartData() As frmChart.stChartData, ByVal n As Short) As Single()
        Try
            Dim sngHigh, sngLow As Single
            Dim i As Short
            Dim sngWilInd() As Single

            ReDim sngWilInd(ChartData.GetUpperBound(0))

            For i = n To ChartData.GetUpperBound(0)

                ' Here (i-n)+1 is not correct since it should be start =1 from the n.
                ' When i is next to n, then n-n would be 0 instead of n-n+1

                GetHighLow(ChartData, (i - n), i, sngHigh, sngLow)

                'Wr(i) = (HH - Close(i)) / (HH - LL) * -100
                sngWilInd(i) = ((sngHigh - ChartData(i).sngClose) / (sngHigh - sngLow)) * (-100)
            Next

            CalcWilliamsR = sngWilInd

        Catch excp As Exception
            ErrorLog(excp)
            CalcWilliamsR = Nothing
        End Try
    End Function

    ' Returns the high and low for the given range of Chart Data

    Private Sub GetHighLow(ByVal ChartData() As frmChart.stChartData, ByVal iStart As Integer, ByVal iEnd As Integer, ByRef sngHigh As Single, ByRef sngLow As Single)
        Dim i As Integer
        Try
            ' The range is inclusive of both ends and is seeded from iStart, so a single-row range
            ' returns that row's high and low.
            sngHigh = ChartData(iStart).sngHigh
            sngLow = ChartData(iStart).sngLow

            For i = iStart + 1 To iEnd

                ' Finding the highest

                If ChartData(i).sngHigh > sngHigh Then
                    sngHigh = ChartData(i).sngHigh
                End If

                If ChartData(i).sngLow < sngLow Then
                    sngLow = ChartData(i).sngLow
                End If
            Next

        Catch excp As Exception
            ErrorLog(excp)

        End Try
    End Sub

    Public Function CalcRSI(ByVal ChartData() As frmChart.stChartData, ByVal n As Short) As Single()
        Try
            Dim sngRSI() As Single
            Dim sngAvgGain, sngAvgLoss, sngK, sngRS As Single
            Dim sngGain(), sngLoss() As Single
            Dim dblSumGain, dblSumLoss As Double
            Dim i As Short

            ReDim sngLoss(ChartData.GetUpperBound(0))
            ReDim sngGain(ChartData.GetUpperBound(0))

            'RSi Calculation  RSi = 100 - 100 / (1+RS)
            ' where RS is the average  Gain Loss

            'If DayClose<YdayClose then Loss = YdayClose - DayClose, Gain = 0
            'If DayClose>YdayClose then Gain = DayClose - YdayClose, Loss = 0
            'If DayClose = YdayClose then Gain =Loss = 0

            For i = 1 To ChartData.GetUpperBound(0)
                ' Only one of gain and loss is set on each day. An unchanged close goes into the
                ' Else branch with a loss of 0, which matches the rule above.
                If ChartData(i).sngClose > ChartData(i - 1).sngClose Then
                    sngGain(i) = ChartData(i).sngClose - ChartData(i - 1).sngClose
                Else
                    sngLoss(i) = ChartData(i - 1).sngClose - ChartData(i).sngClose
                End If
            Next

            '2. AvgGain(n) = Sumi=i to n Gai(i) / n, n=period, n= [1..n) 
            '3. AvgLoss(n) = Sumi=i to n Lossi(i) / n, n=period, n= [1..n) 
            '4. RS(n) = AvgGain(n) / AvgLoss(n), n=period 

            ' Also to seed the EMA formula, we calculate a simple average of the gains and
            ' losses

            For i = 1 To n - 1
                dblSumGain += sngGain(i)
                dblSumLoss += sngLoss(i)
            Next

            sngAvgGain = dblSumGain / (n - 1)
            sngAvgLoss = dblSumLoss / (n - 1)

            ' If the average loss is 0 and the gain is positive, RS becomes infinite and RSI comes
            ' out as 100. If both are 0, the result is NaN.
            sngRS = (sngAvgGain / sngAvgLoss)


            ' RS = AvgGain / AvgLoss

            ReDim sngRSI(ChartData.GetUpperBound(0))

            sngRSI(n - 1) = (100 - (100 / (1 + sngRS)))

            ' The 14 common period is used. The period can range from as low as 5 days up to 100 periods depending on the sensitivity desired

            ' Here the K is taken as 2/1+n. The same weighted average and calculating the EMA as in MACD is done here also.

            sngK = 2 / (1 + n)


            For i = n To ChartData.GetUpperBound(0)
                ' Gains and losses are smoothed with the EMA factor 2/(1+n), the same one as
                ' CalcEMA. For n = 14, K = 2/15, about 0.133.
                sngAvgGain = (sngGain(i) * sngK) + (sngAvgGain * (1 - sngK))
                sngAvgLoss = (sngLoss(i) * sngK) + (sngAvgLoss * (1 - sngK))
                sngRS = sngAvgGain / sngAvgLoss
                sngRSI(i) = (100 - (100 / (1 + (sngRS))))
            Next

            CalcRSI = sngRSI

        Catch excp As Exception
            ErrorLog(excp)
            CalcRSI = Nothing
        End Try
    End Function

    Public Function CalcPriceROC(ByVal ChartData() As frmChart.stChartData, ByVal n As Integer) As Single()
        Try
            Dim sngPriceROC() As Single
            Dim i As Integer

            ReDim sngPriceROC(ChartData.GetUpperBound(0))

            'ROC = today's close versus the close 10 trading days ago. 
            'The ten-day ROC forms a line that oscillates above and below a horizontal zero line.

            ' __Close(t)__
            'Close(t - n)  * 100

            For i = n To ChartData.GetUpperBound(0)
                ' Percent change over n days: a close of 110 against 100 n days earlier gives 10.
                ' A close of 0 n days back gives infinity.
                sngPriceROC(i) = ((ChartData(i).sngClose / ChartData(i - n).sngClose) - 1) * 100
            Next
            CalcPriceROC = sngPriceROC

        Catch excp As Exception
            ErrorLog(excp)
            CalcPriceROC = Nothing
        End Try
    End Function

    ' Calculate Money Flow Index for the given data

    Public Function CalcMFI(ByVal ChartData() As frmChart.stChartData, ByVal n As Short) As Single()
        Try
            ' The MFI is a smoothed n-period oscillator (moving sum) of the ratio between positive and negative money flows.

            Dim sngMFI() As Single
            Dim sngRawMoneyFlow As Double
            Dim sngPrevTypMoneyFlow, sngTypMoneyFlow As Single
            Dim dblNegMF(), dblPosMF() As Double
            Dim i As Short

            ' 1) Typical Price (TP) = (high + low + close)÷3 
            ' 2) Raw Money Flow (RMF) = Typical Price x Volume 
            ' 3) Money Ratio (MR) = (Positive Money Flow) ÷ (Negative Money Flow) 
            ' 4) Money Flow Index = 100 - 100 ÷ ( 1 + MR ) 
            ' Positive Money Flow is the sum of all the money flow during periods when the typical price increased. 
            ' Negative Money Flow is the sum of all the money flow during periods when the typical price decreased. 
            '  = Average of positive MF for n periods / average of negative MF for n periods 

            ReDim dblPosMF(ChartData.GetUpperBound(0))
            ReDim dblNegMF(ChartData.GetUpperBound(0))

            sngPrevTypMoneyFlow = ((ChartData(0).sngHigh + ChartData(0).sngLow + ChartData(0).sngClose) / 3)

            For i = 1 To ChartData.GetUpperBound(0)
                sngTypMoneyFlow = (ChartData(i).sngHigh + ChartData(i).sngLow + ChartData(i).sngClose) / 3
                sngRawMoneyFlow = (sngTypMoneyFlow * ChartData(i).lVol)

                ' A typical price equal to the previous one goes to the negative flow, because
                ' only a strict rise counts as positive.
                If sngTypMoneyFlow > sngPrevTypMoneyFlow Then
                    dblPosMF(i) = sngRawMoneyFlow
                Else
                    dblNegMF(i) = sngRawMoneyFlow
                End If
                sngPrevTypMoneyFlow = sngTypMoneyFlow
            Next

            Dim dblSumNeg As Double
            Dim dblSumPos As Double

            ' The seed sums flows 1 to n-1 only. Index 0 has no previous typical price and holds
            ' no flow, so the first step below adds flow n and removes flow 0, leaving exactly n
            ' flows in every later window.
            For i = 1 To (n - 1)
                dblSumNeg += dblNegMF(i)
                dblSumPos += dblPosMF(i)
            Next

            ' MFI = 100 - 100 / (1+MFR), x = 5..ix, base period n 
            '1. Maintain the sum of positive and negative money flows for the previous n periods 
            '2. MFI = 100 - 100 / (1 + (sum(n)+/sum(n)-)) or MFI = 100- 100/(1+ (newsum(n)+/ newsum(n)- ) 
            '3. New Positive Money Flow sum = Old Positive Money Flow sum - (the Positive money flow (x-n+1)) – Today's positive money flow value)


            ReDim sngMFI(ChartData.GetUpperBound(0))

            'Sumi=1 to n Posi: Sumi=1 to n Negi
            sngMFI(n - 1) = (100 - (100 / (1 + dblSumPos / dblSumNeg)))

            ' This is a sliding window: add the newest day and drop the day n back. Each sum stays
            ' the total of the last n flows without re-adding the whole range.
            For i = n To ChartData.GetUpperBound(0)
                dblSumPos += (dblPosMF(i) - dblPosMF(i - n))
                dblSumNeg += (dblNegMF(i) - dblNegMF(i - n))
                ' With Double division, a negative sum of 0 gives an infinite ratio and an MFI of
                ' 100 rather than an exception.
                sngMFI(i) = (100 - (100 / (1 + dblSumPos / dblSumNeg)))
            Next

            CalcMFI = sngMFI

        Catch excp As Exception
            ErrorLog(excp)
            CalcMFI = Nothing
        End Try
    End Function


    ' Calculates MACD (Moving Average Convergence Difference) for the given data in Array ChartData
    ' n - Number of periods

    Public Function CalcMACD(ByVal ChartData() As frmChart.stChartData, ByVal nLong As Short, ByVal nShort As Short, ByVal iSignalPeriods As Short) As Single()
        Try
            Dim sngMACDLine(), sngEMALong(), sngEMAShort() As Single
            Dim i As Short


            sngEMALong = CalcEMA(ChartData, nLong)
            sngEMAShort = CalcEMA(ChartData, nShort)

            ReDim sngMACDLine(sngEMALong.GetUpperBound(0))

            ' MACD (exponential) = 12-day EMA of the sec – 26-day EMA of the sec 

            For i = nLong To sngEMALong.GetUpperBound(0)
                sngMACDLine(i) = sngEMAShort(i) - sngEMALong(i)
            Next

            CalcMACD = sngMACDLine

        Catch excp As Exception
            ErrorLog(excp)
            CalcMACD = Nothing
        End Try

    End Function

    Public Function CalcEMA(ByVal Data() As Single, ByVal n As Short) As Single()
        Try
            Dim dblSum As Double
            Dim sngK As Single
            Dim sngEMA() As Single
            Dim i As Integer

            ReDim sngEMA(Data.GetUpperBound(0))

            ' Same seeding and smoothing as the chart-data overload, applied to a derived series.
            ' Any zeros at the start of Data are averaged into the seed.
            sngK = 2 / (1 + n)


            For i = 0 To n - 1
                dblSum += Data(i)
            Next

            sngEMA(n - 1) = dblSum / n


            ' Data and sngEMA have the same length, so this bound matches Data.GetUpperBound(0).
            For i = n To sngEMA.Length - 1
                sngEMA(i) = (Data(i) * sngK) + (sngEMA(i - 1) * (1 - sngK))
            Next

            CalcEMA = sngEMA

        Catch excp As Exception
            ErrorLog(excp)
            CalcEMA = Nothing
        End Try

    End Function

    'Calculates Stochstics oscillator for the given d
    Public Function CalcStochastics(ByVal ChartData() As frmChart.stChartData, ByVal kPer As Short, ByVal nPer As Short) As Single()
        Try
            Dim sngHigh, sngLow, sngKLine() As Single
            Dim i As Integer

            ' Define N as the n-day smoothing, periods High as the highest high for the look-back period, 
            ' Low as the lowest low for the same period, and Price as the last closing price (today's close) 

            ' Kdaily = 100 [(Price - Low) / (High - Low)] 

            ReDim sngKLine(ChartData.GetUpperBound(0))

            ' Each %K window covers kPer days ending at i, inclusive. Entries before kPer - 1 stay
            ' 0, and CalcSMA averages from index 0, so those zeros enter the early smoothed
            ' values.
            For i = kPer - 1 To ChartData.GetUpperBound(0)
                GetHighLow(ChartData, i - kPer + 1, i, sngHigh, sngLow)
                ' When the high equals the low, this floating-point division gives NaN or infinity
                ' rather than throwing.
                sngKLine(i) = ((ChartData(i).sngClose - sngLow) / (sngHigh - sngLow)) * 100
            Next

            ' The returned line is %K smoothed by an nPer-period simple average.
            CalcStochastics = CalcSMA(sngKLine, nPer)

        Catch excp As Exception
            ErrorLog(excp)
            CalcStochastics = Nothing
        End Try
    End Function

    ' Calculates SMA (Simple Moving Average) for the given data in Array of type Single
    ' n - Number of periods
    Public Function CalcSMA(ByVal Data() As Single, ByVal n As Integer) As Single()
        Try
            Dim dblSum As Double
            Dim sngSMA() As Single
            Dim j As Integer

            ReDim sngSMA(Data.GetUpperBound(0))

            For j = 0 To n - 1
                dblSum += Data(j)
            Next

            ' Same running-sum scheme as the chart-data overload. The first n-1 entries stay 0.
            sngSMA(n - 1) = dblSum / n

            For j = n To Data.GetUpperBound(0)
                dblSum += Data(j) - Data(j - n)
                sngSMA(j) = dblSum / n
            Next

            CalcSMA = sngSMA

        Catch excp As Exception
            ErrorLog(excp)
            CalcSMA = Nothing

        End Try

    End Function


    ' Calculates OBV (On Balance Volume) for the given data in Array of type stChartData
    Public Function CalcOBV(ByVal ChartData() As frmChart.stChartData) As Long()

        Try
            Dim lOBV() As Long
            Dim i As Short

            ReDim lOBV(ChartData.GetUpperBound(0))

            'OBV= OBV-1 + Vol if DayClose>YdayClose
            'OBV = OBV-1 - Vol if DayClose<YdayClose
            'OBV = OBV-1 otherwise

            For i = 1 To ChartData.GetUpperBound(0)
                ' OBV starts at 0 on day 0 and carries forward. A rise adds the day's volume, a
                ' fall subtracts it, and an unchanged close leaves it as it is. For example,
                ' volumes 500 up then 300 down give 500 then 200.
                lOBV(i) = lOBV(i - 1)
                If ChartData(i).sngClose > ChartData(i - 1).sngClose Then
                    lOBV(i) += ChartData(i).lVol
                ElseIf ChartData(i).sngClose < ChartData(i - 1).sngClose Then
                    lOBV(i) -= ChartData(i).lVol
                End If
            Next
            CalcOBV = lOBV

        Catch excp As Exception
            ErrorLog(excp)
            CalcOBV = Nothing
        End Try

    End Function


    ' Calculates momentum for the given data in Array of type stChartData
    ' n - Number of periods
    ' to analyze the current secyrity, we will combine a three day exponential moving average with an eight day momentum line. The signla to sell wil lbe when the EMA turns down and the momentum line goes below 'flag'


    Public Function CalcMomentum(ByVal ChartData() As frmChart.stChartData, ByVal n As Short) As Single()
        Try
            Dim i As Short
            Dim sngMOM() As Single

            ReDim sngMOM(ChartData.GetUpperBound(0))

            'If positive - the market is going up and there should be further upside
            'If negative - trend is down and further dec is expected
            ' If converge, the trend is weakening
            ' if divergent trend is getting stronger
            ' The problem facing most traders is that there can be a change in the market sentiment after an advance has lasted
            ' for quite some time. So by confirming the move with volume, we can be more certain of it.

            'Momentum = close - close(n period)
            ' Shorter period of 10 for very short term traders as it has shorter range and more signals will be generated.

            For i = n To ChartData.GetUpperBound(0)
                ' This is a price difference, not a ratio, so its scale follows the share price.
                ' Entries before n stay 0.
                sngMOM(i) = ChartData(i).sngClose - ChartData(i - n).sngClose
            Next

            CalcMomentum = sngMOM
        Catch excp As Exception
            ErrorLog(excp)
            CalcMomentum = Nothing
        End Try

    End Function

End Class
