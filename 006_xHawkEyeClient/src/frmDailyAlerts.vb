Namespace xHawkEyeClient
''' <summary>
''' Daily alerts window: a report grid filled from the server's replies.
''' </summary>
Public Class frmDailyAlerts
    Inherits frmDevXReport

End Class
End Namespace
