// Part of the C1.Win.C1FlexGrid.C1FlexGrid stand-in: layout, painting (styles, selection, grid lines, check boxes,
// cell buttons), scrolling, mouse (select, sort by header click, resize columns, cell button), keys (move, extend,
// edit, copy) and the in-cell editor (ValidateEdit / AfterEdit).
using System;
using System.Drawing;
using System.Windows.Forms;

namespace C1.Win.C1FlexGrid
{
    public partial class C1FlexGrid
    {
        private Control _editor;
        private int _editRow = -1, _editCol = -1;
        private int _resizeCol = -1, _resizeStartX, _resizeStartW;
        private int _downRow = -1, _downCol = -1;

        // --- layout -----------------------------------------------------------------------------
        internal void LayoutChanged()
        {
            if (!_redraw) return;
            int w = 0, h = 0;
            foreach (var c in ColList) if (c.Visible) w += c.WidthDisplay;
            foreach (var r in RowList) if (r.Visible) h += r.HeightDisplay;
            AutoScrollMinSize = new Size(ScrollBars == ScrollBars.None || ScrollBars == ScrollBars.Vertical ? 0 : w,
                                         ScrollBars == ScrollBars.None || ScrollBars == ScrollBars.Horizontal ? 0 : h);
            Invalidate();
        }

        private int FixedWidth { get { int w = 0; for (int c = 0; c < Math.Min(Cols.Fixed, ColList.Count); c++) if (ColList[c].Visible) w += ColList[c].WidthDisplay; return w; } }
        private int FixedHeight { get { int h = 0; for (int r = 0; r < Math.Min(Rows.Fixed, RowList.Count); r++) if (RowList[r].Visible) h += RowList[r].HeightDisplay; return h; } }

        private int ColLeft(int col)
        {
            int x = 0;
            for (int c = 0; c < col; c++) if (ColList[c].Visible) x += ColList[c].WidthDisplay;
            return col < Cols.Fixed ? x : x + AutoScrollPosition.X;
        }

        private int RowTop(int row)
        {
            int y = 0;
            for (int r = 0; r < row; r++) if (RowList[r].Visible) y += RowList[r].HeightDisplay;
            return row < Rows.Fixed ? y : y + AutoScrollPosition.Y;
        }

        private int ColWidthShown(int col)
        {
            int w = ColList[col].WidthDisplay;
            if (ExtendLastCol && col == LastVisibleCol()) w = Math.Max(w, ClientSize.Width - ColLeft(col));
            return w;
        }

        private int LastVisibleCol() { for (int c = ColList.Count - 1; c >= 0; c--) if (ColList[c].Visible) return c; return -1; }

        /// <summary>The cell's rectangle in client coordinates.</summary>
        public Rectangle GetCellRect(int row, int col) => GetCellRect(row, col, false);

        public Rectangle GetCellRect(int row, int col, bool show)
        {
            if (!Valid(row, col)) return Rectangle.Empty;
            if (show) ShowCell(row, col);
            return new Rectangle(ColLeft(col), RowTop(row), ColWidthShown(col), RowList[row].HeightDisplay);
        }

        public Point ScrollPosition { get => AutoScrollPosition; set { AutoScrollPosition = new Point(-value.X, -value.Y); Invalidate(); } }

        public int TopRow
        {
            get { int fh = FixedHeight; for (int r = Rows.Fixed; r < RowList.Count; r++) if (RowList[r].Visible && RowTop(r) + RowList[r].HeightDisplay > fh) return r; return -1; }
            set { if (value >= Rows.Fixed && value < RowList.Count) AutoScrollPosition = new Point(-AutoScrollPosition.X, RowTop(value) - AutoScrollPosition.Y - FixedHeight); Invalidate(); }
        }

        public int BottomRow { get { int last = -1; for (int r = Rows.Fixed; r < RowList.Count; r++) if (RowList[r].Visible && RowTop(r) < ClientSize.Height) last = r; return last; } }
        public int LeftCol { get { int fw = FixedWidth; for (int c = Cols.Fixed; c < ColList.Count; c++) if (ColList[c].Visible && ColLeft(c) + ColList[c].WidthDisplay > fw) return c; return -1; } }

