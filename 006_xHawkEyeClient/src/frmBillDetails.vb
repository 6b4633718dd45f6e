Namespace xHawkEyeClient
''' <summary>
''' Bill details report window: a report grid filled from the server's replies.
''' </summary>
Public Class frmBillDetails
    Inherits frmDevXReport

End Class
End Namespace
