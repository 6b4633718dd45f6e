Namespace xHawkEyeClient
''' <summary>
''' Margin and collateral summary window: frmdevx2's upper grid holds the summary records and the
''' lower grid the client details, each built from the paged replies the module collects.
''' </summary>
Public Class frmMarginCollateralSummary
    Inherits frmdevx2

    Public Sub PopulateMarginCollateralSummaryReport(ByVal alSummary As ArrayList)
        PopulateUpperGrid(RecordsToTable(alSummary))
    End Sub

    Public Sub PopulateMarginCollateralSummaryReport1(ByVal alDetails As ArrayList)
        PopulateLowerGrid(RecordsToTable(alDetails))
    End Sub

End Class
End Namespace
