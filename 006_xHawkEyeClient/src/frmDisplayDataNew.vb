Namespace xHawkEyeClient
''' <summary>
''' Display window for SMS / e-mail data: a report grid filled from the server's table replies.
''' </summary>
Public Class frmDisplayDataNew
    Inherits frmDevXReport

    Public Sub PopulateSmsEmailData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

End Class
End Namespace
