Namespace xHawkEyeClient
''' <summary>
''' Alerts generation window (margin alerts): a report grid filled from the server's table replies.
''' </summary>
Public Class frmAlertsGeneration
    Inherits frmDevXReport

    Public Sub PopulateAlertsGeneration(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
