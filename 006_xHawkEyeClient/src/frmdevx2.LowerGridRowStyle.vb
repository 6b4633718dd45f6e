' Colors the rows of GridView2 by the sign of a net quantity cell, but only for three report
' views. The grid raises RowStyle for each row it paints. The handler checks m_ReportView, reads
' the quantity column for that view and sets the row's text color. Other views are left untouched.
' Any exception is caught and logged instead of escaping the paint event.
Imports xHawkEyeClient.mdlCommon
Imports xHawkEyeStructures.mdlStructures
Imports UTIL.mdlLog
Imports xHawkeyeClientUtil.mdlConverters
Namespace xHawkEyeClient
Partial Public Class frmdevx2
    Inherits DevExpress.XtraEditors.XtraForm

#Region "---> Variables"
#End Region

#Region "---> Form Events"
    ''' <summary>
    ''' Each If tests a different value of m_ReportView, so at most one block styles a given row.
    ''' </summary>
    Private Sub GridView2_RowStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowStyleEventArgs) Handles GridView2.RowStyle
        Try
            If m_ReportView = eReportViewType.TradeWiseDetailedSummary Then
                Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                ' Negative row handles, such as group rows, are skipped and keep their default
                ' look.
                If e.RowHandle >= 0 Then
                    Dim oNetQty As Object = View.GetRowCellValue(e.RowHandle, View.Columns("Net_Qty"))
                    ' This converts the cell value, not the display text, so an empty cell is
                    ' treated as non-negative.
                    If oNetQty IsNot Nothing AndAlso Not IsDBNull(oNetQty) AndAlso CType(oNetQty, Double) < 0 Then
                        ' For example, a Net_Qty of -5 gives red text, while 0 or 12 fall to the
                        ' Else and give black.
                        e.Appearance.ForeColor = Color.Red
                        ' Give only this row the plain row background instead of the alternate
                        ' shading.
                        e.Appearance.BackColor = View.PaintAppearance.Row.BackColor
                    Else
                        e.Appearance.ForeColor = Color.Black
                    End If
                    
                End If
            End If
            ' This view follows the same rule, but its column is named NetQty rather than Net_Qty.
            If m_ReportView = eReportViewType.TradeWiseEntryExitSationary Then
                Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                If e.RowHandle >= 0 Then
                    Dim oNetQty As Object = View.GetRowCellValue(e.RowHandle, View.Columns("NetQty"))
                    If oNetQty IsNot Nothing AndAlso Not IsDBNull(oNetQty) AndAlso CType(oNetQty, Double) < 0 Then
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = View.PaintAppearance.Row.BackColor
                    Else
                        e.Appearance.ForeColor = Color.Black
                    End If
                    
                End If
            End If
            If m_ReportView = eReportViewType.EntityNetLiveTotalHorizontd Then
                Dim View As DevExpress.XtraGrid.Views.Grid.GridView = CType(sender, DevExpress.XtraGrid.Views.Grid.GridView)
                If e.RowHandle >= 0 Then
                    Dim oNetQty As Object = View.GetRowCellValue(e.RowHandle, View.Columns("NetQty"))
                    If oNetQty IsNot Nothing AndAlso Not IsDBNull(oNetQty) AndAlso CType(oNetQty, Double) < 0 Then
                        e.Appearance.ForeColor = Color.Red
                        e.Appearance.BackColor = View.PaintAppearance.Row.BackColor
                    Else
                        ' Unlike the other two views, non-negative rows here get blue text instead
                        ' of black.
                        e.Appearance.ForeColor = Color.Blue
                    End If

                End If
            End If
        Catch ex As Exception
            ' A cell value that cannot convert to Double ends up here. The cursor is reset, the
            ' error is logged, and the row keeps whatever appearance was already set.
            Me.Cursor = Cursors.Default
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

End Class
End Namespace
