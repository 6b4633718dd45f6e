Namespace xHawkEyeClient
''' <summary>
''' PriviNex window: the Maal M2M, reverse, valuation, client and analysis tables the server sends,
''' and the multi-table file replies, shown in the report grid.
''' </summary>
Public Class frmNewPriviNex
    Inherits frmDevXReport

    Public Sub PopulateMaalCashM2M1Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalCashM2M2Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalReverseData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalReverse1Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalReverse2Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalM2MData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalM2M1Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalDtData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalValData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalVal1Data(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalClientData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalAnaData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    Public Sub PopulateMaalAnalysisData(ByVal dtNew As DataTable)
        PopulateDtData(dtNew)
    End Sub

    ' A file reply comes as a DataSet; its tables are shown one after another, the last one stays.
    Private Sub PopulateDataSet(ByVal dsNew As DataSet)
        If dsNew Is Nothing Then Exit Sub
        For Each dtNew As DataTable In dsNew.Tables
            PopulateDtData(dtNew)
        Next
    End Sub

    Public Sub PopulatePriviNexFile(ByVal dsNew As DataSet)
        PopulateDataSet(dsNew)
    End Sub

    Public Sub PopulateDownloadMTMFiles(ByVal dsNew As DataSet)
        PopulateDataSet(dsNew)
    End Sub

    Public Sub PopulateDownloadReverseFiles(ByVal dsNew As DataSet)
        PopulateDataSet(dsNew)
    End Sub

End Class
End Namespace
