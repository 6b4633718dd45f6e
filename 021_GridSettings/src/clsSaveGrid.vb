Imports System.IO
Imports ClassLibrary

''' <summary>
''' Both methods reuse one SaveFileDialog and reset its folder, extension, title and filter on each
''' call. The FileData folder is created first so the dialog opens inside it.
''' </summary>
Public Class clsSaveGrid
    Private sfdSaveFD As New SaveFileDialog
    Private sPath As String = Application.StartupPath & "\FileData"

    Public Sub SaveExcel(ByVal Grid As C1.Win.C1FlexGrid.C1FlexGrid)
        Dim iNo As Integer
        Dim rngFirst As C1.Win.C1FlexGrid.CellRange
        Dim sFileName As String
        Dim sFileExt As String

        Try
            sfdSaveFD.InitialDirectory = sPath

            If Not System.IO.Directory.Exists(sPath) Then
                System.IO.Directory.CreateDirectory(sPath)
            End If

            sfdSaveFD.DefaultExt = ".xls"
            sfdSaveFD.Title = "Save As Excel"
            sfdSaveFD.Filter = "Excel files (*.xls)|*.xls"

            If sfdSaveFD.ShowDialog = DialogResult.OK Then

                rngFirst = New C1.Win.C1FlexGrid.CellRange
                sFileName = ""
                sFileExt = ""

                ' Grids of 65535 rows or more take the split branch. Example: 70000 rows gives 1,
                ' and the loop below writes rows 1–65535 to name1.xls and rows 65536–69999 to
                ' name2.xls.
                iNo = Grid.Rows.Count \ 65535

                If iNo = 0 Then
                    ' InStrRev is 1-based, so for C:\a\b.xls it returns 7. Substring(0, 6) gives
                    ' C:\a\b, and the next line's Substring(6) gives .xls.
                    sFileName = sfdSaveFD.FileName.Substring(0, InStrRev(sfdSaveFD.FileName, ".") - 1).ToString
                    sFileExt = sfdSaveFD.FileName.Substring(InStrRev(sfdSaveFD.FileName, ".") - 1)

                    ' Rows start at 1, skipping row 0, and IncludeFixedCells adds the grid's fixed
                    ' cells. Example: 100 rows exports rows 1–99.
                    rngFirst = Grid.GetCellRange(iNo * 65535 + 1, 0, Math.Min((iNo + 1) * 65535 - 1, Grid.Rows.Count - 1), Grid.Cols.Count - 1)
                    ' Selecting the range is what makes SelectedRowsOnly export just these rows.
                    Grid.Select(rngFirst, False)
                    Grid.SaveExcel(sFileName & sFileExt, "Sheet1", C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells + C1.Win.C1FlexGrid.FileFlags.SelectedRowsOnly)
                Else
                    ' Runs (Count - 2) \ 65535 + 1 times. At exactly 65535 rows that is one pass,
                    ' so a single file with suffix 1 is written.
                    For i As Integer = 0 To (Grid.Rows.Count - 2) \ 65535
                        sFileName = sfdSaveFD.FileName.Substring(0, InStrRev(sfdSaveFD.FileName, ".") - 1)
                        sFileName = sFileName & (i + 1).ToString
                        sFileExt = sfdSaveFD.FileName.Substring(InStrRev(sfdSaveFD.FileName, ".") - 1)

                        rngFirst = Grid.GetCellRange(i * 65535 + 1, 0, Math.Min((i + 1) * 65535, Grid.Rows.Count - 1), Grid.Cols.Count - 1)
                        Grid.Select(rngFirst, False)
                        Grid.SaveExcel(sFileName & sFileExt, "Sheet1", C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells + C1.Win.C1FlexGrid.FileFlags.SelectedRowsOnly)
                    Next
                End If
            End If
        Catch ex As Exception
            ' Failures are logged and not rethrown, so the caller cannot tell whether a file was
            ' written.
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Public Sub SaveCSV(ByVal Grid As C1.Win.C1FlexGrid.C1FlexGrid)
        Try
            sfdSaveFD.InitialDirectory = sPath

            If Not System.IO.Directory.Exists(sPath) Then
                System.IO.Directory.CreateDirectory(sPath)
            End If

            sfdSaveFD.DefaultExt = ".csv"
            sfdSaveFD.Title = "Save As csv"
            sfdSaveFD.Filter = "CSV files (*.csv)|*.csv"

            If sfdSaveFD.ShowDialog = DialogResult.OK Then
                Dim sFile As String = sfdSaveFD.FileName
                ' CSV export writes the whole grid, fixed cells included, to one file with no row
                ' split.
                Grid.SaveGrid(sFile, C1.Win.C1FlexGrid.FileFormatEnum.TextComma, C1.Win.C1FlexGrid.FileFlags.IncludeFixedCells)
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

End Class
