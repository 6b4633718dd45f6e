Namespace xHawkEyeClient
''' <summary>
''' Types of the utility window (frmUtility): which utility entry the window is opened for.
''' </summary>
Public Class clsUtilityStructures
    Public Enum eUtilityType
        Circulars
        ChequeRequest
        JVEntry
        Journals
        AssetRegister
        CMS
        Voucher
    End Enum
End Class
End Namespace
