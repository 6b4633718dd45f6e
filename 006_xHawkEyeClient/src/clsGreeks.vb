Namespace xHawkEyeClient
''' <summary>
''' Option greeks of the Greek calculator (Black-Scholes with a continuous dividend yield).
''' Rates, yield and volatility are in percent, time to expiry in days.
''' </summary>
Public Class clsGreeks

    Public Spot As Double
    Public Strike As Double
    Public Rate As Double
    Public Volatility As Double
    Public Yield As Double
    Public Days As Double

    Private ReadOnly Property T() As Double
        Get
            Return Math.Max(Days, 0.0001) / 365.0
        End Get
    End Property

    Private Function D1() As Double
        Dim dSig As Double = Volatility / 100
        Return (Math.Log(Spot / Strike) + (Rate / 100 - Yield / 100 + dSig * dSig / 2) * T) / (dSig * Math.Sqrt(T))
    End Function

    Private Function D2() As Double
        Return D1() - Volatility / 100 * Math.Sqrt(T)
    End Function

    ' Standard normal density and distribution (Abramowitz-Stegun 26.2.17).
    Public Shared Function NormPdf(ByVal x As Double) As Double
        Return Math.Exp(-x * x / 2) / Math.Sqrt(2 * Math.PI)
    End Function

    Public Shared Function NormCdf(ByVal x As Double) As Double
        Dim k As Double = 1 / (1 + 0.2316419 * Math.Abs(x))
        Dim dPoly As Double = k * (0.31938153 + k * (-0.356563782 + k * (1.781477937 + k * (-1.821255978 + k * 1.330274429))))
        Dim dCdf As Double = 1 - NormPdf(x) * dPoly
        Return If(x >= 0, dCdf, 1 - dCdf)
    End Function

    Public Function CallPrice() As Double
        Return Spot * Math.Exp(-Yield / 100 * T) * NormCdf(D1()) - Strike * Math.Exp(-Rate / 100 * T) * NormCdf(D2())
    End Function

    Public Function PutPrice() As Double
        Return Strike * Math.Exp(-Rate / 100 * T) * NormCdf(-D2()) - Spot * Math.Exp(-Yield / 100 * T) * NormCdf(-D1())
    End Function

    Public Function CallDelta() As Double
        Return Math.Exp(-Yield / 100 * T) * NormCdf(D1())
    End Function

    Public Function PutDelta() As Double
        Return Math.Exp(-Yield / 100 * T) * (NormCdf(D1()) - 1)
    End Function

    Public Function Gamma() As Double
        Return Math.Exp(-Yield / 100 * T) * NormPdf(D1()) / (Spot * Volatility / 100 * Math.Sqrt(T))
    End Function

    ''' <summary>Change of the option price for one point of volatility.</summary>
    Public Function Vega() As Double
        Return Spot * Math.Exp(-Yield / 100 * T) * NormPdf(D1()) * Math.Sqrt(T) / 100
    End Function

    ''' <summary>Change of the call price over one day.</summary>
    Public Function CallTheta() As Double
        Dim dTheta As Double = -Spot * Math.Exp(-Yield / 100 * T) * NormPdf(D1()) * Volatility / 100 / (2 * Math.Sqrt(T)) _
            - Rate / 100 * Strike * Math.Exp(-Rate / 100 * T) * NormCdf(D2()) + Yield / 100 * Spot * Math.Exp(-Yield / 100 * T) * NormCdf(D1())
        Return dTheta / 365
    End Function

    ''' <summary>Change of the put price over one day.</summary>
    Public Function PutTheta() As Double
        Dim dTheta As Double = -Spot * Math.Exp(-Yield / 100 * T) * NormPdf(D1()) * Volatility / 100 / (2 * Math.Sqrt(T)) _
            + Rate / 100 * Strike * Math.Exp(-Rate / 100 * T) * NormCdf(-D2()) - Yield / 100 * Spot * Math.Exp(-Yield / 100 * T) * NormCdf(-D1())
        Return dTheta / 365
    End Function

End Class
End Namespace
