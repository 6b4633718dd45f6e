// Stand-in for C1.Win.C1FlexGrid.ColumnCollection: the grid's columns (fixed columns first), by index or name.
using System;
using System.Collections;
using System.Collections.Generic;

namespace C1.Win.C1FlexGrid
{
    public partial class ColumnCollection : IEnumerable
    {
        private readonly C1FlexGrid _grid;
        private int _fixed = 1, _frozen, _defaultSize = 75;
        internal ColumnCollection(C1FlexGrid grid) { _grid = grid; }

        private List<Column> L => _grid.ColList;
        public Column this[int index] => L[index];
        /// <summary>The column with this name, or Nothing.</summary>
        public Column this[string name] { get { int i = IndexOf(name); return i < 0 ? null : L[i]; } }

        public int Count
        {
            get => L.Count;
            set
            {
                while (L.Count < value) L.Add(new Column { Grid = _grid });
                if (L.Count > value) L.RemoveRange(value, L.Count - value);
                _grid.LayoutChanged();
            }
        }

        public int Fixed { get => _fixed; set { _fixed = value; if (Count < value) Count = value; _grid.LayoutChanged(); } }
        public int Frozen { get => _frozen; set { _frozen = value; _grid.Invalidate(); } }
        public int DefaultSize { get => _defaultSize; set { _defaultSize = value; _grid.LayoutChanged(); } }
        public int MinSize { get; set; }
        public int MaxSize { get; set; }

        public int IndexOf(string name) => L.FindIndex(c => string.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase));
        public bool Contains(string name) => IndexOf(name) >= 0;
        public Column Add() { var c = new Column { Grid = _grid }; L.Add(c); _grid.LayoutChanged(); return c; }
        public Column Insert(int index) { var c = new Column { Grid = _grid }; L.Insert(index, c); _grid.LayoutChanged(); return c; }
        public void Remove(int index) { L.RemoveAt(index); _grid.LayoutChanged(); }
        public void RemoveRange(int index, int count) { L.RemoveRange(index, count); _grid.LayoutChanged(); }
        public void Move(int from, int to) { var c = L[from]; L.RemoveAt(from); L.Insert(to, c); _grid.LayoutChanged(); }
        public IEnumerator GetEnumerator() => L.GetEnumerator();
    }
}
