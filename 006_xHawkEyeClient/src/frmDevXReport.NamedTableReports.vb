Namespace xHawkEyeClient
Partial Public Class frmDevXReport
    Inherits System.Windows.Forms.Form

#Region "Named table reports (combined, risk observation, report 3/4/7, NBFC, ...)"
    ' Replies whose report has nothing of its own to show: the generic table display.
    Public Sub PopulateRiskObservation1(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRiskObservation2(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRiskObservation3(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRiskObservation4(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombreport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombinedReportDetails1(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombinedTMOIVReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombinedClientOIVReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombinedTMLimitReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCombinedClientLimitReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub Populatereport4(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub Populatereport4Details1(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateReport7(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub Populateclientdetails(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateQuavetixreport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateDGCXAllEXCHSummary(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulatePMLA1(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateCientPosition(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateBranchwiseClient(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub Populatereport3(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateReport3Details(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateSquareOfReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateVenScripConcReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRaldavelNBFCReport(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateRaldavelNBFCReport1(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    ''' <summary>Report 7's filter values (a separate reply) fill the filter list.</summary>
    Public Sub ProcessReport7Combo(ByVal dtNew As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf ProcessReport7Combo), dtNew)
            Exit Sub
        End If
        FillFilterList(cmbFilter, dtNew)
    End Sub
#End Region

End Class
End Namespace
