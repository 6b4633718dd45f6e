Namespace xHawkEyeClient
''' <summary>
''' Total trades details window: a report grid filled from the server's replies.
''' </summary>
Public Class frmDetails
    Inherits frmDevXReport

End Class
End Namespace
