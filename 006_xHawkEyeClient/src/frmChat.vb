Namespace xHawkEyeClient
''' <summary>
''' Chat window: the type of g_ofrmChat, which nothing opens.
''' </summary>
Public Class frmChat
    Inherits System.Windows.Forms.Form

End Class
End Namespace
