' Returns a stored procedure's definition by running SQL Server's sp_helptext through the shared
' ADO helper. The text is rebuilt row by row with each row trimmed and ending in exactly one CrLf.
' A null or empty result table gives an empty string, and any exception is logged and gives
' Nothing.
Imports System.Text
Public Module mdlDB_Compare
    Public Function GetSPContent(sProcName As String, sConnStr As String) As String
        Try
            Dim dbBase As New ClassLibrary.clsADO
            Dim dt As DataTable
            dbBase.BuildNewSQLCommand("sp_helptext")
            dbBase.AddParameterToSQLCommand(SqlDbType.NVarChar, "objname", sProcName, ParameterDirection.Input)
            dt = dbBase.GetDataTableFromSP(sConnStr)
            Dim strBuild As New StringBuilder

            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                Dim dtr As DataRow
                Dim sText As String
                For Each dtr In dt.Rows
                    sText = dtr("text").ToString
                    ' sp_helptext returns the definition as several rows with their own line
                    ' breaks, so removing CrLf, trimming and adding a single CrLf makes "  SELECT
                    ' 1 " + CrLf become "SELECT 1" + CrLf.
                    strBuild.Append(sText.Replace(vbCrLf, "").Trim & vbCrLf)
                Next
            End If
            Return strBuild.ToString
        Catch ex As Exception
            Dim m As Reflection.MethodBase = Reflection.MethodInfo.GetCurrentMethod
            ErrorLog_Common(ex, m)
        End Try
        Return Nothing
    End Function
End Module
