Imports System.Runtime.CompilerServices
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Namespace xHawkEyeClient
''' <summary>
''' The PMLA replies (mdlRes_NewDTHandling: MC_PMLANEW, _UPPER, _UPPER_FND, _LOWER) shown on 026's
''' dual report window: the upper and lower grids through its PopulateData(table, view, grid, name),
''' the filter lists through its "cbo"+field combo boxes.
''' </summary>
Public Module frmDualDynamincReportPopulate

    ''' <summary>Each column of the table fills the filter combo named "cbo" + the column name.</summary>
    <Extension()>
    Public Sub PopulateCombo(ByVal frm As xHawkeyeClientUtil.frmDualDynamincReport, ByVal dtNew As DataTable)
        If frm.InvokeRequired Then
            frm.Invoke(New Action(Of xHawkeyeClientUtil.frmDualDynamincReport, DataTable)(AddressOf PopulateCombo), frm, dtNew)
            Exit Sub
        End If
        Try
            If dtNew Is Nothing Then Exit Sub
            For Each oCol As DataColumn In dtNew.Columns
                For Each ctl As Control In frm.Controls.Find("cbo" & oCol.ColumnName, True)
                    Dim cmb As ComboBox = TryCast(ctl, ComboBox)
                    If cmb Is Nothing Then Continue For
                    cmb.Items.Clear()
                    For Each oRow As DataRow In dtNew.Rows
                        Dim sVal As String = Convert.ToString(oRow(oCol)).Trim
                        If sVal <> "" AndAlso Not cmb.Items.Contains(sVal) Then cmb.Items.Add(sVal)
                    Next
                    If cmb.Items.Count > 0 Then cmb.SelectedIndex = 0
                Next
            Next
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>The summary reply (or its fund variant, named after its code) in the upper grid.</summary>
    <Extension()>
    Public Sub PopulateUPPER(ByVal frm As xHawkeyeClientUtil.frmDualDynamincReport, ByVal dtNew As DataTable, ByVal MsgCode As MessageCodes)
        ShowInGrid(frm, dtNew, "grdUpperGrid", If(MsgCode = MessageCodes.MC_PMLANEW_UPPER_FND, "UPPER_FND", "UPPER"))
    End Sub

    ''' <summary>The detail reply in the lower grid.</summary>
    <Extension()>
    Public Sub PopulateLOWER(ByVal frm As xHawkeyeClientUtil.frmDualDynamincReport, ByVal dtNew As DataTable)
        ShowInGrid(frm, dtNew, "grdLowerGrid", "LOWER")
    End Sub

    Private Sub ShowInGrid(ByVal frm As xHawkeyeClientUtil.frmDualDynamincReport, ByVal dtNew As DataTable, ByVal sGrid As String, ByVal sName As String)
        If frm.InvokeRequired Then
            frm.Invoke(New Action(Of xHawkeyeClientUtil.frmDualDynamincReport, DataTable, String, String)(AddressOf ShowInGrid), frm, dtNew, sGrid, sName)
            Exit Sub
        End If
        Try
            Dim oFound() As Control = frm.Controls.Find(sGrid, True)
            If oFound.Length = 0 Then Exit Sub
            Dim grd As GridControl = CType(oFound(0), GridControl)
            frm.PopulateData(dtNew, CType(grd.MainView, GridView), grd, sName)
        Catch ex As Exception
            ErrorLog_Common(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

End Module
End Namespace
