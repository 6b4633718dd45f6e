' Applies a saved clsGridSettings object to a C1FlexGrid and reads the grid's current layout back
' into such an object, with helpers for color and font dialogs and for turning types and fonts
' into strings and back. ApplySettings2Grid is the entry point: it stops redrawing, applies column
' settings, then grid-wide styles and row settings, resumes drawing, and optionally auto-sizes
' columns. GetCurrGridSettings goes the other way, writing widths, positions, visibility and
' header row heights into the settings it is given. Column definitions are placed by Position when
' applying and found by Name when reading back. Most routines catch exceptions and log them
' through ErrorLog, so a failure leaves the grid partly updated instead of raising.
Option Explicit On 
Option Strict On

Imports System.ComponentModel
Imports ClassLibrary.mdlCommon
Imports C1.Win
Imports C1.Win.C1FlexGrid

Public Module mdlApplyGridSettings
#Region "Constants"
    ''' <summary>
    ''' Each format has a positive section and a negative section split by ";"; a negative value
    ''' shows its absolute value in parentheses, and the trailing space on the positive side lines
    ''' digits up with the ")". For example, cAMTFORMAT shows -1234.5 as "(1,234.50)" and 1234.5 as
    ''' "1,234.50 ", and cPERFORMATNew shows 0.1234 as "12.34% ".
    ''' </summary>
    Private Const cNUMFORMAT As String = "#0 ;(#0)"
    Private Const cAMTFORMAT As String = "##,##0.00 ;(##,##0.00)"
    Private Const cPERFORMAT As String = "#0% ;(#0%)"
    Private Const cPERFORMATNew As String = "#0.00% ;(#0.00%)"
    Private Const cCurrAMTFORMAT As String = "##,##0.0000 ;(##,##0.0000)"
#End Region

