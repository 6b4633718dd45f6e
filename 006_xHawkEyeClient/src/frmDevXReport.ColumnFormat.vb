' Applies a numeric display format string to a DevExpress grid column on the report form, and logs
' any exception instead of raising it.
Imports DevExpress.XtraGrid.Columns
Imports c1.win.c1flexgrid
Imports System.Math
Imports UTIL.mdlNational
Imports UTIL.mdlLog
Imports UTIL.mdlForms
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports UTIL.modFormat

Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

    Private Sub FormatDevXCol(ByVal Col As GridColumn, ByVal sFormat As String)

        Try

            ' A Nothing column is skipped without error or log entry.
            If Not IsNothing(Col) Then
                ' The grid applies FormatString as a numeric pattern only when FormatType is
                ' Numeric.
                Col.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
                Col.DisplayFormat.FormatString = sFormat
            End If
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

End Class
End Namespace
