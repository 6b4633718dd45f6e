Imports System.IO
Imports System.Reflection
Imports ClassLibrary
Imports C1.Win.C1FlexGrid
Imports ConfigEditor
Imports Xunit

''' <summary>
''' The editor's list view (the one it shows when the grid assemblies are not beside the runner): a config
''' file's items are listed, a changed value and a new item are saved to the file. In the grid view a renamed item is saved under its new name alone.
''' </summary>
Public Class ConfigEditorTests

    Private Shared Function CopyOfSample() As String
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "ce_" & Guid.NewGuid().ToString("N") & ".cfg")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(ConfigEditorTests).Assembly.Location), "Sample.cfg"), sFile)
        Return sFile
    End Function

    ' The runner's command line names no config file, so the file is handed in as LoadFile does.
    Private Shared Sub ShowListView(ByVal frm As frmConfigEditor, ByVal sFile As String)
        Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
        GetType(frmConfigEditor).GetField("m_objPV", flags).SetValue(frm, New clsPersistValues(sFile))
        GetType(frmConfigEditor).GetMethod("PopulateControls", flags).Invoke(frm, Nothing)
        frm.Show()
    End Sub

    <Fact>
    Public Sub ChangedAndNewItemsAreSavedToTheFile()
        Dim sFile As String = CopyOfSample()
        Dim frm As New frmConfigEditor()
        Try
            ShowListView(frm, sFile)

            Dim lst As ListBox = CType(frm.Controls.Find("lstItems", True)(0), ListBox)
            Dim txtItem As TextBox = CType(frm.Controls.Find("txtItem", True)(0), TextBox)
            Dim txtValue As TextBox = CType(frm.Controls.Find("txtValue", True)(0), TextBox)
            Dim btnSave As Button = CType(frm.Controls.Find("btnSave", True)(0), Button)
            Assert.Equal(6, lst.Items.Count) ' five items and <<New>>

            lst.SelectedIndex = 2
            Assert.Equal("PORT", txtItem.Text)
            Assert.Equal("14000", txtValue.Text)
            txtValue.Text = "14001"
            btnSave.PerformClick()
            Assert.Equal(6, lst.Items.Count) ' changed in place
            Assert.Equal("14001", CType(lst.Items(2), clsValDescPair).Value)

            lst.SelectedIndex = 5 ' <<New>>
            txtItem.Text = "BROADCAST"
            txtValue.Text = "N"
            btnSave.PerformClick()
            Assert.Equal(7, lst.Items.Count)
            Assert.Equal("BROADCAST", CType(lst.Items(5), clsValDescPair).Description)

            Dim pv As New clsPersistValues(sFile)
            Assert.Equal("14001", pv.ReadValue("PORT"))
            Assert.Equal("N", pv.ReadValue("BROADCAST"))
            Assert.Equal("127.0.0.1", pv.ReadValue("IP"))
        Finally
            frm.Dispose()
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub AnItemNameTypedInTheBoxUpdatesThatItem()
        Dim sFile As String = CopyOfSample()
        Dim frm As New frmConfigEditor()
        Try
            ShowListView(frm, sFile)

            Dim lst As ListBox = CType(frm.Controls.Find("lstItems", True)(0), ListBox)
            Dim txtItem As TextBox = CType(frm.Controls.Find("txtItem", True)(0), TextBox)
            Dim txtValue As TextBox = CType(frm.Controls.Find("txtValue", True)(0), TextBox)
            Dim btnSave As Button = CType(frm.Controls.Find("btnSave", True)(0), Button)

            ' nothing selected
            txtItem.Text = "PORT"
            txtValue.Text = "14001"
            btnSave.PerformClick()
            Assert.Equal("14001", New clsPersistValues(sFile).ReadValue("PORT"))
            Assert.Equal("14001", CType(lst.Items(2), clsValDescPair).Value)

            lst.SelectedIndex = 5 ' <<New>>
            txtItem.Text = "IP"
            txtValue.Text = "10.0.0.1"
            btnSave.PerformClick()
            Assert.Equal(6, lst.Items.Count)
            Assert.Equal("10.0.0.1", CType(lst.Items(1), clsValDescPair).Value)
            Assert.Equal("<<New>>", CType(lst.Items(5), clsValDescPair).Description)
        Finally
            frm.Dispose()
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub AnItemSavedIntoANewFileIsWritten()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "ce_" & Guid.NewGuid().ToString("N") & ".cfg")
        Dim frm As New frmConfigEditor()
        Try
            ShowListView(frm, sFile)

            frm.Controls.Find("txtItem", True)(0).Text = "PORT"
            frm.Controls.Find("txtValue", True)(0).Text = "14000"
            CType(frm.Controls.Find("btnSave", True)(0), Button).PerformClick()
            Assert.Equal("14000", New clsPersistValues(sFile).ReadValue("PORT"))
        Finally
            frm.Dispose()
            File.Delete(sFile)
        End Try
    End Sub

    <Fact>
    Public Sub ARenamedGridItemReplacesItsOldEntryButNotAnotherItem()
        Dim sFile As String = CopyOfSample()
        Dim frm As New frmConfigEditor()
        ' Answers Yes to every message: the rename's confirmation and "Save changes?".
        Dim oTimer As New Timer With {.Interval = 100}
        AddHandler oTimer.Tick, Sub()
                                    For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                        If oForm.GetType.Name = "MessageBoxForm" AndAlso oForm.Visible Then oForm.DialogResult = DialogResult.Yes
                                    Next
                                End Sub
        Try
            frm.LoadGrid()
            Dim grid As C1FlexGrid = CType(frm.Controls.Find("C1FlexGrid1", True)(0), C1FlexGrid)
            grid.Cols.Count = 4
            grid.Cols(1).Name = "Item"
            grid.Cols(2).Name = "Value"
            grid.Cols(3).Name = "Dirty"
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            GetType(frmConfigEditor).GetField("m_objPV", flags).SetValue(frm, New clsPersistValues(sFile))
            GetType(frmConfigEditor).GetMethod("PopulateGrid", flags).Invoke(frm, Nothing)
            frm.Show()
            oTimer.Start()

            For Each aRename In {New Object() {3, "PORTX"}, New Object() {4, "IP"}} ' PORT, then LOGINID onto IP
                grid.Select(CInt(aRename(0)), 1)
                grid.StartEditing()
                grid.Editor.Text = CStr(aRename(1))
                grid.FinishEditing()
            Next
            frm.Close()

            Dim pv As New clsPersistValues(sFile)
            Assert.Equal("14000", pv.ReadValue("PORTX"))
            Assert.False(pv.VariableExists("PORT"))
            Assert.Equal("127.0.0.1", pv.ReadValue("IP"))
            Assert.Equal("DEALER1", pv.ReadValue("LOGINID"))
        Finally
            oTimer.Dispose()
            frm.Dispose()
            File.Delete(sFile)
        End Try
    End Sub

End Class
