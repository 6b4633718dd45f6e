' Hosts a DevExpress grid report form: the load handler configures the grid once, and the grid
' event handlers pass their sender (and event arguments where they take them) unchanged to shared
' clsGridView helpers. Button click handlers copy grid data, open a modal date selection dialog,
' or show a ledger for this grid. Every handler wraps its work in Try/Catch and logs exceptions
' through log.ErrorLog instead of rethrowing, so a failing handler leaves the form open.
Imports xHawkEyeClientUtil.prompts
Imports xHawkEyeStructures.mdlStructres
Imports xCommonStruct.mdlStructures1
Imports System.Windows.Forms
Imports UTIL.mdlClientSetting
Imports System.Reflection
Imports TradingRoom.mdlRes_ClientCommon

Namespace xHawkEyeClient
Public Class frmCashPeakMarginReport
    
#Region "Events"
    Private Sub frmCashPeakMarginReport_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            Dim ins_path As String = Application.StartupPath

            ' ToUpper makes the comparison case-insensitive, but it is still an exact path match:
            ' "c:\xapps\xhawkeyeclient" triggers Arrange, while the same folder with a trailing
            ' backslash or on another drive skips it.
            If ins_path.ToUpper = "C:\XAPPS\XHAWKEYECLIENT" Then
                Arrange(ins_path)
            End If

            ' Widened to 40 so the indicator column has room for whatever the
            ' CustomDrawRowIndicator handler below paints through clsGridView.
            Me.FrmCashPeakMarginReportGridview.IndicatorWidth = 40

            Me.FrmCashPeakMarginReportGridview.OptionsView.ShowAutoFilterRow = True
            ' Best fit measures at most the first 1000 rows, and this is set before BestFitColumns
            ' so that call respects the cap and column sizing stays bounded on large result sets.
            Me.FrmCashPeakMarginReportGridview.OptionsView.BestFitMaxRowCount = 1000

            Me.FrmCashPeakMarginReportGridview.BestFitColumns()
        Catch ex As Exception
            ' Logging and swallowing here means a configuration failure still lets the form open,
            ' with whatever grid settings were applied before the exception.
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_CustomDrawRowIndicator(sender As Object, e As DevExpress.XtraGrid.Views.Grid.RowIndicatorCustomDrawEventArgs) Handles FrmCashPeakMarginReportGridview.CustomDrawRowIndicator
        Try
            ' The sender is this grid view, so the shared helper acts on whichever view raised the
            ' event, with the drawing arguments passed through untouched.
            clsGridView.GridView_CustomDrawRowIndicator(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_DoubleClick(sender As Object, e As EventArgs) Handles FrmCashPeakMarginReportGridview.DoubleClick
        Try
            ' Only the view is forwarded, because DoubleClick supplies a plain EventArgs with no
            ' position or button data.
            clsGridView.View_DoubleClickWithFilter(sender)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles FrmCashPeakMarginReportGridview.FocusedRowChanged
        Try
            clsGridView.View_FocusedRowChanged(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FrmCashPeakMarginReportGridview.MouseDown
        Try
            ' MouseDown, MouseLeave, MouseMove and MouseUp each go to their own clsGridView
            ' method, so any state those helpers keep between mouse events relies on all four
            ' being wired to this view.
            clsGridView.View_MouseDown(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_MouseLeave(sender As Object, e As EventArgs) Handles FrmCashPeakMarginReportGridview.MouseLeave
        Try
            clsGridView.View_MouseLeave(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_MouseMove(sender As Object, e As MouseEventArgs) Handles FrmCashPeakMarginReportGridview.MouseMove
        Try
            clsGridView.View_MouseMove(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub FrmCashPeakMarginReportGridview_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles FrmCashPeakMarginReportGridview.MouseUp
        Try
            clsGridView.View_MouseUp(sender, e)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    'Introduce Peak Margin Report for cash segment in xTradeSPAN
    Private Sub btnCopytoExcel_ItemClick(sender As Object, e As EventArgs)
        Try
            ' The sender passed to the copy helper is whatever raised the click, not the grid view
            ' itself.
            clsGridView.CopyDataInGridView(sender)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnDownloadLedger_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The constructor flag and the Current/"Cash" folder setting configure the dialog
            ' before it is shown; ShowDialog blocks until the user closes it, and its result is
            ' not read here.
            Dim frmSelectDateForLedgerNew As New frmSelectDateNew(True)
            frmSelectDateForLedgerNew.AddOnFolder(DaysType.Current, "Cash")
            frmSelectDateForLedgerNew.StartPosition = FormStartPosition.CenterScreen
            frmSelectDateForLedgerNew.ShowDialog()
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnExportPNG_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub btnShowLedger_ItemClick(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The grid view itself is passed, so ShowLedger works from this report's view rather
            ' than from the clicked item.
            ShowLedger(FrmCashPeakMarginReportGridview)
        Catch ex As Exception
            log.ErrorLog(ex, MethodInfo.GetCurrentMethod)
        End Try
    End Sub
#End Region

#Region "Method"

#End Region
End Class
End Namespace
