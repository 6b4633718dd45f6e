Imports ClassLibrary.mdlStructure
Imports System.IO

Public Module mdlAutoUpdateServer

    
#Region "Functions"

#Region "Public Functions"


    ''' <summary>
    ''' Function to get version details of all files in a specified path
    ''' </summary>
    ''' <param name="sPath">Path to get file information</param>
    ''' <returns>FuncResponse</returns>
    Public Function getVersions4AllFiles(ByVal sPath As String) As FuncResponse
        Dim SingleResp As FuncResponse = Nothing
        Try
            If (Directory.Exists(sPath) = True) Then
                Dim arrFiles() As String = Directory.GetFiles(sPath)
                ' An empty folder is reported as a failure rather than an empty list.
                If (arrFiles.Length > 0) Then
                    Dim SortedListResult As SortedList = New SortedList
                    Dim i As Integer
                    Dim sFileName As String
                    Dim alVersions As ArrayList

                    For i = 0 To arrFiles.Length - 1
                        ' Only the file name is kept, so the list is keyed and sorted by file name.
                        ' Subfolders are not searched.
                        sFileName = Path.GetFileName(arrFiles(i))
                        ' Each entry holds two items: the file version first, then the last-write
                        ' time. Files without version data give Nothing here.
                        alVersions = New ArrayList
                        alVersions.Add(FileVersionInfo.GetVersionInfo(arrFiles(i)).FileVersion)
                        alVersions.Add(File.GetLastWriteTime(arrFiles(i)))
                        SortedListResult.Add(sFileName, alVersions)
                    Next
                    SingleResp.bStatus = True
                    SingleResp.oRetObject = SortedListResult
                Else
                    SingleResp.bStatus = False
                    SingleResp.Msg = "No file found in the directory"
                End If
            Else
                SingleResp.bStatus = False
                SingleResp.Msg = "Directory Does not exist"
            End If
        Catch ex As Exception
            ' The result is attached only after every file is read, so an error returns no partial
            ' list.
            SingleResp.Msg = " Error occured, while getting updated Version."
            SingleResp.bStatus = False
            ClassLibrary.mdlCommon.ErrorLog(ex)
        End Try
        Return SingleResp
    End Function

#End Region

#End Region

End Module