        public void ShowCell(int row, int col)
        {
            if (!Valid(row, col)) return;
            int sx = -AutoScrollPosition.X, sy = -AutoScrollPosition.Y;
            if (row >= Rows.Fixed)
            {
                int top = RowTop(row) + sy, h = RowList[row].HeightDisplay, fh = FixedHeight;
                if (top - sy < fh) sy = top - fh;
                else if (top - sy + h > ClientSize.Height) sy = top + h - ClientSize.Height;
            }
            if (col >= Cols.Fixed)
            {
                int left = ColLeft(col) + sx, w = ColList[col].WidthDisplay, fw = FixedWidth;
                if (left - sx < fw) sx = left - fw;
                else if (left - sx + w > ClientSize.Width) sx = left + w - ClientSize.Width;
            }
            AutoScrollPosition = new Point(Math.Max(0, sx), Math.Max(0, sy));
            Invalidate();
        }

        private bool HitCell(Point p, out int row, out int col)
        {
            row = col = -1;
            for (int r = 0; r < RowList.Count; r++)
            {
                if (!RowList[r].Visible) continue;
                int t = RowTop(r);
                if (r >= Rows.Fixed && t < FixedHeight) continue;
                if (p.Y >= t && p.Y < t + RowList[r].HeightDisplay) { row = r; break; }
            }
            for (int c = 0; c < ColList.Count; c++)
            {
                if (!ColList[c].Visible) continue;
                int l = ColLeft(c);
                if (c >= Cols.Fixed && l < FixedWidth - 1 && l + ColList[c].WidthDisplay <= FixedWidth) continue;
                if (p.X >= l && p.X < l + ColWidthShown(c)) { col = c; break; }
            }
            return row >= 0 && col >= 0;
        }

        protected override void OnScroll(ScrollEventArgs se) { base.OnScroll(se); FinishEditing(); Invalidate(); }
        protected override void OnMouseWheel(MouseEventArgs e) { base.OnMouseWheel(e); Invalidate(); }

        // --- styles ------------------------------------------------------------------------------
        /// <summary>The effective style of a cell: its own style, then its row's, its column's, Alternate, then Normal/Fixed.</summary>
        internal CellStyle StyleFor(int row, int col)
        {
            bool fixedCell = row < Rows.Fixed || col < Cols.Fixed;
            var baseStyle = fixedCell ? Styles.Fixed : Styles.Normal;
            var layers = new System.Collections.Generic.List<CellStyle>();
            var own = GetCellStyle(row, col); if (own != null) layers.Add(own);
            if (RowList[row].Style != null) layers.Add(RowList[row].Style);
            if (!fixedCell && ColList[col].Style != null) layers.Add(ColList[col].Style);
            if (!fixedCell && (row - Rows.Fixed) % 2 == 1) layers.Add(Styles.Alternate);
            if (fixedCell && baseStyle != Styles.Normal) layers.Add(baseStyle);
            var s = Styles.NewUnnamed(Styles.Normal);
            s.Collection = null;
            s.BackColor = Pick(layers, x => x.HasBackColor, x => x.BackColor, baseStyle.BackColor);
            s.ForeColor = Pick(layers, x => x.HasForeColor, x => x.ForeColor, baseStyle.ForeColor);
            s.Font = Pick(layers, x => x.HasFont, x => x.Font, baseStyle.Font) ?? Font;
            var col0 = ColList[col];
            var align = Pick(layers, x => x.HasTextAlign, x => x.TextAlign, fixedCell ? col0.TextAlignFixed : (col0.HasTextAlign ? col0.TextAlign : baseStyle.TextAlign));
            s.TextAlign = align;
            s.Border.Color = (own ?? baseStyle).Border.Color;
            s.Border.Width = baseStyle.Border.Width;
            s.Border.Direction = baseStyle.Border.Direction;
            return s;
        }

        private static T Pick<T>(System.Collections.Generic.List<CellStyle> layers, Func<CellStyle, bool> has, Func<CellStyle, T> get, T fallback)
        {
            foreach (var l in layers) if (has(l)) return get(l);
            return fallback;
        }

