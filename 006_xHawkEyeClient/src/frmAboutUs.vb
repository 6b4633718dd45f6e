Namespace xHawkEyeClient
''' <summary>
''' The program's about box: UTIL's about form (019).
''' </summary>
Public Class frmAboutUs
    Inherits UTIL.frmAboutUsNew
End Class
End Namespace
