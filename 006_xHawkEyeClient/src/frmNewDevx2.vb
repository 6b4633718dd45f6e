Namespace xHawkEyeClient
''' <summary>
''' Dual-grid report window (pledge report, debit client trading, global surveillance, RMS details): frmdevx2's upper and lower grids filled from the server's table replies.
''' </summary>
Public Class frmNewDevx2
    Inherits frmdevx2

    Public Sub PopulatePledgeReportNew(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulatePledgeReportNewDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateDebitClientTrading(ByVal dtNew As DataTable)
        PopulateUpperGrid(dtNew)
    End Sub

    Public Sub PopulateDebitClientTradingDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateGlobalSurveillanceDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

    Public Sub PopulateMeltelorRMSDetails(ByVal dtNew As DataTable)
        PopulateLowerGrid(dtNew)
    End Sub

End Class
End Namespace
