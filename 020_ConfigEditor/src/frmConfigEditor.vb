' Edits a configuration file of name/value items, either in a FlexGrid or, when the FlexGrid
' assemblies are not beside the executable, in a list box with two text boxes. The constructor
' picks the mode. In grid mode the file is loaded only when the grid-settings object raises
' AfterFormLoad, and the column layout comes from OnNoData. In list mode LoadOther loads it at
' once. Grid edits are kept in memory with a hidden per-row Dirty flag and written on close. List
' edits and deletions in either mode are written to the file straight away.
Imports System.IO
Imports FormSettings
Imports ClassLibrary
Imports ClassLibrary.mdlCommon
Imports GridSettings
Public Class frmConfigEditor

#Region "Variables"
    ''' <summary>
    ''' True only when both FlexGrid assemblies exist in the startup folder; it decides which of the
    ''' two editing modes the form uses.
    ''' </summary>
    Dim m_bLoadGrid As Boolean
    Friend WithEvents cfgConfig As C1.Win.C1FlexGrid.C1FlexGrid
    Dim m_objGS As New clsGridSettings
    ''' <summary>
    ''' Holds the loaded config file; created in LoadFile and used by every save and delete in both
    ''' modes.
    ''' </summary>
    Dim m_objPV As clsPersistValues
    Dim m_sConfigFile As String
    ''' <summary>
    ''' The Yes/No question style used by every confirmation box on the form.
    ''' </summary>
    Dim m_MsgQues As MsgBoxStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Question
    ''' <summary>
    ''' Set by grid edits and read only in FormClosing, so list-mode changes never raise the save
    ''' prompt.
    ''' </summary>
    Dim m_bDirty As Boolean = False
    Private Const cITEM As String = "Item"
    Private Const cVALUE As String = "Value"
    Private Const cDIRTY As String = "Dirty"
    ''' <summary>
    ''' Description of the trailing list entry that clears the text boxes so a new item can be
    ''' typed.
    ''' </summary>
    Private Const cNEW As String = "<<New>>"
#End Region

#Region "Constructor"
    Public Sub New()

        InitializeComponent()

        Dim sStartPath As String = Application.StartupPath
        ' Both files must be present; if either is missing the list-box mode is used.
        m_bLoadGrid = File.Exists(Path.Combine(sStartPath, "C1.Common.dll"))
        m_bLoadGrid = m_bLoadGrid AndAlso _
                    File.Exists(Path.Combine(sStartPath, "C1.Win.C1FlexGrid.dll"))

        ' LoadGrid must run before the grid settings below, because it creates the cfgConfig
        ' instance that is handed to m_objGS.
        If m_bLoadGrid Then
            LoadGrid()
        Else
            LoadOther()
        End If

        Dim objFS As New clsFormSettings
        With objFS
            .ParentForm = Me
            .FormName = Me.Name
            .UserId = ""
        End With

        If m_bLoadGrid Then
            With m_objGS
                .ParentForm = Me
                .GridName = "ConfigEditor"
                .Grid = Me.cfgConfig
                .UserId = ""
                .CloseOnEscapeKey = True

                ' In grid mode the file is loaded only from AfterFormLoad, since LoadGrid itself
                ' reads nothing.
                AddHandler .AfterFormLoad, AddressOf AfterFormLoad
                AddHandler .OnNoData, AddressOf OnNoData
            End With
        End If
    End Sub
#End Region

#Region "Events"
    Private Sub cfgConfig_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cfgConfig.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                Dim oRow As C1.Win.C1FlexGrid.Row = Me.cfgConfig.Rows.Item(cfgConfig.Row)
                ' oRow(cITEM) supplies the name shown in the prompt.
                If MsgBox("Delete item " & oRow(cITEM).ToString, m_MsgQues) = MsgBoxResult.Yes Then
                    ' Remove from Data Set; a renamed row's entry is still under its old name.
                    If m_objPV.Remove(If(oRow.UserData, oRow(cITEM)).ToString) Then
                        m_objPV.SaveToFile(False)
                    End If

                    ' The grid row goes even when nothing was removed from the file, for example a
                    ' newly added row that was never written.
                    Me.cfgConfig.Rows.Remove(oRow)
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub cfgConfig_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cfgConfig.SizeChanged
        Try
            If Me.cfgConfig.Cols.Item(cITEM) IsNot Nothing Then
                ' The Item column takes 35% of the grid width, e.g. 102 pixels for a 292-pixel
                ' grid; the Value column fills the rest through ExtendLastCol.
                Me.cfgConfig.Cols.Item(cITEM).Width = CInt(Me.cfgConfig.Width * 0.35)
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub cfgConfig_ValidateEdit(ByVal sender As Object, ByVal e As C1.Win.C1FlexGrid.ValidateEditEventArgs) Handles cfgConfig.ValidateEdit
        Try
            Dim sNewVal As String = cfgConfig.Editor.Text
            ' An empty editor is refused in every column, so a cell can never be cleared back to
            ' blank.
            If sNewVal = String.Empty Then
                e.Cancel = True
                Return
            End If
            Dim sOldVal As String
            If cfgConfig(e.Row, e.Col) Is Nothing Then
                sOldVal = String.Empty
            Else
                sOldVal = cfgConfig(e.Row, e.Col).ToString
            End If

            If sOldVal <> sNewVal Then
                ' Name checks apply only to the Item column; Value edits go straight to the dirty
                ' marking.
                If cfgConfig.Col = cfgConfig.Cols(cITEM).Index Then
                    ' An empty old name means the row was just added, so only the duplicate check
                    ' applies and no rename prompt is shown.
                    If sOldVal = "" Then
                        ' GetRow ignores case, so "Port" is refused when "PORT" already exists.
                        If GetRow(sNewVal) <> -1 Then
                            MsgBox("Item Name already exists in Config file")
                            e.Cancel = True
                            Return
                        End If
                    Else
                        ' A rename onto another row's name is refused in the same way.
                        If GetRow(sNewVal) <> -1 AndAlso GetRow(sNewVal) <> e.Row Then
                            MsgBox("Item Name already exists in Config file")
                            e.Cancel = True
                            Return
                        End If
                        If MsgBox("Change Name of Config Item '" & sOldVal & "' to '" & sNewVal & "' ?", m_MsgQues) = MsgBoxResult.No Then
                            ' Restoring the editor text before cancelling keeps the cell showing
                            ' the old name.
                            cfgConfig.Editor.Text = sOldVal
                            e.Cancel = True
                            Return
                        End If
                        ' The row keeps the name it was loaded with, so that entry goes on close.
                        If cfgConfig.Rows(e.Row).UserData Is Nothing Then cfgConfig.Rows(e.Row).UserData = sOldVal
                    End If
                End If

                ' Set Dirty flag
                cfgConfig.Rows.Item(cfgConfig.Row)(cDIRTY) = True
                ' FormClosing asks to save only when this is set; the row's Dirty cell then
                ' decides which rows get written.
                m_bDirty = True
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub frmConfigEditor_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Closes any open cell editor before the dirty flags are read.
            cfgConfig.FinishEditing(True)
            If m_bDirty Then
                If MsgBox("Save changes?", m_MsgQues) = MsgBoxResult.Yes Then
                    Dim oRow As C1.Win.C1FlexGrid.Row
                    ' Rows start after the fixed header rows, so only data rows are written.
                    For iIndex As Integer = Me.cfgConfig.Rows.Fixed To Me.cfgConfig.Rows.Count - 1
                        oRow = cfgConfig.Rows.Item(iIndex)
                        ' Rows whose Item is Nothing are skipped, so an added row with only a
                        ' value is not saved.
                        If CBool(oRow(cDIRTY)) AndAlso (oRow(cITEM) IsNot Nothing) Then
                            ' A renamed row's old entry goes, unless another row now carries that name.
                            If oRow.UserData IsNot Nothing AndAlso GetRow(oRow.UserData.ToString) = -1 Then m_objPV.Remove(oRow.UserData.ToString)
                            ' Convert.ToString turns a missing value into an empty string instead
                            ' of failing. Example: a row loaded as "A" and renamed "B" has
                            ' UserData "A". No row is named "A" now, so "A" is removed and "B" is
                            ' written.
                            m_objPV.WriteValue(oRow(cITEM).ToString, Convert.ToString(oRow(cVALUE)))
                            oRow(cDIRTY) = False
                        End If
                    Next

                    ' One file save covers all rows; choosing No, or an error, leaves the file as
                    ' it was, and the form still closes.
                    m_objPV.SaveToFile(False)
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' A name not yet in the file makes a new entry. Otherwise the list entry of that name is
            ' updated in place.
            Dim bNew As Boolean = Not m_objPV.VariableExists(Me.txtItem.Text)
            If m_objPV.WriteValue(Me.txtItem.Text, Me.txtValue.Text) AndAlso bNew Then
                ' Inserting at Count - 1 keeps the <<New>> placeholder as the last entry. An empty
                ' file's list has no placeholder, so its first item goes in at 0.
                lstItems.Items.Insert(Math.Max(lstItems.Items.Count - 1, 0), New clsValDescPair(Me.txtValue.Text, Me.txtItem.Text))
                lstItems.Refresh()
            Else
                ' IndexOf matches without regard to case, so the stored description is reset to
                ' the exact text typed.
                CType(Me.lstItems.Items(IndexOf(Me.txtItem.Text)), clsValDescPair).Description = Me.txtItem.Text
                CType(Me.lstItems.Items(IndexOf(Me.txtItem.Text)), clsValDescPair).Value = Me.txtValue.Text
            End If
            ' Clearing the selection fires SelectedIndexChanged, which empties both text boxes for
            ' the next item.
            lstItems.SelectedIndex = -1
            m_objPV.SaveToFile(False)
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub pnlLstItems_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlLstItems.Paint
        Try
            Using g As Graphics = e.Graphics
                ' The frame is one and two pixels larger than the list, in the same colour
                ' OnNoData gives the grid's content text.
                g.DrawRectangle(New Pen(Color.FromArgb(255, 204, 0)), 0, 0, Me.lstItems.Width + 1, Me.lstItems.Height + 2)
            End Using
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub lstItems_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstItems.KeyDown
        Try
            If e.KeyCode = Keys.Delete Then
                Dim oValDesc As clsValDescPair = CType(Me.lstItems.SelectedItem, clsValDescPair)
                If MsgBox("Delete item " & oValDesc.Description, m_MsgQues) = MsgBoxResult.Yes Then
                    ' Remove from Data Set
                    If m_objPV.Remove(oValDesc.Description) Then
                        Me.lstItems.Items.Remove(Me.lstItems.SelectedItem)
                        m_objPV.SaveToFile(False)
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub lstItems_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstItems.SelectedIndexChanged
        Try
            If Me.lstItems.SelectedItem IsNot Nothing Then
                Dim oValDesc As clsValDescPair = CType(Me.lstItems.SelectedItem, clsValDescPair)
                ' The placeholder fills nothing; choosing it starts a fresh item.
                If oValDesc.Description = cNEW Then
                    Me.txtItem.Text = ""
                    Me.txtValue.Text = ""
                Else
                    Me.txtItem.Text = oValDesc.Description
                    Me.txtValue.Text = oValDesc.Value.ToString
                End If
            Else
                Me.txtItem.Text = ""
                Me.txtValue.Text = ""
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub txtItem_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.TextChanged, txtValue.TextChanged
        Try
            ' Handles both text boxes; Save is enabled only when each holds a non-blank value, so
            ' "  " in either keeps it disabled.
            Me.btnSave.Enabled = (Me.txtItem.Text.Trim.Length > 0 AndAlso Me.txtValue.Text.Trim.Length > 0)
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    Private Sub txtItem_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtItem.Validated
        Try
            ' Leaving the name box on an existing name, in any case, loads that item's stored
            ' value and replaces whatever was typed in the value box.
            Dim iIndex As Integer = IndexOf(Me.txtItem.Text)

            If iIndex > -1 Then
                Me.txtValue.Text = CType(Me.lstItems.Items(iIndex), clsValDescPair).Value.ToString
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Sub AfterFormLoad()
        cfgConfig.Dock = DockStyle.Fill
        cfgConfig.ExtendLastCol = True
        cfgConfig.AllowAddNew = True
        ' Same 35% rule as cfgConfig_SizeChanged, applied once the grid is docked.
        cfgConfig.Cols(cITEM).Width = CInt(cfgConfig.Width * 0.35)
        cfgConfig.Styles.Highlight.BackColor = Color.FromArgb(153, 102, 0)
        cfgConfig.Styles.Highlight.ForeColor = Color.Black
        cfgConfig.Styles.Focus.BackColor = cfgConfig.Styles.Highlight.BackColor
        cfgConfig.Styles.Focus.ForeColor = cfgConfig.Styles.Highlight.ForeColor
        cfgConfig.Styles.Editor.BackColor = Color.FromArgb(30, 30, 26)
        cfgConfig.Styles.Editor.Border.Style = C1.Win.C1FlexGrid.BorderStyleEnum.Dotted
        cfgConfig.Styles.Editor.ForeColor = Color.FromArgb(255, 153, 0)

        ' Loading must precede PopulateGrid, which reads the table that LoadFile sets up.
        LoadFile()
        PopulateGrid()
    End Sub
    ''' <summary>
    ''' Builds the grid's look and column set through m_objGS, then applies it in one ApplySettings
    ''' call.
    ''' </summary>
    Private Sub OnNoData(ByVal sMsg As String)
        Try
            Dim cs As clsGridSettings.CellStyle

            cs = New clsGridSettings.CellStyle
            cs.BackColor = Color.FromArgb(30, 30, 26)
            cs.ForeColor = Color.FromArgb(204, 204, 204)
            ' A white border with alpha 51 draws faint lines over the dark cells.
            cs.Border.Color = Color.FromArgb(51, 255, 255, 255)
            cs.Border.Width = 1
            m_objGS.Header = cs

            cs = New clsGridSettings.CellStyle
            cs.BackColor = Color.Black
            cs.ForeColor = Color.FromArgb(255, 204, 0)
            cs.Border.Color = Color.FromArgb(51, 255, 255, 255)
            cs.Border.Width = 1
            m_objGS.Content = cs

            m_objGS.AllowColResize = True
            m_objGS.AllowRowResize = True
            m_objGS.ShowColLine = True
            m_objGS.ShowRowLine = True

            ' With one fixed column, Col00 (width 12, not editable) serves as the row header.
            m_objGS.FixedCols = 1
            m_objGS.FixedRows = 1
            m_objGS.Dirty = True

            'Columns
            Dim aColDef(,) As Object = {{"Col00", _
                                         "", _
                                         GetType(String), _
                                         "", _
                                         12, _
                                         True, _
                                         0, False, False, Nothing, False, False, True}, _
                                        {cITEM, _
                                         cITEM, _
                                         GetType(String), _
                                         "", _
                                         100, _
                                         True, _
                                         1, True, False, Nothing, False, False, True}, _
                                        {cVALUE, _
                                         cVALUE, _
                                         GetType(String), _
                                         "", _
                                         150, _
                                         True, _
                                         2, True, False, Nothing, False, False, True}, _
                                        {cDIRTY, _
                                         "", _
                                         GetType(Boolean), _
                                         "", _
                                         0, _
                                         False, _
                                         3, False, False, Nothing, False, True, True}}

            ' The array has four rows, upper bound 3, and ReDim to 3 gives four definitions,
            ' indices 0 to 3.
            ReDim m_objGS.ColumnDefn(aColDef.GetUpperBound(0))

            ' Each array row is read by position: name, caption, type, format, width, visible,
            ' position, editable, autosizable, user data, total, always hidden, system default.
            ' The Dirty column is Boolean, zero width and always hidden.
            For iIndex As Integer = 0 To aColDef.GetUpperBound(0)
                With m_objGS.ColumnDefn(iIndex)
                    .Name = aColDef(iIndex, 0).ToString
                    .Caption = aColDef(iIndex, 1).ToString
                    ' The type is stored by its name string, such as "System.String".
                    .DataType = aColDef(iIndex, 2).ToString
                    .Format = aColDef(iIndex, 3).ToString
                    .Width = CInt(aColDef(iIndex, 4))
                    .Visible = CBool(aColDef(iIndex, 5))
                    .Position = CInt(aColDef(iIndex, 6))
                    .Editable = CBool(aColDef(iIndex, 7))
                    .AutoSizable = CBool(aColDef(iIndex, 8))
                    .UserData = aColDef(iIndex, 9)
                    .CalcTotal = CBool(aColDef(iIndex, 10))
                    .AlwaysHidden = CBool(aColDef(iIndex, 11))
                    .SysDefault = CBool(aColDef(iIndex, 12))
                End With
            Next

            m_objGS.ApplySettings()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

#End Region

#Region "Grid Version"
    ''' <summary>
    ''' Builds the FlexGrid in code and places it in pnlGrid, since the designer cannot reference
    ''' assemblies that may be absent.
    ''' </summary>
    Public Sub LoadGrid()
        Try
            Me.SuspendLayout()
            Me.cfgConfig = New C1.Win.C1FlexGrid.C1FlexGrid()
            ' Property setup sits between BeginInit and EndInit so the grid applies it as one
            ' initialisation.
            CType(Me.cfgConfig, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.cfgConfig.ColumnInfo = "10,1,0,0,0,85,Columns:"
            Me.cfgConfig.Location = New System.Drawing.Point(0, 0)
            Me.cfgConfig.Name = "C1FlexGrid1"
            Me.cfgConfig.Rows.DefaultSize = 17
            Me.cfgConfig.Size = New System.Drawing.Size(292, 266)
            Dim sStyles As String = "Normal{Font:Microsoft Sans Serif, 8.25pt;}" & vbTab & _
                "Fixed{BackColor:Control;ForeColor:ControlText;Border:Flat,1,ControlDark,Both;}" & vbTab & _
                "Highlight{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab & _
                "Search{BackColor:Highlight;ForeColor:HighlightText;}" & vbTab & _
                "Frozen{BackColor:Beige;}" & vbTab & _
                "EmptyArea{BackColor:AppWorkspace;Border:Flat,1,ControlDarkDark,Both;}" & vbTab & _
                "GrandTotal{BackColor:Black;ForeColor:White;}" & vbTab & _
                "Subtotal0{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & _
                "Subtotal1{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & _
                "Subtotal2{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & _
                "Subtotal3{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & _
                "Subtotal4{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab & _
                "Subtotal5{BackColor:ControlDarkDark;ForeColor:White;}" & vbTab
            ' The style collection is parsed from the tab-separated definitions above.
            Me.cfgConfig.Styles = New C1.Win.C1FlexGrid.CellStyleCollection(sStyles)
            Me.cfgConfig.TabIndex = 0
            Me.Controls("pnlGrid").Controls.Add(cfgConfig)
            CType(Me.cfgConfig, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)

            ' Only one panel is visible at a time; LoadOther sets the opposite pair.
            Me.pnlGrid.Visible = True
            Me.pnlOther.Visible = False
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
#End Region

#Region "Other Version"
    ''' <summary>
    ''' Called from the constructor, so in list mode the file is loaded and the list filled before
    ''' the form is shown.
    ''' </summary>
    Public Sub LoadOther()
        Try
            Me.pnlGrid.Visible = False
            Me.pnlOther.Visible = True
            LoadFile()
            PopulateControls()
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
#End Region

#Region "Methods"
    Private Sub LoadFile()
        Try
            Dim sFile As String
            ' A command-line argument names the file; otherwise the user picks one.
            If Command() <> String.Empty Then
                sFile = Command()
                ' A quoted argument such as "app.cfg" in quotes loses its quotes so the path can
                ' be opened.
                If sFile.StartsWith(Chr(34)) AndAlso sFile.EndsWith(Chr(34)) Then
                    sFile = sFile.Substring(1, sFile.Length - 2)
                End If
                m_objPV = New clsPersistValues(sFile)
            Else
                ' A cancelled dialog returns an empty string, which is passed on as the file name.
                sFile = GetNewFile()
                m_objPV = New clsPersistValues(sFile)
            End If
            ' The title shows the file's name plus the row count, for example
            ' "app.cfg - No of Recs : 12".
            Me.Text = Path.GetFileName(sFile) & " - No of Recs : " & m_objPV.DataValues.Tables(0).Rows.Count
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Sizes the grid to the fixed rows plus one row per table row, e.g. 1 + 12 = 13. It copies
    ''' table column 0 into Item and column 1 into Value.
    ''' </summary>
    Private Sub PopulateGrid()
        Try
            Dim odt As DataTable = m_objPV.DataValues.Tables(0)
            If odt IsNot Nothing AndAlso odt.Rows.Count > 0 Then

                Me.cfgConfig.Rows.Count = Me.cfgConfig.Rows.Fixed + odt.Rows.Count

                Dim oRow As C1.Win.C1FlexGrid.Row
                For iIndex As Integer = 0 To odt.Rows.Count - 1
                    oRow = Me.cfgConfig.Rows.Item(Me.cfgConfig.Rows.Fixed + iIndex)
                    oRow(cITEM) = odt.Rows(iIndex)(0)
                    oRow(cVALUE) = odt.Rows(iIndex)(1)
                Next
            Else
                ' An empty table leaves only the header rows; new rows come from AllowAddNew.
                Me.cfgConfig.Rows.Count = Me.cfgConfig.Rows.Fixed
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Adds one pair per table row, value first and name as description. The &lt;&lt;New&gt;&gt;
    ''' placeholder is added only when there was at least one row.
    ''' </summary>
    Private Sub PopulateControls()
        Try
            Dim odt As DataTable = m_objPV.DataValues.Tables(0)
            If odt IsNot Nothing AndAlso odt.Rows.Count > 0 Then
                For iIndex As Integer = 0 To odt.Rows.Count - 1
                    Me.lstItems.Items.Add(New clsValDescPair(odt.Rows(iIndex)(1), odt.Rows(iIndex)(0).ToString))
                Next
                Me.lstItems.Items.Add(New clsValDescPair("", cNEW))
            Else
                lstItems.Items.Clear()
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
    End Sub

    Private Function GetNewFile() As String
        Try
            Dim objFileDlg As New OpenFileDialog
            ' The dialog starts in the startup folder and offers .cfg files first, with all files
            ' as the fallback.
            objFileDlg.InitialDirectory = Application.StartupPath
            objFileDlg.Filter = "Config files|*.cfg|All files|*.*"

            If (objFileDlg.ShowDialog() = DialogResult.OK) Then
                Return objFileDlg.FileName
            End If
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
        ' Reached on cancel or on an error, so callers get an empty string rather than Nothing.
        Return String.Empty
    End Function
    ''' <summary>
    ''' Returns the first list position whose description equals sItem ignoring case, or -1. The
    ''' placeholder is searched too, so typing "&lt;&lt;new&gt;&gt;" finds it.
    ''' </summary>
    Private Function IndexOf(ByVal sItem As String) As Integer
        Try
            For iIndex As Integer = 0 To Me.lstItems.Items.Count - 1
                Dim oValDesc As clsValDescPair = CType(Me.lstItems.Items(iIndex), clsValDescPair)
                If sItem.ToUpper = oValDesc.Description.ToUpper Then
                    Return iIndex
                End If
            Next
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
        Return -1
    End Function
    ''' <summary>
    ''' Returns the first data row whose Item equals sItem ignoring case, or -1. Rows with no Item
    ''' are skipped, and ValidateEdit and FormClosing rely on -1 meaning no other row holds the
    ''' name.
    ''' </summary>
    Private Function GetRow(ByVal sItem As String) As Integer
        Try
            For iIndex As Integer = Me.cfgConfig.Rows.Fixed To Me.cfgConfig.Rows.Count - 1
                Dim oRow As C1.Win.C1FlexGrid.Row = Me.cfgConfig.Rows(iIndex)
                If oRow(cITEM) IsNot Nothing AndAlso oRow(cITEM).ToString.ToUpper = sItem.ToUpper Then
                    Return iIndex
                End If
            Next
        Catch ex As Exception
            ErrorLogNew(ex, "")
        End Try
        Return -1
    End Function
#End Region

End Class
