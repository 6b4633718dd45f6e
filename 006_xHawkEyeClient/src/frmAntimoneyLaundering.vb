Namespace xHawkEyeClient
''' <summary>
''' Anti money laundering (PMLA) report window: a report grid filled from the server's table replies.
''' </summary>
Public Class frmAntimoneyLaundering
    Inherits frmDevXReport

    Public Sub PopulatePMLAReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
