// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid): UltraGridBase and UltraGrid. Written
// from the callers in ElroVio. The grid binds its DataSource through a CurrencyManager (DataTable, DataView, DataSet
// with DataMember, BindingSource, lists), builds bands from the list's properties and relations, and shows the rows
// of band 0 (and the child rows of the active row) in DataGridViews in virtual mode, raising its own events.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGridBase : UltraControlBase
    {
        private readonly UltraGridLayout _layout;
        private object _dataSource;
        private string _dataMember = "";
        private CurrencyManager _cm;
        private readonly BindingContext _ownContext = new BindingContext();
        private RowsCollection _rows;
        private UltraGridRow _activeRow;
        private UltraGridCell _activeCell;
        private readonly Selected _selected;
        private bool _refreshPending;
        internal int suppressViewEvents;
        private bool _inInitializeLayout;

        public UltraGridBase()
        {
            _layout = new UltraGridLayout(this);
            _selected = new Selected(this);
            Layouts = new LayoutsCollection();
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, false);
        }

        // ------------------------------------------------------------ public surface

        public UltraGridLayout DisplayLayout => _layout;
        public LayoutsCollection Layouts { get; private set; }
        public Selected Selected => _selected;
        public object CalcManager { get; set; }
        public UpdateMode UpdateMode { get; set; } = UpdateMode.OnRowChangeOrLostFocus;
        public bool SyncWithCurrencyManager { get; set; } = true;
        public object Images { get; set; }
        public object ImageList { get; set; }
        public object ContextMenuUltra { get; set; }
        /// <summary>
        /// In this stub IsUpdating is always false. In the library it reports true between the
        /// control's BeginUpdate and EndUpdate calls.
        /// </summary>
        public bool IsUpdating => false;

        public object DataSource
        {
            get => _dataSource;
            set => SetDataBinding(value, _dataMember);
        }

        public string DataMember
        {
            get => _dataMember;
            set { if (!string.Equals(_dataMember, value ?? "")) SetDataBinding(_dataSource, value ?? ""); }
        }

        public void SetDataBinding(object dataSource, string dataMember) { SetDataBinding(dataSource, dataMember, false); }
        public void SetDataBinding(object dataSource, string dataMember, bool hideNewColumns) { SetDataBinding(dataSource, dataMember, hideNewColumns, false); }
        /// <summary>
        /// The hideNewColumns and hideNewBands arguments are ignored in this stub: each rebinding
        /// builds columns and bands the same way whatever they are. In the library, true hides
        /// columns or bands that the new binding adds.
        /// </summary>
        public void SetDataBinding(object dataSource, string dataMember, bool hideNewColumns, bool hideNewBands)
        {
            _dataSource = dataSource;
            _dataMember = dataMember ?? "";
            Bind();
        }

        public RowsCollection Rows
        {
            get
            {
                if (_rows == null) _rows = new RowsCollection(this, _layout.Bands[0], null, null);
                return _rows;
            }
        }

        public UltraGridRow ActiveRow
        {
            get
            {
                if (_activeRow != null && _activeRow.removed) _activeRow = null;
                return _activeRow;
            }
            set => SetActiveRow(value, true);
        }

        public UltraGridCell ActiveCell
        {
            get => _activeCell != null && !_activeCell.Row.removed ? _activeCell : null;
            set
            {
                if (value == null) { _activeCell = null; return; }
                var e = new CancelableCellEventArgs(value);
                OnBeforeCellActivate(e);
                if (e.Cancel) return;
                SetActiveRow(value.Row, true);
                _activeCell = value;
                SyncViewCurrentCell();
            }
        }

        public UltraGridRow GetRow(ChildRow child)
        {
            var rows = Rows.Rows;
            if (rows.Count == 0) return null;
            return child == ChildRow.First ? rows[0] : rows[rows.Count - 1];
        }

        public void ResetDisplayLayout()
        {
            _layout.Bands.Clear();
            _layout.AutoFitStyle = AutoFitStyle.None;
            if (_rows != null) { _rows.Unhook(); _rows = null; }
            _activeRow = null; _activeCell = null;
            _selected.Rows.items.Clear();
            if (_dataSource != null) Bind();
            else RequestViewRefresh();
        }

        /// <summary>
        /// In this stub ResetLayouts does nothing, so the Layouts collection keeps its contents. In
        /// the library it resets that collection to its default, which is empty.
        /// </summary>
        public void ResetLayouts() { }

        public void UpdateData()
        {
            EndViewEdit();
            foreach (var r in AllLoadedRows().Where(r => r.DataChanged).ToList()) CommitRow(r);
        }

        public bool DeleteSelectedRows() => DeleteSelectedRows(true);
        public bool DeleteSelectedRows(bool displayPrompt)
        {
            var rows = _selected.Rows.items.Where(r => !r.removed).ToArray();
            if (rows.Length == 0 && ActiveRow != null) rows = new[] { ActiveRow };
            return DeleteRows(rows, displayPrompt);
        }

        public virtual bool PerformAction(UltraComboAction action) { return false; }
        public bool PerformAction(UltraGridAction action) => PerformAction(action, false, false);
        public virtual bool PerformAction(UltraGridAction action, bool shift, bool control)
        {
            var band0 = Rows.Rows.Where(r => !r.HiddenResolved).ToList();
            var cur = ActiveRow;
            List<UltraGridRow> siblings = cur != null ? cur.parentCollection.Rows.Where(r => !r.HiddenResolved).ToList() : band0;
            int idx = cur != null ? siblings.IndexOf(cur) : -1;
            switch (action)
            {
                case UltraGridAction.FirstRowInBand:
                    if (siblings.Count == 0) return false;
                    ActivateAndSelect(siblings[0], shift || control); return true;
                case UltraGridAction.LastRowInBand:
                    if (siblings.Count == 0) return false;
                    ActivateAndSelect(siblings[siblings.Count - 1], shift || control); return true;
                case UltraGridAction.FirstRowInGrid:
                    if (band0.Count == 0) return false;
                    ActivateAndSelect(band0[0], shift || control); return true;
                case UltraGridAction.LastRowInGrid:
                    if (band0.Count == 0) return false;
                    ActivateAndSelect(band0[band0.Count - 1], shift || control); return true;
                case UltraGridAction.NextRow:
                case UltraGridAction.BelowRow:
                case UltraGridAction.BelowCell:
                case UltraGridAction.NextRowByTab:
                case UltraGridAction.PageDownRow:
                case UltraGridAction.PageDownCell:
                    if (idx < 0) { if (siblings.Count == 0) return false; ActivateAndSelect(siblings[0], shift); return true; }
                    if (idx + 1 >= siblings.Count) return false;
                    ActivateAndSelect(siblings[idx + 1], shift); return true;
                case UltraGridAction.PrevRow:
                case UltraGridAction.AboveRow:
                case UltraGridAction.AboveCell:
                case UltraGridAction.PrevRowByTab:
                case UltraGridAction.PageUpRow:
                case UltraGridAction.PageUpCell:
                    if (idx <= 0) return false;
                    ActivateAndSelect(siblings[idx - 1], shift); return true;
                case UltraGridAction.NextCell:
                case UltraGridAction.NextCellByTab:
                case UltraGridAction.PrevCell:
                case UltraGridAction.PrevCellByTab:
                case UltraGridAction.FirstCellInRow:
                case UltraGridAction.LastCellInRow:
                case UltraGridAction.ActivateCell:
                    return MoveCell(action);
                case UltraGridAction.DeactivateCell:
                    EndViewEdit(); _activeCell = null; return true;
                case UltraGridAction.EnterEditMode:
                case UltraGridAction.EnterEditModeAndDropdown:
                case UltraGridAction.ToggleEditMode:
                    return BeginViewEdit();
                case UltraGridAction.ExitEditMode:
                    return EndViewEdit();
                case UltraGridAction.DeleteRows:
                    return DeleteSelectedRows(true);
                case UltraGridAction.CommitRow:
                case UltraGridAction.CommitRowEx:
                    EndViewEdit();
                    return cur == null || CommitRow(cur);
                case UltraGridAction.UndoRow:
                case UltraGridAction.Undo:
                    if (cur != null) CancelRow(cur); return true;
                case UltraGridAction.UndoCell:
                    if (ActiveCell != null) CancelCell(ActiveCell); return true;
                case UltraGridAction.ExpandRow:
                    if (cur != null) { cur.Expanded = true; RowsLayoutChanged(); } return true;
                case UltraGridAction.CollapseRow:
                    if (cur != null) { cur.Expanded = false; RowsLayoutChanged(); } return true;
                case UltraGridAction.ToggleRowSel:
                    if (cur != null) SetRowSelected(cur, !cur.Selected); return true;
                case UltraGridAction.ToggleCheckbox:
                    if (ActiveCell != null && ActiveCell.Value is bool b) { SetCellValue(ActiveCell, !b, true); return true; }
                    return false;
                case UltraGridAction.FixRow:
                case UltraGridAction.UnfixRow:
                    if (cur != null) cur.Fixed = action == UltraGridAction.FixRow; return true;
                default:
                    return false;
            }
        }

        private void ActivateAndSelect(UltraGridRow row, bool extend)
        {
            ActiveRow = row;
            if (!extend) ClearSelectedRows();
            SetRowSelected(row, true);
        }

        private bool MoveCell(UltraGridAction action)
        {
            var row = ActiveRow;
            if (row == null) return false;
            var cols = row.band.VisibleColumnsOrdered().ToList();
            if (cols.Count == 0) return false;
            int ci = ActiveCell != null ? cols.IndexOf(ActiveCell.Column) : -1;
            switch (action)
            {
                case UltraGridAction.NextCell:
                case UltraGridAction.NextCellByTab: ci = Math.Min(ci + 1, cols.Count - 1); break;
                case UltraGridAction.PrevCell:
                case UltraGridAction.PrevCellByTab: ci = Math.Max(ci - 1, 0); break;
                case UltraGridAction.FirstCellInRow:
                case UltraGridAction.ActivateCell: ci = 0; break;
                case UltraGridAction.LastCellInRow: ci = cols.Count - 1; break;
            }
            ActiveCell = row.Cells[cols[ci]];
            return true;
        }

        // ------------------------------------------------------------ events

        public event InitializeLayoutEventHandler InitializeLayout;
        public event InitializeRowEventHandler InitializeRow;
        public event ErrorEventHandler Error;
        public event CancelableCellEventHandler BeforeCellActivate;
        public event EventHandler AfterRowActivate;
        public event CancelableRowEventHandler BeforeRowActivate;

        protected virtual void OnInitializeLayout(InitializeLayoutEventArgs e) { InitializeLayout?.Invoke(this, e); }
        protected virtual void OnInitializeRow(InitializeRowEventArgs e) { InitializeRow?.Invoke(this, e); }
        protected virtual void OnError(ErrorEventArgs e) { Error?.Invoke(this, e); }
        protected virtual void OnBeforeCellActivate(CancelableCellEventArgs e) { BeforeCellActivate?.Invoke(this, e); }
        protected virtual void OnAfterRowActivate(EventArgs e) { AfterRowActivate?.Invoke(this, e); }
        protected virtual void OnBeforeRowActivate(CancelableRowEventArgs e) { BeforeRowActivate?.Invoke(this, e); }

        // hooks for UltraGrid (the events that only the grid declares)
        internal virtual bool RaiseBeforeRowUpdate(UltraGridRow row) => true;
        internal virtual void RaiseAfterRowUpdate(UltraGridRow row) { }
        internal virtual bool RaiseBeforeRowsDeleted(UltraGridRow[] rows, ref bool displayPrompt) => true;
        internal virtual void RaiseAfterRowsDeleted() { }
        internal virtual void RaiseAfterCellUpdate(UltraGridCell cell) { }
        internal virtual bool RaiseBeforeCellUpdate(UltraGridCell cell, object newValue) => true;
        internal virtual void RaiseAfterRowFilterChanged(UltraGridBand band, UltraGridColumn column) { }
        internal virtual void RaiseAfterSortChange(UltraGridBand band) { }
        internal virtual bool RaiseBeforeRowInsert(UltraGridBand band) => true;
        internal virtual void RaiseAfterRowInsert(UltraGridRow row) { }

        internal void RaiseInitializeRow(UltraGridRow row, bool reinitialize)
        {
            if (InitializeRow == null) return;
            try { OnInitializeRow(new InitializeRowEventArgs(row, reinitialize)); }
            catch (Exception ex) { System.Diagnostics.Trace.WriteLine(ex); }
        }

        // ------------------------------------------------------------ binding

        internal void Bind()
        {
            // an open cell edit belongs to the old rows: end it while the columns still read them
            EndViewEdit();
            if (_rows != null) { _rows.Unhook(); }
            if (_cm != null) { try { _cm.PositionChanged -= OnCmPositionChanged; } catch { } }
            _cm = null;
            IList list = null;
            PropertyDescriptorCollection props = null;
            if (_dataSource != null)
            {
                try
                {
                    // like the library, a grid shares the currency manager of its form's BindingContext (a drop down keeps its own)
                    var bc = (this is UltraDropDownBase ? null : BindingContext) ?? _ownContext;
                    var member = _dataMember;
                    if (string.IsNullOrEmpty(member) && _dataSource is DataSet set && set.Tables.Count > 0) member = set.Tables[0].TableName;
                    var bm = bc[_dataSource, member] as CurrencyManager;
                    _cm = bm;
                    if (_cm != null && !(this is UltraDropDownBase)) _cm.PositionChanged += OnCmPositionChanged;
                    list = bm?.List;
                    props = bm?.GetItemProperties();
                }
                catch
                {
                    list = _dataSource as IList;
                    props = list != null ? ListBindingHelper.GetListItemProperties(list) : null;
                }
            }
            if (list != null)
            {
                Type itemType = null;
                try { itemType = ListBindingHelper.GetListItemType(list); } catch { }
                if (itemType != null && (itemType == typeof(string) || itemType.IsPrimitive || itemType == typeof(decimal) || itemType == typeof(DateTime)))
                    props = new PropertyDescriptorCollection(new PropertyDescriptor[] { new SelfPropertyDescriptor(itemType) });
            }
            BuildBands(list, props);
            var band0 = _layout.Bands[0];
            _rows = new RowsCollection(this, band0, null, list);
            _activeRow = null;
            _activeCell = null;
            _selected.Rows.items.Clear();
            if (_dataSource != null)
            {
                _inInitializeLayout = true;
                try { OnInitializeLayout(new InitializeLayoutEventArgs(_layout)); }
                finally { _inInitializeLayout = false; }
            }
            _rows.EnsureRows();
            // like the library, the row at the currency manager's position (the first) is active after binding
            if (_activeRow == null && _cm != null && _rows.Count > 0 && !(this is UltraDropDownBase))
            {
                int pos = 0;
                try { pos = Math.Max(0, _cm.Position); } catch { }
                SetActiveRow(_rows.Rows.FirstOrDefault(r => r.listIndex == pos && !r.HiddenResolved) ?? _rows.Rows.FirstOrDefault(r => !r.HiddenResolved), true);
            }
            OnRowsBound();
            RequestViewRefresh();
        }

        protected virtual void OnRowsBound() { }

        // like the library, the grid follows its currency manager: a position moved from outside (the form's
        // BindingContext(DataSource).Position = i) activates that item's row. A list change moves the position with
        // the items (the active row's item is then no longer where the rows have it): the rows follow it themselves
        private bool _cmAddingNew; // the grid's own AddNew moves the position to the new item: AddNewRow activates it

        private void OnCmPositionChanged(object sender, EventArgs e)
        {
            var a = _activeRow;
            var list = _cm?.List;
            if (_cmAddingNew || a == null || a.removed || a.band.ParentBand != null || list == null || !SyncWithCurrencyManager) return;
            int pos = _cm.Position;
            if (pos < 0 || pos >= list.Count || a.listIndex < 0 || a.listIndex >= list.Count) return;
            if (!Equals(RowsCollection.KeyOf(list[a.listIndex], a.listIndex), RowsCollection.KeyOf(a.listObject, a.listIndex))) return;
            var row = _rows.Rows.FirstOrDefault(r => r.listIndex == pos && Equals(RowsCollection.KeyOf(r.listObject, pos), RowsCollection.KeyOf(list[pos], pos)));
            if (row != null && row != a) SetActiveRow(row, true);
        }

        private void BuildBands(IList list, PropertyDescriptorCollection props)
        {
            var bands = _layout.Bands.List;
            var used = new List<UltraGridBand>();
            string key0 = "";
            if (list is ITypedList tl) { try { key0 = tl.GetListName(null) ?? ""; } catch { } }
            if (string.IsNullOrEmpty(key0) && list is DataView dv && dv.Table != null) key0 = dv.Table.TableName;
            UltraGridBand band0 = bands.Count > 0 ? bands[0] : null;
            if (band0 == null) { band0 = new UltraGridBand(_layout, key0, null, null); bands.Add(band0); }
            else if (!string.IsNullOrEmpty(key0)) band0.Key = key0;
            band0.accessors = new PropertyDescriptor[0];
            used.Add(band0);
            if (props != null) BuildColumnsAndChildren(band0, list, props, used, 0);
            else
            {
                // like the library, binding to nothing drops the layout: the bound columns and the summaries over them
                foreach (var c in band0.Columns.List.Where(c => c.IsBound).ToList()) band0.Columns.RemoveColumn(c);
                band0.Summaries.Clear();
            }
            bands.RemoveAll(b => !used.Contains(b));
            bands.Sort((a, b) => used.IndexOf(a).CompareTo(used.IndexOf(b)));
        }

        private void BuildColumnsAndChildren(UltraGridBand band, IList list, PropertyDescriptorCollection props, List<UltraGridBand> used, int depth)
        {
            var bound = new List<UltraGridColumn>();
            var childProps = new List<PropertyDescriptor>();
            foreach (PropertyDescriptor pd in props)
            {
                if (IsChildList(pd)) { childProps.Add(pd); continue; }
                var col = band.Columns.List.FirstOrDefault(c => string.Equals(c.Key, pd.Name, StringComparison.OrdinalIgnoreCase) && (c.IsBound || true));
                if (col == null)
                {
                    col = new UltraGridColumn(band, pd.Name, pd);
                    band.Columns.AddBound(col);
                }
                else
                {
                    col.descriptor = pd;
                    col.DataType = pd.PropertyType;
                }
                bound.Add(col);
            }
            foreach (var c in band.Columns.List.Where(c => c.IsBound && !bound.Contains(c)).ToList()) band.Columns.RemoveColumn(c);
            // bound columns keep the list's order, unbound ones follow
            var ordered = bound.Concat(band.Columns.List.Where(c => !c.IsBound)).ToList();
            band.Columns.List.Clear();
            band.Columns.List.AddRange(ordered);
            if (depth > 6) return;
            foreach (var cp in childProps)
            {
                var child = _layout.Bands.List.FirstOrDefault(b => b.ParentBand == band && string.Equals(b.Key, cp.Name, StringComparison.OrdinalIgnoreCase));
                if (child == null)
                {
                    child = new UltraGridBand(_layout, cp.Name, band, cp);
                    _layout.Bands.List.Add(child);
                }
                child.childDescriptor = cp;
                child.accessors = band.accessors.Concat(new[] { cp }).ToArray();
                used.Add(child);
                PropertyDescriptorCollection cprops = null;
                try { cprops = ListBindingHelper.GetListItemProperties(list, child.accessors); } catch { }
                if (cprops != null) BuildColumnsAndChildren(child, list, cprops, used, depth + 1);
            }
        }

        private static bool IsChildList(PropertyDescriptor pd)
        {
            var t = pd.PropertyType;
            if (t == typeof(string) || t == typeof(byte[]) || t.IsArray) return false;
            return typeof(IList).IsAssignableFrom(t) || typeof(IListSource).IsAssignableFrom(t);
        }

        internal void SchemaChanged()
        {
            if (_dataSource == null) return;
            if (IsHandleCreated) BeginInvoke((MethodInvoker)(() => { try { RebuildSchemaKeepRows(); } catch { } }));
            else RebuildSchemaKeepRows();
        }

        private void RebuildSchemaKeepRows()
        {
            if (_cm == null) return;
            BuildBands(_cm.List, _cm.GetItemProperties());
            RowsLayoutChanged();
        }

        internal void DataChangedInList(RowsCollection rows, ListChangedEventArgs e)
        {
            RowsLayoutChanged();
        }

        internal void RowRemoved(UltraGridRow row)
        {
            if (_activeRow == row) { _activeRow = null; _activeCell = null; }
            _selected.Rows.items.Remove(row);
        }

        internal IEnumerable<UltraGridRow> AllLoadedRows()
        {
            if (_rows == null) yield break;
            var stack = new Stack<UltraGridRow>(_rows.Rows.AsEnumerable().Reverse());
            while (stack.Count > 0)
            {
                var r = stack.Pop();
                yield return r;
                foreach (var b in r.band.ChildBandsOf())
                {
                    var rc = r.ChildRows(b);
                    if (rc.dirty && !r.Expanded && r != _activeRow) continue;
                    foreach (var c in rc.Rows.AsEnumerable().Reverse()) stack.Push(c);
                }
            }
        }

        // ------------------------------------------------------------ cell values

        internal static string FormatCellText(UltraGridColumn col, object v)
        {
            if (v == null || v is DBNull) return col.NullText ?? "";
            var vl = col.ValueListResolved;
            if (vl != null)
            {
                var t = ValueListText(vl, v);
                if (t != null) return t;
            }
            if (!string.IsNullOrEmpty(col.Format) && v is IFormattable f)
            {
                try { return f.ToString(col.Format, CultureInfo.CurrentCulture); } catch { }
            }
            if (v is bool bv) return bv ? "True" : "False";
            if (v is byte[]) return "";
            return Convert.ToString(v, CultureInfo.CurrentCulture);
        }

        internal static string ValueListText(object valueList, object value)
        {
            try
            {
                if (valueList is IValueList ivl)
                {
                    int i = -1;
                    return ivl.GetText(value, ref i);
                }
            }
            catch { }
            return null;
        }

        internal static List<string> ValueListTexts(object valueList)
        {
            var list = new List<string>();
            try
            {
                if (valueList is ValueList vl) foreach (var it in vl.ValueListItems) list.Add(it.DisplayText ?? "");
                else if (valueList is UltraDropDownBase dd) foreach (var r in dd.Rows.Rows) list.Add(dd.DisplayTextOf(r));
            }
            catch { }
            return list;
        }

        internal static object ValueListValue(object valueList, string text, out bool found)
        {
            found = false;
            try
            {
                if (valueList is IValueList ivl)
                {
                    int i = -1;
                    var v = ivl.GetValue(text, ref i);
                    found = i >= 0 || v != null;
                    return v;
                }
            }
            catch { }
            return null;
        }

        internal static object ConvertTo(object value, Type t)
        {
            if (value == null || value is DBNull) return DBNull.Value;
            if (t == null || t == typeof(object)) return value;
            var u = System.Nullable.GetUnderlyingType(t) ?? t;
            if (u.IsInstanceOfType(value)) return value;
            if (value is string s)
            {
                if (s.Length == 0 && u != typeof(string)) return DBNull.Value;
                if (u == typeof(bool))
                {
                    if (bool.TryParse(s, out var b)) return b;
                    if (s == "1" || s.Equals("ja", StringComparison.OrdinalIgnoreCase)) return true;
                    if (s == "0" || s.Equals("nein", StringComparison.OrdinalIgnoreCase)) return false;
                }
                if (u == typeof(DateTime)) return DateTime.Parse(s, CultureInfo.CurrentCulture);
                if (u.IsEnum) return Enum.Parse(u, s, true);
                if (IsNumericType(u))
                {
                    var ds = s.Trim();
                    var nfi = CultureInfo.CurrentCulture.NumberFormat;
                    if (ds.EndsWith(nfi.CurrencySymbol)) ds = ds.Substring(0, ds.Length - nfi.CurrencySymbol.Length).Trim();
                    if (ds.EndsWith("%")) ds = ds.TrimEnd('%').Trim();
                    var d = decimal.Parse(ds, NumberStyles.Any, CultureInfo.CurrentCulture);
                    return Convert.ChangeType(d, u, CultureInfo.CurrentCulture);
                }
            }
            if (u.IsEnum) return Enum.ToObject(u, value);
            if (value is IConvertible) return Convert.ChangeType(value, u, CultureInfo.CurrentCulture);
            return value;
        }

        private static bool IsNumericType(Type t) =>
            t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(byte) || t == typeof(decimal) ||
            t == typeof(double) || t == typeof(float) || t == typeof(uint) || t == typeof(ulong) || t == typeof(ushort) || t == typeof(sbyte);

        internal void SetCellValue(UltraGridCell cell, object value, bool userEdit)
        {
            var row = cell.Row;
            var col = cell.Column;
            if (value is UltraGridCell other) value = other.Value;
            object old = row.GetCellValue(col);
            if (userEdit && !RaiseBeforeCellUpdate(cell, value)) return;
            try
            {
                if (col.descriptor != null)
                {
                    object v = ConvertTo(value, col.descriptor.PropertyType);
                    if (v is DBNull && !(row.listObject is DataRowView) && !col.descriptor.PropertyType.IsValueType) v = null;
                    if (row.original == null) row.original = new Dictionary<UltraGridColumn, object>();
                    if (!row.original.ContainsKey(col)) row.original[col] = old;
                    col.descriptor.SetValue(row.listObject, v);
                }
                else
                {
                    if (row.unbound == null) row.unbound = new Dictionary<UltraGridColumn, object>();
                    row.unbound[col] = value ?? DBNull.Value;
                }
            }
            catch (Exception ex)
            {
                if (!userEdit) throw;
                var e = new ErrorEventArgs(ErrorType.Data, ex.Message, new DataErrorInfo(cell, ex));
                OnError(e);
                if (!e.Cancel) MessageBox.Show(this, e.ErrorText ?? ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return;
            }
            if (row.band.SortedColumns.Contains(col)) row.parentCollection.dirty = true; // its place by the new value (a new row's list tells no change)
            if (!userEdit && IsCellInEditMode(cell)) RefreshEditor(cell); // the open editor shows the program's value, as in the library
            if (userEdit) RaiseAfterCellUpdate(cell);
            RowsLayoutChanged();
        }

        internal void SetCellText(UltraGridCell cell, string text)
        {
            var col = cell.Column;
            if (col.ValueListResolved != null)
            {
                var v = ValueListValue(col.ValueListResolved, text, out bool found);
                if (found) { SetCellValue(cell, v, false); return; }
            }
            SetCellValue(cell, text, false);
        }

        internal bool CommitRow(UltraGridRow row)
        {
            if (row == null || row.removed) return false;
            if (!row.DataChanged) return true;
            // a row typed into the add line with a Nullable.Disallow cell (a text or list editor; a number cell left empty
            // stays null, e.g. an account's optional MWST) left empty is refused: the cell is made active, the row stays unstored
            var empty = row.fromAddLine ? row.band.VisibleColumnsOrdered().FirstOrDefault(c =>
            {
                var kind = UltraGrid.BandView.KindOf(c);
                return c.Nullable == Nullable.Disallow && !c.ReadOnly && (kind == "combo" || c.DataType == typeof(string) && kind != "check" && kind != "button") &&
                    (row.GetCellValue(c) is DBNull || Equals(row.GetCellValue(c), ""));
            }) : null;
            if (empty != null && RefusedEmpty(row.Cells[empty])) { ActiveCell = row.Cells[empty]; Focus(); return false; }
            if (!RaiseBeforeRowUpdate(row)) { CancelRow(row); return false; } // the library's RowUpdateCancelAction.CancelUpdate: the row's old values
            try
            {
                if (row.isAddRow || (row.listObject is DataRowView drv && (drv.IsNew || drv.IsEdit)))
                {
                    if (row.listObject is IEditableObject eo) eo.EndEdit();
                }
                row.isAddRow = false;
                row.original = null;
            }
            catch (Exception ex)
            {
                var e = new ErrorEventArgs(ErrorType.Data, ex.Message, new DataErrorInfo(null, ex));
                OnError(e);
                if (!e.Cancel) MessageBox.Show(this, e.ErrorText ?? ex.Message, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
                return false;
            }
            RaiseAfterRowUpdate(row);
            RowsLayoutChanged();
            return true;
        }

        // the library's refusal of an empty Nullable.Disallow cell: a data error (Error event), else its message
        internal bool RefusedEmpty(UltraGridCell cell)
        {
            var e = new ErrorEventArgs(ErrorType.Data, "'" + cell.Column.Header.Caption + "' darf nicht leer sein.", new DataErrorInfo(cell, null));
            OnError(e);
            if (!e.Cancel) MessageBox.Show(this, e.ErrorText, "Data Error", MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            return !e.Cancel;
        }

        internal void CancelRow(UltraGridRow row)
        {
            if (row == null) return;
            if (row.isAddRow && row.listObject is IEditableObject eo)
            {
                try { eo.CancelEdit(); } catch { }
                row.isAddRow = false;
                row.parentCollection.dirty = true;
                if (_activeRow == row) { _activeRow = row.ParentRow; _activeCell = null; } // the dropped row's parent is active again
            }
            else if (row.original != null)
            {
                foreach (var kv in row.original.ToList())
                {
                    try { kv.Key.descriptor?.SetValue(row.listObject, kv.Value is DBNull && !(row.listObject is DataRowView) ? null : kv.Value); } catch { }
                }
            }
            row.original = null;
            RowsLayoutChanged();
        }

        internal void CancelCell(UltraGridCell cell)
        {
            var row = cell.Row;
            if (row.original != null && row.original.TryGetValue(cell.Column, out var o))
            {
                try { cell.Column.descriptor?.SetValue(row.listObject, o); } catch { }
                row.original.Remove(cell.Column);
            }
            RowsLayoutChanged();
        }

        internal UltraGridRow AddNewRow(UltraGridBand band, Action<UltraGridRow> fill = null)
        {
            // the pending row (a new parent) is stored first: a child list taken before would hold the rows of its empty key
            if (ActiveRow != null && ActiveRow.DataChanged) CommitRow(ActiveRow);
            RowsCollection target;
            if (band.ParentBand == null) target = Rows;
            else
            {
                var parent = ActiveRow;
                while (parent != null && parent.band != band.ParentBand) parent = parent.ParentRow;
                if (parent == null) return null;
                target = parent.ChildRows(band);
            }
            if (!(target.List is IBindingList bl) || !bl.AllowNew) return null;
            if (!RaiseBeforeRowInsert(band)) return null;
            object item;
            if (band.ParentBand == null && _cm != null) { _cmAddingNew = true; try { _cm.AddNew(); } finally { _cmAddingNew = false; } item = _cm.Current; }
            else item = bl.AddNew();
            target.dirty = true;
            var row = target.Rows.FirstOrDefault(r => ReferenceEquals(r.listObject, item) ||
                                                      (item is DataRowView d && r.listObject is DataRowView rd && rd.Row == d.Row));
            if (row == null) return null;
            row.isAddRow = true;
            foreach (var c in band.Columns.List.Where(c => c.DefaultCellValue != null))
            {
                try { SetCellValue(row.Cells[c], c.DefaultCellValue, false); } catch { }
            }
            fill?.Invoke(row);
            SetActiveRow(row, true);
            RaiseAfterRowInsert(row);
            RowsLayoutChanged();
            return row;
        }

        internal bool DeleteRows(UltraGridRow[] rows, bool displayPrompt)
        {
            rows = rows.Where(r => r != null && !r.removed).ToArray();
            if (rows.Length == 0) return false;
            bool prompt = displayPrompt;
            if (!RaiseBeforeRowsDeleted(rows, ref prompt)) return false;
            if (prompt)
            {
                var msg = rows.Length == 1 ? "Sie sind dabei, 1 Zeile zu löschen. Fortfahren?" : "Sie sind dabei, " + rows.Length + " Zeilen zu löschen. Fortfahren?";
                if (MessageBox.Show(this, msg, "Zeilen löschen", MessageBoxButtons.YesNo, MessageBoxIcon.Question) != DialogResult.Yes) return false;
            }
            foreach (var r in rows)
            {
                try
                {
                    if (r.listObject is DataRowView drv) drv.Delete();
                    else if (r.parentCollection.List is IList l && !l.IsReadOnly && !l.IsFixedSize) l.Remove(r.listObject);
                    r.parentCollection.dirty = true;
                    r.removed = true;
                    RowRemoved(r);
                }
                catch (Exception ex)
                {
                    var e = new ErrorEventArgs(ErrorType.Data, ex.Message, new DataErrorInfo(null, ex));
                    OnError(e);
                }
            }
            RaiseAfterRowsDeleted();
            RowsLayoutChanged();
            return true;
        }

        // ------------------------------------------------------------ activation / selection

        internal void SetActiveRow(UltraGridRow row, bool fromCode)
        {
            if (row != null && row.removed) row = null;
            if (row == _activeRow) { SyncViewCurrentCell(); return; }
            if (row != null)
            {
                var be = new CancelableRowEventArgs(row);
                OnBeforeRowActivate(be);
                if (be.Cancel) return;
            }
            var old = _activeRow;
            if (old != null && !old.removed && old.DataChanged && !old.isAddRow) CommitRow(old);
            else if (old != null && old.isAddRow && !old.removed && old != row && !CommitRow(old) && old.fromAddLine) return;
            _activeRow = row;
            if (_activeCell != null && _activeCell.Row != row) _activeCell = null;
            if (row != null && row.band.ParentBand == null && _cm != null && SyncWithCurrencyManager)
            {
                try { if (row.listIndex >= 0 && row.listIndex < _cm.Count && _cm.Position != row.listIndex) _cm.Position = row.listIndex; } catch { }
            }
            if (row != null)
            {
                for (var p = row.ParentRow; p != null; p = p.ParentRow) p.Expanded = true;
            }
            SyncViewCurrentCell();
            if (row != null) OnAfterRowActivate(EventArgs.Empty);
        }

        internal void SetRowSelected(UltraGridRow row, bool selected)
        {
            if (row == null) return;
            var items = _selected.Rows.items;
            if (selected)
            {
                if (!items.Contains(row))
                {
                    if (RowSelectType(row.band) == SelectType.Single || RowSelectType(row.band) == SelectType.SingleAutoDrag) items.Clear();
                    items.Add(row);
                }
            }
            else items.Remove(row);
            SyncViewSelection();
        }

        internal void ClearSelectedRows()
        {
            _selected.Rows.items.Clear();
            SyncViewSelection();
        }

        internal SelectType RowSelectType(UltraGridBand band)
        {
            var st = band.Override.SelectTypeRow;
            if (st == SelectType.Default) st = _layout.Override.SelectTypeRow;
            return st == SelectType.Default ? SelectType.Extended : st;
        }

        // ------------------------------------------------------------ view plumbing (overridden by UltraGrid / combos)

        internal void LayoutChanged()
        {
            if (_inInitializeLayout) { RequestViewRefresh(); return; }
            RequestViewRefresh();
        }

        internal void SortChanged(UltraGridBand band)
        {
            if (band.ParentBand == null) { if (_rows != null) _rows.dirty = true; }
            else foreach (var r in AllLoadedRows().Where(r => r.band == band.ParentBand)) r.ChildRows(band).dirty = true;
            RequestViewRefresh();
        }

        internal void FilterChanged(UltraGridBand band, UltraGridColumn column, bool raise)
        {
            RequestViewRefresh();
            if (raise) RaiseAfterRowFilterChanged(band, column);
        }

        internal void RowsLayoutChanged() { RequestViewRefresh(); }

        internal void RequestViewRefresh()
        {
            if (_refreshPending) return;
            if (!IsHandleCreated) return;
            _refreshPending = true;
            try
            {
                BeginInvoke((MethodInvoker)(() =>
                {
                    _refreshPending = false;
                    try { RefreshView(); } catch (Exception ex) { System.Diagnostics.Trace.WriteLine(ex); }
                }));
            }
            catch { _refreshPending = false; }
        }

        protected override void OnHandleCreated(EventArgs e)
        {
            base.OnHandleCreated(e);
            _refreshPending = false;
            RequestViewRefresh();
        }

        internal virtual void RefreshView() { }
        internal virtual void SyncViewCurrentCell() { }
        internal virtual void SyncViewSelection() { }
        internal virtual bool BeginViewEdit() => false;
        internal virtual bool EndViewEdit() => true;
        internal virtual bool IsCellInEditMode(UltraGridCell cell) => false;
        /// <summary>The editor's text while the cell is being edited (the library's Cell.Text then shows it), else null.</summary>
        internal virtual string EditorText(UltraGridCell cell) => null;
        internal virtual void SelectAllInEditor(UltraGridCell cell) { }
        /// <summary>The editor of the cell being edited takes the cell's value again (its edit's end would put back its old text).</summary>
        internal virtual void RefreshEditor(UltraGridCell cell) { }
        internal virtual void ScrollRowIntoView(UltraGridRow row, bool toTop) { }
        internal virtual UltraGridRow FirstDisplayedRow() => null;
        internal virtual void AutoResizeColumns(UltraGridBand band) { }
        internal virtual UIElement GetMainUIElement() => new UltraGridUIElement(this);
        internal virtual UIElement GetCellUIElement(UltraGridCell cell) => new CellUIElement(GetMainUIElement(), Rectangle.Empty, cell);
        internal virtual UIElement HitTest(Point p) => GetMainUIElement();
        public override UIElement UIElement => GetMainUIElement();

        internal virtual void ShowEditTemplate(UltraGridRow row)
        {
            var t = row.band.RowEditTemplate;
            if (t == null) return;
            SetActiveRow(row, true);
            t.ShowFor(row, this);
        }

        public override void Refresh() { RefreshView(); base.Refresh(); }

        protected override void Dispose(bool disposing)
        {
            if (disposing && _rows != null) _rows.Unhook();
            base.Dispose(disposing);
        }
    }

    /// <summary>The one column of a list of strings or numbers: the item itself.</summary>
    internal sealed class SelfPropertyDescriptor : PropertyDescriptor
    {
        private readonly Type _type;
        public SelfPropertyDescriptor(Type type) : base("Value", null) { _type = type; }
        public override Type ComponentType => typeof(object);
        public override bool IsReadOnly => true;
        public override Type PropertyType => _type;
        public override bool CanResetValue(object component) => false;
        public override object GetValue(object component) => component;
        public override void ResetValue(object component) { }
        public override void SetValue(object component, object value) { }
        public override bool ShouldSerializeValue(object component) => false;
    }

    // ------------------------------------------------------------ UI elements

    public class UltraGridUIElement : ControlUIElementBase
    {
        private readonly UltraGridBase _grid;
        public UltraGridUIElement(UltraGridBase grid) : base(grid) { _grid = grid; }
        public override UIElement ElementFromPoint(Point point) => _grid.HitTest(point);
    }

    public class RowUIElement : UIElement
    {
        public RowUIElement(UIElement parent, Rectangle rect, UltraGridRow row) : base(parent, rect, row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public class RowSelectorUIElement : UIElement
    {
        public RowSelectorUIElement(UIElement parent, Rectangle rect, UltraGridRow row) : base(parent, rect, row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }

    public class CellUIElement : UIElement
    {
        public CellUIElement(UIElement parent, Rectangle rect, UltraGridCell cell)
            : base(parent, rect, cell, cell?.Row, cell?.Column) { Cell = cell; }
        public UltraGridCell Cell { get; private set; }
        public UltraGridRow Row => Cell?.Row;
        public UltraGridColumn Column => Cell?.Column;
    }

    public class CellButtonUIElement : UIElement
    {
        public CellButtonUIElement(UIElement parent, Rectangle rect, UltraGridCell cell) : base(parent, rect, cell, cell?.Row, cell?.Column) { }
    }

    public class EditButtonUIElement : UIElement
    {
        public EditButtonUIElement(UIElement parent, Rectangle rect, UltraGridCell cell) : base(parent, rect, cell, cell?.Row, cell?.Column) { }
    }

    public class HeaderUIElement : UIElement
    {
        public HeaderUIElement(UIElement parent, Rectangle rect, HeaderBase header) : base(parent, rect, header, (header as ColumnHeader)?.Column) { Header = header; }
        public HeaderBase Header { get; private set; }
    }
}
