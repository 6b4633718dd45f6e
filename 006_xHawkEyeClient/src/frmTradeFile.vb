Namespace xHawkEyeClient
''' <summary>
''' Trade-file style report window (trade files, history details, FNO summary details, AZ category, ...): a report grid filled from the server's table replies, on the pattern of frmDevXReport.
''' </summary>
Public Class frmTradeFile
    Inherits frmDevXReport

End Class
End Namespace
