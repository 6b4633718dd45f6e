Imports System.Data.SqlClient
Imports ClassLibrary.mdlCommon

''' <summary>
''' The import dialog's access to the FileImport table (one row per file of a group: FileGroup, FileType,
''' FileName, TableName, Fields, Description, Separator, IgnoreFirstLine, PreSP, PostSP, Filter).
''' </summary>
Public Class clsFormFunction

    ''' <summary>The files of one group, or Nothing where the group has none.</summary>
    Public Function PopulateData(ByVal sFileGroup As String) As clsUploadData()
        Try
            Dim dt As New DataTable
            Using cn As New SqlConnection(g_sSpanConnStr), da As New SqlDataAdapter("SELECT * FROM FileImport WITH (NOLOCK) WHERE FileGroup = @FileGroup", cn)
                da.SelectCommand.Parameters.AddWithValue("@FileGroup", sFileGroup)
                da.Fill(dt)
            End Using
            If dt.Rows.Count = 0 Then Return Nothing

            Dim aData(dt.Rows.Count - 1) As clsUploadData
            For i As Integer = 0 To dt.Rows.Count - 1
                Dim dr As DataRow = dt.Rows(i)
                aData(i) = New clsUploadData
                With aData(i)
                    .FileType = Ns(dr("FileType"))
                    .FullPath = Ns(dr("FileName"))
                    .TableName = Ns(dr("TableName"))
                    .Description = Ns(dr("Description"))
                    If dt.Columns.Contains("Fields") AndAlso Ns(dr("Fields")) <> "" Then .Fields = Ns(dr("Fields"))
                    If dt.Columns.Contains("Separator") AndAlso Ns(dr("Separator")) <> "" Then .Separator = Ns(dr("Separator"))
                    If dt.Columns.Contains("IgnoreFirstLine") Then .IgnoreFirstLine = (Ns(dr("IgnoreFirstLine")) = "1" OrElse Ns(dr("IgnoreFirstLine")).ToUpper = "TRUE")
                    If dt.Columns.Contains("PreSP") Then .PreSP = Ns(dr("PreSP"))
                    If dt.Columns.Contains("PostSP") Then .PostSP = Ns(dr("PostSP"))
                    If dt.Columns.Contains("Filter") AndAlso Ns(dr("Filter")) <> "" Then .Filter = Ns(dr("Filter"))
                End With
            Next
            Return aData
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>Keeps the file chosen for one file type of a group.</summary>
    Public Function UpdateFileNameInDataBase(ByVal sFullPath As String, ByVal sFileType As String, ByVal sFileGroup As String) As Boolean
        Try
            Using cn As New SqlConnection(g_sSpanConnStr), cmd As New SqlCommand("UPDATE FileImport SET FileName = @FileName WHERE FileType = @FileType AND FileGroup = @FileGroup", cn)
                cmd.Parameters.AddWithValue("@FileName", sFullPath)
                cmd.Parameters.AddWithValue("@FileType", sFileType)
                cmd.Parameters.AddWithValue("@FileGroup", sFileGroup)
                cn.Open()
                Return cmd.ExecuteNonQuery() > 0
            End Using
        Catch ex As Exception
            ErrorLog(ex)
            Return False
        End Try
    End Function
End Class
