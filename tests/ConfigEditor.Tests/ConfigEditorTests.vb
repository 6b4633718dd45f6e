Imports System.IO
Imports System.Reflection
Imports ClassLibrary
Imports ConfigEditor
Imports Xunit

''' <summary>
''' The editor's list view (the one it shows when the grid assemblies are not beside the runner): a config
''' file's items are listed, a changed value and a new item are saved to the file.
''' </summary>
Public Class ConfigEditorTests

    <Fact>
    Public Sub ChangedAndNewItemsAreSavedToTheFile()
        Dim sFile As String = Path.Combine(Path.GetTempPath(), "ce_" & Guid.NewGuid().ToString("N") & ".cfg")
        File.Copy(Path.Combine(Path.GetDirectoryName(GetType(ConfigEditorTests).Assembly.Location), "Sample.cfg"), sFile)
        Dim frm As New frmConfigEditor()
        Try
            ' The runner's command line names no config file, so the file is handed in as LoadFile does.
            Dim flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic
            GetType(frmConfigEditor).GetField("m_objPV", flags).SetValue(frm, New clsPersistValues(sFile))
            GetType(frmConfigEditor).GetMethod("PopulateControls", flags).Invoke(frm, Nothing)
            frm.Show()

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

End Class
