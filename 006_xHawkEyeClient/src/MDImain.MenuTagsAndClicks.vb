' Drives the main MDI window's menu: one routine copies values from a hashtable onto the Tag of
' matching menu items, and a set of click handlers each open one report window as an MDI child.
' The handlers share one pattern: reuse the form held in a field unless it is Nothing or disposed,
' set its parent, report kind and title, disable the clicked item, then show it. The tagging
' routines and the automatic live-margin opener move onto the UI thread first, so other threads
' may call them. Each handler with a Catch logs the exception with the current method and swallows
' it.
Imports xHawkEyeStructures.mdlCommon
Imports xHawkEyeStructures
Imports System.IO
Imports System.Data.SqlClient
Imports C1.Win.C1FlexGrid
Imports xHawkEyeStructures.mdlStructures
Imports xHawkEyeClient.xHawkeyeClientUtil
Imports FormSettings
Imports xHawkEyeClient.colSettings
Imports xHawkEyeClient.mdlClientStructures
Imports UTIL

Namespace xHawkEyeClient
Partial Public Class MDImain
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Root menu whose top-level items SetMenuTags walks; items nested in drop-downs are reached
    ''' through SetSubMenuTags1.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    ''' <summary>
    ''' Menu items are declared WithEvents so the Handles clauses below can bind their Click events;
    ''' each handler disables its own item after opening its report.
    ''' </summary>
    Friend WithEvents mnuMoreReports_LongShort_ClientWiseScripWiseLongShort As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_ScripWisePhysicalDeliveryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_WELTALIO_CASHNONCASH As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_VENNEWMARGINSHORTFALL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradesData_TurnoverData_New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_PaytmOnlineRiskReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCLPosition_WELTALIO_MarginCollateralSummaryReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_RelianceReport_ClientRefNoReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_LiveMgnUtilization As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_PeakMarginReport_FNOPeakMgnReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_PeakMarginReport_CMPeakMgnReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_PeakMarginReport_ComPeakMgnReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_PaytmOnlineRiskReportNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_FileUploadStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMoreReports_LongShort_LongShortRollOverReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMyReports_BlockingUnBlockingFile_Galvetro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMarginReports_AllSegBODLiveMarginLimit As System.Windows.Forms.ToolStripMenuItem

#Region "Automated Report"

    ''' <summary>
    ''' Entry point for applying tags. When called off the UI thread it re-enters itself through
    ''' Invoke, which blocks the caller until the UI thread has finished the whole walk. htMenua is
    ''' keyed by menu item instances, so a key matches only that very object in this menu, not
    ''' another item with the same text.
    ''' </summary>
    Public Sub SetMenuTags(iAppID As Integer, htMenua As Hashtable)
        Try
            ' Control.InvokeRequired is True on any thread other than the one that created the
            ' form; the delegate carries the same arguments back into this method on the UI
            ' thread.
            If Me.InvokeRequired Then
                Dim d As New dgSetMenuTags(AddressOf SetMenuTags)
                Me.Invoke(d, New Object() {iAppID, htMenua})
            Else
                ' Only top-level items are visited here; each one starts a depth-first walk of its
                ' own drop-down tree.
                For i = 0 To Me.MenuStrip1.Items.Count - 1
                    SetSubMenuTags1(Me.MenuStrip1.Items(i), iAppID, htMenua)
                Next
            End If
        Catch ex As Exception
            ' Failures are logged with this method's reflection info and swallowed, so the caller
            ' sees no exception and items already tagged keep their new tags.
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub
    ''' <summary>
    ''' Recursive worker that sets the Tag of one item and then of its descendants. Example: for
    ''' File &gt; Reports &gt; Daily with htMenua holding only Daily, File and Reports keep their
    ''' tags and Daily gets its mapped value. An item absent from the hashtable is left unchanged,
    ''' not cleared.
    ''' </summary>
    Public Sub SetSubMenuTags1(oMenu As ToolStripItem, ByVal iAppID As Integer, htMenua As Hashtable)
        Try
            ' Only the first call can arrive off the UI thread; recursive calls already run on it,
            ' so InvokeRequired is False for them.
            If Me.InvokeRequired Then
                Dim d As New dgSetSubMenuTags1(AddressOf SetSubMenuTags1)
                Me.Invoke(d, New Object() {oMenu, iAppID, htMenua})
            Else

                ' Exact type comparison: separators, text boxes, combo boxes and any class derived
                ' from ToolStripMenuItem fail it and are skipped together with their children.
                If oMenu.GetType Is GetType(ToolStripMenuItem) Then
                    Dim oMenuItem As ToolStripMenuItem = DirectCast(oMenu, ToolStripMenuItem)

                    ' Contains tests only the key, so a key mapped to Nothing still matches and
                    ' sets Tag to Nothing.
                    If htMenua.Contains(oMenuItem) Then oMenuItem.Tag = htMenua(oMenuItem)

                    ' Children get the same exact-type test before recursion, so non-menu items
                    ' are never passed down.
                    For k = 0 To oMenuItem.DropDownItems.Count - 1
                        If oMenuItem.DropDownItems(k).GetType Is GetType(ToolStripMenuItem) Then SetSubMenuTags1(oMenuItem.DropDownItems(k), iAppID, htMenua)
                    Next
                End If
            End If
        Catch ex As Exception
            ' Each recursion level has its own Catch, so an error under one child is logged there
            ' and the loop in the parent continues with the next sibling.
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

#End Region

#Region "MDIMain Menu Clicks"

    ''' <summary>
    ''' Opens the client-wise scrip-wise long-short view. The form is rebuilt only when it was never
    ''' made or has been disposed; a modeless MDI child shown with Show is disposed when closed, so
    ''' reopening after a close builds a fresh form, otherwise the existing instance is reused.
    ''' </summary>
    Private Sub mnuMoreReports_LongShort_ClientWiseScripWiseLongShort_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_ClientWiseScripWiseLongShort.Click
        Try
            If ofrmClientWiseScripWiseLongShort Is Nothing OrElse ofrmClientWiseScripWiseLongShort.IsDisposed Then ofrmClientWiseScripWiseLongShort = New frmdevx2

            ofrmClientWiseScripWiseLongShort.MdiParent = Me
            ' ReportView selects which report frmdevx2 presents; it is assigned before Show, so
            ' the value is already in place when the form is first displayed.
            ofrmClientWiseScripWiseLongShort.ReportView = eReportViewType.ClientWiseScripWiseLongShortDetails
            ' While disabled, the item cannot raise Click, so this handler cannot run again for
            ' the same open window.
            mnuMoreReports_LongShort_ClientWiseScripWiseLongShort.Enabled = False
            ' Add2HT receives the form together with the clicked menu item passed in as sender,
            ' pairing the two.
            Add2HT(ofrmClientWiseScripWiseLongShort, sender)
            ofrmClientWiseScripWiseLongShort.Title = "Client Wise Scrip Wise Long-Short"
            ofrmClientWiseScripWiseLongShort.Show()
        Catch ex As Exception
            ' If a step throws, the earlier steps stay done; for example, an exception from Show
            ' leaves the menu item already disabled.
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub
    ''' <summary>
    ''' Same reuse, view, disable, pairing and show steps as the long-short handler, for the
    ''' physical delivery view.
    ''' </summary>
    Private Sub mnuMoreReports_ScripWisePhysicalDeliveryReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_ScripWisePhysicalDeliveryReport.Click
        Try
            If ofrmScripWisePhysicalDeliveryReport Is Nothing OrElse ofrmScripWisePhysicalDeliveryReport.IsDisposed Then ofrmScripWisePhysicalDeliveryReport = New frmdevx2

            ofrmScripWisePhysicalDeliveryReport.MdiParent = Me
            ofrmScripWisePhysicalDeliveryReport.ReportView = eReportViewType.ScripWisePhysicalDeliveryDetails
            mnuMoreReports_ScripWisePhysicalDeliveryReport.Enabled = False
            Add2HT(ofrmScripWisePhysicalDeliveryReport, sender)
            ofrmScripWisePhysicalDeliveryReport.Title = "Scrip Wise Physical Delivery"
            ofrmScripWisePhysicalDeliveryReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    Private Sub mnuMarginReports_PeakMarginReport_FNOPeakMgnReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_PeakMarginReport_FNOPeakMgnReport.Click
        Try
            ' Here the view type is passed to the frmDevXReport constructor, so it applies only
            ' when a new form is built; a reused instance keeps the view it was created with.
            If oFrmPeakMarginReport Is Nothing OrElse oFrmPeakMarginReport.IsDisposed Then oFrmPeakMarginReport = New frmDevXReport(eReportViewType.FNOPeakMarginReport)
            oFrmPeakMarginReport.MdiParent = Me
            mnuMarginReports_PeakMarginReport_FNOPeakMgnReport.Enabled = False
            oFrmPeakMarginReport.Title = "FNO Peak Margin Report"
            oFrmPeakMarginReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    Private Sub mnuMarginReports_PeakMarginReport_CMPeakMgnReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_PeakMarginReport_CMPeakMgnReport.Click
        Try
            ' Same constructor-based setup for the cash peak margin view, held in its own field so
            ' the cash and FNO windows are separate instances.
            If oFrmCashPeakMarginReport Is Nothing OrElse oFrmCashPeakMarginReport.IsDisposed Then oFrmCashPeakMarginReport = New frmDevXReport(eReportViewType.CashPeakMarginReport)
            oFrmCashPeakMarginReport.MdiParent = Me
            mnuMarginReports_PeakMarginReport_CMPeakMgnReport.Enabled = False
            oFrmCashPeakMarginReport.Title = "Cash Peak Margin Report"
            oFrmCashPeakMarginReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    Private Sub mnuMarginReports_PeakMarginReport_ComPeakMgnReport_Click(sender As Object, e As EventArgs) Handles mnuMarginReports_PeakMarginReport_ComPeakMgnReport.Click
        Try
            ' The combined peak margin view uses frmdevx2 with the ReportView property, unlike the
            ' two constructor-based peak margin handlers above.
            If ofrmCombinePeakMgnReport Is Nothing OrElse ofrmCombinePeakMgnReport.IsDisposed Then ofrmCombinePeakMgnReport = New frmdevx2

            ofrmCombinePeakMgnReport.MdiParent = Me
            ofrmCombinePeakMgnReport.ReportView = eReportViewType.CombinePeakMarginReport
            mnuMarginReports_PeakMarginReport_ComPeakMgnReport.Enabled = False
            Add2HT(ofrmCombinePeakMgnReport, sender)
            ofrmCombinePeakMgnReport.Title = "Combine Peak Margin Report"
            ofrmCombinePeakMgnReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' frmCombinedClPosition is configured through ReportType and Title and is shown before
    ''' SendReportRequest is called, so the request comes from a form already on screen; each run of
    ''' this handler issues one request.
    ''' </summary>
    Private Sub mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport_Click(sender As Object, e As EventArgs) Handles mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport.Click
        Try
            If ofrmNSEASMGSMReport Is Nothing OrElse ofrmNSEASMGSMReport.IsDisposed Then ofrmNSEASMGSMReport = New frmCombinedClPosition

            ofrmNSEASMGSMReport.MdiParent = Me
            ofrmNSEASMGSMReport.ReportType = eReportType.NseAsmGsmReport
            ofrmNSEASMGSMReport.Title = "Combine ASM-GSM Report"
            mnuMoreReports_GrpWiseCashQty_NSEASMGSMReport.Enabled = False
            Add2HT(ofrmNSEASMGSMReport, sender)
            ofrmNSEASMGSMReport.Show()
            ofrmNSEASMGSMReport.SendReportRequest()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Same form class and steps as the NSE handler but its own field, so both windows can exist
    ''' together; only ReportType and Title differ.
    ''' </summary>
    Private Sub mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport_Click(sender As Object, e As EventArgs) Handles mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport.Click
        Try
            If ofrmBSEGrpWiseCashQty Is Nothing OrElse ofrmBSEGrpWiseCashQty.IsDisposed Then ofrmBSEGrpWiseCashQty = New frmCombinedClPosition

            ofrmBSEGrpWiseCashQty.MdiParent = Me
            ofrmBSEGrpWiseCashQty.ReportType = eReportType.BseGroupWiseCashQty
            ofrmBSEGrpWiseCashQty.Title = "BSE Group Wise Cash Qty"
            mnuMoreReports_GrpWiseCashQty_BSEASMGSMReport.Enabled = False
            Add2HT(ofrmBSEGrpWiseCashQty, sender)
            ofrmBSEGrpWiseCashQty.Show()
            ofrmBSEGrpWiseCashQty.SendReportRequest()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Cash/non-cash view through frmdevx2 and ReportView, with the same reuse and pairing steps.
    ''' </summary>
    Private Sub mnuMyReports_WELTALIO_CASHNONCASH_Click(sender As System.Object, e As System.EventArgs) Handles mnuMyReports_WELTALIO_CASHNONCASH.Click
        Try
            If ofrmCASHNONCASHReport Is Nothing OrElse ofrmCASHNONCASHReport.IsDisposed Then ofrmCASHNONCASHReport = New frmdevx2

            ofrmCASHNONCASHReport.MdiParent = Me
            ofrmCASHNONCASHReport.ReportView = eReportViewType.CASHNONCASHReport
            mnuMyReports_WELTALIO_CASHNONCASH.Enabled = False
            Add2HT(ofrmCASHNONCASHReport, sender)
            ofrmCASHNONCASHReport.Title = "CASH -NON CASH REPORT"
            ofrmCASHNONCASHReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' frmDevXReport is built with its parameterless constructor here, so the report shown is
    ''' decided by the ReportView value assigned next, not by the menu item's name.
    ''' </summary>
    Private Sub mnuMarginReports_VENNEWMARGINSHORTFALL_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_VENNEWMARGINSHORTFALL.Click
        Try
            If ofrmVENMARGINSHORTFALLNEWReport Is Nothing OrElse ofrmVENMARGINSHORTFALLNEWReport.IsDisposed Then ofrmVENMARGINSHORTFALLNEWReport = New frmDevXReport
            ofrmVENMARGINSHORTFALLNEWReport.ReportView = eReportViewType.DorlalixMarginShortFallNewReport
            ofrmVENMARGINSHORTFALLNEWReport.MdiParent = Me
            mnuMarginReports_VENNEWMARGINSHORTFALL.Enabled = False
            ofrmVENMARGINSHORTFALLNEWReport.Title = "Dorlalix Margin ShortFall New Report"
            ofrmVENMARGINSHORTFALLNEWReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Same property-based frmDevXReport setup, for the new turnover view; ReportView and MdiParent
    ''' are both set before Show.
    ''' </summary>
    Private Sub mnuTradesData_TurnoverData_New_Click(sender As System.Object, e As System.EventArgs) Handles mnuTradesData_TurnoverData_New.Click
        Try
            If ofrmTurnoverData_NewReport Is Nothing OrElse ofrmTurnoverData_NewReport.IsDisposed Then ofrmTurnoverData_NewReport = New frmDevXReport
            ofrmTurnoverData_NewReport.ReportView = eReportViewType.TurnoverData_NewReport
            ofrmTurnoverData_NewReport.MdiParent = Me
            mnuTradesData_TurnoverData_New.Enabled = False
            ofrmTurnoverData_NewReport.Title = "New Turn Over Report"
            ofrmTurnoverData_NewReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Online risk view through frmdevx2 and ReportView, following the long-short handler's steps.
    ''' </summary>
    Private Sub mnuMyReports_PaytmOnlineRiskReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMyReports_PaytmOnlineRiskReport.Click
        Try
            If ofrmPaytmOnlineRiskReport Is Nothing OrElse ofrmPaytmOnlineRiskReport.IsDisposed Then ofrmPaytmOnlineRiskReport = New frmdevx2

            ofrmPaytmOnlineRiskReport.MdiParent = Me
            ofrmPaytmOnlineRiskReport.ReportView = eReportViewType.PaytmOnlineRiskReport
            mnuMyReports_PaytmOnlineRiskReport.Enabled = False
            Add2HT(ofrmPaytmOnlineRiskReport, sender)
            ofrmPaytmOnlineRiskReport.Title = "Paytm Online Risk Report"
            ofrmPaytmOnlineRiskReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub
    ''' <summary>
    ''' This newer risk view uses frmDevXReport with its view fixed at construction, while the older
    ''' one above uses frmdevx2; each keeps its own field.
    ''' </summary>
    Private Sub mnuMyReports_PaytmOnlineRiskReportNew_Click(sender As System.Object, e As System.EventArgs) Handles mnuMyReports_PaytmOnlineRiskReportNew.Click
        Try
            If ofrmPaytmOnlineRiskReportNew Is Nothing OrElse ofrmPaytmOnlineRiskReportNew.IsDisposed Then ofrmPaytmOnlineRiskReportNew = New frmDevXReport(eReportViewType.PaytmOnlineRiskReportNew)

            ofrmPaytmOnlineRiskReportNew.MdiParent = Me
            mnuMyReports_PaytmOnlineRiskReportNew.Enabled = False
            ofrmPaytmOnlineRiskReportNew.Title = "Paytm Online Risk Report New"
            ofrmPaytmOnlineRiskReportNew.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' The margin and collateral summary has its own form class, whose ReportView takes an
    ''' eReportType value rather than an eReportViewType one.
    ''' </summary>
    Private Sub mnuCLPosition_WELTALIO_MarginCollateralSummaryReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuCLPosition_WELTALIO_MarginCollateralSummaryReport.Click
        Try
            If ofrmMarginCollateralSummary Is Nothing OrElse ofrmMarginCollateralSummary.IsDisposed Then ofrmMarginCollateralSummary = New frmMarginCollateralSummary

            ofrmMarginCollateralSummary.MdiParent = Me
            ofrmMarginCollateralSummary.ReportView = eReportType.MarginCollateralSummaryReport
            mnuCLPosition_WELTALIO_MarginCollateralSummaryReport.Enabled = False
            Add2HT(ofrmMarginCollateralSummary, sender)
            ofrmMarginCollateralSummary.Title = "Margin & Collateral Summary Report"
            ofrmMarginCollateralSummary.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Client reference number view: parameterless frmDevXReport, then ReportView, parent, disabled
    ''' item and title before Show; this method has no Catch of its own.
    ''' </summary>
    Private Sub mnuMyReports_RelianceReport_ClientRefNoReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMyReports_RelianceReport_ClientRefNoReport.Click
        If ofrmRelianceClientRefNoReport Is Nothing OrElse ofrmRelianceClientRefNoReport.IsDisposed Then ofrmRelianceClientRefNoReport = New frmDevXReport()
        ofrmRelianceClientRefNoReport.ReportView = eReportViewType.RelianceClientRefNoReport
        ofrmRelianceClientRefNoReport.MdiParent = Me
        mnuMyReports_RelianceReport_ClientRefNoReport.Enabled = False
        ofrmRelianceClientRefNoReport.Title = "Client RefNo Report"
        ofrmRelianceClientRefNoReport.Show()
    End Sub

    ''' <summary>
    ''' Live margin utilization uses FrmViewNotification with the view given to its constructor.
    ''' Auto_LiveMgnUtilizationFrmOpen fills the same field, so whichever path runs first creates
    ''' the form and the other reuses it until it is disposed.
    ''' </summary>
    Private Sub mnuMarginReports_LiveMgnUtilization_Click(sender As System.Object, e As System.EventArgs) Handles mnuMarginReports_LiveMgnUtilization.Click
        Try
            If oFrmMgnViewNotification Is Nothing OrElse oFrmMgnViewNotification.IsDisposed Then oFrmMgnViewNotification = New FrmViewNotification(eReportViewType.LiveMgnUtilization)
            oFrmMgnViewNotification.MdiParent = Me
            oFrmMgnViewNotification.Title = "Live Margin Utilization"
            mnuMarginReports_LiveMgnUtilization.Enabled = False
            Add2HT(oFrmMgnViewNotification, sender)
            oFrmMgnViewNotification.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the live margin window without a menu click, moving to the UI thread first when called
    ''' from another thread; Invoke gets an empty argument array because this method takes no
    ''' parameters.
    ''' </summary>
    Public Sub Auto_LiveMgnUtilizationFrmOpen()
        Try
            If Me.InvokeRequired Then
                Dim d As New dgAuto_LiveMgnUtilizationFrmOpen(AddressOf Auto_LiveMgnUtilizationFrmOpen)
                Me.Invoke(d, New Object() {})
            Else
                If oFrmMgnViewNotification Is Nothing OrElse oFrmMgnViewNotification.IsDisposed Then oFrmMgnViewNotification = New FrmViewNotification(eReportViewType.LiveMgnUtilization)
                oFrmMgnViewNotification.MdiParent = Me
                oFrmMgnViewNotification.Title = "Live Margin Utilization"
                ' The menu item is disabled on this path as well, so the menu cannot raise Click
                ' for a second window while the automatically opened one is up.
                mnuMarginReports_LiveMgnUtilization.Enabled = False
                oFrmMgnViewNotification.Show()
            End If
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' File upload status also uses FrmViewNotification but through a separate field, so it and the
    ''' live margin window are distinct instances.
    ''' </summary>
    Private Sub mnuMoreReports_FileUploadStatus_Click(sender As Object, e As EventArgs) Handles mnuMoreReports_FileUploadStatus.Click
        Try
            If oFrmFileUploadStatus Is Nothing OrElse oFrmFileUploadStatus.IsDisposed Then oFrmFileUploadStatus = New FrmViewNotification(eReportViewType.FileUploadStatusReport)
            oFrmFileUploadStatus.MdiParent = Me
            mnuMoreReports_FileUploadStatus.Enabled = False
            Add2HT(oFrmFileUploadStatus, sender)
            oFrmFileUploadStatus.Title = "File Status Report"
            oFrmFileUploadStatus.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Roll-over view through frmdevx2 and ReportView, with the same steps as the other long-short
    ''' report.
    ''' </summary>
    Private Sub mnuMoreReports_LongShort_LongShortRollOverReport_Click(sender As System.Object, e As System.EventArgs) Handles mnuMoreReports_LongShort_LongShortRollOverReport.Click
        Try
            If ofrmLongShortRollOverReport Is Nothing OrElse ofrmLongShortRollOverReport.IsDisposed Then ofrmLongShortRollOverReport = New frmdevx2

            ofrmLongShortRollOverReport.MdiParent = Me
            ofrmLongShortRollOverReport.ReportView = eReportViewType.LongShortRollOverReport
            mnuMoreReports_LongShort_LongShortRollOverReport.Enabled = False
            Add2HT(ofrmLongShortRollOverReport, sender)
            ofrmLongShortRollOverReport.Title = "Long Short Roll Over Report"
            ofrmLongShortRollOverReport.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

    ''' <summary>
    ''' Blocking/unblocking file view: parameterless frmDevXReport chosen by ReportView; this method
    ''' has no Catch of its own.
    ''' </summary>
    Private Sub mnuMyReports_BlockingUnBlockingFile_Galvetro_Click(sender As Object, e As EventArgs) Handles mnuMyReports_BlockingUnBlockingFile_Galvetro.Click
        If ofrmBlockingUnBlockingFileCreation Is Nothing OrElse ofrmBlockingUnBlockingFileCreation.IsDisposed Then ofrmBlockingUnBlockingFileCreation = New frmDevXReport
        ofrmBlockingUnBlockingFileCreation.ReportView = eReportViewType.BlockingUnBlockingFileGalvetro
        ofrmBlockingUnBlockingFileCreation.MdiParent = Me
        mnuMyReports_BlockingUnBlockingFile_Galvetro.Enabled = False
        ofrmBlockingUnBlockingFileCreation.Title = "Galvetro Blocking/UnBlockingFile"
        ofrmBlockingUnBlockingFileCreation.Show()
    End Sub

    ''' <summary>
    ''' All-segment BOD live margin limit view: parameterless frmDevXReport whose ReportView is set
    ''' after MdiParent, both before Show.
    ''' </summary>
    Private Sub mnuMarginReports_AllSegBODLiveMarginLimit_Click(sender As Object, e As EventArgs) Handles mnuMarginReports_AllSegBODLiveMarginLimit.Click
        Try
            If oFrmAllSegBODLiveMarginLimit Is Nothing OrElse oFrmAllSegBODLiveMarginLimit.IsDisposed Then oFrmAllSegBODLiveMarginLimit = New frmDevXReport
            oFrmAllSegBODLiveMarginLimit.MdiParent = Me
            oFrmAllSegBODLiveMarginLimit.ReportView = eReportViewType.ABODLiveMrgLimit
            oFrmAllSegBODLiveMarginLimit.Title = "All Segment BOD Live Margin Limit"
            mnuMarginReports_AllSegBODLiveMarginLimit.Enabled = False
            oFrmAllSegBODLiveMarginLimit.Show()
        Catch ex As Exception
            Dim oMethodBase As System.Reflection.MethodBase = System.Reflection.MethodBase.GetCurrentMethod
            mdlLog.ErrorLog_Common(ex, oMethodBase)
        End Try
    End Sub

#End Region

End Class
End Namespace
