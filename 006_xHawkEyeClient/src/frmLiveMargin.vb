Namespace xHawkEyeClient
''' <summary>
''' Live margin report window (NSE, MCX, NCDEX live margin and risk analysis): a report grid filled from the server's table replies.
''' </summary>
Public Class frmLiveMargin
    Inherits frmDevXReport

End Class
End Namespace
