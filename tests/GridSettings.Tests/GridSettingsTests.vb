Imports System.IO
Imports C1.Win.C1FlexGrid
Imports Xunit
Imports GridSettings

''' <summary>
''' A grid's settings (column order, captions, widths, visibility, fixed rows/cols) are saved to the user's
''' settings file when its form closes and come back on the next grid, next to the form settings in the same file.
''' </summary>
Public Class GridSettingsTests

    Private Shared Function NewGridSettings(ByVal frm As Form, ByVal cfg As C1FlexGrid) As clsGridSettings
        Dim gs As New clsGridSettings()
        gs.ParentForm = frm
        gs.GridName = "Limits"
        gs.Grid = cfg
        gs.UserId = "U1"
        Return gs
    End Function

    <Fact>
    Public Sub SavedColumnsComeBackOnTheNextGrid()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "gs_" & Guid.NewGuid().ToString("N") & ".gst")
        Try
            Dim frm1 As New Form With {.Name = "frmLimits"}
            Dim cfg1 As New C1FlexGrid()
            frm1.Controls.Add(cfg1)
            Dim gs1 As clsGridSettings = NewGridSettings(frm1, cfg1)
            Dim aCols(2) As clsGridSettings.ColDefn
            Dim aNames() As String = {"Col00", "Client", "Limit"}
            For i As Integer = 0 To 2
                aCols(i).Name = aNames(i)
                aCols(i).Caption = aNames(i)
                aCols(i).DataType = If(i = 2, "System.Double", "System.String")
                aCols(i).Format = ""
                aCols(i).Width = 50
                aCols(i).Visible = True
                aCols(i).Position = i
            Next
            gs1.ColumnDefn = aCols
            gs1.ApplySettings()
            Assert.Equal(3, cfg1.Cols.Count)
            Assert.Equal("Client", cfg1.Cols(1).Caption)

            ' The user widens "Limit" and hides "Client"; the form settings of the same form share the file.
            cfg1.Cols("Limit").Width = 140
            cfg1.Cols("Client").Visible = False
            Assert.True(gs1.WriteSettings(sFile))
            Dim fs As New FormSettings.clsFormSettings()
            fs.ParentForm = frm1
            fs.FormName = frm1.Name
            Assert.True(fs.WriteSettings(sFile))

            Dim frm2 As New Form With {.Name = "frmLimits"}
            Dim cfg2 As New C1FlexGrid()
            frm2.Controls.Add(cfg2)
            Dim gs2 As clsGridSettings = NewGridSettings(frm2, cfg2)
            Assert.True(gs2.ReadSettings(sFile))
            gs2.ApplySettings()
            Assert.Equal(3, cfg2.Cols.Count)
            Assert.Equal("Limit", cfg2.Cols(2).Name)
            Assert.Equal(GetType(Double), cfg2.Cols(2).DataType)
            Assert.Equal(140, cfg2.Cols("Limit").Width)
            Assert.False(cfg2.Cols("Client").Visible)
            Assert.Equal(TextAlignEnum.RightCenter, cfg2.Cols("Limit").TextAlign)

            ' Another grid name has nothing saved.
            Dim gs3 As clsGridSettings = NewGridSettings(New Form(), New C1FlexGrid())
            gs3.GridName = "Other"
            Assert.False(gs3.ReadSettings(sFile))
        Finally
            If File.Exists(sFile) Then File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub FormMovedByTheUserIsRestoredThere()
        ' Joined with "\" as the program joins the user folder and file name.
        Dim sDir As String = Path.Combine(Path.GetTempPath(), "fs_" & Guid.NewGuid().ToString("N"))
        Dim sFile As String = sDir & "\forms.gst"
        Try
            Dim frm1 As New Form With {.Name = "frmQueue", .StartPosition = FormStartPosition.Manual, .Location = New Point(10, 10)}
            Dim fs1 As New FormSettings.clsFormSettings()
            fs1.ParentForm = frm1
            fs1.FormName = frm1.Name
            frm1.Location = New Point(120, 80)
            Assert.True(fs1.WriteSettings(sFile))

            Dim frm2 As New Form With {.Name = "frmQueue", .StartPosition = FormStartPosition.Manual}
            Dim fs2 As New FormSettings.clsFormSettings()
            fs2.ParentForm = frm2
            fs2.FormName = frm2.Name
            Assert.True(fs2.ReadSettings(sFile))
            fs2.ApplySettings()
            Assert.Equal(New Point(120, 80), frm2.Location)
        Finally
            If File.Exists(sFile) Then File.Delete(sFile)
            If Directory.Exists(sDir) Then Directory.Delete(sDir, True)
        End Try
    End Sub

    ''' <summary>Hide/Unhide Columns: of two columns with one caption, the one the user ticks is shown.</summary>
    <Fact>
    Public Sub ColumnDialogTicksReachColumnsThatShareACaption()
        Dim aCols(2) As clsGridSettings.ColDefn
        Dim aNames() As String = {"Client", "BuyQty", "SellQty"}
        For i As Integer = 0 To 2
            aCols(i).Name = aNames(i)
            aCols(i).Caption = If(i = 0, "Client", "Qty")
            aCols(i).Visible = (i <> 2)
            aCols(i).Position = i + 1
        Next
        Using frm As New frmGridCols(aCols)
            frm.Show()
            Dim lst As CheckedListBox = CType(frm.Controls.Find("clstColumns", True)(0), CheckedListBox)
            lst.SetItemChecked(2, True)
            CType(frm.Controls.Find("btnOK", True)(0), Button).PerformClick()
        End Using
        Assert.True(aCols(1).Visible And aCols(2).Visible)
    End Sub

    <Serializable>
    Public Class NotASetting
        Public Shared Built As Integer
        <Runtime.Serialization.OnDeserialized>
        Private Sub Done(ByVal ctx As Runtime.Serialization.StreamingContext)
            Built += 1
        End Sub
    End Class

    ''' <summary>A settings file holding a type that settings are not saved with is not read.</summary>
    <Fact>
    Public Sub SettingsFileWithAnotherTypeIsNotBuilt()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "gs_" & Guid.NewGuid().ToString("N") & ".gst")
        Try
            Using fs As New FileStream(sFile, FileMode.Create)
                Call New Runtime.Serialization.Formatters.Binary.BinaryFormatter().Serialize(fs, New ArrayList From {New NotASetting})
            End Using
            Assert.Null(New clsSettings().ReadBinaryFile(sFile))
            Assert.Equal(0, NotASetting.Built)
        Finally
            File.Delete(sFile)
        End Try
    End Sub

End Class
