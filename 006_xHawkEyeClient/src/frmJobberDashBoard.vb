Namespace xHawkEyeClient
''' <summary>
''' Jobber dashboard window (equity and currency): a report grid filled from the server's replies.
''' </summary>
Public Class frmJobberDashBoard
    Inherits frmDevXReport

End Class
End Namespace
