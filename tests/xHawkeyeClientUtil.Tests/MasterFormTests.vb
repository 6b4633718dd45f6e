Imports DevExpress.XtraEditors
Imports Xunit
Imports xHawkeyeClientUtil
Imports xHawkEyeStructures.mdlStructures

''' <summary>
''' The holiday master asks the host for the record of each date picked for a segment.
''' </summary>
Public Class MasterFormTests

    <Fact>
    Public Sub HolidayDatePickedBeforeASegmentDoesNotStopLaterRequests()
        Dim frm As New frmMaster(New ToolStripMenuItem(), eMasterData.Holiday) With {.gblvar = New xCommonStruct.mdlCommon.GlobalVars With {.Seg4Viewing = -1}}
        Dim lstReq As New List(Of MasterRequest)
        AddHandler frm.DataReq, Sub(r) lstReq.Add(r)
        Try
            frm.Show()
            Dim de As DateEdit = DirectCast(frm.Controls.Find("deHolidayDate", True)(0), DateEdit)
            de.EditValue = New Date(2024, 1, 26)
            DirectCast(frm.Controls.Find("cmbHolidaySeg", True)(0), ComboBoxEdit).SelectedIndex = 0
            de.EditValue = New Date(2024, 8, 15)
            Assert.Equal(eAMDFlag.BrowseAndFill, lstReq.Last().AMDFlag)
        Finally
            frm.Dispose()
        End Try
    End Sub
End Class
