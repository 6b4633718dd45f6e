Imports System.IO

''' <summary>
''' One file of an import group as the FileImport table describes it: which file goes into which table, with
''' which fields, separator and procedures. The import dialog keeps it as a grid row's UserData; choosing another
''' file (Update) marks it Changed so the path is written back on close.
''' </summary>
Public Class clsUploadData
    Public FileType As String
    Public FullPath As String = ""
    Public Filter As String = "All Files (*.*)|*.*"
    Public Fields As String = "*"
    Public TableName As String
    Public Description As String
    Public Separator As String = ","
    Public IgnoreFirstLine As Boolean
    Public PreSP As String = ""
    Public PostSP As String = ""
    Public Changed As Boolean

    Public ReadOnly Property ShortPath() As String
        Get
            Return Path.GetFileName(FullPath)
        End Get
    End Property

    Public ReadOnly Property Folder() As String
        Get
            If FullPath = "" Then Return ""
            Return Path.GetDirectoryName(FullPath)
        End Get
    End Property

    Public Sub Update(ByVal sFullPath As String)
        If sFullPath <> FullPath Then
            FullPath = sFullPath
            Changed = True
        End If
    End Sub

    Public Overrides Function ToString() As String
        Return Description & ": " & FullPath
    End Function
End Class
