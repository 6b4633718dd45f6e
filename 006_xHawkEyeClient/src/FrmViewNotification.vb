Namespace xHawkEyeClient
''' <summary>
''' Notification view window (live margin utilization, file upload status): a report grid opened
''' for one report view and filled from the server's table replies.
''' </summary>
Public Class FrmViewNotification
    Inherits frmDevXReport

    Public Sub New(ByVal oReportView As eReportViewType)
        MyBase.New(oReportView)
    End Sub

    Public Sub PopulateFileUploadStatus(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
