' Sets display formats on the columns of the form's two DevExpress grid views, GridView1 and
' GridView2, picking the columns from the report view the form is showing. The method reads
' m_ReportView and runs exactly one branch of an If/ElseIf chain, or none. Each branch passes
' named columns to FormatDevXCol together with one of the shared format values g_NUMFORMAT,
' g_AMTFORMAT or g_PERFORMAT. After the chain it calls GridSettingUpperGrid and
' GridSettingLowerGrid. Every column is looked up by name when the method runs, so the grids must
' already hold those columns. Any exception stops the remaining calls and is logged, not rethrown.
Imports System.Drawing
Imports xHawkEyeStructures.mdlStructures
Imports ClassLibrary.Structures
Imports xHawkEyeClient.xHawkEyeClientUtil
Imports System.Windows.Forms

Imports C1.Win.C1FlexGrid
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Math
Imports DevExpress.XtraPrinting
Imports System.Drawing.Drawing2D.GraphicsPath
Imports System.Drawing.Text
Imports xHawkEyeClient.HeaderLine
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports xHawkEyeClient.mdlCommon
Imports xHawkEyeClient.xHawkEyeClientUtil.HawkEye.xHawkEyeClientUtil
Imports DevExpress.Utils
Imports DevExpress.XtraBars

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "Member Variables "

