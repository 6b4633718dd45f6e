Namespace xHawkEyeClient
''' <summary>
''' Symbol-wise net position report window: a report grid filled from the server's replies.
''' </summary>
Public Class frmNetPositionSymbolWise
    Inherits frmDevXReport

End Class
End Namespace
