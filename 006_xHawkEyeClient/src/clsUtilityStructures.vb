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

    ''' <summary>What the utility window is opened for: entering, verifying (approve or reject) or listing (report) its entries.</summary>
    Public Enum eUtilityMode
        Entry
        Verification
        Report
    End Enum
End Class
End Namespace
