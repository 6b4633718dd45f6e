Namespace xHawkEyeClient
''' <summary>
''' Masters loading window: the type of g_objFrmLoadMasters, which nothing shows.
''' </summary>
Public Class frmLoadMasters
    Inherits System.Windows.Forms.Form

End Class
End Namespace
