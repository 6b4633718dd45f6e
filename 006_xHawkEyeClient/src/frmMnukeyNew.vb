Namespace xHawkEyeClient
''' <summary>
''' User defined controls (menu keys) window: the type of oFrmUserDefinedControls, which nothing opens.
''' </summary>
Public Class frmMnukeyNew
    Inherits System.Windows.Forms.Form

End Class
End Namespace
