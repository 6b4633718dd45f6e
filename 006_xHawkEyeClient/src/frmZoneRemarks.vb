Namespace xHawkEyeClient
''' <summary>
''' Zone remarks window: a report grid filled from the server's replies.
''' </summary>
Public Class frmZoneRemarks
    Inherits frmDevXReport

End Class
End Namespace
