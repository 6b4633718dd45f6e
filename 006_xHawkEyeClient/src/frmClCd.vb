Namespace xHawkEyeClient
''' <summary>
''' Client code window: the type of g_ofrmClCd, which nothing opens.
''' </summary>
Public Class frmClCd
    Inherits System.Windows.Forms.Form

End Class
End Namespace
