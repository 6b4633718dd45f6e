' Keeps module-wide references to report and utility form instances, one Public WithEvents field
' per slot, so code anywhere in the program can reach, reuse or replace a form through its field.
' Each field is Nothing until some code assigns it. The module is partial, so handlers in its
' other parts can bind to a field's events with Handles clauses. Assigning a new form to a field
' moves those bindings to the new instance.
Imports C1.Win.C1FlexGrid
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.Data.SqlClient
Imports xHawkeyeClientUtil
Imports xMail
Imports DevExpress


Namespace xHawkEyeClient
#Region " General Form "
Partial Public Module mdlRes_ClientCommon

    ''' <summary>
    ''' This group and the next both use frmRMSReports, so one form type serves many report slots
    ''' and only the field tells them apart.
    ''' </summary>
    Public WithEvents ofrmICEXCLPosnwithBOD As frmRMSReports
    Public WithEvents ofrmICEXAllCLPosnwithBOD As frmRMSReports
    Public WithEvents ofrmICEXClWiseTrades As frmRMSReports
    Public WithEvents ofrmICEXAllTrades As frmRMSReports
    Public WithEvents ofrmICEXClWiseTerminalSummary As frmRMSReports
    Public WithEvents ofrmICEXTerminalSummary As frmRMSReports
    Public WithEvents ofrmICEXSummary As frmRMSReports
    Public WithEvents ofrmICEXLatestSPAN As frmRMSReports


    Public WithEvents ofrmACECLPosnwithBOD As frmRMSReports
    Public WithEvents ofrmACEAllCLPosnwithBOD As frmRMSReports
    Public WithEvents ofrmACEClWiseTrades As frmRMSReports
    Public WithEvents ofrmACEAllTrades As frmRMSReports
    Public WithEvents ofrmACEClWiseTerminalSummary As frmRMSReports
    Public WithEvents ofrmACETerminalSummary As frmRMSReports
    Public WithEvents ofrmACESummary As frmRMSReports
    Public WithEvents ofrmACELatestSPAN As frmRMSReports


    ''' <summary>
    ''' The first two slots here use frmRMSReports and the rest use frmDevXReport, so code filling a
    ''' slot must create the form type it declares.
    ''' </summary>
    Public WithEvents ofrmCurrencyM2MReport As frmRMSReports
    Public WithEvents ofrmCurrencyTMReport As frmRMSReports
    Public WithEvents ofrmSPOTCLPosnWithBOD As frmDevXReport
    Public WithEvents ofrmSPOTAllCLPosnWithBOD As frmDevXReport
    Public WithEvents ofrmSPOTLatestSPAN As frmDevXReport
    Public WithEvents ofrmSPOTClWiseTrades As frmDevXReport
    Public WithEvents ofrmSPOTAllTrades As frmDevXReport
    Public WithEvents ofrmSPOTClWiseTerminalSummary As frmDevXReport
    Public WithEvents ofrmSPOTTerminalSummary As frmDevXReport
    Public WithEvents ofrmSPOTSummary As frmDevXReport

    Public WithEvents ofrmNCMBCLPosnWithBOD As frmDevXReport
    Public WithEvents ofrmNCMBAllCLPosnWithBOD As frmDevXReport

    Public WithEvents mnuM2MBSEFNOSummaryV As frmDevXReport

    ''' <summary>
    ''' The pledge slots mix three form types: frmCombinedClPosition, frmDevXReport and frmdevx2.
    ''' </summary>
    Public WithEvents g_ofrmPledgeReportI As frmCombinedClPosition
    Public WithEvents g_ofrmPledgereportII As frmCombinedClPosition
    Public WithEvents g_ofrmPledgereportV As frmDevXReport
    Public WithEvents g_ofrmPledgereport As frmdevx2
    Public WithEvents g_ofrmUnpledgereportI As frmdevx2
    Public WithEvents g_ofrmPledgereportIV As frmDevXReport

    Public WithEvents oFrmVenNakedSell As frmClientRealTime

    Public WithEvents ofrmScripDashboard As frmScripDashboard
    Public WithEvents g_ofrmPledge1 As frmdevx2
    Public WithEvents g_ofrmPledge2 As frmdevx2

    ''' <summary>
    ''' Setting one of these fields to Nothing detaches its WithEvents handlers but does not close
    ''' the form.
    ''' </summary>
    Public WithEvents g_ofrmChat As frmChat
    Public WithEvents g_ofrmPref As frmPref
    Public WithEvents g_ofrmColorPreferences As frmColorPreferences
    Public WithEvents g_ofrmChkConnection As frmChkConnection
    Public WithEvents g_ofrmQuerySoln As frmQuerySolution

    ''' <summary>
    ''' These three form types come from the imported xHawkeyeClientUtil library.
    ''' </summary>
    Public WithEvents ofrmClientMaster As xHawkeyeClientUtil.frmClientMaster
    Public WithEvents ofrmNonStockUpdation As xHawkeyeClientUtil.frmNonStockUpdation
    Public WithEvents ofrmCPApproval As xHawkeyeClientUtil.frmCPApproval

End Module
#End Region
End Namespace