#Region "Apply Settings to Grid"
    ''' <summary>
    ''' Column settings go first so the grid has its final column count before styles, fixed rows
    ''' and the cursor position are set. When bCreateGridSettings is True, every column is made
    ''' visible, whatever the saved visibility flags say.
    ''' </summary>
    Public Sub ApplySettings2Grid(ByRef cfg As C1FlexGrid, _
                                  ByVal objGrid As clsGridSettings, _
                                  Optional ByVal bCreateGridSettings As Boolean = False)
        Try
            With objGrid
                cfg.Redraw = False
                Call ApplyColSettings(cfg, objGrid, bCreateGridSettings)
                Call ApplyGridSettings(cfg, objGrid)
                cfg.Redraw = True
                cfg.Refresh()
                ' Auto-sizing runs only after drawing has resumed and the grid has refreshed.
                If .AutoSizeCols Then Call AutoSizeCols(cfg, objGrid)
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the colors, fonts, fixed rows, totals-row colors, resize mode, borders, row heights
    ''' and cursor position from objGrid onto the grid.
    ''' </summary>
    Private Sub ApplyGridSettings(ByRef cfg As C1FlexGrid, _
                                  ByVal objGrid As clsGridSettings)
        Try
            Dim a_eResizeType As C1.Win.C1FlexGrid.AllowResizingEnum
            Dim i As Integer
            Dim iTotalRow As Integer

            With objGrid
                'C1 6 returns nulls to the colors, which kills the grid. So set to something reasonable
                SetGridStyle(cfg, "Normal", .Content)
                SetGridStyle(cfg, "Fixed", .Header)
                SetGridStyle(cfg, "UpStyle", .UpColor)
                SetGridStyle(cfg, "DnStyle", .DnColor)
                SetGridStyle(cfg, "EqStyle", .Content)
                ' An Alternate back color whose name is "0", as an unset Color reports, is treated
                ' as unset; objGrid.Alternate is then overwritten with Content, so alternate rows
                ' look like normal rows.
                With .Alternate
                    If .BackColor.Name = "0" Then objGrid.Alternate = objGrid.Content
                End With
                SetGridStyle(cfg, "Alternate", .Alternate)

                ' The counts are only raised, never lowered; for example, a grid with 0 rows and
                ' FixedRows = 2 gets 2 rows, and both are fixed.
                cfg.Rows.Count = Math.Max(cfg.Rows.Count, .FixedRows)
                cfg.Rows.Fixed = Math.Max(cfg.Rows.Fixed, .FixedRows)
                ' StyleNew gives the totals row a style of its own, so only that row turns black
                ' and green. A TotalsRow outside the row range raises, and the remaining settings
                ' below are skipped.
                If .ShowTotals Then
                    iTotalRow = .TotalsRow
                    cfg.Rows(iTotalRow).StyleNew.BackColor = Color.Black
                    cfg.Rows(iTotalRow).StyleNew.ForeColor = Color.LightGreen
                End If

                ' This mode is replaced further down by the saved ResizingEnum, so ResizingEnum is
                ' what the grid keeps.
                cfg.AllowResizing = GetAllowResizingEnum(.AllowColResize, .AllowRowResize)
                cfg.Styles("Normal").Border.Direction = GetBorderDirEnum(.ShowColLine, .ShowRowLine)

                cfg.FocusRect = FocusRectEnum.Light

                cfg.SelectionMode = SelectionModeEnum.Row
                cfg.AllowDragging = AllowDraggingEnum.Both ' keep this here, otherwise the following code will refresh the grid
                If .RowHeight <> 0 Then cfg.Rows.DefaultSize = .RowHeight
                ' ResizingEnum is saved, header heights are set while only row resizing is
                ' allowed, and the saved mode is then put back.
                a_eResizeType = .ResizingEnum
                cfg.AllowResizing = AllowResizingEnum.Rows
                For i = 0 To .HdrRowHt.Length - 1
                    ' A stored height of -1 leaves that fixed row at its current height.
                    If .HdrRowHt(i) <> -1 Then cfg.Rows(i).Height = .HdrRowHt(i)
                Next
                cfg.AllowResizing = a_eResizeType
                cfg.Row = .RowPosn
                cfg.Col = .ColPosn
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' A style name the grid does not have is skipped. Otherwise the back color, fore color, border
    ''' and font are all copied from cs.
    ''' </summary>
    Private Sub SetGridStyle(ByRef cfg As c1flexgrid, ByVal sStyle As String, ByVal cs As clsGridSettings.CellStyle)
        Try
            If Not (cfg.Styles(sStyle) Is Nothing) Then
                With cfg.Styles(sStyle)
                    .BackColor = cs.BackColor
                    .ForeColor = cs.ForeColor
                    .Border.Width = cs.Border.Width
                    .Border.Color = cs.Border.Color
                    .Font = cs.Font
                End With
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the two flags to a resize mode: both gives Both, only columns gives Columns, only rows
    ''' gives Rows, and neither gives None.
    ''' </summary>
    Private Function GetAllowResizingEnum(ByVal bAllowColResize As Boolean, _
                                          ByVal bAllowRowResize As Boolean) As AllowResizingEnum
        Try
            If bAllowColResize And bAllowRowResize Then
                Return AllowResizingEnum.Both
            ElseIf bAllowColResize Then
                Return AllowResizingEnum.Columns
            ElseIf bAllowRowResize Then
                Return AllowResizingEnum.Rows
            Else
                Return AllowResizingEnum.None
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' When neither line flag is set, the result is Both, the same as when both are set.
    ''' </summary>
    Private Function GetBorderDirEnum(ByVal bColLine As Boolean, ByVal bRowLine As Boolean) As BorderDirEnum
        Try
            If bColLine And bRowLine Then
                Return BorderDirEnum.Both
            ElseIf bColLine Then
                Return BorderDirEnum.Vertical
            ElseIf bRowLine Then
                Return BorderDirEnum.Horizontal
            Else
                Return BorderDirEnum.Both
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
#End Region

