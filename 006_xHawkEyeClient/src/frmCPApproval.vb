Namespace xHawkeyeClientUtil
''' <summary>
''' Client-position approval window of the master forms (026's report form): the position and
''' margin tables of the client shown for approval, and the approved data exported.
''' </summary>
Public Class frmCPApproval
    Inherits frmDevxReportsNew

    ''' <summary>Raised with a table to be reconciled on the server.</summary>
    Public Event DataReconcile As DgDataReconcile

    Public Sub New(ByVal sLoginID As String, ByVal oReportView As xHawkEyeStructures.mdlStructures.eReportViewType, ByVal MsgCode As xCommonStruct.mdlStructures1.MessageCodes, ByVal Seg As xCommonStruct.Custom.ExchSegment)
        MyBase.New(sLoginID, oReportView, MsgCode, Seg)
    End Sub

    Public Sub PopulatePosnData(ByVal dt As DataTable)
        PopulateData(dt)
    End Sub

    Public Sub PopulateMgnData(ByVal dt As DataTable)
        PopulateData(dt)
    End Sub

    ''' <summary>The reconcile status table the server returns.</summary>
    Public Sub PopulateStatus(ByVal dt As DataTable)
        PopulateData(dt)
    End Sub

    ''' <summary>
    ''' Writes the table the server returns for export to a CSV file the user picks.
    ''' </summary>
    Public Sub ExportData(ByVal dt As DataTable)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of DataTable)(AddressOf ExportData), dt)
            Exit Sub
        End If
        Try
            If dt Is Nothing Then Exit Sub
            Using dlg As New SaveFileDialog
                dlg.Filter = "CSV files (*.csv)|*.csv"
                dlg.FileName = Me.Title & ".csv"
                If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
                Using sw As New IO.StreamWriter(dlg.FileName)
                    Dim sCols As New List(Of String)
                    For Each oCol As DataColumn In dt.Columns
                        sCols.Add(oCol.ColumnName)
                    Next
                    sw.WriteLine(String.Join(",", sCols))
                    For Each oRow As DataRow In dt.Rows
                        Dim sVals As New List(Of String)
                        For Each oVal As Object In oRow.ItemArray
                            sVals.Add("""" & Convert.ToString(oVal).Replace("""", """""") & """")
                        Next
                        sw.WriteLine(String.Join(",", sVals))
                    Next
                End Using
            End Using
        Catch ex As Exception
            ShowErrMsg(ex.Message)
        End Try
    End Sub

End Class
End Namespace
