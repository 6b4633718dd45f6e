Namespace xHawkeyeClientUtil
''' <summary>
''' Non-stock (collateral) updation window of the master forms (026's report form): the table the
''' server returns is shown for updating.
''' </summary>
Public Class frmNonStockUpdation
    Inherits frmDevxReportsNew

    Public Sub New(ByVal sLoginID As String, ByVal oReportView As xHawkEyeStructures.mdlStructures.eReportViewType, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal Seg As xCommonStruct.Custom.ExchSegment)
        MyBase.New(sLoginID, oReportView, MsgCode, Seg)
    End Sub

End Class
End Namespace
