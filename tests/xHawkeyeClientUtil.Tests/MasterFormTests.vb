Imports DevExpress.XtraEditors
Imports Xunit
Imports xHawkeyeClientUtil
Imports xHawkEyeStructures.mdlStructures

''' <summary>
''' The holiday master asks the host for the record of each date picked for a segment.
''' </summary>
Public Class MasterFormTests
    Private ReadOnly m_lstReq As New List(Of MasterRequest)

    Private Function OpenHolidayMaster() As frmMaster
        Dim frm As New frmMaster(New ToolStripMenuItem(), eMasterData.Holiday) With {.gblvar = New xCommonStruct.mdlCommon.GlobalVars With {.Seg4Viewing = -1}}
        AddHandler frm.DataReq, Sub(r) m_lstReq.Add(r)
        frm.Show()
        Return frm
    End Function

    Private Shared Function HolidayDate(ByVal frm As Form) As DateEdit
        Return DirectCast(frm.Controls.Find("deHolidayDate", True)(0), DateEdit)
    End Function

    <Fact>
    Public Sub HolidayDatePickedBeforeASegmentDoesNotStopLaterRequests()
        Dim frm As frmMaster = OpenHolidayMaster()
        Try
            HolidayDate(frm).EditValue = New Date(2024, 1, 26)
            DirectCast(frm.Controls.Find("cmbHolidaySeg", True)(0), ComboBoxEdit).SelectedIndex = 0
            HolidayDate(frm).EditValue = New Date(2024, 8, 15)
            Assert.Equal(eAMDFlag.BrowseAndFill, m_lstReq.Last().AMDFlag)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub HolidayDateWithoutARecordDoesNotStopLaterRequests()
        Dim frm As frmMaster = OpenHolidayMaster()
        Try
            DirectCast(frm.Controls.Find("cmbHolidaySeg", True)(0), ComboBoxEdit).SelectedIndex = 0
            HolidayDate(frm).EditValue = New Date(2024, 8, 16)
            Dim dt As New DataTable()
            For Each sCol As String In {"DATAFOR", "Seg", "Status", "Date", "Desc"}
                dt.Columns.Add(sCol)
            Next
            frm.PopulateData(dt)
            HolidayDate(frm).EditValue = New Date(2024, 8, 15)
            Assert.Equal(2, m_lstReq.Where(Function(r) r.AMDFlag = eAMDFlag.BrowseAndFill).Count())
        Finally
            frm.Dispose()
        End Try
    End Sub
End Class
