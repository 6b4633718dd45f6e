// Stand-in for C1.Win.C1FlexGrid.RowCollection: the grid's rows (fixed rows first); Count and Fixed can be set.
using System.Collections;
using System.Collections.Generic;

namespace C1.Win.C1FlexGrid
{
    public partial class RowCollection : IEnumerable
    {
        private readonly C1FlexGrid _grid;
        private int _fixed = 1, _frozen, _defaultSize = 18;
        internal RowCollection(C1FlexGrid grid) { _grid = grid; }

        private List<Row> L => _grid.RowList;
        public Row this[int index] => L[index];

        public int Count
        {
            get => L.Count;
            set
            {
                while (L.Count < value) L.Add(new Row { Grid = _grid });
                if (L.Count > value) L.RemoveRange(value, L.Count - value);
                _grid.LayoutChanged();
            }
        }

        public int Fixed { get => _fixed; set { _fixed = value; if (Count < value) Count = value; _grid.LayoutChanged(); } }
        public int Frozen { get => _frozen; set { _frozen = value; _grid.Invalidate(); } }
        public int DefaultSize { get => _defaultSize; set { _defaultSize = value; _grid.LayoutChanged(); } }
        public int MinSize { get; set; }
        public int MaxSize { get; set; }

        public Row Add() { var r = new Row { Grid = _grid }; L.Add(r); _grid.LayoutChanged(); return r; }
        public Row Insert(int index) { var r = new Row { Grid = _grid }; L.Insert(index, r); _grid.LayoutChanged(); return r; }
        public Row InsertRange(int index, int count) { Row r = null; for (int i = 0; i < count; i++) r = Insert(index); return r; }
        public void Remove(int index) { L.RemoveAt(index); _grid.LayoutChanged(); }
        public void Remove(Row row) { L.Remove(row); _grid.LayoutChanged(); }
        public void RemoveRange(int index, int count) { L.RemoveRange(index, count); _grid.LayoutChanged(); }
        public void Move(int from, int to) { var r = L[from]; L.RemoveAt(from); L.Insert(to, r); _grid.LayoutChanged(); }
        public bool Contains(Row row) => L.Contains(row);
        public IEnumerator GetEnumerator() => L.GetEnumerator();
    }
}
