Namespace xHawkEyeClient
Partial Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents mnuCMTMUtils_CPReports_MCX_OMM_OI_ClientWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters_ClientMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters_Holiday_Master As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters_Tender_Master As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Masters_NonStockUpdation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_MCX_CPApprove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_MCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NCDEX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_MCX_OMM_OI_TM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NCDEX_OnlineMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NCDEX_OMM_OI_TM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NCDEX_OMM_OI_ClientWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RaldavelNBFCReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BrabeVikReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_ScripwiseClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_BseCommodity As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity_ClientPosition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity_AllClientPosnWithBodNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity_NseBseCommSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_BseCommodity_ClientPosition_With_BODNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_BseCommodity_AllClientPosnWithBodNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NSECOMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NSECOMM_OnlineMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_TM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_NSECOMM_OMM_OI_ClientWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_BSECOMM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_BSECOMM_OnlineMonitoring As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_TM As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_CPReports_BSECOMM_OMM_OI_ClientWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_SquareOfReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPMLAReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCMTMUtils_Transactions_MCX As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity_LatestSPAN As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCommodity_NseCommodity_MarginCalculator As System.Windows.Forms.ToolStripMenuItem
End Class
End Namespace