#Region "Create Grid Settings"
    ''' <summary>
    ''' Sizes the column collection, then applies each definition to the grid column at its
    ''' Position, so definitions need not be listed in grid order.
    ''' </summary>
    Private Sub ApplyColSettings(ByRef cfg As C1FlexGrid, _
                                 ByVal objGrid As clsGridSettings, _
                                 Optional ByVal bCreateGridSettings As Boolean = False)
        Try
            Dim i, j As Integer
            Dim sFormat As String
            Dim cCol As C1.Win.C1FlexGrid.Column

            With objGrid
                ' For example, with NoOfCols = 5, a grid that already has 6 columns keeps them,
                ' and any other count is set to 5.
                If cfg.Cols.Count <> .NoOfCols + 1 Then cfg.Cols.Count = .NoOfCols
                cfg.Cols.Fixed = .FixedCols

                For i = 0 To .NoOfCols - 1
                    j = .ColumnDefn(i).Position
                    cCol = cfg.Cols(j)

                    cCol.Name = .ColumnDefn(i).Name
                    cCol.Caption = .ColumnDefn(i).Caption & ""
                    ' A type name that Type.GetType cannot resolve leaves DataType as Nothing, so
                    ' the column falls to the left-aligned branch below.
                    cCol.DataType = Type.GetType(.ColumnDefn(i).DataType)

                    sFormat = GetFormat(.ColumnDefn(i).Format.ToString)
                    ' An empty result from GetFormat keeps the column's existing format.
                    If sFormat <> "" Then cCol.Format = sFormat
                    cCol.Width = .ColumnDefn(i).Width

                    ' Outside create mode, a column shows only when Visible is True and
                    ' AlwaysHidden is False.
                    If Not bCreateGridSettings Then cCol.Visible = If(Not .ColumnDefn(i).Visible OrElse .ColumnDefn(i).AlwaysHidden, False, True) Else cCol.Visible = True

                    ' Only these five numeric types are right-aligned; Decimal and every other
                    ' type are left-aligned.
                    If cCol.DataType Is GetType(Int16) OrElse cCol.DataType Is GetType(Int32) OrElse _
                        cCol.DataType Is GetType(Int64) OrElse cCol.DataType Is GetType(Single) OrElse cCol.DataType Is GetType(Double) Then
                        cCol.TextAlign = TextAlignEnum.RightCenter
                    Else
                        cCol.TextAlign = TextAlignEnum.LeftCenter
                    End If

                    cCol.TextAlignFixed = cCol.TextAlign
                    cCol.AllowEditing = .ColumnDefn(i).Editable
                    cCol.UserData = cCol.UserData ' just a dummy - without this, removing the colorder name from the colume.

                Next
            End With
        Catch ex As Exception
            ' Unlike the other routines, this one shows the error in a message box, and any
            ' columns after the failing one are left untouched.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The named formats are matched without regard to case. Otherwise the text between the first
    ''' "[" and the first "]" is used, so "Custom [0.000]" gives "0.000". Any other string comes
    ''' back unchanged. If the "]" is missing, Substring raises, the error is logged, and the input
    ''' is returned as it was.
    ''' </summary>
    Private Function GetFormat(ByVal sFormat As String) As String
        Try
            If String.Compare(sFormat, "Numeric Format", True) = 0 Then
                sFormat = cNUMFORMAT
            ElseIf String.Compare(sFormat, "Amount Format", True) = 0 Then
                sFormat = cAMTFORMAT
            ElseIf String.Compare(sFormat, "Percentage Format", True) = 0 Then
                sFormat = cPERFORMAT
            ElseIf String.Compare(sFormat, "Perc Format 2 Dec", True) = 0 Then
                sFormat = cPERFORMATNew
            ElseIf String.Compare(sFormat, "Forex Format", True) = 0 Then
                sFormat = cCurrAMTFORMAT
            ElseIf sFormat.Contains("[") Then
                sFormat = sFormat.Substring(sFormat.IndexOf("[") + 1, _
                                            sFormat.IndexOf("]") - sFormat.IndexOf("[") - 1)
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return sFormat
    End Function
    ''' <summary>
    ''' The loop starts at 1, so definition 0 is never resized here. Auto-sizable columns are fitted
    ''' to their content, and the others go back to their saved width.
    ''' </summary>
    Private Sub AutoSizeCols(ByRef cfg As C1FlexGrid, _
                             ByVal objGrid As clsGridSettings)
        Try
            Dim i As Integer

            With objGrid
                For i = 1 To .NoOfCols - 1
                    If .ColumnDefn(i).AutoSizable Then
                        cfg.AutoSizeCol(.ColumnDefn(i).Position)
                    Else
                        cfg.Cols(.ColumnDefn(i).Position).Width = .ColumnDefn(i).Width
                    End If
                Next
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Updates oldGridSettings in place from the grid, returns it, and also assigns it back through
    ''' the ByRef argument.
    ''' </summary>
    Public Function GetCurrGridSettings(ByVal cfg As C1FlexGrid, _
                                        ByRef oldGridSettings As clsGridSettings, _
                                        Optional ByVal bCreateGridSettings As Boolean = False) As clsGridSettings
        Dim objGrid As clsGridSettings = oldGridSettings
        Try
            Dim i As Integer
            Dim cCol As C1.Win.C1FlexGrid.Column
            With objGrid
                ' Only min(grid column count, definition count) entries are visited; extra
                ' definitions keep their old values.
                For i = 0 To cfg.Cols.Count - 1
                    If i >= .ColumnDefn.Length Then Exit For
                    With .ColumnDefn(i)
                        ' A name with no matching grid column gives Nothing here.
                        cCol = cfg.Cols(.Name)
                        ' If a column is added the fixed column then it wasn't working correctly
                        If (cCol Is Nothing AndAlso i <= cfg.Cols.Fixed) OrElse (Not cCol Is Nothing AndAlso cCol.Name = "Column000") Then
                            cCol = cfg.Cols(i)
                            .Width = 12
                            .Position = cCol.Index
                            .Caption = ""
                        ElseIf Not (cCol Is Nothing) Then
                            ' In create mode, the saved format and visibility are kept, since
                            ' ApplySettings2Grid forced every column visible.
                            If Not bCreateGridSettings Then
                                .Format = cCol.Format
                                .Visible = cCol.Visible
                            End If

                            ' AutoSizable stays True only while the grid width still equals the
                            ' saved width; for example, a saved width of 80 against a grid width
                            ' of 95 turns it off, and nothing here turns it back on.
                            If .AutoSizable Then .AutoSizable = Not (cCol.Width = .Width)
                            .Width = cCol.Width
                            .Position = cCol.Index
                            .GroupedOn = False
                            .UserData = cCol.UserData
                        End If
                    End With
                Next i

                ' added this for the column settings, otherwise this row-height changing was getting applied to all new screens.
                .RowHeight = cfg.Rows.DefaultSize

                ' The header height array is rebuilt to match the current number of fixed rows,
                ' and a height of -1 (default) is stored as DefaultSize; with no fixed rows the
                ' array is empty.
                Dim iHdrRowHT(0 To cfg.Rows.Fixed - 1) As Integer
                .HdrRowHt = iHdrRowHT
                For i = 0 To cfg.Rows.Fixed - 1
                    If cfg.Rows(i).Height = -1 Then
                        .HdrRowHt(i) = cfg.Rows.DefaultSize
                    Else
                        .HdrRowHt(i) = cfg.Rows(i).Height
                    End If
                Next
                oldGridSettings = objGrid
            End With
        Catch ex As Exception
            ErrorLog(ex)
        End Try
        Return objGrid
    End Function
    ''' <summary>
    ''' Returns True when every definition was processed; after a logged exception it returns False,
    ''' the Boolean default.
    ''' </summary>
    Public Function HideUnhideCols(ByRef cfg As C1FlexGrid, ByVal ColDefn() As clsGridSettings.ColDefn) As Boolean
        Try
            Dim i As Integer
            Dim cCol As C1.Win.C1FlexGrid.Column
            For i = 0 To ColDefn.Length - 1
                ' An unknown name gives Nothing here, and that definition is skipped.
                cCol = cfg.Cols(ColDefn(i).Name)
                If cCol Is Nothing Then Continue For
                ' Uses the same visibility rule as ApplyColSettings outside create mode.
                cCol.Visible = If(Not ColDefn(i).Visible OrElse ColDefn(i).AlwaysHidden, False, True)
            Next
            Return True
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
#End Region

    ''' <summary>
    ''' The dialog opens with the old color already chosen; Cancel returns the old color, and an
    ''' exception returns an empty Color.
    ''' </summary>
    Public Function GetColor(ByVal oldColor As Color) As Color
        Try
            Dim DiagColor As New System.Windows.Forms.ColorDialog
            DiagColor.Color = oldColor
            If DiagColor.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Return DiagColor.Color
            Else
                Return oldColor
            End If
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Color and effects are hidden, so only the face, style and size can change; Cancel returns
    ''' the old font and an exception returns Nothing.
    ''' </summary>
    Public Function GetFont(ByVal oldFont As Font) As Font
        Try
            Dim FontDlg As New System.Windows.Forms.FontDialog
            FontDlg.ShowColor = False
            FontDlg.ShowEffects = False
            FontDlg.Font = oldFont
            If FontDlg.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                Return FontDlg.Font
            Else
                Return oldFont
            End If
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Only the alpha channel is replaced. For example, 128 with (255, 10, 20, 30) gives (128, 10,
    ''' 20, 30). An alpha outside 0–255 makes FromArgb raise, and an empty Color is returned after
    ''' the error is logged.
    ''' </summary>
    Public Function WithOpacity(ByVal iOpacity As Int32, ByVal oldColor As Color) As Color
        Try
            Return Color.FromArgb(iOpacity, oldColor.R, oldColor.G, oldColor.B)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function
    ''' <summary>
    ''' Forces full opacity while keeping R, G and B, so (64, 10, 20, 30) becomes (255, 10, 20, 30).
    ''' </summary>
    Public Function WithoutOpacity(ByVal oldColor As Color) As Color
        Try
            Return Color.FromArgb(255, oldColor.R, oldColor.G, oldColor.B)
        Catch ex As Exception
            ErrorLog(ex)
        End Try
    End Function

    ''' <summary>
    ''' Gets the converter registered for T and asks it to render the Type object itself as an
    ''' invariant string; any failure is logged and an empty string is returned.
    ''' </summary>
    Public Function Type2Str(ByVal T As Type) As String
        Dim s As String = String.Empty
        Dim c As TypeConverter

        Try
            c = TypeDescriptor.GetConverter(T)
            s = c.ConvertToInvariantString(T)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return s
    End Function
    ''' <summary>
    ''' A name that cannot be resolved gives Nothing, and so does a malformed name that makes
    ''' GetType raise, through the inner Catch.
    ''' </summary>
    Public Function Str2Type(ByVal sType As String) As Type
        Try
            Try
                Return Type.GetType(sType)
            Catch
                Return Nothing
            End Try
        Catch ex As Exception
            ErrorLog(ex)
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' Uses the Font type converter to write the font as a culture-invariant string; a failure is
    ''' logged and an empty string is returned.
    ''' </summary>
    Public Function Font2Str(ByVal f As Font) As String
        Dim s As String = String.Empty
        Dim c As TypeConverter

        Try
            c = TypeDescriptor.GetConverter(GetType(Font))

            s = c.ConvertToInvariantString(f)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return s
    End Function
    ''' <summary>
    ''' Parses a string with the Font type converter; text it cannot parse is logged and Nothing is
    ''' returned.
    ''' </summary>
    Public Function Str2Font(ByVal sFont As String) As Font
        Dim f As System.Drawing.Font = Nothing
        Dim c As TypeConverter

        Try
            c = TypeDescriptor.GetConverter(GetType(Font))
            f = CType(c.ConvertFromString(sFont), Font)
        Catch ex As Exception
            ErrorLog(ex)
        End Try

        Return f
    End Function
End Module
