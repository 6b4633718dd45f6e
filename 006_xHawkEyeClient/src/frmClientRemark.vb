Namespace xHawkEyeClient
''' <summary>
''' Client remark window (client remarks, fund utilization): a report grid filled from the server's table replies.
''' </summary>
Public Class frmClientRemark
    Inherits frmDevXReport

    Public Sub PopulateClientRemarkSegments(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
