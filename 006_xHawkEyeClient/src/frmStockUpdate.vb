Namespace xHawkEyeClient
''' <summary>
''' Stock update window: a report grid filled from the server's replies.
''' </summary>
Public Class frmStockUpdate
    Inherits frmDevXReport

End Class
End Namespace