        // --- painting ----------------------------------------------------------------------------
        protected override void OnPaint(PaintEventArgs e)
        {
            if (!_redraw) return;
            var g = e.Graphics;
            g.Clear(Styles.EmptyArea.BackColor);
            int fw = FixedWidth, fh = FixedHeight;
            // scrollable body, then fixed columns, fixed rows, and the corner on top
            PaintRegion(g, Rows.Fixed, RowList.Count, Cols.Fixed, ColList.Count, new Rectangle(fw, fh, ClientSize.Width - fw, ClientSize.Height - fh));
            PaintRegion(g, Rows.Fixed, RowList.Count, 0, Math.Min(Cols.Fixed, ColList.Count), new Rectangle(0, fh, fw, ClientSize.Height - fh));
            PaintRegion(g, 0, Math.Min(Rows.Fixed, RowList.Count), Cols.Fixed, ColList.Count, new Rectangle(fw, 0, ClientSize.Width - fw, fh));
            PaintRegion(g, 0, Math.Min(Rows.Fixed, RowList.Count), 0, Math.Min(Cols.Fixed, ColList.Count), new Rectangle(0, 0, fw, fh));
            if (BorderStyle != Util.BaseControls.BorderStyleEnum.None)
                ControlPaint.DrawBorder(g, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
        }

        private void PaintRegion(Graphics g, int r0, int r1, int c0, int c1, Rectangle clip)
        {
            if (clip.Width <= 0 || clip.Height <= 0) return;
            var state = g.Save();
            g.SetClip(clip);
            var sel = Selection;
            bool rowMode = SelectionMode == SelectionModeEnum.Row || SelectionMode == SelectionModeEnum.RowRange || SelectionMode == SelectionModeEnum.ListBox;
            bool showSel = HighLight == HighLightEnum.Always || (HighLight == HighLightEnum.WithFocus && ContainsFocus);
            for (int r = r0; r < r1; r++)
            {
                if (!RowList[r].Visible) continue;
                int y = RowTop(r), h = RowList[r].HeightDisplay;
                if (y > clip.Bottom) break;
                if (y + h < clip.Top) continue;
                for (int c = c0; c < c1; c++)
                {
                    if (!ColList[c].Visible) continue;
                    int x = ColLeft(c), w = ColWidthShown(c);
                    if (x > clip.Right) break;
                    if (x + w < clip.Left) continue;
                    var rect = new Rectangle(x, y, w, h);
                    var st = StyleFor(r, c);
                    bool fixedCell = r < Rows.Fixed || c < Cols.Fixed;
                    bool cursor = r == _row && c == _col;
                    bool selected = !fixedCell && showSel && _row >= 0 && sel.Contains(r, c) && (rowMode || !cursor || !sel.IsSingleCell);
                    Color back = selected ? Styles.Highlight.BackColor : st.BackColor, fore = selected ? Styles.Highlight.ForeColor : st.ForeColor;
                    using (var b = new SolidBrush(Color.FromArgb(255, back))) g.FillRectangle(b, rect);
                    object v = GetData(r, c);
                    if (!fixedCell && (v is bool || ColList[c].DataType == typeof(bool)))
                    {
                        bool on = v is bool bv && bv;
                        int s = Math.Min(13, h - 4);
                        ControlPaint.DrawCheckBox(g, new Rectangle(x + (w - s) / 2, y + (h - s) / 2, s, s), on ? ButtonState.Checked | ButtonState.Flat : ButtonState.Flat);
                    }
                    else
                        DrawText(g, GetDataDisplay(r, c), st, fore, rect, v);
                    if (fixedCell && ShowSort && c == _sortCol && r == Rows.Fixed - 1)
                        DrawGlyph(g, rect, _sortOrder == SortFlags.Descending ? 2 : 0);
                    if (fixedCell && ShowCursor && r == _row && r >= Rows.Fixed && c == Cols.Fixed - 1)
                        DrawGlyph(g, rect, 1);
                    if (cursor && !fixedCell && ComboListAt(r, c) == "..." && ShowButtons != ShowButtonsEnum.Never)
                        ControlPaint.DrawButton(g, CellButtonRect(rect), ButtonState.Normal);
                    if (st.Border.Width > 0)
                        using (var pen = new Pen(fixedCell ? SystemColors.ControlDark : Color.FromArgb(Math.Max((int)st.Border.Color.A, 60), st.Border.Color), st.Border.Width))
                        {
                            if (fixedCell || st.Border.Direction != BorderDirEnum.Horizontal) g.DrawLine(pen, rect.Right - 1, rect.Top, rect.Right - 1, rect.Bottom - 1);
                            if (fixedCell || st.Border.Direction != BorderDirEnum.Vertical) g.DrawLine(pen, rect.Left, rect.Bottom - 1, rect.Right - 1, rect.Bottom - 1);
                        }
                    if (cursor && !fixedCell && !rowMode && FocusRect != FocusRectEnum.None)
                        using (var pen = new Pen(SystemColors.Highlight, FocusRect == FocusRectEnum.Heavy ? 2 : 1)) g.DrawRectangle(pen, x, y, w - 2, h - 2);
                }
            }
            g.Restore(state);
        }

        /// <summary>A small triangle at the right of a header cell: 0 up (ascending), 1 right (cursor row), 2 down.</summary>
        private static void DrawGlyph(Graphics g, Rectangle cell, int dir)
        {
            float x = cell.Right - 10, y = cell.Top + cell.Height / 2f;
            var pts = dir == 0 ? new[] { new PointF(x - 4, y + 2), new PointF(x + 4, y + 2), new PointF(x, y - 3) }
                : dir == 2 ? new[] { new PointF(x - 4, y - 2), new PointF(x + 4, y - 2), new PointF(x, y + 3) }
                : new[] { new PointF(x - 2, y - 4), new PointF(x - 2, y + 4), new PointF(x + 3, y) };
            g.FillPolygon(SystemBrushes.ControlText, pts);
        }

        /// <summary>The drop-down list of a cell: its row's when the row has one, else its column's.</summary>
        private string ComboListAt(int row, int col)
        {
            string rowList = row >= 0 && row < RowList.Count ? RowList[row].ComboList : "";
            return string.IsNullOrEmpty(rowList) ? ColList[col].ComboList : rowList;
        }

        private static Rectangle CellButtonRect(Rectangle cell) => new Rectangle(cell.Right - 18, cell.Top + 1, 16, cell.Height - 3);

        private static void DrawText(Graphics g, string text, CellStyle st, Color fore, Rectangle rect, object value)
        {
            if (string.IsNullOrEmpty(text)) return;
            var fmt = new StringFormat { LineAlignment = StringAlignment.Center, Trimming = StringTrimming.EllipsisCharacter };
            if (!st.WordWrap) fmt.FormatFlags |= StringFormatFlags.NoWrap;
            string a = st.TextAlign.ToString();
            bool numeric = value is int || value is long || value is short || value is decimal || value is double || value is float;
            fmt.Alignment = a.StartsWith("Left") ? StringAlignment.Near : a.StartsWith("Center") ? StringAlignment.Center : a.StartsWith("Right") ? StringAlignment.Far
                : numeric ? StringAlignment.Far : StringAlignment.Near;
            fmt.LineAlignment = a.EndsWith("Top") ? StringAlignment.Near : a.EndsWith("Bottom") ? StringAlignment.Far : StringAlignment.Center;
            var r = Rectangle.Inflate(rect, -2, 0);
            using (var b = new SolidBrush(fore)) g.DrawString(text, st.Font, b, r, fmt);
        }

        // --- mouse -------------------------------------------------------------------------------
        private bool CanResizeCols => AllowResizing == AllowResizingEnum.Columns || AllowResizing == AllowResizingEnum.Both || AllowResizing == AllowResizingEnum.ColumnsUniform || AllowResizing == AllowResizingEnum.BothUniform;

        private int ResizeBorderAt(Point p)
        {
            if (!CanResizeCols || p.Y >= FixedHeight) return -1;
            for (int c = 0; c < ColList.Count; c++)
                if (ColList[c].Visible && ColList[c].AllowResizing && Math.Abs(ColLeft(c) + ColList[c].WidthDisplay - p.X) <= 3) return c;
            return -1;
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            Focus();
            if (e.Button != MouseButtons.Left) return;
            int rc = ResizeBorderAt(e.Location);
            if (rc >= 0) { _resizeCol = rc; _resizeStartX = e.X; _resizeStartW = ColList[rc].WidthDisplay; Capture = true; return; }
            _downRow = _downCol = -1;
            if (!HitCell(e.Location, out int r, out int c)) return;
            _downRow = r; _downCol = c;
            if (r < Rows.Fixed) return; // header: sort on mouse up
            if (c < Cols.Fixed) { Select(r, Cols.Fixed, r, Cols.Count - 1, false); return; }
            if (r == _row && c == _col && ComboListAt(r, c) == "..." && CellButtonRect(GetCellRect(r, c)).Contains(e.Location)) { RaiseCellButtonClick(r, c); return; }
            if ((ModifierKeys & Keys.Shift) != 0 && _row >= 0 && SelectionMode != SelectionModeEnum.Cell && SelectionMode != SelectionModeEnum.Row) { RowSel = r; ColSel = c; }
            else Select(r, c, false);
            object v = GetData(r, c);
            if ((v is bool || ColList[c].DataType == typeof(bool)) && CanEdit(r, c) && RaiseBeforeEdit(r, c))
            {
                bool nv = !(v is bool b && b);
                if (RaiseValidateEdit(r, c, nv)) { SetData(r, c, nv); RaiseAfterEdit(r, c); }
            }
        }

        protected override void OnMouseMove(MouseEventArgs e)
        {
            base.OnMouseMove(e);
            if (_resizeCol >= 0) { ColList[_resizeCol].Width = Math.Max(4, _resizeStartW + e.X - _resizeStartX); return; }
            Cursor = ResizeBorderAt(e.Location) >= 0 ? Cursors.VSplit : Cursors.Default;
            if (e.Button == MouseButtons.Left && _downRow >= Rows.Fixed && HitCell(e.Location, out int r, out int c) && r >= Rows.Fixed
                && SelectionMode != SelectionModeEnum.Cell && SelectionMode != SelectionModeEnum.Row && (r != _rowSel || c != _colSel))
            { _rowSel = r; _colSel = c; Invalidate(); SelChange?.Invoke(this, EventArgs.Empty); }
        }

        protected override void OnMouseUp(MouseEventArgs e)
        {
            base.OnMouseUp(e);
            if (_resizeCol >= 0) { int c = _resizeCol; _resizeCol = -1; Capture = false; RaiseAfterResizeColumn(c); return; }
            if (_downRow >= 0 && _downRow < Rows.Fixed && _downCol >= Cols.Fixed && HitCell(e.Location, out int r, out int col) && r == _downRow && col == _downCol
                && AllowSorting != AllowSortingEnum.None && ColList[col].AllowSorting)
                RaiseSort(col);
        }

        protected override void OnDoubleClick(EventArgs e)
        {
            base.OnDoubleClick(e);
            if (_downRow >= Rows.Fixed && _downCol >= Cols.Fixed && _downRow == _row && _downCol == _col) StartEditing(_row, _col);
        }

        // --- keys --------------------------------------------------------------------------------
        protected override bool IsInputKey(Keys keyData)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Up: case Keys.Down: case Keys.Left: case Keys.Right: case Keys.Enter: case Keys.Home: case Keys.End: case Keys.PageUp: case Keys.PageDown: return true;
            }
            return base.IsInputKey(keyData);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            if (e.Handled || _row < 0) return;
            int r = _row, c = _col, page = Math.Max(1, (ClientSize.Height - FixedHeight) / Math.Max(1, Rows.DefaultSize));
            switch (e.KeyCode)
            {
                case Keys.Up: r = NextRow(r, -1); break;
                case Keys.Down: r = NextRow(r, 1); break;
                case Keys.Left: c = NextCol(c, -1); break;
                case Keys.Right: c = NextCol(c, 1); break;
                case Keys.PageUp: for (int i = 0; i < page; i++) r = NextRow(r, -1); break;
                case Keys.PageDown: for (int i = 0; i < page; i++) r = NextRow(r, 1); break;
                case Keys.Home: if (e.Control) r = NextRow(Rows.Fixed - 1, 1); c = NextCol(Cols.Fixed - 1, 1); break;
                case Keys.End: if (e.Control) r = NextRow(Rows.Count, -1); c = NextCol(Cols.Count, -1); break;
                case Keys.Enter:
                    if (KeyActionEnter == KeyActionEnum.MoveDown) r = NextRow(r, 1);
                    else if (KeyActionEnter == KeyActionEnum.MoveAcross || KeyActionEnter == KeyActionEnum.MoveAcrossOut) { int nc = NextCol(c, 1); if (nc == c) { r = NextRow(r, 1); c = NextCol(Cols.Fixed - 1, 1); } else c = nc; }
                    break;
                case Keys.F2: StartEditing(r, c); e.Handled = true; return;
                case Keys.C: if (e.Control && AutoClipboard) { try { Clipboard.SetText(Selection.Clip); } catch (Exception) { } e.Handled = true; } return;
                default: return;
            }
            e.Handled = true;
            if (e.Shift && SelectionMode != SelectionModeEnum.Cell && SelectionMode != SelectionModeEnum.Row && e.KeyCode != Keys.Enter)
            { _rowSel = r; _colSel = c; ShowCell(r, c); SelChange?.Invoke(this, EventArgs.Empty); }
            else Select(r, c);
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            if (e.Handled || char.IsControl(e.KeyChar) || _row < Rows.Fixed || _col < Cols.Fixed) return;
            if (StartEditing(_row, _col) && _editor is TextBox tb) { tb.Text = e.KeyChar.ToString(); tb.SelectionStart = 1; e.Handled = true; }
        }

