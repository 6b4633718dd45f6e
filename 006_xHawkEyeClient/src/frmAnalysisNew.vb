Namespace xHawkEyeClient
''' <summary>
''' Scrip concentration analysis window: a report grid filled from the server's replies.
''' </summary>
Public Class frmAnalysisNew
    Inherits frmDevXReport

End Class
End Namespace
