Namespace xHawkEyeClient
''' <summary>
''' Trade reconciliation window (trades updation, NBFC report): a report grid filled from the server's table replies.
''' </summary>
Public Class frmTradeReconcile
    Inherits frmDevXReport

    Public Sub PopulateTradesUpdation(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateNBFCReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
