// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid): rows, row collections, cells and the
// selection. Written from the callers in ElroVio. Rows wrap the items of the bound list (DataRowView and other
// objects); a written cell writes the bound item through its PropertyDescriptor.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    // ------------------------------------------------------------------ rows collection

    public class RowsCollection : IEnumerable<UltraGridRow>, IEnumerable
    {
        internal readonly UltraGridBase grid;
        internal readonly UltraGridBand band;
        internal readonly UltraGridRow parentRow;
        private IList _list;
        private IBindingList _hooked;
        private List<UltraGridRow> _rows = new List<UltraGridRow>();
        private readonly Dictionary<object, UltraGridRow> _byKey = new Dictionary<object, UltraGridRow>();
        internal bool dirty = true;
        internal int version;

        internal RowsCollection(UltraGridBase grid, UltraGridBand band, UltraGridRow parentRow, IList list)
        {
            this.grid = grid;
            this.band = band;
            this.parentRow = parentRow;
            SetList(list);
        }

        internal IList List => _list;

        internal void SetList(IList list)
        {
            Unhook();
            _list = list;
            if (list is IBindingList bl) { _hooked = bl; bl.ListChanged += OnListChanged; }
            dirty = true;
        }

        internal void Unhook()
        {
            if (_hooked != null) { _hooked.ListChanged -= OnListChanged; _hooked = null; }
            foreach (var r in _byKey.Values) r.ReleaseChildren();
        }

        private void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.PropertyDescriptorAdded ||
                e.ListChangedType == ListChangedType.PropertyDescriptorChanged ||
                e.ListChangedType == ListChangedType.PropertyDescriptorDeleted)
            {
                grid.SchemaChanged();
                return;
            }
            if (e.ListChangedType != ListChangedType.ItemChanged || band.SortedColumns.Count > 0 || band.ColumnFilters.HasFilters)
                dirty = true;
            grid.DataChangedInList(this, e);
            // as the real grid, an added item gets its row (and InitializeRow) at once, with the values it has now
            if (e.ListChangedType == ListChangedType.ItemAdded) EnsureRows();
        }

        internal static object KeyOf(object item, int index)
        {
            if (item is DataRowView drv) return drv.Row;
            if (item == null || item is string || item.GetType().IsValueType) return "#" + index;
            return item;
        }

        internal void EnsureRows()
        {
            if (!dirty) return;
            dirty = false;
            version++;
            var newRows = new List<UltraGridRow>();
            var created = new List<UltraGridRow>();
            var seen = new HashSet<object>();
            if (_list != null)
            {
                int n;
                try { n = _list.Count; } catch { n = 0; }
                for (int i = 0; i < n; i++)
                {
                    object item;
                    try { item = _list[i]; } catch { continue; }
                    var key = KeyOf(item, i);
                    if (!seen.Add(key)) key = "#" + i;
                    if (!_byKey.TryGetValue(key, out var row))
                    {
                        row = new UltraGridRow(grid, band, this, item);
                        _byKey[key] = row;
                        created.Add(row);
                    }
                    else row.listObject = item;
                    row.listIndex = i;
                    newRows.Add(row);
                }
            }
            foreach (var k in _byKey.Keys.Where(k => !seen.Contains(k)).ToList())
            {
                var gone = _byKey[k];
                _byKey.Remove(k);
                gone.ReleaseChildren();
                gone.removed = true;
                grid.RowRemoved(gone);
            }
            if (band.SortedColumns.Count > 0)
            {
                var sorts = band.SortedColumns.List.ToList();
                newRows = newRows.Select((r, i) => new { r, i }).OrderBy(x => x.r, new RowComparer(sorts)).ThenBy(x => x.i).Select(x => x.r).ToList();
            }
            _rows = newRows;
            for (int i = 0; i < newRows.Count; i++) newRows[i].position = i;
            foreach (var r in created) grid.RaiseInitializeRow(r, false);
        }

        private class RowComparer : IComparer<UltraGridRow>
        {
            private readonly List<KeyValuePair<UltraGridColumn, bool>> _sorts;
            public RowComparer(List<KeyValuePair<UltraGridColumn, bool>> sorts) { _sorts = sorts; }
            public int Compare(UltraGridRow a, UltraGridRow b)
            {
                foreach (var s in _sorts)
                {
                    int c = FilterCondition.Compare(a.GetCellValue(s.Key), b.GetCellValue(s.Key));
                    if (c != 0) return s.Value ? -c : c;
                }
                return 0;
            }
        }

        internal List<UltraGridRow> Rows { get { EnsureRows(); return _rows; } }

        public int Count => Rows.Count;
        public UltraGridRow this[int index] => Rows[index];
        public UltraGridBand Band => band;
        public UltraGridRow ParentRow => parentRow;
        public int IndexOf(UltraGridRow row)
        {
            var rows = Rows;
            if (row != null && row.position >= 0 && row.position < rows.Count && rows[row.position] == row) return row.position;
            return rows.IndexOf(row);
        }
        public bool Contains(UltraGridRow row) => Rows.Contains(row);

        public int FilteredInRowCount => Rows.Count(r => !r.IsFilteredOut);
        public int VisibleRowCount => FilteredInRowCount;

        public UltraGridRow GetRowAtVisibleIndex(int visibleIndex)
        {
            int i = 0;
            foreach (var r in Rows)
            {
                if (r.IsFilteredOut || r.Hidden) continue;
                if (i == visibleIndex) return r;
                i++;
            }
            return null;
        }

        public UltraGridRow[] GetFilteredInNonGroupByRows() => Rows.Where(r => !r.IsFilteredOut).ToArray();
        public UltraGridRow[] GetAllNonGroupByRows() => Rows.ToArray();
        public UltraGridRow[] All => Rows.ToArray();

        public void ExpandAll(bool recursive) { foreach (var r in Rows) { r.Expanded = true; if (recursive) r.ExpandAll(); } grid.RowsLayoutChanged(); }
        /// <summary>
        /// The recursive argument is ignored here, so only the rows of this collection are
        /// collapsed. In Infragistics, a recursive collapse also collapses their descendants.
        /// </summary>
        public void CollapseAll(bool recursive) { foreach (var r in Rows) r.Expanded = false; grid.RowsLayoutChanged(); }
        /// <summary>
        /// The refreshRow argument is ignored in this stub: the rows are only marked for
        /// rebuilding, and FireInitializeRow raises no InitializeRow. Infragistics raises
        /// InitializeRow for that value. Only the two-argument overload below raises it here.
        /// </summary>
        public void Refresh(object refreshRow) { dirty = true; grid.RowsLayoutChanged(); }
        public void Refresh(object refreshRow, bool fireInitializeRow)
        {
            dirty = true;
            if (fireInitializeRow) foreach (var r in Rows) grid.RaiseInitializeRow(r, true);
            grid.RowsLayoutChanged();
        }

        public IEnumerator<UltraGridRow> GetEnumerator() => Rows.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class ChildBand
    {
        internal ChildBand(UltraGridRow parent, UltraGridBand band) { ParentRow = parent; Band = band; }
        public UltraGridRow ParentRow { get; private set; }
        public UltraGridBand Band { get; private set; }
        public RowsCollection Rows => ParentRow.ChildRows(Band);
        public string Key => Band.Key;
        public int Index => Band.Index;
    }

    public class ChildBandsCollection : IEnumerable<ChildBand>, IEnumerable
    {
        private readonly UltraGridRow _row;
        internal ChildBandsCollection(UltraGridRow row) { _row = row; }
        private List<ChildBand> Items => _row.band.ChildBandsOf().Select(b => new ChildBand(_row, b)).ToList();
        public int Count => Items.Count;
        public ChildBand this[int index] => Items[index];
        public ChildBand this[string key] => Items.First(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase));
        public ChildBand this[UltraGridBand band] => Items.First(c => c.Band == band);
        public bool Exists(string key) => Items.Any(c => string.Equals(c.Key, key, StringComparison.OrdinalIgnoreCase));
        public IEnumerator<ChildBand> GetEnumerator() => Items.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    // ------------------------------------------------------------------ row

    public class UltraGridRow
    {
        internal readonly UltraGridBase grid;
        internal readonly UltraGridBand band;
        internal readonly RowsCollection parentCollection;
        internal object listObject;
        internal int listIndex;
        internal int position = -1;
        internal bool removed;
        internal bool isAddRow;
        internal bool fromAddLine; // added by the user's typing into the band's add line (not by code)
        internal Dictionary<UltraGridColumn, object> unbound;
        internal Dictionary<UltraGridColumn, object> original;
        private Dictionary<UltraGridBand, RowsCollection> _children;
        private bool _childrenUnstored;
        private CellsCollection _cells;
        private bool _hidden;

        internal UltraGridRow(UltraGridBase grid, UltraGridBand band, RowsCollection parentCollection, object listObject)
        {
            this.grid = grid;
            this.band = band;
            this.parentCollection = parentCollection;
            this.listObject = listObject;
            Appearance = new Infragistics.Win.Appearance();
            CellAppearance = new Infragistics.Win.Appearance();
            RowSelectorAppearance = new Infragistics.Win.Appearance();
        }

        public UltraGridBand Band => band;
        public object ListObject => listObject;
        public int ListIndex => listIndex;
        public int Index => parentCollection.IndexOf(this);
        public UltraGridRow ParentRow => parentCollection.parentRow;
        public RowsCollection ParentCollection => parentCollection;
        public CellsCollection Cells => _cells ?? (_cells = new CellsCollection(this));
        public ChildBandsCollection ChildBands => new ChildBandsCollection(this);

        /// <summary>
        /// IsDataRow is always true and the four flags after it are always false in this stub,
        /// which makes only data rows. Infragistics reports true for group-by, filter, template add
        /// and summary rows.
        /// </summary>
        public bool IsDataRow => true;
        public bool IsGroupByRow => false;
        public bool IsFilterRow => false;
        public bool IsTemplateAddRow => false;
        public bool IsSummaryRow => false;
        public bool IsAddRow => isAddRow;
        public bool IsActiveRow => grid.ActiveRow == this;
        public bool Activated => grid.ActiveRow == this;
        public bool DataChanged => original != null && original.Count > 0 || isAddRow;
        public bool IsFilteredOut => !band.ColumnFilters.RowPasses(this);
        public bool HiddenResolved => _hidden || IsFilteredOut;
        public bool Hidden { get => _hidden; set { _hidden = value; grid.RowsLayoutChanged(); } }
        public bool Expanded { get; set; }
        public bool Fixed { get; set; }
        public bool IsDeleted => removed;
        public int VisibleIndex => parentCollection.Rows.Where(r => !r.HiddenResolved).ToList().IndexOf(this);

        public bool Selected
        {
            get => grid.Selected.Rows.Contains(this);
            set => grid.SetRowSelected(this, value);
        }

        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance CellAppearance { get; set; }
        public Infragistics.Win.Appearance RowSelectorAppearance { get; set; }
        public string ToolTipText { get; set; }
        public int Height { get; set; }
        public string Description { get; set; }
        public object Tag { get; set; }
        public Activation Activation { get; set; }

        internal object GetCellValue(UltraGridColumn col)
        {
            if (col.descriptor != null)
            {
                try
                {
                    var v = col.descriptor.GetValue(listObject);
                    return v ?? DBNull.Value;
                }
                catch { return DBNull.Value; }
            }
            if (!string.IsNullOrEmpty(col.Formula))
            {
                var fv = GridFormula.Evaluate(col, this);
                if (fv is double && col.DataType != typeof(double) && col.DataType != typeof(string) && col.DataType != typeof(object))
                {
                    try { fv = UltraGridBase.ConvertTo(fv, col.DataType); } catch { }
                }
                return fv;
            }
            if (unbound != null && unbound.TryGetValue(col, out var u)) return u;
            return col.DefaultCellValue ?? DBNull.Value;
        }

        // a row not yet stored (the add row, a new DataRow) gets its key from the save (an identity): the child lists made
        // before hold the rows of the empty key and are made anew once it is stored
        private bool Unstored => isAddRow || listObject is DataRowView drv && (drv.IsNew || drv.Row.RowState == DataRowState.Added);

        internal RowsCollection ChildRows(UltraGridBand childBand)
        {
            if (_childrenUnstored && !Unstored) ReleaseChildren();
            if (_children == null) { _children = new Dictionary<UltraGridBand, RowsCollection>(); _childrenUnstored = Unstored; }
            if (!_children.TryGetValue(childBand, out var rc))
            {
                IList list = null;
                try { list = childBand.childDescriptor?.GetValue(listObject) as IList; } catch { }
                rc = new RowsCollection(grid, childBand, this, list);
                _children[childBand] = rc;
            }
            return rc;
        }

        internal void ReleaseChildren()
        {
            if (_children == null) return;
            foreach (var rc in _children.Values) rc.Unhook();
            _children = null;
        }

        public bool Update() => grid.CommitRow(this);
        public void CancelUpdate() { grid.CancelRow(this); }
        public void Activate() { grid.ActiveRow = this; }
        public bool Delete() => grid.DeleteRows(new[] { this }, true);
        public bool Delete(bool displayPrompt) => grid.DeleteRows(new[] { this }, displayPrompt);
        public void Refresh() { grid.RowsLayoutChanged(); }
        public void Refresh(object action) { if (action != null && action.ToString() == "FireInitializeRow") grid.RaiseInitializeRow(this, true); grid.RowsLayoutChanged(); }
        public void RefreshSortPosition() { parentCollection.dirty = true; grid.RowsLayoutChanged(); }
        public void ExpandAll() { Expanded = true; if (_children != null) foreach (var rc in _children.Values) foreach (var r in rc) r.ExpandAll(); grid.RowsLayoutChanged(); }
        public void CollapseAll() { Expanded = false; grid.RowsLayoutChanged(); }
        public void ShowEditTemplate() { grid.ShowEditTemplate(this); }
        /// <summary>
        /// The modal argument is ignored in this stub. Infragistics shows the edit template modal
        /// or modeless as asked.
        /// </summary>
        public void ShowEditTemplate(bool modal) { grid.ShowEditTemplate(this); }
        public void ScrollRowIntoView() { grid.ScrollRowIntoView(this, false); }

        public UltraGridRow GetSibling(SiblingRow sibling) => GetSibling(sibling, false, false);
        public UltraGridRow GetSibling(SiblingRow sibling, bool spanBands) => GetSibling(sibling, spanBands, false);
        /// <summary>
        /// The spanBands argument is ignored in this stub: siblings come only from this row's own
        /// collection. Infragistics, given spanBands, can move on to rows of other bands.
        /// </summary>
        public UltraGridRow GetSibling(SiblingRow sibling, bool spanBands, bool excludeHidden)
        {
            var rows = parentCollection.Rows;
            if (excludeHidden) rows = rows.Where(r => !r.HiddenResolved || r == this).ToList();
            int i = excludeHidden ? rows.IndexOf(this) : parentCollection.IndexOf(this);
            switch (sibling)
            {
                case SiblingRow.First: return rows.FirstOrDefault();
                case SiblingRow.Last: return rows.LastOrDefault();
                case SiblingRow.Next: return i >= 0 && i + 1 < rows.Count ? rows[i + 1] : null;
                case SiblingRow.Previous: return i > 0 ? rows[i - 1] : null;
            }
            return null;
        }

        public bool HasNextSibling() => GetSibling(SiblingRow.Next) != null;
        /// <summary>
        /// spanBands is ignored here, as in GetSibling.
        /// </summary>
        public bool HasNextSibling(bool spanBands) => HasNextSibling();
        public bool HasNextSibling(bool spanBands, bool excludeHidden) => GetSibling(SiblingRow.Next, spanBands, excludeHidden) != null;
        public bool HasPrevSibling() => GetSibling(SiblingRow.Previous) != null;
        public bool HasPrevSibling(bool spanBands) => HasPrevSibling();
        public bool HasPrevSibling(bool spanBands, bool excludeHidden) => GetSibling(SiblingRow.Previous, spanBands, excludeHidden) != null;

        public UltraGridRow GetChild(ChildRow child) => GetChild(child, null);
        public UltraGridRow GetChild(ChildRow child, UltraGridBand childBand)
        {
            foreach (var b in childBand != null ? new[] { childBand } : band.ChildBandsOf().ToArray())
            {
                var rows = ChildRows(b).Rows;
                if (rows.Count == 0) continue;
                return child == ChildRow.First ? rows[0] : rows[rows.Count - 1];
            }
            return null;
        }

        public bool HasChild() => GetChild(ChildRow.First) != null;
        /// <summary>
        /// excludeHidden is ignored here, so a hidden or filtered-out child row still counts.
        /// Infragistics skips such rows when excludeHidden is true.
        /// </summary>
        public bool HasChild(bool excludeHidden) => HasChild();
        public bool HasChild(UltraGridBand childBand) => childBand != null ? GetChild(ChildRow.First, childBand) != null : HasChild();
        public bool HasChild(UltraGridBand childBand, bool excludeHidden) => HasChild(childBand);

        public override string ToString() => "UltraGridRow " + Index;
    }

    // ------------------------------------------------------------------ cells

    public class CellsCollection : IEnumerable<UltraGridCell>, IEnumerable
    {
        private readonly UltraGridRow _row;
        private readonly Dictionary<UltraGridColumn, UltraGridCell> _cells = new Dictionary<UltraGridColumn, UltraGridCell>();
        internal CellsCollection(UltraGridRow row) { _row = row; }

        public int Count => _row.band.Columns.Count;
        public UltraGridCell this[int index] => this[_row.band.Columns[index]];
        public UltraGridCell this[string key] => this[_row.band.Columns[key]];
        public UltraGridCell this[UltraGridColumn column]
        {
            get
            {
                if (column == null) throw new ArgumentNullException(nameof(column));
                if (column.band != _row.band) column = _row.band.Columns[column.Key];
                if (!_cells.TryGetValue(column, out var c)) { c = new UltraGridCell(_row, column); _cells[column] = c; }
                return c;
            }
        }
        public UltraGridCell this[object key]
        {
            get
            {
                if (key is UltraGridColumn col) return this[col];
                if (key is string s) return this[s];
                return this[Convert.ToInt32(key)];
            }
        }
        public bool Exists(string key) => _row.band.Columns.Exists(key);
        public IEnumerator<UltraGridCell> GetEnumerator() => _row.band.Columns.List.Select(c => this[c]).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class UltraGridCell
    {
        private readonly UltraGridRow _row;
        private readonly UltraGridColumn _column;

        internal UltraGridCell(UltraGridRow row, UltraGridColumn column)
        {
            _row = row;
            _column = column;
            Appearance = new Infragistics.Win.Appearance();
            ButtonAppearance = new Infragistics.Win.Appearance();
        }

        public UltraGridRow Row => _row;
        public UltraGridColumn Column => _column;
        public UltraGridBand Band => _column.band;

        public object Value
        {
            get => _row.GetCellValue(_column);
            set => _row.grid.SetCellValue(this, value, false);
        }

        public object OriginalValue
        {
            get
            {
                if (_row.original != null && _row.original.TryGetValue(_column, out var o)) return o;
                return Value;
            }
        }

        public string Text
        {
            get => _row.grid.EditorText(this) ?? UltraGridBase.FormatCellText(_column, Value);
            set => _row.grid.SetCellText(this, value);
        }

        public string GetText(object maskMode)
        {
            if (maskMode != null && maskMode.ToString() == "Raw")
            {
                var v = Value;
                return v == null || v is DBNull ? "" : Convert.ToString(v);
            }
            return Text;
        }

        public bool DataChanged => _row.original != null && _row.original.ContainsKey(_column);
        public bool IsInEditMode => _row.grid.IsCellInEditMode(this);
        public bool Activated => _row.grid.ActiveCell == this;
        /// <summary>
        /// Setting Selected in this stub only stores the flag, and the cell is never added to the
        /// grid's Selected.Cells. Selecting a cell in Infragistics puts it in that collection.
        /// </summary>
        public bool Selected { get; set; }
        public bool Hidden { get; set; }
        public Activation Activation { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance ButtonAppearance { get; set; }
        public string ToolTipText { get; set; }
        public int SelStart { get; set; }
        public int SelLength { get; set; }
        public string SelText { get; set; }
        public object ValueList { get; set; }
        public object Tag { get; set; }
        public object EditorComponent { get; set; }
        /// <summary>
        /// Always null in this stub. Infragistics gives the editor that the cell resolves to.
        /// </summary>
        public object EditorResolved => null;
        public object Style { get; set; }

        public void Activate() { _row.grid.ActiveCell = this; }
        public void CancelUpdate() { _row.grid.CancelCell(this); }
        public void SelectAll() { _row.grid.SelectAllInEditor(this); }
        public UIElement GetUIElement() => _row.grid.GetCellUIElement(this);
        /// <summary>
        /// verifyElements is ignored in this stub.
        /// </summary>
        public UIElement GetUIElement(bool verifyElements) => GetUIElement();
        public void Refresh() { _row.grid.RowsLayoutChanged(); }

        public override string ToString() => Text;
    }

    // ------------------------------------------------------------------ selection

    public class Selected
    {
        internal Selected(UltraGridBase grid) { Rows = new SelectedRowsCollection(grid); Cells = new SelectedCellsCollection(); Columns = new SelectedColsCollection(); }
        public SelectedRowsCollection Rows { get; private set; }
        public SelectedCellsCollection Cells { get; private set; }
        public SelectedColsCollection Columns { get; private set; }
    }

    public class SelectedRowsCollection : IEnumerable<UltraGridRow>, IEnumerable
    {
        private readonly UltraGridBase _grid;
        internal readonly List<UltraGridRow> items = new List<UltraGridRow>();
        internal SelectedRowsCollection(UltraGridBase grid) { _grid = grid; }
        public int Count { get { Prune(); return items.Count; } }
        public UltraGridRow this[int index] { get { Prune(); return items[index]; } }
        public bool Contains(UltraGridRow row) => items.Contains(row);
        public void Add(UltraGridRow row) { _grid.SetRowSelected(row, true); }
        public void AddRange(UltraGridRow[] rows) { foreach (var r in rows) _grid.SetRowSelected(r, true); }
        public void Remove(UltraGridRow row) { _grid.SetRowSelected(row, false); }
        public void Clear() { _grid.ClearSelectedRows(); }
        public UltraGridRow[] All => items.ToArray();
        private void Prune() { items.RemoveAll(r => r.removed); }
        public IEnumerator<UltraGridRow> GetEnumerator() { Prune(); return items.ToList().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class SelectedCellsCollection : IEnumerable<UltraGridCell>, IEnumerable
    {
        internal readonly List<UltraGridCell> items = new List<UltraGridCell>();
        public int Count => items.Count;
        public UltraGridCell this[int index] => items[index];
        public void Clear() { items.Clear(); }
        public IEnumerator<UltraGridCell> GetEnumerator() => items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class SelectedColsCollection : IEnumerable
    {
        internal readonly List<ColumnHeader> items = new List<ColumnHeader>();
        public int Count => items.Count;
        public ColumnHeader this[int index] => items[index];
        public void Clear() { items.Clear(); }
        public IEnumerator GetEnumerator() => items.ToList().GetEnumerator();
    }
}
