Namespace xHawkEyeClient
''' <summary>
''' Margin and collateral summary window: frmdevx2's upper grid holds the summary records and the
''' lower grid the client details, each built from the paged replies the module collects.
''' </summary>
Public Class frmMarginCollateralSummary
    Inherits frmdevx2

    Public Sub PopulateMarginCollateralSummaryReport(ByVal alSummary As ArrayList)
        PopulateUpperGrid(Resp2Table(alSummary))
    End Sub

    Public Sub PopulateMarginCollateralSummaryReport1(ByVal alDetails As ArrayList)
        PopulateLowerGrid(Resp2Table(alDetails))
    End Sub

    ''' <summary>The window's report is the margin collateral summary (its upper and lower replies).</summary>
    Protected Overrides Function RequestCode(ByRef oCode As MessageCodes) As Boolean
        oCode = MessageCodes.MarginCollateralSummary
        Return True
    End Function

End Class
End Namespace
