Option Strict Off
Option Explicit On

Imports UTIL.mdlLog

Namespace xHawkEyeClient
''' <summary>Helpers the forms and the reply routers call as mdlCommon members.</summary>
Partial Public Module mdlCommon

    ''' <summary>The login id that data requests carry: the one this client logged in with.</summary>
    Public Function GetLoginIDForDataReq() As String
        Return If(g_sLoginId, "")
    End Function

    ''' <summary>Records a request or server notice in the activity log; bShowMsg also shows it to the user.</summary>
    Public Sub ShowActivity(ByVal sMsg As String, Optional ByVal bShowMsg As Boolean = False, Optional ByVal bIsError As Boolean = False)
        UpdateLogFile(If(bIsError, "ERROR ", "") & sMsg)
        If bShowMsg Then MsgBox(sMsg, If(bIsError, MsgBoxStyle.Exclamation, MsgBoxStyle.Information))
    End Sub

    ''' <summary>Hands a server message to the window that asked for it; a window not open drops it.</summary>
    Public Sub ShowErrMsg(ByVal oForm As Object, ByVal sMsg As String)
        Try
            If oForm IsNot Nothing AndAlso Not oForm.IsDisposed Then oForm.ShowErrMsg(sMsg)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The same for a window that takes the whole error message (its report number decides).</summary>
    Public Sub ShowErrMsg(ByVal oForm As Object, ByVal oErrorMessage As ErrorMessage)
        Try
            If oForm IsNot Nothing AndAlso Not oForm.IsDisposed Then oForm.ShowErrMsg(oErrorMessage)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Public Structure stPL
        Public BkdPL As Double
        Public MTMPL As Double
    End Structure

    ''' <summary>
    ''' Booked and mark-to-market profit of one position row (BOD, Rate, BuyQty, BuyAvgRate, SellQty,
    ''' SellAvgRate, LastRate) at average prices: the matched quantity is booked at the average sell
    ''' less the average buy, the open quantity is marked at LastRate. bWithBOD counts the opening
    ''' quantity at Rate; bAllAsMTM reports the whole profit as MTM.
    ''' </summary>
    Public Function CalcPLbyClType(ByVal oRow As C1.Win.C1FlexGrid.Row, ByVal bWithBOD As Boolean, ByVal bAllAsMTM As Boolean) As stPL
        Dim oPL As New stPL
        Dim dBOD As Double = If(bWithBOD, Val(oRow!BOD), 0), dRate As Double = Val(oRow!Rate)
        Dim dBuyQty As Double = Val(oRow!BuyQty) + Math.Max(dBOD, 0)
        Dim dSellQty As Double = Val(oRow!SellQty) + Math.Max(-dBOD, 0)
        Dim dBuyAvg As Double = If(dBuyQty = 0, 0, (Val(oRow!BuyQty) * Val(oRow!BuyAvgRate) + Math.Max(dBOD, 0) * dRate) / dBuyQty)
        Dim dSellAvg As Double = If(dSellQty = 0, 0, (Val(oRow!SellQty) * Val(oRow!SellAvgRate) + Math.Max(-dBOD, 0) * dRate) / dSellQty)
        Dim dNet As Double = dBuyQty - dSellQty, dLast As Double = Val(oRow!LastRate)
        oPL.BkdPL = Math.Min(dBuyQty, dSellQty) * (dSellAvg - dBuyAvg)
        oPL.MTMPL = If(dNet > 0, dNet * (dLast - dBuyAvg), -dNet * (dSellAvg - dLast))
        If bAllAsMTM Then
            oPL.MTMPL += oPL.BkdPL
            oPL.BkdPL = 0
        End If
        Return oPL
    End Function

End Module
End Namespace