        private int NextRow(int r, int step)
        {
            for (int i = r + step; i >= Rows.Fixed && i < RowList.Count; i += step) if (RowList[i].Visible) return i;
            return r;
        }

        private int NextCol(int c, int step)
        {
            for (int i = c + step; i >= Cols.Fixed && i < ColList.Count; i += step) if (ColList[i].Visible) return i;
            return c;
        }

        // --- editing -----------------------------------------------------------------------------
        /// <summary>The in-cell editor while a cell is being edited, else Nothing.</summary>
        public Control Editor => _editor;

        private bool CanEdit(int row, int col) => AllowEditing && Valid(row, col) && row >= Rows.Fixed && col >= Cols.Fixed && ColList[col].AllowEditing && RowList[row].AllowEditing;

        public bool StartEditing() => StartEditing(_row, _col);

        public bool StartEditing(int row, int col)
        {
            if (_editor != null) FinishEditing();
            if (!CanEdit(row, col) || !RaiseBeforeEdit(row, col)) return false;
            ShowCell(row, col);
            var rect = GetCellRect(row, col);
            object v = GetData(row, col);
            string list = ComboListAt(row, col);
            Control ed;
            if (!string.IsNullOrEmpty(list) && list != "...")
            {
                var cb = new ComboBox { DropDownStyle = list.StartsWith("|") ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown };
                cb.Items.AddRange(list.Split(new[] { '|' }, StringSplitOptions.RemoveEmptyEntries));
                cb.Text = Convert.ToString(v);
                ed = cb;
            }
            else ed = new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.None, Text = Convert.ToString(v), Multiline = false };
            ed.Font = StyleFor(row, col).Font;
            ed.Bounds = rect;
            ed.KeyDown += Editor_KeyDown;
            ed.Leave += (s, e) => FinishEditing();
            _editor = ed; _editRow = row; _editCol = col;
            Controls.Add(ed);
            ed.Focus();
            if (ed is TextBox t) t.SelectAll();
            return true;
        }

        private void Editor_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Escape) { e.Handled = true; CloseEditor(); Focus(); }
            else if (e.KeyCode == Keys.Enter || e.KeyCode == Keys.Tab) { e.Handled = true; if (FinishEditing()) { Focus(); OnKeyDown(new KeyEventArgs(Keys.Enter)); } }
            else if ((e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && !(sender is ComboBox)) { e.Handled = true; if (FinishEditing()) { Focus(); OnKeyDown(e); } }
        }

        /// <summary>Commits the edit in progress (ValidateEdit may cancel it); True when no editor stays open.</summary>
        public bool FinishEditing() => FinishEditing(false);

        public bool FinishEditing(bool cancel)
        {
            if (_editor == null) return true;
            var ed = _editor;
            int r = _editRow, c = _editCol;
            if (!cancel)
            {
                string text = ed.Text;
                if (!RaiseValidateEdit(r, c, text)) return false;
                if (!SetData(r, c, text)) { System.Media.SystemSounds.Beep.Play(); return false; }
            }
            CloseEditor();
            if (!cancel) RaiseAfterEdit(r, c);
            return true;
        }

        private void CloseEditor()
        {
            var ed = _editor;
            _editor = null; _editRow = _editCol = -1;
            if (ed != null) { Controls.Remove(ed); ed.Dispose(); }
            Invalidate();
        }
    }
}
