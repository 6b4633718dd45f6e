' Declares, for the MDImain form, a set of ToolStripMenuItem fields that other parts of this
' partial class create, place in menus and respond to. Each field is declared WithEvents, so any
' MDImain method whose Handles clause names one of these fields is subscribed automatically
' whenever that field is assigned. Nothing here constructs the items, so every field stays Nothing
' until other code assigns it, and reading one earlier throws a NullReferenceException. Because
' the class inherits XtraForm, these menu items belong to a DevExpress-skinned Windows Forms form.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils
Imports DevExpress.XtraGrid

Namespace xHawkEyeClient
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Menu Items"

    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these items, for example to enable,
    ''' hide or relabel them, not only the form's own methods.
    ''' </summary>
    Friend WithEvents mnuCustomer_BrWiseSummary_BrWiseFNOM2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_MINEZO_M2MSummReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Consortium_OverAllCashSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_GrpWiseCashQty As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Assigning a new object to any of these WithEvents fields detaches the Handles-bound handlers
    ''' from the old item and attaches them to the new one, so swapping an item at run time keeps
    ''' its click handling.
    ''' </summary>
    Friend WithEvents mnuMoreReports_HistoricalData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_HistoricalData_ClientLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_HistoricalData_ClientPosnHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_StockPayoutReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_HistoricalData_BrWiseLedBalHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Consortium_MarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_Globe_CurrencyM2MSummary As System.Windows.Forms.ToolStripMenuItem
    'Currency
    Friend WithEvents mnuCurrency_NSECurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_ClPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_AllClsBODPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_NSECurrAllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_ClWiseNSECurrTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_NSECurrSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_NSECurrency_NSECurrM2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_ClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_AllClPosnWithBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_ClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_TerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCurrency_MCXCurrency_Summary As System.Windows.Forms.ToolStripMenuItem
    'Commodities
    Friend WithEvents mnuCommodity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_CLPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_AllClPosionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_ClWiseTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_MCX_Summary As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Unlike the other items, this one is Private, so only code inside MDImain, in any of its
    ''' partial files, can reach it, though Handles clauses in the class still bind to it.
    ''' </summary>
    Private WithEvents mnuCommodity_NCDEX As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
End Namespace
