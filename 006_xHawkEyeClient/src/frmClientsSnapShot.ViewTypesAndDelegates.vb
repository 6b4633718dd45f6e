Namespace xHawkEyeClient

''' <summary>
''' The panes of the client snapshot window; each grid's Tag carries its pane's name.
''' </summary>
Public Enum eCSSReportViewType
    CSS_PersonalDetails
    CSS_ClientDetails
    CSS_LedgerBalances
    CSS_HoldingPosn
    CSS_HoldingPerc
    CSS_RTCash
    CSS_RTFNO
    CSS_RTMCXClPosn
    CSS_RTNCDEXClPosn
    CSS_RTNSESX
    CSS_RTMCXSX
    CSS_TradesData
    CSS_NakedSell
    CSS_NadiFinance
End Enum

Partial Public Class frmClientsSnapShot
    Inherits System.Windows.Forms.Form

    ''' <summary>Signature of the SetHV1 event: the value set.</summary>
    Public Delegate Sub SetHV1EventHandler(ByVal dValue As Double)
    ''' <summary>Signature of the UpdateLedBal event: the client and its ledger balance.</summary>
    Public Delegate Sub UpdateLedBalEventHandler(ByVal sClientCode As String, ByVal dLedBal As Double)

End Class
End Namespace
