Namespace xHawkEyeClient
Partial Public Class frmGreekCalculator
    Inherits System.Windows.Forms.Form

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works out the call and put greeks of the scrip: spot, strike, rate, dividend yield and days
    ''' to expiry from the boxes, the call and put volatilities from the Call and Put boxes; the T
    ''' column holds call plus put.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            If objClsGreek Is Nothing Then objClsGreek = New clsGreeks
            With objClsGreek
                .Spot = Val(txtSpotPrice.Text)
                .Strike = Val(tscStrikePrice.Text)
                .Rate = Val(txtRate.Text)
                .Yield = Val(txtYield.Text)
                .Days = Val(txtDays.Text)
                If .Spot <= 0 OrElse .Strike <= 0 OrElse Val(txtC.Text) <= 0 OrElse Val(txtP.Text) <= 0 Then
                    MessageBox.Show(Me, "Enter spot price, strike price and the call and put volatilities.", Me.Text)
                    Exit Sub
                End If
                .Volatility = Val(txtC.Text)
                Dim dCallPrice As Double = .CallPrice()
                CDel = .CallDelta() : CGama = .Gamma() : CThet = .CallTheta() : CVeg = .Vega()
                .Volatility = Val(txtP.Text)
                Dim dPutPrice As Double = .PutPrice()
                PDel = .PutDelta() : PGamma = .Gamma() : PTheta = .PutTheta() : PVega = .Vega()

                txtCT.Text = dCallPrice.ToString("0.00") : txtPT.Text = dPutPrice.ToString("0.00") : txtTT.Text = (dCallPrice + dPutPrice).ToString("0.00")
                txtDeltaC.Text = CDel.ToString("0.0000") : txtDeltaP.Text = PDel.ToString("0.0000") : txtDeltaT.Text = (CDel + PDel).ToString("0.0000")
                txtGammaC.Text = CGama.ToString("0.0000") : txtGammaP.Text = PGamma.ToString("0.0000") : txtGammaT.Text = (CGama + PGamma).ToString("0.0000")
                txtThetaC.Text = CThet.ToString("0.0000") : txtThetaP.Text = PTheta.ToString("0.0000") : txtThetaT.Text = (CThet + PTheta).ToString("0.0000")
                txtVegaC.Text = CVeg.ToString("0.0000") : txtVegaP.Text = PVega.ToString("0.0000") : txtVegaT.Text = (CVeg + PVega).ToString("0.0000")
            End With
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Class
End Namespace
