Namespace xHawkEyeClient
''' <summary>
''' Open interest analysis window: a report grid filled from the server's replies.
''' </summary>
Public Class frmOpenInterestAnalysis
    Inherits frmDevXReport

End Class
End Namespace