#End Region

    ''' <summary>
    ''' Sets column formats for the current report view and then applies the upper and lower grid
    ''' settings. Nothing is returned, and a failure is logged here instead of reaching the caller.
    ''' </summary>
    Private Sub FormatColumnDevXCol(ByVal sName As String)
        ' One Try covers both the formatting calls and the two grid-setting calls. If any lookup
        ' or format call throws, everything after it in this method is skipped, including both
        ' grid settings.
        Try
            ' The conditions are checked in order and only the first match runs. A view that
            ' matches no branch leaves all columns as they were, but the two grid-setting calls
            ' below still run.
            If m_ReportView = eReportViewType.eFOBOViewLight Then

                ' In eFOBOViewLight, GridView1 gets only this one quantity column. The rest of the
                ' branch works on GridView2.
                FormatDevXCol(GridView1.Columns.Item("Net_Qty"), g_NUMFORMAT)

                ' In this branch, quantity columns (BOD, BuyQty, SellQty, NetQty, MKTLOT) take
                ' g_NUMFORMAT. The rate, average-rate, value and profit columns take g_AMTFORMAT.
                FormatDevXCol(GridView2.Columns.Item("BOD"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LTP"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Rate"), g_AMTFORMAT)

                FormatDevXCol(GridView2.Columns.Item("BuyQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LiqValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("MKTLOT"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("MToM"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Booked"), g_AMTFORMAT)
                ' Keys may contain a plus sign, as here, or spaces, as in the margin keys below.
                ' Each is passed exactly as written, so it has to stay in step with the grid's own
                ' column names.
                FormatDevXCol(GridView2.Columns.Item("Booked+M2M"), g_AMTFORMAT)

                ' The six margin columns of the light view all use the amount format.
                FormatDevXCol(GridView2.Columns.Item("SPAN Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Exp Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Total Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Tender Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("ADD Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SPECIAL Mgn"), g_AMTFORMAT)

            ElseIf m_ReportView = eReportViewType.eFOBOViewMedium Then

                ' eFOBOViewMedium formats only GridView1. No GridView2 column is touched in this
                ' branch, so the lower grid keeps whatever format it already has here.
                FormatDevXCol(GridView1.Columns.Item("Initial Margin"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Extrem Loss Margin"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Addl Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("TotalMargin"), g_AMTFORMAT)

                ' The net value, ledger balance, collateral, T1-prefixed and gross margin columns
                ' are all treated as amounts.
                FormatDevXCol(GridView1.Columns.Item("NetValue"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("LedgerBalance"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Collateral"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("T1MTM"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("T1Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("T1LedBal"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("GrossMgn"), g_AMTFORMAT)

            ElseIf m_ReportView = eReportViewType.eFUTStkWatchView Then
                ' eFUTStkWatchView formats the plain position columns of GridView1 with
                ' g_NUMFORMAT. Their "Amt" partners further down use g_AMTFORMAT, so each position
                ' shows once as a quantity and once as a value.
                FormatDevXCol(GridView1.Columns.Item("Long Futures"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Futures"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Call"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Call"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Call"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Call"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Put"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Put"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Put"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Put"), g_NUMFORMAT)
                ' "Net" and "NOofClients" use the number format, and "Net Amt" is the amount
                ' counterpart of "Net".
                FormatDevXCol(GridView1.Columns.Item("Net"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Future Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Future Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Call Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Call Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Long Put Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Short Put Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Net Amt"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("NOofClients"), g_NUMFORMAT)


                ' Each view uses its own column names. This lower grid uses "LastRate" where the
                ' light view used "LTP", and "TotalMargin" where it used "Total Mgn". A key copied
                ' from another branch may therefore not match this view's columns.
                FormatDevXCol(GridView2.Columns.Item("BOD"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LastRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Rate"), g_AMTFORMAT)

                FormatDevXCol(GridView2.Columns.Item("BuyQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellAvgRate"), g_AMTFORMAT)
                ' Buy, sell and net values are amounts here, while the buy and sell quantities
                ' above use the number format.
                FormatDevXCol(GridView2.Columns.Item("SellValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetValue"), g_AMTFORMAT)


                FormatDevXCol(GridView2.Columns.Item("Booked"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Booked+M2M"), g_AMTFORMAT)

                FormatDevXCol(GridView2.Columns.Item("SPAN Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Exp Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("TotalMargin"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("AddExpMgn"), g_AMTFORMAT)
                ' StrikePrice is also formatted as an amount in the eFUTDelPosView and
                ' ePeakMgnView branches.
                FormatDevXCol(GridView2.Columns.Item("StrikePrice"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("M2M"), g_AMTFORMAT)

            ElseIf m_ReportView = eReportViewType.eISECTRADINGView Then

                ' In eISECTRADINGView, the three deposit columns of GridView1 are all amounts.
                FormatDevXCol(GridView1.Columns.Item("CASH"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("NON CASH"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("TOTAL DEPOSIT"), g_AMTFORMAT)


                FormatDevXCol(GridView2.Columns.Item("GrossAmount"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetAmount"), g_AMTFORMAT)
                ' These three keys end with a trailing space ("BlockAmount ", "Available ",
                ' "Quantity ") and are passed with that space. When changing them, keep the
                ' spacing in step with the grid's column names.
                FormatDevXCol(GridView2.Columns.Item("BlockAmount "), g_AMTFORMAT)
                ' Available and Quantity take the number format, unlike the two amount columns
                ' just above.
                FormatDevXCol(GridView2.Columns.Item("Available "), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Quantity "), g_NUMFORMAT)

            ElseIf m_ReportView = eReportViewType.ePERSIONALDELISUMM Then

                ' ePERSIONALDELISUMM has the longest GridView1 list. Apart from Perc2, every
                ' column in it is given g_AMTFORMAT.
                FormatDevXCol(GridView1.Columns.Item("LedBal"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("ChequeRecd"), g_AMTFORMAT)
                ' Perc2 is the only column in the whole method that gets g_PERFORMAT.
                FormatDevXCol(GridView1.Columns.Item("Perc2"), g_PERFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CashBuyValue"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CashSellValue"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CashM2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("ShortSell"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("TotalM2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("RealTimeLedBal"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("RealTimeTotalStock"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Collateral"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("LiquidateValue"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Cover%"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CFS"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CollateralAHC"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("HoldingValue"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CashMargin"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("DPHolding"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("BenHolding"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("BenHoldingAHC"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CollateralAHC"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("DPHoldingAHC"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("LossOnShortSell"), g_AMTFORMAT)

                ' In this view the lower grid formats "BODValue" as an amount, where other views
                ' format a "BOD" quantity column. The usual buy, sell, net, booked and MTM columns
                ' follow it.
                FormatDevXCol(GridView2.Columns.Item("BODValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("ShortSell"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LastRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Booked"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("MTM"), g_AMTFORMAT)

            ElseIf m_ReportView = eReportViewType.eFUTDelPosView Then

                ' eFUTDelPosView formats two count columns on GridView1, then the delivery
                ' position, value and margin columns on GridView2.
                FormatDevXCol(GridView1.Columns.Item("NoOfPosition"), g_NUMFORMAT)
                FormatDevXCol(GridView1.Columns.Item("NOofClients"), g_NUMFORMAT)
                ' In this branch, Position, the three DeliveryPosition columns and SettlementPrice
                ' use g_NUMFORMAT. All other columns here use g_AMTFORMAT.
                FormatDevXCol(GridView2.Columns.Item("Position"), g_NUMFORMAT)
                ' Keys here contain spaces and parentheses, as in "DeliveryPosition (Client
                ' Level)". Each is passed verbatim.
                FormatDevXCol(GridView2.Columns.Item("DeliveryPosition (Client Level)"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("StrikePrice"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("ELM"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("DeliveryPosition (Contract Level)"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("VAR"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LedgerBalance"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("shorfall_Del_margin"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Sum_of_DelMarg"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SettlementPrice"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("DeliveryValue (Contract Level)"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("DeliveryMargin"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("DeliveryPositionNetContractLevel"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("DeliveryValueNetContractLevel"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Exp Mgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("TotalMargin"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("AddExpMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("StrikePrice"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("M2M"), g_AMTFORMAT)

            ElseIf m_ReportView = eReportViewType.ePeakMgnView Then

                ' ePeakMgnView formats GridView1's peak margin, M2M, margin, collateral,
                ' shortfall, ledger and early pay-in columns, all as amounts.
                FormatDevXCol(GridView1.Columns.Item("CashPeakMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("FNOPeakMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("SXPeakMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("MCXPeakMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("TotalPeakMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CASH M2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("FNO M2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("TOTAL M2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("SXM2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("MCXM2M"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("FNOMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("CashMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("MCXMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("SXMgn"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("Collateral"), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("ShortFall"), g_AMTFORMAT)
                ' The key " LedBal " has a space on each side, unlike "LedBal" in the
                ' ePERSIONALDELISUMM branch, and is passed with those spaces.
                FormatDevXCol(GridView1.Columns.Item(" LedBal "), g_AMTFORMAT)
                FormatDevXCol(GridView1.Columns.Item("EarlyPayin"), g_AMTFORMAT)

                ' The lower grid in this view takes the usual quantity, rate, value, booked and
                ' M2M columns, then the Peak-prefixed margin parts. All of those parts use the
                ' amount format.
                FormatDevXCol(GridView2.Columns.Item("BOD"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Rate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("LastRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("StrikePrice"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellQty"), g_NUMFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellAvgRate"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("SellValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("BuyValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("NetValue"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("Booked"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("M2M"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakVar"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakELM"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakAddl"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakSpanFNO"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakExpFNO"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakAddMgnFNO"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakSpanSX"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakExpSX"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakSpanMCX"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakExpMCX"), g_AMTFORMAT)
                FormatDevXCol(GridView2.Columns.Item("PeakCashMgn"), g_AMTFORMAT)
            End If
            ' These two calls run after whichever branch was taken, and also when none matched, so
            ' the per-grid settings always come after this method's column formats. They are
            ' reached only if no formatting call threw first.
            GridSettingUpperGrid()
            GridSettingLowerGrid()

        Catch ex As Exception
            ' Puts the cursor back to the default so the form does not keep some other cursor
            ' after a failure.
            Me.Cursor = Cursors.Default
            ' The exception is logged together with the current method's identity and then
            ' swallowed. Callers carry on without knowing that some columns or grid settings may
            ' not have been applied.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub

End Class
End Namespace
