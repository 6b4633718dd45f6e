' Sets up the footer summaries of the lower grid, GridView2, to suit the report view held in
' m_ReportView. A single If/ElseIf chain picks one branch per view. Each branch names the columns
' that view is expected to hold and gives each one a DevExpress summary type and a display format.
' Quantities, values and margins get Sum, while rates and prices get None. After the branch,
' GridSettingLowerGrid runs, so any further grid setup sees the summaries already in place. Any
' exception is logged and swallowed, and that includes one raised by a column name the grid lacks,
' which also means GridSettingLowerGrid is skipped.
Imports System.Data.SqlClient
Imports System.Reflection
Imports System.Reflection.MethodBase
Imports DevExpress.XtraGrid.Menu
Imports DevExpress.XtraExport
Imports DevExpress.XtraPivotGrid
Imports DevExpress.Export

Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Every column is found by its exact name string, so GridView2 must already hold the columns
    ''' for the current m_ReportView before this is called. If a name matches no column, the summary
    ''' access on that line throws. Control then jumps to the Catch and the rest of the setup is
    ''' lost.
    ''' </summary>
    Private Sub ShowLowerGridColumnSummary(sName As String)

        ' One Try covers every branch and the final call. The first failing lookup stops all later
        ' assignments, including those in the same branch. That can leave a view with only part of
        ' its footer configured and GridSettingLowerGrid not called.
        Try

            ' The views are tested in order and at most one branch runs. A view matching none
            ' changes no summary and goes straight to GridSettingLowerGrid. No branch resets
            ' columns it does not name, so any column left out keeps whatever summary type and
            ' format it already carried.
            If m_ReportView = eReportViewType.DESOpenInterest Then

                ' Sum totals the column over the view's rows and shows the total in the footer.
                ' The {0:n2} format gives two decimals with group separators, so buy quantities of
                ' 1000 and 250.5 appear as 1,250.50 under an en-US culture.
                GridView2.Columns("BuyQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyQty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellQty").SummaryItem.DisplayFormat = "{0:n2}"

                ' Average rates get None because adding per-row averages yields no meaningful
                ' figure: rates of 100 and 102 would total 202. So no footer value is computed.
                ' The format is still set, and it takes effect only if the summary type is later
                ' changed away from None.
                GridView2.Columns("BuyAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("BuyAvgRate").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SellAvgRate").SummaryItem.DisplayFormat = "{0:n2}"

                ' In this view the net quantity column is spelled Net_Qty with an underscore,
                ' while other views use NetQty. Each branch must match its own grid's spelling
                ' exactly.
                GridView2.Columns("Net_Qty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Net_Qty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyValue").SummaryItem.DisplayFormat = "{0:n2}"

                ' VAR, ELM, ADD Mgn and BOD are totalled like the values above. A name with a
                ' space, such as ADD Mgn, must include that space in the lookup string.
                GridView2.Columns("VAR").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("VAR").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("ELM").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("ELM").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("ADD Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("ADD Mgn").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BOD").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BOD").SummaryItem.DisplayFormat = "{0:n2}"

                ' Rate and LTP are per-row prices, so like the average rates they get no footer
                ' total.
                GridView2.Columns("Rate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("Rate").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("LTP").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("LTP").SummaryItem.DisplayFormat = "{0:n2}"


            ElseIf m_ReportView = eReportViewType.ENerAjyaView Then

                ' BOD here uses plain {0} rather than {0:n2}, so the total has no grouping or
                ' forced decimals. For example, 1500 and 250 show as 1750, where {0:n2} would show
                ' 1,750.00.
                GridView2.Columns("BOD").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BOD").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Rate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("Rate").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyQty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("BuyAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellQty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SellAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                ' NetQty is totalled with {0}, so a net of 40 bought and 15 sold across rows shows
                ' as 25 with no decimals, while BuyQty and SellQty above still show two decimals.
                GridView2.Columns("NetQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetQty").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("LiqValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("LiqValue").SummaryItem.DisplayFormat = "{0:n2}"


                ' MKTLOT is summed with two decimals like the monetary columns, so its footer
                ' reads as a total of the per-row values.
                GridView2.Columns("MKTLOT").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("MKTLOT").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("MToM").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("MToM").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("Booked").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked").SummaryItem.DisplayFormat = "{0:n2}"


                ' The plus sign is part of the literal column name Booked+M2M. It is not an
                ' expression the grid evaluates, so renaming the column means changing this string
                ' as well.
                GridView2.Columns("Booked+M2M").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked+M2M").SummaryItem.DisplayFormat = "{0:n2}"


                ' This run of margin columns (SPAN, Exp, Total, Tender, ADD and SPECIAL) is each
                ' summed and shown with two decimals, so the footer gives the overall margin per
                ' type.
                GridView2.Columns("SPAN Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SPAN Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("Exp Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Exp Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("Total Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Total Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("Tender Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Tender Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("ADD Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("ADD Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SPECIAL Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SPECIAL Mgn").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("LTP").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("LTP").SummaryItem.DisplayFormat = "{0:n2}"

            ElseIf m_ReportView = eReportViewType.AjEnerView Then

                ' This view shares many column names with the previous branch but uses M2M instead
                ' of MToM. It also adds LastRate, NetValue, BuyValue, AddExpMgn, StrikePrice and
                ' TotalMargin, so each view's list has to be kept in step with its own grid
                ' separately.
                GridView2.Columns("BOD").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BOD").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Rate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("Rate").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyQty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("BuyAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellQty").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SellAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("NetQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetQty").SummaryItem.DisplayFormat = "{0}"

                ' LastRate is a per-row price and is left without a total.
                GridView2.Columns("LastRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("LastRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("M2M").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("M2M").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("Booked").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("Booked+M2M").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked+M2M").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SPAN Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SPAN Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("Exp Mgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Exp Mgn").SummaryItem.DisplayFormat = "{0:n2}"


                ' NetValue and BuyValue are summed, so the footer shows the combined net and buy
                ' amounts across all rows.
                GridView2.Columns("NetValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetValue").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("BuyValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyValue").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("AddExpMgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("AddExpMgn").SummaryItem.DisplayFormat = "{0:n2}"


                ' StrikePrice is per contract, so a total across contracts would carry no meaning
                ' and the type stays None.
                GridView2.Columns("StrikePrice").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("StrikePrice").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("TotalMargin").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("TotalMargin").SummaryItem.DisplayFormat = "{0:n2}"

            ElseIf m_ReportView = eReportViewType.JBLFU Then
                ' This branch configures only five columns. Three of its lookup strings end in a
                ' space, and that space is part of the name matched against the grid. The grid
                ' column must carry the same trailing space or the lookup throws.
                GridView2.Columns("GrossAmount").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("GrossAmount").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("NetAmount").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetAmount").SummaryItem.DisplayFormat = "{0:n2}"

                ' The block, available and quantity totals use {0}, so they appear as raw sums
                ' without grouping, unlike GrossAmount and NetAmount above.
                GridView2.Columns("BlockAmount ").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BlockAmount ").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Available ").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Available ").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Quantity ").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Quantity ").SummaryItem.DisplayFormat = "{0}"

            ElseIf m_ReportView = eReportViewType.NatctView Then

                ' In this view the quantity columns BOD, BuyQty, NetQty and SellQty use {0}, while
                ' monetary columns and ShortSell use {0:n2}. Quantities and amounts therefore read
                ' differently in the same footer.
                GridView2.Columns("BOD").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BOD").SummaryItem.DisplayFormat = "{0}"

                ' BODValue is summed with two decimals, separately from the BOD quantity above it.
                GridView2.Columns("BODValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BODValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("BuyAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("M2M").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("M2M").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("Rate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("Rate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("BuyQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyQty").SummaryItem.DisplayFormat = "{0}"


                GridView2.Columns("NetQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetQty").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Booked").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked").SummaryItem.DisplayFormat = "{0:n2}"

                ' LastRate, like Rate and the average rates, holds one price per row and is not
                ' totalled.
                GridView2.Columns("LastRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("LastRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("NetValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetValue").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SellAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellQty").SummaryItem.DisplayFormat = "{0}"


                ' ShortSell is summed and shown with two decimals.
                GridView2.Columns("ShortSell").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("ShortSell").SummaryItem.DisplayFormat = "{0:n2}"


            ElseIf m_ReportView = eReportViewType.CmewewView Then

                ' Position and both DeliveryPosition columns total with {0}. Their names include
                ' spaces and parentheses, and these must match the grid column names character for
                ' character.
                GridView2.Columns("Position").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Position").SummaryItem.DisplayFormat = "{0}"


                GridView2.Columns("DeliveryPosition (Client Level)").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("DeliveryPosition (Client Level)").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("DeliveryPosition (Contract Level)").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("DeliveryPosition (Contract Level)").SummaryItem.DisplayFormat = "{0}"

                ' ELM, VAR, LedgerBalance and the shortfall column are summed with two decimals.
                ' The shortfall name is used exactly as spelled here.
                GridView2.Columns("ELM").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("ELM").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("VAR").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("VAR").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("LedgerBalance").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("LedgerBalance").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("shorfall_Del_margin").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("shorfall_Del_margin").SummaryItem.DisplayFormat = "{0:n2}"


                ' SettlementPrice is a per-row price and gets no total, while the delivery value
                ' below it is summed.
                GridView2.Columns("SettlementPrice").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SettlementPrice").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("DeliveryValue (Contract Level)").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("DeliveryValue (Contract Level)").SummaryItem.DisplayFormat = "{0:n2}"

            ElseIf m_ReportView = eReportViewType.AmsView Then

                ' This view repeats most of the previous trading branch but drops BODValue and
                ' ShortSell. It adds a block of Peak margin columns and StrikePrice.
                GridView2.Columns("BOD").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BOD").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("BuyValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("BuyAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("BuyAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("M2M").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("M2M").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("Rate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("Rate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("BuyQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("BuyQty").SummaryItem.DisplayFormat = "{0}"


                GridView2.Columns("NetQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetQty").SummaryItem.DisplayFormat = "{0}"

                GridView2.Columns("Booked").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("Booked").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("LastRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("LastRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("NetValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("NetValue").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellValue").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellValue").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("SellAvgRate").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("SellAvgRate").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("SellQty").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("SellQty").SummaryItem.DisplayFormat = "{0}"

                ' All eleven Peak columns from here to PeakCashMgn are summed with two decimals.
                ' Adding or removing one in the grid means editing this list to match.
                GridView2.Columns("PeakVar").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakVar").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakELM").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakELM").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakAddl").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakAddl").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakSpanFNO").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakSpanFNO").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("PeakExpFNO").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakExpFNO").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakAddMgnFNO").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakAddMgnFNO").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakSpanSX").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakSpanSX").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("PeakExpSX").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakExpSX").SummaryItem.DisplayFormat = "{0:n2}"


                GridView2.Columns("PeakSpanMCX").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakSpanMCX").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("PeakExpMCX").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakExpMCX").SummaryItem.DisplayFormat = "{0:n2}"

                GridView2.Columns("PeakCashMgn").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Sum
                GridView2.Columns("PeakCashMgn").SummaryItem.DisplayFormat = "{0:n2}"


                ' As in the other views that have it, StrikePrice is left without a footer total.
                GridView2.Columns("StrikePrice").SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.None
                GridView2.Columns("StrikePrice").SummaryItem.DisplayFormat = "{0:n2}"


            End If

            ' This runs only when the chosen branch finished without an exception. Whatever it
            ' applies to GridView2 therefore sees the summaries already set.
            GridSettingLowerGrid()

        Catch ex As Exception
            ' The exception is logged with the current method's identity and is not rethrown. The
            ' caller carries on with no sign that the footer was left incomplete or that
            ' GridSettingLowerGrid never ran.
            UTIL.mdlLog.ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub
End Class
End Namespace
