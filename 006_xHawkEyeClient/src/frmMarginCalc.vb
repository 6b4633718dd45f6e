Namespace xHawkEyeClient
''' <summary>
''' Margin calculator window: a report grid filled from the server's replies.
''' </summary>
Public Class frmMarginCalc
    Inherits frmDevXReport

End Class
End Namespace
