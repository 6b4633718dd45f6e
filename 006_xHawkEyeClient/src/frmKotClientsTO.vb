Namespace xHawkEyeClient
''' <summary>
''' KOT clients turnover report window: a report grid filled from the server's replies.
''' </summary>
Public Class frmKotClientsTO
    Inherits frmDevXReport

End Class
End Namespace
