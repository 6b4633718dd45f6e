Option Strict On
Partial Public Class clsFileIO
    ''' <summary>
    ''' Writes the text to a new file when CreateNew is set, otherwise appends it to the file.
    ''' </summary>
    Public Function WriteToFile(ByVal sFile As String, ByVal sFileData As String, Optional ByVal CreateNew As Boolean = False) As Boolean
        Try
            Using oWrite As IO.StreamWriter = If(CreateNew, IO.File.CreateText(sFile), IO.File.AppendText(sFile))
                oWrite.Write(sFileData)
            End Using
        Catch ex As IO.DirectoryNotFoundException
            Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
End Class
