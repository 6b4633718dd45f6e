Namespace xHawkEyeClient
''' <summary>
''' Scrip dashboard window: a report grid filled from the server's table replies.
''' </summary>
Public Class frmScripDashboard
    Inherits frmDevXReport

    Public Sub PopulateScripDashboardData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
