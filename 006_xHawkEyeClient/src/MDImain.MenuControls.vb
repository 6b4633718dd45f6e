Imports C1.Win.C1FlexGrid
Imports xHawkEyeClient.Support.FunctionModule
Imports xHawkEyeClient.Support.Structures
Imports xHawkEyeClient.Support
Namespace xHawkEyeClient
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Menu Controls"

    ''' <summary>
    ''' WithEvents makes Visual Basic attach any handler declared with a Handles clause on these
    ''' fields each time the field is assigned. It detaches that handler when the field is replaced
    ''' or set to Nothing. Swapping an item at run time therefore moves its click handling to the
    ''' new instance.
    ''' </summary>
    Friend WithEvents mnuCommodity_NCDEX_CLPositionBOD As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Like every field in this region, this starts as Nothing. Reading its properties or adding it
    ''' to a menu before some part of the partial class assigns a ToolStripMenuItem throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents mnuCommodity_NCDEX_AllCLPositionBOD As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_AllTrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_ClWISETrades As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_TerminalWiseSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_ClWiseTerminalSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NCDEX_Summary As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Friend access lets any code in the same assembly read or replace this item, not only
    ''' MDImain's other partial files. Each replacement goes through the property that Visual Basic
    ''' generates for a WithEvents field.
    ''' </summary>
    Friend WithEvents mnuMarginReports_ClientWiseScripMargin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The underscore-separated name does not place the item in a menu. Its position comes only
    ''' from the ToolStripItemCollection it is added to, such as a parent item's DropDownItems, so
    ''' renaming the field moves nothing.
    ''' </summary>
    Friend WithEvents mnuCommodity_CombineReport_CLCommIntradayCombined As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OurMktPosn As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OurMktPosn_Cash As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_OurMktPosn_FNO As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort_Client As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort_Scrip As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_ElmeVex_MarginData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ClientSnapShot As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_Position_TradingMemberLimit As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Assigning one ToolStripMenuItem instance to two of these fields attaches both fields'
    ''' Handles handlers to it. A single click would then run both handlers.
    ''' </summary>
    Friend WithEvents mnuMyReports_VEN_FNOM2MSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_Position_ClientWisePosnLimit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombScripWiseQty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_ElmeVex_CommodityCombinedSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_MINEZO_MCXSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_NirPriviNex As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_MINEZO_CommodityMarginReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_CombineReport_CombinedClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_Dealer_AR_DealerWiseNetPosnReport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A ToolStripItem belongs to only one owner collection at a time. Adding this item to a second
    ''' menu's collection removes it from the first.
    ''' </summary>
    Friend WithEvents mnuMarketStatistics_MarketTurnOver As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_DerivativesTrends As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_UnusualVolumeStocks As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_StockTrends As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarketStatistics_StockHighLow As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These declarations use the fully qualified System.Windows.Forms type name, so they work
    ''' without any of the Imports at the top of the file, none of which names that namespace.
    ''' </summary>
    Friend WithEvents mnuCommodity_CombineReport_MCXNCDEXSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_MarginShortfall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_CombMgnMonitor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_VEN_CombinedReport As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Clearing this field leaves the item in whatever collection holds it and does not dispose it.
    ''' Only the field reference and its Handles wiring change, so the item stays visible and
    ''' clickable unless it is also removed from its menu.
    ''' </summary>
    Friend WithEvents mnuCustomer_ClientBackOffDetails As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
End Namespace
