''' <summary>
''' Saves a report grid as a workbook without asking (the reports' auto-save).
''' </summary>
Public Class clsSaveExcel

    ''' <summary>
    ''' Writes the grid's rows to sFlPath: an .xlsx name as an Excel 2007 workbook, any other as an
    ''' Excel .xls. bStatus tells whether the file was written; oRetObject holds the path.
    ''' </summary>
    Public Function SaveExcelDevX(ByVal grdCtrl As DevExpress.XtraGrid.GridControl, ByVal sFlPath As String) As ClassLibrary.mdlStructure.FuncResponse
        Dim oFR As New ClassLibrary.mdlStructure.FuncResponse
        oFR.oRetObject = sFlPath
        Try
            If sFlPath.EndsWith(".xlsx", StringComparison.OrdinalIgnoreCase) Then
                grdCtrl.ExportToXlsx(sFlPath)
            Else
                grdCtrl.ExportToXls(sFlPath)
            End If
            oFR.bStatus = True
        Catch ex As Exception
            oFR.Msg = ex.Message
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Return oFR
    End Function
End Class
