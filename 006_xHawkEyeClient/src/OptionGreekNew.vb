Namespace xHawkEyeClient
''' <summary>
''' Option greeks report window (menu "Option Greeks", error replies routed to oFrmoptionGreek): a report grid filled from the server's table replies, on the pattern of frmDevXReport.
''' </summary>
Public Class OptionGreekNew
    Inherits frmDevXReport

End Class
End Namespace
