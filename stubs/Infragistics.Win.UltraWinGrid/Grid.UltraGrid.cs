// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid.UltraGrid): the grid control. Written
// from the callers in ElroVio. It shows the rows of band 0 in a DataGridView in virtual mode and, when the data has
// child bands, the child rows of the active row in a second DataGridView below; clicks, double clicks, keys, edits,
// sorting by header click and deleting raise the grid's own events with its rows and cells.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraGrid : UltraGridBase
    {
        private readonly BandView _main;

        internal bool programmaticEdit;
        private readonly Label _caption = new Label { Dock = DockStyle.Top, Height = 20, Visible = false, TextAlign = ContentAlignment.MiddleLeft, BackColor = SystemColors.ActiveCaption, ForeColor = SystemColors.ActiveCaptionText, Font = new Font(Control.DefaultFont, FontStyle.Bold) };

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); RequestViewRefresh(); }
        private readonly Label _summaryFooter = new Label { Dock = DockStyle.Bottom, Height = 20, Visible = false, AutoEllipsis = true, TextAlign = ContentAlignment.MiddleRight, BorderStyle = BorderStyle.FixedSingle, Padding = new Padding(4, 0, 4, 0) };

        // the summaries of band 0 (SummarySettings) over its filtered-in rows, in one footer line; a summary whose
        // display area (its own, else the band's or the layout's override) is None is not shown. There are no
        // group-by rows here: any other area shows the line
        private void RefreshSummaries()
        {
            var band = DisplayLayout.Bands.Count > 0 ? DisplayLayout.Bands[0] : null;
            if (band == null || band.Summaries.Count == 0) { _summaryFooter.Visible = false; return; }
            var rows = Rows.Rows.Where(r => !r.HiddenResolved).ToList();
            var parts = new List<string>();
            foreach (var sm in band.Summaries)
            {
                var col = sm.SourceColumn;
                var area = sm.SummaryDisplayArea != SummaryDisplayAreas.Default ? sm.SummaryDisplayArea : band.Override.SummaryDisplayArea != SummaryDisplayAreas.Default ? band.Override.SummaryDisplayArea : DisplayLayout.Override.SummaryDisplayArea;
                if (col == null || area == SummaryDisplayAreas.None) continue;
                var vals = rows.Select(r => r.GetCellValue(col)).Where(v => v != null && !(v is DBNull)).ToList();
                double Num(object o) { try { return Convert.ToDouble(o); } catch { return 0; } }
                object result;
                switch (sm.SummaryType)
                {
                    case SummaryType.Count: result = vals.Count; break;
                    case SummaryType.Average: result = vals.Count == 0 ? 0 : vals.Average(Num); break;
                    case SummaryType.Maximum: result = vals.Count == 0 ? 0 : vals.Max(Num); break;
                    case SummaryType.Minimum: result = vals.Count == 0 ? 0 : vals.Min(Num); break;
                    default: result = vals.Sum(Num); break;
                }
                string text;
                var fmt = sm.DisplayFormat;
                try { text = !string.IsNullOrEmpty(fmt) && fmt.Contains("{0") ? string.Format(fmt, result) : UltraGridBase.FormatCellText(col, result); }
                catch { text = Convert.ToString(result); }
                parts.Add(fmt != null && fmt.Contains("{0") ? text : col.Header.Caption + ": " + text);
            }
            _summaryFooter.Text = string.Join("    ", parts);
            _summaryFooter.Visible = parts.Count > 0;
        }

        private readonly Panel _filterPanel;
        private readonly List<TextBox> _filterBoxes = new List<TextBox>();
        private bool _fillingFilters;

        public UltraGrid()
        {
            _main = new BandView(this, () => Rows) { Dock = DockStyle.Fill };
            // the filter row lies over the lower part of the main view's column header band (see BandView.FilterRowHeight)
            _filterPanel = new Panel { Height = 22, Visible = false };
            Controls.Add(_filterPanel);
            Controls.Add(_main);
            Controls.Add(_summaryFooter);
            Controls.Add(_caption);
            _main.ColumnWidthChanged += (s, e) => PlaceFilterBoxes();
            _main.ColumnDisplayIndexChanged += (s, e) => PlaceFilterBoxes();
            _main.Scroll += (s, e) => PlaceFilterBoxes();
            _main.Resize += (s, e) => PlaceFilterBoxes();
            _main.RowHeadersWidthChanged += (s, e) => PlaceFilterBoxes();
            Size = new Size(300, 200);
        }

        // ------------------------------------------------------------ filter row (FilterUIType.FilterRow)

        private bool FilterRowWanted(UltraGridBand band)
        {
            var ui = band.Override.FilterUIType != FilterUIType.Default ? band.Override.FilterUIType : DisplayLayout.Override.FilterUIType;
            var allow = band.Override.AllowRowFiltering != DefaultableBoolean.Default ? band.Override.AllowRowFiltering : DisplayLayout.Override.AllowRowFiltering;
            return ui == FilterUIType.FilterRow && allow == DefaultableBoolean.True;
        }

        private void RefreshFilterRow()
        {
            var band = DisplayLayout.Bands.Count > 0 ? DisplayLayout.Bands[0] : null;
            bool want = band != null && FilterRowWanted(band);
            _filterPanel.Visible = want;
            _main.FilterRowHeight = want ? _filterPanel.Height : 0;
            _main.SetHeaders();
            if (!want) return;
            int n = _main.ColumnCount;
            _fillingFilters = true;
            try
            {
                while (_filterBoxes.Count < n)
                {
                    var tb = new TextBox { BorderStyle = BorderStyle.FixedSingle, BackColor = SystemColors.Info };
                    int index = _filterBoxes.Count;
                    tb.TextChanged += (s, e) => FilterBoxChanged(index);
                    _filterBoxes.Add(tb);
                    _filterPanel.Controls.Add(tb);
                }
                for (int i = 0; i < _filterBoxes.Count; i++)
                {
                    var tb = _filterBoxes[i];
                    var col = i < n ? _main.ColumnAt(i) : null;
                    tb.Visible = col != null && col.AllowRowFiltering != DefaultableBoolean.False;
                    if (col == null) continue;
                    var cond = band.ColumnFilters[col].FilterConditions.FirstOrDefault(c => c.matchText);
                    var text = cond != null ? Convert.ToString(cond.CompareValue) : "";
                    if (tb.Text != text) tb.Text = text;
                }
            }
            finally { _fillingFilters = false; }
            PlaceFilterBoxes();
        }

        private void PlaceFilterBoxes()
        {
            if (!_filterPanel.Visible) return;
            _filterPanel.SetBounds(_main.Left, _main.Top + _main.ColumnHeadersHeight - _filterPanel.Height, _main.ClientSize.Width - _main.ScrollBarWidth, _filterPanel.Height);
            for (int i = 0; i < _filterBoxes.Count && i < _main.ColumnCount; i++)
            {
                var r = _main.GetColumnDisplayRectangle(i, false);
                var tb = _filterBoxes[i];
                if (r.Width <= 0) { tb.Left = -1000; continue; }
                tb.SetBounds(r.Left, 0, r.Width, _filterPanel.Height);
            }
        }

        private void FilterBoxChanged(int index)
        {
            if (_fillingFilters) return;
            var col = _main.ColumnAt(index);
            if (col == null) return;
            var text = _filterBoxes[index].Text;
            FilterCondition cond = null;
            if (text.Length > 0)
            {
                var op = FilterComparisionOperator.StartsWith;
                if (col.filterOperatorSet)
                {
                    FilterComparisionOperator parsed;
                    if (Enum.TryParse(col.FilterOperatorDefaultValue.ToString(), out parsed)) op = parsed;
                }
                cond = new FilterCondition(op, text) { matchText = true };
            }
            col.band.ColumnFilters[col].FilterConditions.SetFromFilterRow(cond);
        }

        // ------------------------------------------------------------ events only the grid has

        public event DoubleClickRowEventHandler DoubleClickRow;
        public event DoubleClickCellEventHandler DoubleClickCell;
        public event ClickCellEventHandler ClickCell;
        public event CellEventHandler ClickCellButton;
        public event CellEventHandler CellChange;
        public event CellEventHandler AfterCellUpdate;
        public event BeforeCellUpdateEventHandler BeforeCellUpdate;
        public event CancelableRowEventHandler BeforeRowUpdate;
        public event RowEventHandler AfterRowUpdate;
        public event BeforeRowsDeletedEventHandler BeforeRowsDeleted;
        public event EventHandler AfterRowsDeleted;
        public event AfterRowFilterChangedEventHandler AfterRowFilterChanged;
        public event BeforeRowFilterDropDownEventHandler BeforeRowFilterDropDown;
        public event BandEventHandler AfterSortChange;
        public event BeforeSortChangeEventHandler BeforeSortChange;
        public event CancelEventHandler BeforeEnterEditMode;
        public event EventHandler AfterEnterEditMode;
        public event CancelEventHandler BeforeExitEditMode;
        public event EventHandler AfterExitEditMode;
        public event UIElementEventHandler MouseEnterElement;
        public event UIElementEventHandler MouseLeaveElement;
        public event RowEventHandler AfterRowInsert;
        public event EventHandler AfterSelectChange;
        public event RowEventHandler AfterRowCancelUpdate;
        public event CellEventHandler AfterCellActivate;
        public event CellEventHandler AfterCellListCloseUp;
        public event RowEventHandler AfterRowExpanded;
        public event RowEventHandler AfterRowCollapsed;

        internal override bool RaiseBeforeRowUpdate(UltraGridRow row)
        {
            var e = new CancelableRowEventArgs(row);
            BeforeRowUpdate?.Invoke(this, e);
            return !e.Cancel;
        }
        internal override void RaiseAfterRowUpdate(UltraGridRow row) { AfterRowUpdate?.Invoke(this, new RowEventArgs(row)); }
        internal override bool RaiseBeforeRowsDeleted(UltraGridRow[] rows, ref bool displayPrompt)
        {
            var e = new BeforeRowsDeletedEventArgs(rows, displayPrompt);
            BeforeRowsDeleted?.Invoke(this, e);
            displayPrompt = e.DisplayPromptMsg;
            return !e.Cancel;
        }
        internal override void RaiseAfterRowsDeleted() { AfterRowsDeleted?.Invoke(this, EventArgs.Empty); }
        internal override void RaiseAfterCellUpdate(UltraGridCell cell) { AfterCellUpdate?.Invoke(this, new CellEventArgs(cell)); }
        internal override bool RaiseBeforeCellUpdate(UltraGridCell cell, object newValue)
        {
            var e = new BeforeCellUpdateEventArgs(cell, newValue);
            BeforeCellUpdate?.Invoke(this, e);
            return !e.Cancel;
        }
        internal override void RaiseAfterRowFilterChanged(UltraGridBand band, UltraGridColumn column)
        {
            AfterRowFilterChanged?.Invoke(this, new AfterRowFilterChangedEventArgs(column, column != null ? band.ColumnFilters[column] : null));
        }
        internal override void RaiseAfterSortChange(UltraGridBand band) { AfterSortChange?.Invoke(this, new BandEventArgs(band)); }
        internal override void RaiseAfterRowInsert(UltraGridRow row) { AfterRowInsert?.Invoke(this, new RowEventArgs(row)); }

        // ------------------------------------------------------------ printing

        public void Print() { using (var doc = CreatePrintDocument()) doc.Print(); }
        public void Print(UltraGridLayout layout) { Print(); }
        public void PrintPreview()
        {
            using (var doc = CreatePrintDocument())
            using (var dlg = new PrintPreviewDialog { Document = doc, Width = 900, Height = 700 })
                dlg.ShowDialog(FindForm());
        }
        public void PrintPreview(UltraGridLayout layout) { PrintPreview(); }

        internal PrintDocument CreatePrintDocument()
        {
            var doc = new PrintDocument();
            int next = 0;
            doc.BeginPrint += (s, e) => next = 0;
            doc.PrintPage += (s, e) => { next = GridPrinter.PrintPage(this, e, next); };
            return doc;
        }

        // ------------------------------------------------------------ view

        internal override void RefreshView()
        {
            suppressViewEvents++;
            try
            {
                _caption.Text = Text;
                _caption.Visible = !string.IsNullOrEmpty(Text) && DisplayLayout.CaptionVisible != DefaultableBoolean.False;
                _main.Rebuild();
                RefreshFilterRow();
                RefreshSummaries();
                RefreshDetailViews();
                SyncCurrentCellCore();
                SyncSelectionCore();
            }
            finally { suppressViewEvents--; }
        }

        // Child bands: below the rows of band 0, one list per level shows the child rows (first visible child
        // band) of the row chosen in the list above it.
        private readonly List<BandView> _details = new List<BandView>();
        private readonly List<Splitter> _splitters = new List<Splitter>();

        private List<UltraGridBand> BandChain()
        {
            var chain = new List<UltraGridBand>();
            if (DisplayLayout.Bands.Count == 0) return chain;
            var b = DisplayLayout.Bands[0];
            chain.Add(b);
            if (DisplayLayout.ViewStyle == ViewStyle.SingleBand) return chain;
            while (chain.Count < 4)
            {
                b = b.ChildBandsOf().FirstOrDefault(x => !x.Hidden);
                if (b == null) break;
                chain.Add(b);
            }
            return chain;
        }

        private RowsCollection DetailRows(int level)
        {
            var chain = BandChain();
            if (level >= chain.Count) return null;
            var parentBand = chain[level - 1];
            UltraGridRow parent = null;
            for (var r = ActiveRow; r != null; r = r.ParentRow) if (r.band == parentBand) { parent = r; break; }
            if (parent == null) return null;
            return parent.ChildRows(chain[level]);
        }

        private void RefreshDetailViews()
        {
            var chain = BandChain();
            int levels = chain.Count - 1;
            while (_details.Count < levels)
            {
                int level = _details.Count + 1;
                var v = new BandView(this, () => DetailRows(level)) { Dock = DockStyle.Bottom, Height = Math.Max(80, Height / (levels + 2)), ContextMenuStrip = ContextMenuStrip, AllowDrop = AllowDrop };
                var sp = new Splitter { Dock = DockStyle.Bottom, Height = 4 };
                Controls.Add(sp);
                Controls.Add(v);
                _details.Add(v);
                _splitters.Add(sp);
                // the later (deeper) list sits lowest: docked first
                for (int i = 0; i < _details.Count; i++) { _splitters[i].SendToBack(); _details[i].SendToBack(); }
                _main.BringToFront();
                _filterPanel.BringToFront();
            }
            for (int i = 0; i < _details.Count; i++)
            {
                bool show = i < levels;
                _details[i].Visible = _splitters[i].Visible = show;
                if (show) _details[i].Rebuild();
            }
        }

        internal override void SyncViewCurrentCell()
        {
            if (!IsHandleCreated || _templateAdding > 0) return;
            suppressViewEvents++;
            try
            {
                foreach (var d in _details) if (d.Visible) d.Rebuild();
                SyncCurrentCellCore();
                SyncSelectionCore();
            }
            finally { suppressViewEvents--; }
        }

        private void SyncCurrentCellCore()
        {
            foreach (var v in Views())
            {
                var row = ActiveRow;
                while (row != null && row.band != v.Band) row = row.ParentRow;
                int i = row != null ? v.RowIndexOf(row) : -1;
                try
                {
                    // (not the caret a user's click put into the band's add line: the active row is still the line's parent)
                    if (i < 0) { if (v.CurrentCell != null && !(v.ContainsFocus && v.IsTemplateLine(v.CurrentCell.RowIndex))) v.CurrentCell = null; continue; }
                    int ci = 0;
                    if (ActiveCell != null && ActiveCell.Row == row) ci = Math.Max(0, v.ColumnIndexOf(ActiveCell.Column));
                    else if (v.CurrentCell != null && v.CurrentCell.RowIndex == i) ci = v.CurrentCell.ColumnIndex;
                    else ci = v.FirstVisibleColumnIndex();
                    if (ci < 0 || ci >= v.ColumnCount) continue;
                    if (v.CurrentCell == null || v.CurrentCell.RowIndex != i || v.CurrentCell.ColumnIndex != ci)
                        v.CurrentCell = v.Rows[i].Cells[ci];
                }
                catch { }
            }
        }

        internal override void SyncViewSelection()
        {
            if (!IsHandleCreated) return;
            suppressViewEvents++;
            try { SyncSelectionCore(); }
            finally { suppressViewEvents--; }
        }

        private void SyncSelectionCore()
        {
            var sel = Selected.Rows.items;
            foreach (var v in Views())
            {
                try
                {
                    for (int i = 0; i < v.RowCount; i++)
                    {
                        bool want = sel.Contains(v.RowAt(i));
                        if (v.Rows[i].Selected != want) v.Rows[i].Selected = want;
                    }
                }
                catch { }
            }
        }

        private IEnumerable<BandView> Views()
        {
            yield return _main;
            foreach (var d in _details) if (d.Visible) yield return d;
        }

        private BandView ViewOf(UltraGridRow row) => Views().FirstOrDefault(v => v.RowIndexOf(row) >= 0);

        internal override bool BeginViewEdit()
        {
            var cell = ActiveCell;
            if (cell == null) return false;
            // a row just added is in the view only at its pending refresh: refresh it now
            if (ViewOf(cell.Row) == null) RefreshView();
            var v = ViewOf(cell.Row);
            if (v == null) return false;
            SyncViewCurrentCell();
            programmaticEdit = true;
            try { return v.BeginEdit(true); } catch { return false; }
            finally { programmaticEdit = false; }
        }

        internal override bool EndViewEdit()
        {
            bool ok = true;
            foreach (var v in Views())
                if (v.IsCurrentCellInEditMode) { try { ok &= v.EndEdit(); } catch { ok = false; } }
            return ok;
        }

        internal override string EditorText(UltraGridCell cell) => IsCellInEditMode(cell) ? ViewOf(cell.Row).EditingControl?.Text : null;

        internal override bool IsCellInEditMode(UltraGridCell cell)
        {
            var v = ViewOf(cell.Row);
            return v != null && v.IsCurrentCellInEditMode && v.CurrentCell != null &&
                   v.RowAt(v.CurrentCell.RowIndex) == cell.Row && v.ColumnAt(v.CurrentCell.ColumnIndex) == cell.Column;
        }

        internal override void RefreshEditor(UltraGridCell cell) => ViewOf(cell.Row)?.RefreshEditor();

        internal override void SelectAllInEditor(UltraGridCell cell)
        {
            var v = ViewOf(cell.Row);
            if (v?.EditingControl is TextBoxBase tb) tb.SelectAll();
        }

        internal override void ScrollRowIntoView(UltraGridRow row, bool toTop)
        {
            var v = row != null ? ViewOf(row) : null;
            if (v == null) return;
            int i = v.RowIndexOf(row);
            try
            {
                if (toTop) v.FirstDisplayedScrollingRowIndex = i;
                else if (i < v.FirstDisplayedScrollingRowIndex || i >= v.FirstDisplayedScrollingRowIndex + v.DisplayedRowCount(false))
                    v.FirstDisplayedScrollingRowIndex = i;
            }
            catch { }
        }

        internal override UltraGridRow FirstDisplayedRow()
        {
            try { return _main.RowAt(_main.FirstDisplayedScrollingRowIndex); } catch { return null; }
        }

        internal override void AutoResizeColumns(UltraGridBand band)
        {
            foreach (var v in Views().Where(x => x.Band == band))
            {
                try { v.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.DisplayedCells); } catch { }
            }
        }

        internal override UIElement HitTest(Point p)
        {
            var main = new UltraGridUIElement(this);
            foreach (var v in Views())
            {
                if (!v.Bounds.Contains(p)) continue;
                var vp = new Point(p.X - v.Left, p.Y - v.Top);
                var ht = v.HitTest(vp.X, vp.Y);
                var row = ht.RowIndex >= 0 ? v.RowAt(ht.RowIndex) : null;
                if (row == null)
                {
                    if (ht.Type == DataGridViewHitTestType.ColumnHeader && ht.ColumnIndex >= 0)
                        return new HeaderUIElement(main, RectOf(v, v.GetCellDisplayRectangle(ht.ColumnIndex, -1, false)), v.ColumnAt(ht.ColumnIndex).Header);
                    return main;
                }
                var rowElem = new RowUIElement(main, RectOf(v, v.GetRowDisplayRectangle(ht.RowIndex, false)), row);
                if (ht.Type == DataGridViewHitTestType.RowHeader)
                    return new RowSelectorUIElement(rowElem, RectOf(v, v.GetCellDisplayRectangle(-1, ht.RowIndex, false)), row);
                if (ht.ColumnIndex >= 0)
                {
                    var cell = row.Cells[v.ColumnAt(ht.ColumnIndex)];
                    return new CellUIElement(rowElem, RectOf(v, v.GetCellDisplayRectangle(ht.ColumnIndex, ht.RowIndex, false)), cell);
                }
                return rowElem;
            }
            return main;
        }

        private static Rectangle RectOf(Control v, Rectangle r) { r.Offset(v.Left, v.Top); return r; }

        internal override UIElement GetCellUIElement(UltraGridCell cell)
        {
            var main = new UltraGridUIElement(this);
            var v = ViewOf(cell.Row);
            if (v == null) return new CellUIElement(main, Rectangle.Empty, cell);
            int ri = v.RowIndexOf(cell.Row), ci = v.ColumnIndexOf(cell.Column);
            var rowElem = new RowUIElement(main, RectOf(v, v.GetRowDisplayRectangle(ri, false)), cell.Row);
            return new CellUIElement(rowElem, ci >= 0 ? RectOf(v, v.GetCellDisplayRectangle(ci, ri, false)) : Rectangle.Empty, cell);
        }

        protected override void OnContextMenuStripChanged(EventArgs e)
        {
            base.OnContextMenuStripChanged(e);
            _main.ContextMenuStrip = ContextMenuStrip;
            foreach (var v in _details) v.ContextMenuStrip = ContextMenuStrip;
        }

        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); }

        // the keys go to the list that shows the active row (a child band's row refused in its add line keeps them for Esc)
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); (ViewOf(ActiveRow) ?? _main).Focus(); }

        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            if (_templateAdding > 0) return;
            if (UpdateMode == UpdateMode.OnRowChangeOrLostFocus || UpdateMode == UpdateMode.OnCellChangeOrLostFocus)
            {
                EndViewEdit();
                var r = ActiveRow;
                if (r != null && r.DataChanged) CommitRow(r);
            }
        }

        // ------------------------------------------------------------ user actions from the views

        private void UserActivate(BandView v, int rowIndex, int colIndex)
        {
            var row = v.RowAt(rowIndex);
            if (row == null) return;
            SetActiveRow(row, false);
            var col = v.ColumnAt(colIndex);
            if (col != null && ActiveRow == row)
            {
                var cell = row.Cells[col];
                if (ActiveCellInternalDiffers(cell))
                {
                    base.ActiveCell = cell;
                    AfterCellActivate?.Invoke(this, new CellEventArgs(cell));
                }
            }
        }

        private bool ActiveCellInternalDiffers(UltraGridCell cell) => base.ActiveCell != cell;

        private void UserSelectionChanged(BandView v)
        {
            var items = Selected.Rows.items;
            var inView = new HashSet<UltraGridRow>();
            for (int i = 0; i < v.RowCount; i++) inView.Add(v.RowAt(i));
            var keep = items.Where(r => !inView.Contains(r) && r.band != v.Band).ToList();
            var now = v.SelectedRows.Cast<DataGridViewRow>().Select(r => v.RowAt(r.Index)).Where(r => r != null).OrderBy(r => v.RowIndexOf(r)).ToList();
            // rows of other bands stay selected only where both bands take several rows (Single selects one row in the grid)
            int kept = keep.Count;
            if (now.Count > 0) keep.RemoveAll(r => !MultiRowSelect(v.Band) || !MultiRowSelect(r.band));
            bool changed = !items.SequenceEqual(keep.Concat(now));
            items.Clear();
            items.AddRange(keep);
            items.AddRange(now);
            if (keep.Count < kept) SyncViewSelection();
            if (changed) AfterSelectChange?.Invoke(this, EventArgs.Empty);
        }

        private bool MultiRowSelect(UltraGridBand b) => b != null && (RowSelectType(b) == SelectType.Extended || RowSelectType(b) == SelectType.ExtendedAutoDrag);

        private void UserDoubleClick(BandView v, int rowIndex, int colIndex)
        {
            var row = v.RowAt(rowIndex);
            if (row == null) return;
            if (ActiveRow != row) SetActiveRow(row, false);
            var col = v.ColumnAt(colIndex);
            if (col != null) DoubleClickCell?.Invoke(this, new DoubleClickCellEventArgs(row.Cells[col]));
            DoubleClickRow?.Invoke(this, new DoubleClickRowEventArgs(row, col != null ? "Cell" : "RowSelector"));
            var ui = row.band.Override.RowEditTemplateUIType;
            if (ui == RowEditTemplateUIType.Default) ui = DisplayLayout.Override.RowEditTemplateUIType;
            if (ui == RowEditTemplateUIType.OnDoubleClickRow && row.band.RowEditTemplate != null) ShowEditTemplate(row);
        }

        private void UserHeaderClick(BandView v, int colIndex, bool control)
        {
            var col = v.ColumnAt(colIndex);
            if (col == null) return;
            var band = col.band;
            var action = band.Override.HeaderClickAction;
            if (action == HeaderClickAction.Default) action = DisplayLayout.Override.HeaderClickAction;
            if (action == HeaderClickAction.Select || action == HeaderClickAction.ExternalSortSingle || action == HeaderClickAction.ExternalSortMulti) return;
            var be = new BeforeSortChangeEventArgs(band);
            BeforeSortChange?.Invoke(this, be);
            if (be.Cancel) return;
            bool desc = band.SortedColumns.Contains(col) && !band.SortedColumns.IsDescending(col);
            if (!(action == HeaderClickAction.SortMulti && control)) band.SortedColumns.List.Clear();
            band.SortedColumns.Add(col, desc);
            RaiseAfterSortChange(band);
        }

        private void UserDelete()
        {
            var ad = DisplayLayout.Override.AllowDelete;
            var row = ActiveRow;
            if (row != null && row.band.Override.AllowDelete != DefaultableBoolean.Default) ad = row.band.Override.AllowDelete;
            if (ad == DefaultableBoolean.False) return;
            DeleteSelectedRows(true);
        }

        // a value typed into a band's template add-row: the row is added to the band's list (BeforeRowInsert, the value,
        // AfterRowInsert) as the active add-row; it is committed as the grid's UpdateMode says, on leaving the row or the grid
        private int _templateAdding;

        private void AddFromTemplate(UltraGridBand band, UltraGridColumn col, object value)
        {
            UltraGridRow row;
            _templateAdding++;
            try { row = AddNewRow(band, r => { r.fromAddLine = true; SetCellValue(r.Cells[col], value, true); }); }
            finally { _templateAdding--; }
            if (row == null) return;
            if (UpdateMode == UpdateMode.OnCellChange || UpdateMode == UpdateMode.OnCellChangeOrLostFocus ||
                UpdateMode == UpdateMode.OnRowChangeOrLostFocus && !ContainsFocus) CommitRow(row);
        }

        // ------------------------------------------------------------ the view of one band's rows

        internal sealed class BandView : DataGridView
        {
            private readonly UltraGrid _owner;
            private readonly Func<RowsCollection> _source;
            private List<UltraGridRow> _rows = new List<UltraGridRow>();
            private List<UltraGridColumn> _cols = new List<UltraGridColumn>();
            private string _signature;
            private UltraGridCell _hoverCell;
            private UIElement _hoverElement;

            public BandView(UltraGrid owner, Func<RowsCollection> source)
            {
                _owner = owner;
                _source = source;
                VirtualMode = true;
                AllowUserToAddRows = false;
                AllowUserToDeleteRows = false;
                AllowUserToResizeRows = false;
                AllowUserToOrderColumns = true;
                ReadOnly = false;
                SelectionMode = DataGridViewSelectionMode.FullRowSelect;
                EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2;
                RowHeadersWidth = 24;
                BackgroundColor = SystemColors.Window;
                BorderStyle = BorderStyle.None;
                ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize;
                StandardTab = true;
            }

            // Mono's DataGridView reads Columns[0] for its scroll bars when the view is narrower than its
            // row headers; a view without columns (no data source yet, collapsed panel) only paints its background.
            protected override void OnPaint(PaintEventArgs e)
            {
                if (ColumnCount == 0) { using (var b = new SolidBrush(BackgroundColor)) e.Graphics.FillRectangle(b, ClientRectangle); return; }
                base.OnPaint(e);
            }

            // Mono's DataGridView rebinds on a new BindingContext (a form makes its own the first time a control asks
            // for it) and moves its current cell to the first row: no user's activation, and the rows it would map
            // to may still be those of the grid's previous binding (the view's refresh after a rebind is pending)
            protected override void OnBindingContextChanged(EventArgs e)
            {
                _owner.suppressViewEvents++;
                try { base.OnBindingContextChanged(e); }
                finally { _owner.suppressViewEvents--; }
            }

            public UltraGridBand Band { get; private set; }
            public UltraGridRow RowAt(int i) => i >= 0 && i < _rows.Count ? _rows[i] : null;
            public UltraGridColumn ColumnAt(int i) => i >= 0 && i < _cols.Count ? _cols[i] : null;
            public int RowIndexOf(UltraGridRow r) => r != null ? _rows.IndexOf(r) : -1;

            // the band's template add-row (AllowAddNew TemplateOn…/FixedAddRowOn…, the band's override else the layout's, on a
            // list that takes new items) is one more line (null in _rows) below or above the rows; a row added from it (IsAddRow)
            // stands in its place until it is committed
            private List<UltraGridRow> ViewRows(RowsCollection rc)
            {
                var rows = rc != null ? rc.Rows.Where(r => !r.HiddenResolved).ToList() : new List<UltraGridRow>();
                var aan = AddNew;
                bool top = aan == AllowAddNew.TemplateOnTop || aan == AllowAddNew.TemplateOnTopWithTabRepeat || aan == AllowAddNew.FixedAddRowOnTop;
                if (!top && aan != AllowAddNew.TemplateOnBottom && aan != AllowAddNew.FixedAddRowOnBottom) return rows;
                if (!(rc?.List is IBindingList bl) || !bl.AllowNew) return rows;
                var added = rows.Where(r => r.isAddRow).ToList();
                rows.RemoveAll(r => r.isAddRow);
                if (added.Count == 0) added.Add(null);
                rows.InsertRange(top ? 0 : rows.Count, added);
                return rows;
            }

            internal bool IsTemplateLine(int i) => i >= 0 && i < _rows.Count && _rows[i] == null;
            private AllowAddNew AddNew => Band != null && Band.Override.AllowAddNew != AllowAddNew.Default ? Band.Override.AllowAddNew : _owner.DisplayLayout.Override.AllowAddNew;

            // an empty add line shows its TemplateAddRowPrompt (the band's, else the layout's) in red
            protected override void OnRowPostPaint(DataGridViewRowPostPaintEventArgs e)
            {
                base.OnRowPostPaint(e);
                var prompt = Band != null && !string.IsNullOrEmpty(Band.Override.TemplateAddRowPrompt) ? Band.Override.TemplateAddRowPrompt : _owner.DisplayLayout.Override.TemplateAddRowPrompt;
                if (!IsTemplateLine(e.RowIndex) || string.IsNullOrEmpty(prompt) || IsCurrentCellInEditMode && CurrentCell.RowIndex == e.RowIndex) return;
                var r = e.RowBounds;
                if (RowHeadersVisible) { r.X += RowHeadersWidth; r.Width -= RowHeadersWidth; }
                TextRenderer.DrawText(e.Graphics, prompt, Font, r, Color.Red, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis);
            }

            // RowSelect or CellSelect edit only from code; the template line takes keystrokes all the same (a user adds by typing)
            private void SetEditMode()
            {
                if (IsCurrentCellInEditMode) return;
                var mode = SelectOnly(null) && !(CurrentCell != null && IsTemplateLine(CurrentCell.RowIndex)) ? DataGridViewEditMode.EditProgrammatically : DataGridViewEditMode.EditOnKeystrokeOrF2;
                if (EditMode != mode) EditMode = mode;
            }
            public int ColumnIndexOf(UltraGridColumn c) => _cols.IndexOf(c);
            public int FirstVisibleColumnIndex() => _cols.Count > 0 ? Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).First().Index : -1;

            private bool _sortHeld;

            public void Rebuild()
            {
                var rc = _source();
                Band = rc?.band;
                var cols = Band != null ? Band.VisibleColumnsOrdered().ToList() : new List<UltraGridColumn>();
                var sig = string.Join("|", cols.Select(c => c.Key + ":" + KindOf(c) + ":" + (c.ValueListResolved != null ? c.ValueListResolved.GetHashCode() : 0)));
                if (Band == null && rc == null) sig = "";
                if (sig != _signature || cols.Count != ColumnCount)
                {
                    _signature = sig;
                    if (IsCurrentCellInEditMode) CancelEdit();
                    RowCount = 0;
                    _rows = new List<UltraGridRow>();
                    Columns.Clear();
                    _cols = cols;
                    foreach (var c in cols) Columns.Add(MakeColumn(c));
                }
                _cols = cols;
                var layout = _owner.DisplayLayout;
                for (int i = 0; i < _cols.Count; i++)
                {
                    var c = _cols[i];
                    var gc = Columns[i];
                    gc.HeaderText = c.Header.Caption;
                    gc.ReadOnly = c.ReadOnly || c.Style == ColumnStyle.Button;
                    gc.DefaultCellStyle.WrapMode = c.CellMultiLine == DefaultableBoolean.True ? DataGridViewTriState.True : DataGridViewTriState.NotSet;
                    // (not under an open editor of the column: Mono's editor loses its item as the column's items are cleared)
                    if (gc is DataGridViewComboBoxColumn cbc && !(IsCurrentCellInEditMode && CurrentCell.ColumnIndex == i))
                    {
                        var texts = ValueListTexts(c.ValueListResolved);
                        if (!cbc.Items.Cast<object>().Select(o => o as string).SequenceEqual(texts))
                        {
                            cbc.Items.Clear();
                            foreach (var t in texts.Distinct()) cbc.Items.Add(t);
                        }
                    }
                    gc.SortMode = DataGridViewColumnSortMode.Programmatic;
                    gc.HeaderCell.SortGlyphDirection = c.SortIndicator == SortIndicator.Ascending ? SortOrder.Ascending :
                        c.SortIndicator == SortIndicator.Descending ? SortOrder.Descending : SortOrder.None;
                    if (gc.AutoSizeMode != DataGridViewAutoSizeColumnMode.None) gc.AutoSizeMode = DataGridViewAutoSizeColumnMode.None;
                }
                SetHeaders();
                var rso = _owner.DisplayLayout.Override.RowSelectors;
                if (Band != null && Band.Override.RowSelectors != DefaultableBoolean.Default) rso = Band.Override.RowSelectors;
                RowHeadersVisible = rso != DefaultableBoolean.False;
                FitColumns();
                SetEditMode();
                MultiSelect = Band == null || _owner.RowSelectType(Band) == SelectType.Extended || _owner.RowSelectType(Band) == SelectType.ExtendedAutoDrag;
                var rows = ViewRows(rc);
                bool same = rows.Count == _rows.Count && rows.SequenceEqual(_rows);
                // the same rows in a new order (a sort column's value edited) under an open editor keep their places until its end
                if (!same && IsCurrentCellInEditMode && rows.Count == _rows.Count && !rows.Except(_rows).Any()) { rows = _rows; same = _sortHeld = true; }
                // the rows change under an open editor: keep what the user typed (commit it to its row first)
                if (!same && IsCurrentCellInEditMode) { try { EndEdit(); } catch { } }
                _rows = rows;
                if (!same)
                {
                    if (IsCurrentCellInEditMode) CancelEdit();
                    if (RowCount != rows.Count)
                    {
                        if (rows.Count < RowCount) { RowCount = 0; }
                        RowCount = rows.Count;
                    }
                }
                Invalidate();
            }

            // the band's filter row (FilterUIType.FilterRow) stands under its column headers, above the rows: the header band
            // grows by its height, the headers paint above it (FilterRowHeaderCell) and the grid lays its filter boxes there
            internal int FilterRowHeight;
            // the vertical bar's room, kept free beside the filter row as beside the columns (FitColumns)
            internal int ScrollBarWidth => VerticalScrollBar.Width;

            internal void SetHeaders()
            {
                bool headers = Band == null || Band.ColHeadersVisible;
                ColumnHeadersVisible = headers || FilterRowHeight > 0;
                if (ColumnHeadersVisible) ColumnHeadersHeight = (headers ? 23 : 0) + FilterRowHeight;
            }

            private sealed class FilterRowHeaderCell : DataGridViewColumnHeaderCell
            {
                protected override void Paint(Graphics g, Rectangle clip, Rectangle bounds, int row, DataGridViewElementStates state, object value, object formatted, string error, DataGridViewCellStyle style, DataGridViewAdvancedBorderStyle border, DataGridViewPaintParts parts)
                {
                    bounds.Height -= ((BandView)DataGridView).FilterRowHeight;
                    if (bounds.Height > 0) base.Paint(g, clip, bounds, row, state, value, formatted, error, style, border, parts);
                }
            }

            private bool _fitting;

            // AutoFitStyle: ResizeAllColumns shares the width out by the columns' widths; ExtendLastColumn
            // gives the rest to the last column; None keeps the columns' own widths.
            internal void FitColumns()
            {
                if (_fitting || _cols.Count != ColumnCount) return;
                _fitting = true;
                try
                {
                    var fit = _owner.DisplayLayout.AutoFitStyle;
                    int avail = ClientSize.Width - (RowHeadersVisible ? RowHeadersWidth : 0) - 2;
                    // room for the vertical bar is kept even while it is hidden (see the end)
                    avail -= VerticalScrollBar.Width;
                    var last = Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).LastOrDefault();
                    if (fit == AutoFitStyle.ResizeAllColumns && avail > 20)
                    {
                        double total = _cols.Sum(c => (double)Math.Max(5, c.Width));
                        int used = 0;
                        for (int i = 0; i < _cols.Count; i++)
                        {
                            int w = i == _cols.Count - 1 ? avail - used : (int)(avail * Math.Max(5, _cols[i].Width) / total);
                            if (_cols[i].MaxWidth > 0) w = Math.Min(w, _cols[i].MaxWidth);
                            if (_cols[i].MinWidth > 0) w = Math.Max(w, _cols[i].MinWidth);
                            w = Math.Max(5, w);
                            Columns[i].Width = w;
                            used += w;
                        }
                        // what the columns' MaxWidth leaves over goes to the last column that may still grow
                        var grow = Columns.Cast<DataGridViewColumn>().OrderBy(c => c.DisplayIndex).LastOrDefault(c => _cols[c.Index].MaxWidth <= 0 || c.Width < _cols[c.Index].MaxWidth);
                        if (grow != null && used < avail) grow.Width = Math.Min(grow.Width + avail - used, _cols[grow.Index].MaxWidth > 0 ? _cols[grow.Index].MaxWidth : int.MaxValue);
                    }
                    else
                    {
                        for (int i = 0; i < _cols.Count; i++)
                        {
                            int w = Math.Max(5, _cols[i].Width);
                            if (_cols[i].MaxWidth > 0) w = Math.Min(w, _cols[i].MaxWidth);
                            if (_cols[i].MinWidth > 0) w = Math.Max(w, _cols[i].MinWidth);
                            Columns[i].Width = w;
                        }
                        if (fit == AutoFitStyle.ExtendLastColumn && _cols.Count > 0)
                        {
                            int others = Columns.Cast<DataGridViewColumn>().Where(c => c != last).Sum(c => c.Width);
                            if (avail - others > last.Width) last.Width = avail - others;
                        }
                    }
                    // columns that fit only while the vertical bar is hidden (with rows that fit only while the horizontal
                    // one is) make Mono show and hide the bars in turn, each repaint inside OnPaint (a hang): the last
                    // column gives up that overlap or, too narrow for it, takes the bar's width so the horizontal bar stays
                    int over = Columns.Cast<DataGridViewColumn>().Sum(c => c.Width) - avail;
                    if (last != null && over > 0 && over <= VerticalScrollBar.Width + 2)
                        last.Width += last.Width - over >= Math.Max(20, _cols[last.Index].MinWidth) ? -over : VerticalScrollBar.Width + 3 - over;
                }
                catch { }
                finally { _fitting = false; }
            }

            protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); FitColumns(); }

            protected override void OnColumnWidthChanged(DataGridViewColumnEventArgs e)
            {
                base.OnColumnWidthChanged(e);
                if (_fitting) return;
                var c = ColumnAt(e.Column.Index);
                if (c != null && _owner.DisplayLayout.AutoFitStyle == AutoFitStyle.None) c.WidthFromUser(e.Column.Width);
            }

            internal static string KindOf(UltraGridColumn c)
            {
                if (c.Style == ColumnStyle.Button || c.Style == ColumnStyle.EditButton) return "button";
                if (c.Style == ColumnStyle.CheckBox || c.Style == ColumnStyle.TriStateCheckBox) return "check";
                if (c.Style == ColumnStyle.Image || c.Style == ColumnStyle.ImageWithShadow) return "image";
                if (c.Style == ColumnStyle.Default && (c.DataType == typeof(bool) || c.DataType == typeof(bool?))) return "check";
                if (c.Style == ColumnStyle.Default && (c.DataType == typeof(byte[]) || typeof(Image).IsAssignableFrom(c.DataType))) return "image";
                var vl = c.ValueListResolved;
                if ((vl is ValueList || vl is UltraDropDownBase) && !c.ReadOnly) return "combo";
                return "text";
            }

            private DataGridViewColumn MakeColumn(UltraGridColumn c)
            {
                DataGridViewColumn gc;
                switch (KindOf(c))
                {
                    case "button": gc = new DataGridViewButtonColumn { UseColumnTextForButtonValue = false, FlatStyle = FlatStyle.Standard }; break;
                    case "check": gc = new DataGridViewCheckBoxColumn { ThreeState = c.Style == ColumnStyle.TriStateCheckBox }; break;
                    case "image": gc = new DataGridViewImageColumn { ImageLayout = DataGridViewImageCellLayout.Zoom, ValuesAreIcons = false }; break;
                    case "combo": gc = new DataGridViewComboBoxColumn { DisplayStyle = DataGridViewComboBoxDisplayStyle.Nothing, FlatStyle = FlatStyle.Flat }; break;
                    default: gc = new DataGridViewTextBoxColumn(); break;
                }
                gc.Name = c.Key;
                gc.HeaderCell = new FilterRowHeaderCell();
                gc.DefaultCellStyle.NullValue = KindOf(c) == "image" ? null : gc.DefaultCellStyle.NullValue;
                return gc;
            }

            protected override void OnCellValueNeeded(DataGridViewCellValueEventArgs e)
            {
                base.OnCellValueNeeded(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row == null || col == null || row.removed) return;
                object v;
                try { v = row.GetCellValue(col); } catch { return; }
                switch (KindOf(col))
                {
                    case "check":
                        if (v is bool) e.Value = v;
                        else if (v == null || v is DBNull) e.Value = col.Style == ColumnStyle.TriStateCheckBox ? (object)CheckState.Indeterminate : false;
                        else { try { e.Value = Convert.ToDouble(v) != 0; } catch { e.Value = false; } }
                        break;
                    case "image":
                        if (v is Image) e.Value = v;
                        else if (v is byte[] bytes && bytes.Length > 0)
                        {
                            try { using (var ms = new System.IO.MemoryStream(bytes)) e.Value = new Bitmap(Image.FromStream(ms)); } catch { e.Value = null; }
                        }
                        else if (row.CellAppearance?.Image is Image ri) e.Value = ri;
                        else e.Value = null;
                        break;
                    case "combo":
                        {
                            var text = FormatCellText(col, v);
                            if (Columns[e.ColumnIndex] is DataGridViewComboBoxColumn cbc && !cbc.Items.Contains(text)) cbc.Items.Add(text);
                            e.Value = text;
                        }
                        break;
                    default:
                        e.Value = FormatCellText(col, v);
                        break;
                }
            }

            protected override void OnCellValuePushed(DataGridViewCellValueEventArgs e)
            {
                base.OnCellValuePushed(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row == null && !IsTemplateLine(e.RowIndex) || col == null) return;
                object value = e.Value;
                if ((KindOf(col) == "text" || KindOf(col) == "combo") && col.ValueListResolved != null && value is string s)
                {
                    var lv = ValueListValue(col.ValueListResolved, s, out bool found);
                    if (found) value = lv;
                }
                if (KindOf(col) == "check" && value is CheckState cs) value = cs == CheckState.Indeterminate ? (object)DBNull.Value : cs == CheckState.Checked;
                if (KindOf(col) == "check" && col.descriptor != null && col.DataType != typeof(bool) && value is bool bv)
                {
                    try { value = Convert.ChangeType(bv ? -1 : 0, System.Nullable.GetUnderlyingType(col.DataType) ?? col.DataType); } catch { }
                }
                if (row == null)
                {
                    // the add's events may move the focus away (frmArtikel's AfterRowActivate): the view's Leave ends the same
                    // edit again and pushes the value once more, still into the template line; the row it adds is the one
                    if (value == null || Equals(value, "") || _owner._templateAdding > 0) return;
                    _owner.AddFromTemplate(Band, col, value);
                    var now = ViewRows(_source());
                    if (now.Count == _rows.Count) _rows = now;
                    return;
                }
                if (Equals(FormatCellText(col, row.GetCellValue(col)), value as string) || col.Nullable == Nullable.Disallow && Equals(value, "")) return;
                _owner.SetCellValue(row.Cells[col], value, true);
                if (_owner.UpdateMode == UpdateMode.OnCellChange || _owner.UpdateMode == UpdateMode.OnCellChangeOrLostFocus) _owner.CommitRow(row);
            }

            protected override void OnCellFormatting(DataGridViewCellFormattingEventArgs e)
            {
                base.OnCellFormatting(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row == null && IsTemplateLine(e.RowIndex))
                {
                    e.CellStyle.BackColor = SystemColors.Control;
                    ApplyAppearance(e.CellStyle, _owner.DisplayLayout.Override.TemplateAddRowAppearance);
                    ApplyAppearance(e.CellStyle, Band?.Override.TemplateAddRowAppearance);
                }
                if (row == null || col == null) return;
                try
                {
                    AppearanceBase a = null;
                    if (row.Cells.Exists(col.Key)) a = row.Cells[col].Appearance;
                    ApplyAppearance(e.CellStyle, col.CellAppearance);
                    ApplyAppearance(e.CellStyle, row.Appearance);
                    ApplyAppearance(e.CellStyle, a);
                }
                catch { }
            }

            // a value list with pictures (DisplayStyle Picture, …AndPicture) draws the item's image (none where the item has
            // none) and, for the latter, its display text or data value after it, placed by the column's ImageHAlign
            protected override void OnCellPainting(DataGridViewCellPaintingEventArgs e)
            {
                base.OnCellPainting(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (e.Handled || row == null || col == null || !(col.ValueListResolved is ValueList vl) || vl.DisplayStyle < ValueListDisplayStyle.DisplayTextAndPicture) return;
                ValueListItem item;
                try { item = vl.FindByDataValue(row.GetCellValue(col)); } catch { return; }
                var img = item?.Appearance.Image as Image;
                var text = vl.DisplayStyle == ValueListDisplayStyle.Picture ? "" : vl.DisplayStyle == ValueListDisplayStyle.DataValueAndPicture && item != null ? Convert.ToString(item.DataValue) : e.FormattedValue as string ?? "";
                e.Paint(e.ClipBounds, e.PaintParts & ~DataGridViewPaintParts.ContentForeground);
                var r = e.CellBounds;
                var flags = TextFormatFlags.NoPadding | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis;
                int iw = img == null ? 0 : img.Width + (text == "" ? 0 : 2), w = iw + (text == "" ? 0 : TextRenderer.MeasureText(e.Graphics, text, e.CellStyle.Font, r.Size, flags).Width);
                var ha = col.CellAppearance.ImageHAlign;
                int x = Math.Max(r.X + 1, ha == HAlign.Center ? r.X + (r.Width - w) / 2 : ha == HAlign.Right ? r.Right - w - 2 : r.X + 2);
                var state = e.Graphics.Save();
                e.Graphics.IntersectClip(r);
                if (img != null) e.Graphics.DrawImage(img, x, r.Y + (r.Height - img.Height) / 2, img.Width, img.Height);
                bool sel = (e.State & DataGridViewElementStates.Selected) != 0;
                if (text != "") TextRenderer.DrawText(e.Graphics, text, e.CellStyle.Font, new Rectangle(x + iw, r.Y, r.Right - x - iw, r.Height), sel ? e.CellStyle.SelectionForeColor : e.CellStyle.ForeColor, flags);
                e.Graphics.Restore(state);
                e.Handled = true;
            }

            private void ApplyAppearance(DataGridViewCellStyle style, AppearanceBase a)
            {
                if (a == null) return;
                if (!a.BackColor.IsEmpty && a.BackColor.A > 0) style.BackColor = a.BackColor;
                if (!a.ForeColor.IsEmpty) style.ForeColor = a.ForeColor;
                if (a.TextHAlign != HAlign.Default)
                {
                    var v = a.TextVAlign == VAlign.Top ? 0 : a.TextVAlign == VAlign.Bottom ? 2 : 1;
                    var h = a.TextHAlign == HAlign.Left ? 0 : a.TextHAlign == HAlign.Center ? 1 : 2;
                    var table = new[,] {
                        { DataGridViewContentAlignment.TopLeft, DataGridViewContentAlignment.TopCenter, DataGridViewContentAlignment.TopRight },
                        { DataGridViewContentAlignment.MiddleLeft, DataGridViewContentAlignment.MiddleCenter, DataGridViewContentAlignment.MiddleRight },
                        { DataGridViewContentAlignment.BottomLeft, DataGridViewContentAlignment.BottomCenter, DataGridViewContentAlignment.BottomRight } };
                    style.Alignment = table[v, h];
                }
                var fd = a.FontData;
                if (fd != null && (fd.Bold == DefaultableBoolean.True || fd.Italic == DefaultableBoolean.True || fd.Underline == DefaultableBoolean.True || fd.Strikeout == DefaultableBoolean.True))
                {
                    var fs = FontStyle.Regular;
                    if (fd.Bold == DefaultableBoolean.True) fs |= FontStyle.Bold;
                    if (fd.Italic == DefaultableBoolean.True) fs |= FontStyle.Italic;
                    if (fd.Underline == DefaultableBoolean.True) fs |= FontStyle.Underline;
                    if (fd.Strikeout == DefaultableBoolean.True) fs |= FontStyle.Strikeout;
                    style.Font = StyledFont(fs);
                }
            }

            private readonly Dictionary<FontStyle, Font> _fonts = new Dictionary<FontStyle, Font>();
            private Font StyledFont(FontStyle fs)
            {
                if (!_fonts.TryGetValue(fs, out var f)) { f = new Font(Font, fs); _fonts[fs] = f; }
                return f;
            }

            protected override void OnCurrentCellChanged(EventArgs e)
            {
                base.OnCurrentCellChanged(e);
                SetEditMode();
                if (_owner.suppressViewEvents > 0 || CurrentCell == null) return;
                _owner.UserActivate(this, CurrentCell.RowIndex, CurrentCell.ColumnIndex);
            }

            protected override void OnSelectionChanged(EventArgs e)
            {
                base.OnSelectionChanged(e);
                if (_owner.suppressViewEvents > 0) return;
                _owner.UserSelectionChanged(this);
            }

            protected override void OnCellClick(DataGridViewCellEventArgs e)
            {
                base.OnCellClick(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row == null || col == null) return;
                _owner.ClickCell?.Invoke(_owner, new ClickCellEventArgs(row.Cells[col]));
            }

            // a click on the drop-down button of an editable list cell opens its editor with the list dropped down, whatever the
            // click action (also where a click only selects: RowSelect, CellSelect), as the library does
            protected override void OnCellMouseClick(DataGridViewCellMouseEventArgs e)
            {
                base.OnCellMouseClick(e);
                var col = ColumnAt(e.ColumnIndex);
                if (e.Button != MouseButtons.Left || e.RowIndex < 0 || col == null || KindOf(col) != "combo" ||
                    IsCurrentCellInEditMode || e.X < GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, false).Width - SystemInformation.VerticalScrollBarWidth) return;
                // the cell's text goes into the list before the editor opens (not while it is open: Mono's list sync fails)
                _ = this[e.ColumnIndex, e.RowIndex].Value;
                _owner.programmaticEdit = true;
                try { BeginEdit(false); } finally { _owner.programmaticEdit = false; }
                BeginInvoke((MethodInvoker)(() => { if (EditingControl is ComboBox cb) DropList(cb, true); }));
            }

            // Mono's list takes the mouse (a click outside it closes it, the wheel scrolls it) only when a click on its box opened it:
            // a list opened from here is given the mouse as that click gives it
            private static readonly System.Reflection.FieldInfo monoList = typeof(ComboBox).GetField("listbox_ctrl", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            private static void DropList(ComboBox cb, bool open)
            {
                cb.DroppedDown = open;
                if (open && cb.DroppedDown && monoList?.GetValue(cb) is Control list) list.Capture = true;
            }

            // Mono hands the open list a button-up that was queued before the list took the mouse, with the coordinates of the window where
            // it happened: on a busy machine the click that opened a list editor picked the item under the cell's coordinates (a double
            // click on a phone's Typ cell gave "Telefon:"). Such a button-up, on an item by its coordinates but with the pointer off the
            // list, closes the list unpicked, as one that comes in time does.
            private sealed class StaleListUp : IMessageFilter
            {
                private static readonly StaleListUp instance = new StaleListUp();
                private ComboBox editor;
                internal static void Watch(ComboBox cb) { instance.editor = cb; Application.RemoveMessageFilter(instance); Application.AddMessageFilter(instance); }
                public bool PreFilterMessage(ref Message m)
                {
                    if (m.Msg != 0x202 || editor == null || editor.IsDisposed || !editor.DroppedDown || !(monoList?.GetValue(editor) is Control list) || !list.IsHandleCreated || m.HWnd != list.Handle) return false;
                    var at = new Point(unchecked((short)(long)m.LParam), unchecked((short)((long)m.LParam >> 16)));
                    if (!list.ClientRectangle.Contains(at) || list.RectangleToScreen(list.ClientRectangle).Contains(Control.MousePosition)) return false;
                    editor.DroppedDown = false;
                    return true;
                }
            }

            protected override void OnCellContentClick(DataGridViewCellEventArgs e)
            {
                base.OnCellContentClick(e);
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row == null || col == null) return;
                if (KindOf(col) == "button")
                {
                    if (_owner.ActiveRow != row) _owner.SetActiveRow(row, false);
                    _owner.ClickCellButton?.Invoke(_owner, new CellEventArgs(row.Cells[col]));
                }
                else if (KindOf(col) == "check" && !col.ReadOnly)
                {
                    CommitEdit(DataGridViewDataErrorContexts.Commit);
                }
            }

            protected override void OnCellDoubleClick(DataGridViewCellEventArgs e)
            {
                base.OnCellDoubleClick(e);
                if (e.RowIndex < 0) return;
                _owner.UserDoubleClick(this, e.RowIndex, e.ColumnIndex);
            }

            protected override void OnColumnHeaderMouseClick(DataGridViewCellMouseEventArgs e)
            {
                base.OnColumnHeaderMouseClick(e);
                if (e.Button != MouseButtons.Left) return;
                _owner.UserHeaderClick(this, e.ColumnIndex, (ModifierKeys & Keys.Control) != 0);
            }

            // RowSelect or CellSelect (the column's, else its band's override, else the layout's): no click starts an edit
            private bool SelectOnly(UltraGridColumn c) => ClickAction(c) == CellClickAction.RowSelect || ClickAction(c) == CellClickAction.CellSelect;
            private CellClickAction ClickAction(UltraGridColumn c) => c != null && c.CellClickAction != CellClickAction.Default ? c.CellClickAction
                    : Band != null && Band.Override.CellClickAction != CellClickAction.Default ? Band.Override.CellClickAction : _owner.DisplayLayout.Override.CellClickAction;

            private string _editBegan;

            protected override void OnCellBeginEdit(DataGridViewCellCancelEventArgs e)
            {
                base.OnCellBeginEdit(e);
                if (SelectOnly(ColumnAt(e.ColumnIndex)) && !_owner.programmaticEdit && !IsTemplateLine(e.RowIndex))
                {
                    e.Cancel = true;
                    return;
                }
                var ce = new CancelEventArgs();
                _owner.BeforeEnterEditMode?.Invoke(_owner, ce);
                if (ce.Cancel) { e.Cancel = true; return; }
                _editBegan = RowAt(e.RowIndex) is UltraGridRow row && ColumnAt(e.ColumnIndex) is UltraGridColumn col ? FormatCellText(col, row.GetCellValue(col)) : null;
                BeginInvoke((MethodInvoker)(() => _owner.AfterEnterEditMode?.Invoke(_owner, EventArgs.Empty)));
            }

            protected override void OnCellEndEdit(DataGridViewCellEventArgs e)
            {
                base.OnCellEndEdit(e);
                if (_sortHeld) { _sortHeld = false; _owner.RowsLayoutChanged(); }
                _owner.AfterExitEditMode?.Invoke(_owner, EventArgs.Empty);
            }

            protected override void OnCellValidating(DataGridViewCellValidatingEventArgs e)
            {
                base.OnCellValidating(e);
                if (!IsCurrentCellInEditMode) return;
                var ce = new CancelEventArgs();
                _owner.BeforeExitEditMode?.Invoke(_owner, ce);
                if (ce.Cancel) { e.Cancel = true; return; }
                // a Nullable.Disallow cell the user emptied is refused (its message shown): the edit stays open
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                if (row != null && col != null && col.Nullable == Nullable.Disallow && Equals(e.FormattedValue, "") && FormatCellText(col, row.GetCellValue(col)) != "" && _owner.RefusedEmpty(row.Cells[col])) e.Cancel = true;
            }

            // Esc in a list editor picks again the text the cell had as its edit began (a pick is in the cell at once): the cell and
            // what the program computes from it (CellChange) go back, as in a text editor; Esc outside a cell's edit in a row typed
            // into the add line and not yet stored (refused): the row is dropped
            protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
            {
                if (keyData == Keys.Escape && IsCurrentCellInEditMode && EditingControl is ComboBox cb && _editBegan != null && cb.Text != _editBegan) cb.SelectedIndex = cb.Items.IndexOf(_editBegan);
                var row = CurrentCell != null ? RowAt(CurrentCell.RowIndex) : null;
                if (keyData == Keys.Escape && !IsCurrentCellInEditMode && row != null && row.isAddRow && row.fromAddLine) { _owner.CancelRow(row); return true; }
                return base.ProcessCmdKey(ref msg, keyData);
            }

            protected override void OnCurrentCellDirtyStateChanged(EventArgs e)
            {
                base.OnCurrentCellDirtyStateChanged(e);
                if (!IsCurrentCellDirty || CurrentCell == null) return;
                var row = RowAt(CurrentCell.RowIndex);
                var col = ColumnAt(CurrentCell.ColumnIndex);
                if (row == null || col == null) return;
                if (KindOf(col) == "check" || KindOf(col) == "combo") CommitEdit(DataGridViewDataErrorContexts.Commit);
                if (!(EditingControl is TextBoxBase)) _owner.CellChange?.Invoke(_owner, new CellEventArgs(row.Cells[col]));
            }

            // the library raises CellChange on every keystroke of a text editor (read the editor's text through Cell.Text) and on
            // every change of a list editor's item, typed or picked (Mono's list editor reports no change to the view)
            protected override void OnEditingControlShowing(DataGridViewEditingControlShowingEventArgs e)
            {
                base.OnEditingControlShowing(e);
                if (e.Control is TextBoxBase tb) { tb.TextChanged -= EditorTextChanged; tb.TextChanged += EditorTextChanged; }
                if (e.Control is TextBox mt) { mt.Multiline = mt.AcceptsReturn = MultiLine(); mt.MaxLength = MaxLength(); }
                if (e.Control is ComboBox cb) { cb.SelectedIndexChanged -= EditorItemChanged; cb.SelectedIndexChanged += EditorItemChanged; _typed = ""; StaleListUp.Watch(cb); }
                e.Control.MouseDown -= EditorMouseDown; e.Control.MouseDown += EditorMouseDown;
                e.Control.KeyUp -= EditorKeyUp; e.Control.KeyUp += EditorKeyUp;
                e.Control.KeyDown -= EditorKeyDown; e.Control.KeyDown += EditorKeyDown;
            }

            // a click on a cell opens its editor under the mouse: the second click of a double-click lands in the editor
            // (not the view, which then sees no double-click), and is the row's double-click all the same; so is a
            // double-click on an editor left open (its own second click); the view's own press, which Mono hands on to a list editor
            // that it shows again, is not the editor's
            private DateTime _cellDownAt;
            private Point _cellDownPos;
            private bool _viewDown;

            private void EditorMouseDown(object sender, MouseEventArgs e)
            {
                var p = ((Control)sender).PointToScreen(e.Location);
                var box = new Rectangle(_cellDownPos, Size.Empty);
                box.Inflate(SystemInformation.DoubleClickSize);
                if (e.Button != MouseButtons.Left || _viewDown || CurrentCell == null || e.Clicks < 2 && (!box.Contains(p) ||
                    (DateTime.Now - _cellDownAt).TotalMilliseconds > SystemInformation.DoubleClickTime)) return;
                _cellDownAt = DateTime.MinValue;
                _owner.UserDoubleClick(this, CurrentCell.RowIndex, CurrentCell.ColumnIndex);
            }

            // a key's KeyUp in the cell's editor reaches the grid (F3 there opens the blank article); F2 first leaves edit
            // mode (the library's toggle), not the F2 whose KeyDown opened the editor; so in the view, which keeps the focus
            // of a list editor
            private bool _f2Opened;

            private void EditorKeyUp(object sender, KeyEventArgs e)
            {
                EndByF2(e);
                if (e.KeyCode == Keys.F2) _f2Opened = false;
                _owner.OnKeyUp(e);
            }

            private void EndByF2(KeyEventArgs e) { if (e.KeyCode == Keys.F2 && IsCurrentCellInEditMode && !_f2Opened) { try { EndEdit(); } catch { } Focus(); } }

            // Mono's cell editor keeps Tab and Enter (its KeyDown): the grid's line takes them; F4 in a list editor that has the
            // focus opens or closes its list (Mono's list takes Alt+Down only; keys sent on by the view go through its OnKeyDown)
            private void EditorKeyDown(object sender, KeyEventArgs e)
            {
                if (LineKey(e.KeyData)) e.Handled = e.SuppressKeyPress = true;
                else if (sender is ComboBox cb && cb.Focused && e.KeyCode == Keys.F4) { DropList(cb, !cb.DroppedDown); e.Handled = e.SuppressKeyPress = true; }
            }

            // Up and Down in a list cell's editor move in its list, open or closed: the row stays (the library moves by them only
            // outside edit mode; Mono's view moves the row after its list editor has taken the key); Esc in a cell's editor closes it
            // and the keys stay with the view (Mono's CancelEdit takes the focused editor away and, unlike its EndEdit, focuses no control)
            protected override bool ProcessDataGridViewKey(KeyEventArgs e)
            {
                if (IsCurrentCellInEditMode && EditingControl is ComboBox && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)) return true;
                if (e.KeyCode == Keys.Escape && IsCurrentCellInEditMode && base.ProcessDataGridViewKey(e)) { Focus(); return true; }
                // Enter in a cell's editor ends the edit and the row stays active (the library goes to no other row by it; Mono's view
                // goes down a row, in a sorted list to the row below the edited one's old place before it takes its sorted place);
                // in a multi-line cell (CellMultiLine) Enter types a new line, as the library's editor does
                if (e.KeyData == Keys.Enter && IsCurrentCellInEditMode && EditingControl is TextBox mt && MultiLine()) { mt.SelectedText = Environment.NewLine; return true; }
                if (e.KeyData == Keys.Enter && IsCurrentCellInEditMode) { if (EndEdit()) Focus(); return true; }
                return base.ProcessDataGridViewKey(e);
            }

            private bool MultiLine() => CurrentCell != null && ColumnAt(CurrentCell.ColumnIndex)?.CellMultiLine == DefaultableBoolean.True;
            private int MaxLength() => CurrentCell != null && ColumnAt(CurrentCell.ColumnIndex) is UltraGridColumn c && c.MaxLength > 0 ? c.MaxLength : 32767; // the column's MaxLength limits what is typed

            private static bool DropKey(KeyEventArgs e) => e.KeyCode == Keys.F4 || e.KeyData == (Keys.Alt | Keys.Down);

            // letters typed into a list editor pick the first item that begins with all letters typed so far (a pause starts anew),
            // whatever the cell held (Mono's list takes each letter alone, on from the item it holds)
            private string _typed = "";
            private DateTime _typedAt;
            protected override bool ProcessKeyPreview(ref Message m)
            {
                if (m.Msg != 0x102 || !IsCurrentCellInEditMode || !(EditingControl is ComboBox cb) || cb.DropDownStyle != ComboBoxStyle.DropDownList || char.IsControl((char)(int)m.WParam)) return base.ProcessKeyPreview(ref m);
                _typed = ((DateTime.Now - _typedAt).TotalSeconds > 1 ? "" : _typed) + (char)(int)m.WParam;
                _typedAt = DateTime.Now;
                int i = cb.FindString(_typed);
                if (i >= 0) cb.SelectedIndex = i;
                return true;
            }

            // in a line that takes edits Tab ends the cell's edit and goes to the line's next editable cell, Shift+Tab to its previous
            // one (from the add line's last cell, with TabRepeat, Tab goes to a new add line); Enter in the add line ends the edit and
            // adds the row (an empty add line adds nothing; a multi-line cell's editor takes Enter as a new line); the add line is
            // then ready for the next row
            private bool LineKey(Keys keyData)
            {
                bool back = keyData == (Keys.Shift | Keys.Tab);
                if (CurrentCell == null || keyData != Keys.Tab && !back && keyData != Keys.Enter || keyData == Keys.Enter && IsCurrentCellInEditMode && MultiLine()) return false;
                int ri = CurrentCell.RowIndex;
                bool addLine = IsTemplateLine(ri) || RowAt(ri)?.isAddRow == true;
                int at = CurrentCell.OwningColumn.DisplayIndex;
                var next = Columns.Cast<DataGridViewColumn>().Where(c => c.Visible && !c.ReadOnly && (back ? c.DisplayIndex < at : c.DisplayIndex > at)).OrderBy(c => back ? -c.DisplayIndex : c.DisplayIndex).FirstOrDefault();
                if (keyData == Keys.Enter ? !addLine : SelectOnly(ColumnAt(CurrentCell.ColumnIndex)) && !addLine || next == null && !(addLine && !back && AddNew == AllowAddNew.TemplateOnTopWithTabRepeat)) return false;
                if (IsCurrentCellInEditMode) { if (!EndEdit()) return true; Focus(); }
                if (keyData != Keys.Enter && next != null) { CurrentCell = Rows[ri].Cells[next.Index]; return true; }
                var row = RowAt(ri);
                if (row != null && row.isAddRow && !_owner.CommitRow(row)) return true;
                BeginInvoke((MethodInvoker)(() => { int t = _rows.IndexOf(null); if (t >= 0 && ColumnCount > 0) CurrentCell = Rows[t].Cells[FirstVisibleColumnIndex()]; }));
                return true;
            }

            private bool _refreshingEditor;
            internal void RefreshEditor() { _refreshingEditor = true; try { RefreshEdit(); } finally { _refreshingEditor = false; } }

            private void EditorTextChanged(object sender, EventArgs e)
            {
                if (_refreshingEditor || !IsCurrentCellInEditMode || CurrentCell == null || !ReferenceEquals(sender, EditingControl)) return;
                var row = RowAt(CurrentCell.RowIndex);
                var col = ColumnAt(CurrentCell.ColumnIndex);
                if (row != null && col != null) _owner.CellChange?.Invoke(_owner, new CellEventArgs(row.Cells[col]));
            }

            // the item taken into the cell at once (as a check box's click), then CellChange; not the editor's own setting to the
            // cell's value as it opens
            private void EditorItemChanged(object sender, EventArgs e)
            {
                if (!IsCurrentCellInEditMode || CurrentCell == null || !ReferenceEquals(sender, EditingControl)) return;
                var row = RowAt(CurrentCell.RowIndex);
                var col = ColumnAt(CurrentCell.ColumnIndex);
                if (row == null || col == null || ((ComboBox)sender).Text == FormatCellText(col, row.GetCellValue(col))) return;
                CommitEdit(DataGridViewDataErrorContexts.Commit);
                _owner.CellChange?.Invoke(_owner, new CellEventArgs(row.Cells[col]));
            }

            protected override void OnDataError(bool displayErrorDialogIfNoHandler, DataGridViewDataErrorEventArgs e)
            {
                e.ThrowException = false;
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                var cell = row != null && col != null ? row.Cells[col] : null;
                var ee = new ErrorEventArgs(ErrorType.Data, e.Exception?.Message, new DataErrorInfo(cell, e.Exception));
                _owner.OnError(ee);
            }

            // a row's selector (column -1) is entered and left by OnMouseMove: Mono's view has no cell there, and enters a cell
            // from it without leaving it; an element still entered is left first
            protected override void OnCellMouseEnter(DataGridViewCellEventArgs e)
            {
                if (e.ColumnIndex >= 0) base.OnCellMouseEnter(e);
                if (_hoverElement != null) OnCellMouseLeave(new DataGridViewCellEventArgs(-1, -1));
                var row = RowAt(e.RowIndex);
                var col = ColumnAt(e.ColumnIndex);
                UIElement elem;
                var main = new UltraGridUIElement(_owner);
                if (row != null && col != null)
                {
                    _hoverCell = row.Cells[col];
                    var rowElem = new RowUIElement(main, RectOf(this, GetRowDisplayRectangle(e.RowIndex, false)), row);
                    var r = RectOf(this, GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, false));
                    // an EditButton cell is its text with the button at its right end: over the text the text's element, over the button
                    // the EditButtonUIElement (the image drawn on it, if it has one, its ImageUIElement); a Button cell is a CellButtonUIElement
                    elem = OnEditButtonText(col, e.ColumnIndex, e.RowIndex, PointToClient(MousePosition).X) ? new EditorWithTextDisplayTextUIElement(new CellUIElement(rowElem, r, _hoverCell), _hoverCell.Text) { Rect = r }
                         : col.Style == ColumnStyle.EditButton ? (col.CellButtonAppearance?.Image is Image img ? new ImageUIElement(new EditButtonUIElement(new CellUIElement(rowElem, r, _hoverCell), r, _hoverCell), img) { Rect = r }
                                                                                                              : (UIElement)new EditButtonUIElement(new CellUIElement(rowElem, r, _hoverCell), r, _hoverCell))
                         : KindOf(col) == "button" ? (UIElement)new CellButtonUIElement(new CellUIElement(rowElem, r, _hoverCell), r, _hoverCell)
                                                   : new CellUIElement(rowElem, r, _hoverCell);
                }
                else if (row != null)
                    elem = new RowSelectorUIElement(new RowUIElement(main, RectOf(this, GetRowDisplayRectangle(e.RowIndex, false)), row), Rectangle.Empty, row);
                else if (col != null)
                    elem = new HeaderUIElement(main, RectOf(this, GetCellDisplayRectangle(e.ColumnIndex, -1, false)), col.Header);
                else return;
                _hoverElement = elem;
                _owner.MouseEnterElement?.Invoke(_owner, new UIElementEventArgs(elem));
            }

            private const int EditButtonWidth = 18;
            private bool OnEditButtonText(UltraGridColumn col, int ci, int ri, int x) => col.Style == ColumnStyle.EditButton && x < GetCellDisplayRectangle(ci, ri, false).Right - EditButtonWidth;

            // within an EditButton cell the mouse goes from its text to its button and back: each is entered as its own element
            protected override void OnCellMouseMove(DataGridViewCellMouseEventArgs e)
            {
                base.OnCellMouseMove(e);
                var col = ColumnAt(e.ColumnIndex);
                if (_hoverElement == null || col == null || col.Style != ColumnStyle.EditButton) return;
                int x = GetCellDisplayRectangle(e.ColumnIndex, e.RowIndex, false).X + e.X;
                if (OnEditButtonText(col, e.ColumnIndex, e.RowIndex, x) == _hoverElement is EditorWithTextDisplayTextUIElement) return;
                var cea = new DataGridViewCellEventArgs(e.ColumnIndex, e.RowIndex);
                OnCellMouseLeave(cea);
                OnCellMouseEnter(cea);
            }

            // Mono's view shows no ToolTipText of its cells: the mouse resting on a cell shows its UltraGridCell's (else its row's), on a
            // row's selector the row's, on a column header the header's, as they are then (MouseEnterElement handlers set them), just below
            // the pointer (a window under it would take the mouse from the view); it goes when the mouse goes on to another part, leaves
            // or presses (not shown again before the mouse goes on: a dialog the click opens comes up without it)
            private readonly ToolTip _tip = new ToolTip();
            private HitTestInfo _tipAt = HitTestInfo.Nowhere;
            private bool _tipPressed; // pressed on this part: the hover Mono armed as the mouse came (it still comes after a quick press) shows nothing
            protected override void OnMouseHover(EventArgs e)
            {
                base.OnMouseHover(e);
                if (_tipPressed) return;
                var at = PointToClient(MousePosition);
                var ht = HitTest(at.X, at.Y);
                var row = RowAt(ht.RowIndex);
                var col = ColumnAt(ht.ColumnIndex);
                var text = ht.Type == DataGridViewHitTestType.Cell && row != null && col != null ? row.Cells[col].ToolTipText ?? row.ToolTipText
                         : ht.Type == DataGridViewHitTestType.RowHeader ? row?.ToolTipText : ht.Type == DataGridViewHitTestType.ColumnHeader ? col?.Header.ToolTipText : null;
                if (string.IsNullOrEmpty(text)) return;
                _tip.Show(text, this, at.X, at.Y + SystemInformation.CursorSize.Height);
                // Mono leaves it where it was put: it is moved left into the screen's working area, and at the bottom 4 px above the pointer (off a small move up)
                if (!(tipWindow?.GetValue(_tip) is Control w)) return;
                if (w.Bottom > Screen.FromControl(w).WorkingArea.Bottom) w.Top = PointToScreen(at).Y - w.Height - 4;
                Infragistics.Win.Misc.UltraPopupControlContainer.WithinScreen(w);
            }
            private static readonly System.Reflection.FieldInfo tipWindow = typeof(ToolTip).GetField("tooltip_window", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            // Mono raises MouseHover once after the mouse entered the view: going on to another part arms it again for the next
            private static readonly System.Reflection.MethodInfo resetHover = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUI")?.GetMethod("ResetMouseHover", System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.NonPublic);
            private void TipMoved(HitTestInfo ht)
            {
                if (ht.Type == _tipAt.Type && ht.RowIndex == _tipAt.RowIndex && ht.ColumnIndex == _tipAt.ColumnIndex) return; // the same part (Mono's Equals also compares the pointer's x and y)
                _tipAt = ht;
                _tipPressed = false;
                _tip.Hide(this);
                resetHover?.Invoke(null, new object[] { Handle });
            }

            protected override void OnCellMouseLeave(DataGridViewCellEventArgs e)
            {
                if (e.ColumnIndex >= 0) base.OnCellMouseLeave(e);
                if (_hoverElement == null) return;
                var elem = _hoverElement;
                _hoverElement = null;
                _hoverCell = null;
                _owner.MouseLeaveElement?.Invoke(_owner, new UIElementEventArgs(elem));
            }

            protected override bool ProcessDialogKey(Keys keyData)
            {
                if (keyData == Keys.Enter && !IsCurrentCellInEditMode)
                {
                    var ke = new KeyEventArgs(keyData);
                    _enterForwarded = true;
                    _owner.OnKeyDown(ke);
                    if (ke.Handled) return true;
                }
                // a message loop offers Tab and Enter as dialog keys before the editor or the view sees them (DoEvents does not)
                if (LineKey(keyData)) return true;
                return base.ProcessDialogKey(keyData);
            }

            private bool _enterForwarded;
            private static readonly System.Reflection.PropertyInfo activeTracker = typeof(Control).GetProperty("ActiveTracker", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);

            protected override void OnKeyDown(KeyEventArgs e)
            {
                if (e.KeyCode == Keys.F2) _f2Opened = !IsCurrentCellInEditMode;
                if (e.KeyCode == Keys.Enter && _enterForwarded) _enterForwarded = false;
                else _owner.OnKeyDown(e);
                _enterForwarded = false;
                if (e.Handled) return;
                if (LineKey(e.KeyData)) { e.Handled = true; return; }
                // a selected cell (CellSelect) that takes edits opens its editor by key, as in the library: F2, and F4 or
                // Alt+Down with its list dropped down; F4 and Alt+Down open (or close) the list of any list cell that takes edits,
                // its editor opened first (Mono's view opens the editor for them and sends F4 on to it, which ignores it)
                var keyCol = CurrentCell != null ? ColumnAt(CurrentCell.ColumnIndex) : null;
                bool listKey = DropKey(e) && keyCol != null && KindOf(keyCol) == "combo";
                if (listKey || (e.KeyCode == Keys.F2 || DropKey(e)) && !IsCurrentCellInEditMode && keyCol != null && ClickAction(keyCol) == CellClickAction.CellSelect)
                {
                    // Mono's menu of the MDI frame (a maximized child) starts its keyboard navigation on the Alt of Alt+Down (Windows
                    // only on Alt alone) and takes Up and Down from then on: the list's keys end it
                    if (DropKey(e) && TopLevelControl != null && activeTracker?.GetValue(TopLevelControl) is object tracker)
                        tracker.GetType().GetMethod("Deactivate", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)?.Invoke(tracker, null);
                    if (!IsCurrentCellInEditMode) _owner.PerformAction(UltraGridAction.EnterEditMode);
                    if (IsCurrentCellInEditMode && e.KeyCode != Keys.F2 && EditingControl is ComboBox cb) DropList(cb, !cb.DroppedDown);
                    e.Handled = true;
                    return;
                }
                if (e.KeyCode == Keys.Delete && !IsCurrentCellInEditMode)
                {
                    _owner.UserDelete();
                    e.Handled = true;
                    return;
                }
                base.OnKeyDown(e);
            }

            protected override void OnKeyUp(KeyEventArgs e) { EndByF2(e); _enterForwarded = _f2Opened = false; _owner.OnKeyUp(e); if (!e.Handled) base.OnKeyUp(e); }
            protected override void OnKeyPress(KeyPressEventArgs e) { _owner.OnKeyPress(e); if (!e.Handled) base.OnKeyPress(e); }
            private MouseEventArgs Shift(MouseEventArgs e) => new MouseEventArgs(e.Button, e.Clicks, e.X + Left, e.Y + Top, e.Delta);
            protected override void OnMouseDown(MouseEventArgs e)
            {
                if (e.Button == MouseButtons.Left && e.Clicks == 1) { _cellDownAt = DateTime.Now; _cellDownPos = PointToScreen(e.Location); }
                _tip.Hide(this);
                _tipPressed = true;
                // Mono's click selects the view but gives no focus while the form holds none (an editor that had it was closed
                // by a rebind or another view's click): the view takes it, so the keys that follow reach it
                if (!ContainsFocus) Focus();
                bool editing = IsCurrentCellInEditMode;
                // the grid selects and activates with the left button only: a right click (for the context menu) leaves the
                // selection, the active row and edit mode as they are (Mono's DataGridView selects and edits on it)
                if (e.Button != MouseButtons.Right) { _viewDown = true; try { base.OnMouseDown(e); } finally { _viewDown = false; } }
                // a click on a row's selector makes that row active too, as the library does (Mono's view only selects it)
                if (e.Button == MouseButtons.Left && HitTest(e.X, e.Y) is var ht && ht.Type == DataGridViewHitTestType.RowHeader && RowAt(ht.RowIndex) is UltraGridRow row && _owner.ActiveRow != row) _owner.SetActiveRow(row, false);
                if (e.Button == MouseButtons.Left && e.Clicks == 1) EditOnClick(e.Location, editing);
                _owner.OnMouseDown(Shift(e));
            }

            // one click on an editable text cell whose click action is Edit or EditAndSelectText opens its editor, as in the library
            // (Mono's view opens one only on a click on its current cell, with the text selected): EditAndSelectText with the text
            // selected, Edit with the caret where clicked, whichever cell is clicked
            private void EditOnClick(Point p, bool editing)
            {
                var ht = HitTest(p.X, p.Y);
                var col = ColumnAt(ht.ColumnIndex);
                if (ht.Type != DataGridViewHitTestType.Cell || col == null || editing && IsCurrentCellInEditMode || CurrentCell == null || CurrentCell.RowIndex != ht.RowIndex ||
                    CurrentCell.ColumnIndex != ht.ColumnIndex || CurrentCell.ReadOnly || KindOf(col) != "text") return;
                var action = ClickAction(col);
                if (action != CellClickAction.Edit && action != CellClickAction.EditAndSelectText) return;
                if (!IsCurrentCellInEditMode && !BeginEdit(action == CellClickAction.EditAndSelectText) || action == CellClickAction.EditAndSelectText || !(EditingControl is TextBox tb)) return;
                var at = tb.PointToClient(PointToScreen(p));
                int i = tb.GetCharIndexFromPosition(at);
                if (i >= 0 && i == tb.TextLength - 1 && at.X > tb.GetPositionFromCharIndex(i).X + TextRenderer.MeasureText(tb.Text.Substring(i, 1), tb.Font).Width / 2) i++;
                if (i >= 0) tb.Select(i, 0);
            }

            protected override void OnMouseUp(MouseEventArgs e) { base.OnMouseUp(e); _owner.OnMouseUp(Shift(e)); }
            // Mono enters and leaves cells only (over a row's selector it sets the header cell): the selector is entered here as a cell
            // is, and left when the mouse goes on to anything else; Mono keeps its hovered cell over the headers and does not enter it
            // again on the way back (selector, header, that cell): a cell not entered is entered here, one left behind is left
            protected override void OnMouseMove(MouseEventArgs e)
            {
                base.OnMouseMove(e);
                var ht = HitTest(e.X, e.Y);
                var onSelector = ht.Type == DataGridViewHitTestType.RowHeader ? RowAt(ht.RowIndex) : null;
                var onCell = ht.Type == DataGridViewHitTestType.Cell && ColumnAt(ht.ColumnIndex) is UltraGridColumn c ? RowAt(ht.RowIndex)?.Cells[c] : null;
                if ((_hoverElement is RowSelectorUIElement sel ? sel.Row != onSelector : onSelector != null) || onCell != _hoverCell)
                {
                    if (ht.Type == DataGridViewHitTestType.RowHeader || ht.Type == DataGridViewHitTestType.Cell) OnCellMouseEnter(new DataGridViewCellEventArgs(ht.ColumnIndex, ht.RowIndex));
                    else OnCellMouseLeave(new DataGridViewCellEventArgs(-1, -1));
                }
                TipMoved(ht);
                _owner.OnMouseMove(Shift(e));
            }
            protected override void OnMouseClick(MouseEventArgs e) { base.OnMouseClick(e); _owner.OnMouseClick(Shift(e)); }
            // the wheel scrolls the rows, the system's lines a notch (Mono's DataGridView moves its bar; the first row shown is read back);
            // an open list of a cell's editor takes it and scrolls (Mono gives the wheel to the view, which has the focus)
            private static readonly System.Reflection.MethodInfo onMouseWheel = typeof(Control).GetMethod("OnMouseWheel", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            protected override void OnMouseWheel(MouseEventArgs e)
            {
                if (IsCurrentCellInEditMode && EditingControl is ComboBox cb && cb.DroppedDown) { onMouseWheel.Invoke(cb, new object[] { e }); return; }
                base.OnMouseWheel(e);
                int shown = HitTest(2, (ColumnHeadersVisible ? ColumnHeadersHeight : 0) + 2).RowIndex;
                if (shown < 0) return;
                // Mono runs the bar past its last page (Maximum - LargeChange + 1), where the notches back move no row: hold it in the row shown first
                var bar = Controls.OfType<VScrollBar>().FirstOrDefault();
                if (bar != null && bar.Value > bar.Maximum - bar.LargeChange + 1) bar.Value = Rows.Cast<DataGridViewRow>().Take(shown + 1).Where(r => r.Visible).Sum(r => r.Height) - 1;
                try { FirstDisplayedScrollingRowIndex = shown; } catch (InvalidOperationException) { }
            }
            protected override void OnMouseDoubleClick(MouseEventArgs e) { base.OnMouseDoubleClick(e); _owner.OnMouseDoubleClick(Shift(e)); }
            protected override void OnClick(EventArgs e) { base.OnClick(e); _owner.OnClick(e); }
            // a double click on a row's selector is the row's double click too (Mono's view raises CellDoubleClick for cells only)
            protected override void OnDoubleClick(EventArgs e)
            {
                base.OnDoubleClick(e);
                var at = PointToClient(MousePosition);
                var ht = HitTest(at.X, at.Y);
                if (ht.Type == DataGridViewHitTestType.RowHeader) _owner.UserDoubleClick(this, ht.RowIndex, -1);
                _owner.OnDoubleClick(e);
            }
            // Mono counts a double click's second press up and sets the count back at its button-up only: when that button-up went to
            // the list that the first press dropped, the view's next plain press still counted 2 and its button-up raised DoubleClickRow
            private static readonly System.Reflection.FieldInfo monoClicks = typeof(Control).GetField("mouse_clicks", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic);
            protected override void WndProc(ref Message m)
            {
                if (m.Msg == 0x0201) monoClicks?.SetValue(this, 1);
                base.WndProc(ref m);
            }
            protected override void OnMouseEnter(EventArgs e) { base.OnMouseEnter(e); _owner.OnMouseEnter(e); }
            protected override void OnMouseLeave(EventArgs e)
            {
                base.OnMouseLeave(e);
                _tip.Hide(this);
                _tipPressed = false;
                if (_hoverElement != null) OnCellMouseLeave(new DataGridViewCellEventArgs(-1, -1));
                _owner.OnMouseLeave(e);
            }
            protected override void OnDragEnter(DragEventArgs e) { base.OnDragEnter(e); _owner.OnDragEnter(e); }
            protected override void OnDragOver(DragEventArgs e) { base.OnDragOver(e); _owner.OnDragOver(e); }
            protected override void OnDragDrop(DragEventArgs e) { base.OnDragDrop(e); _owner.OnDragDrop(e); }
            protected override void OnDragLeave(EventArgs e) { base.OnDragLeave(e); _owner.OnDragLeave(e); }
            protected override void OnEnter(EventArgs e) { AllowDrop = _owner.AllowDrop; base.OnEnter(e); }
            protected override void OnParentChanged(EventArgs e) { base.OnParentChanged(e); AllowDrop = _owner.AllowDrop; }
        }

        protected override void OnParentChanged(EventArgs e) { base.OnParentChanged(e); }

        public new bool AllowDrop
        {
            get => base.AllowDrop;
            set
            {
                base.AllowDrop = value;
                _main.AllowDrop = value;
                foreach (var d in _details) d.AllowDrop = value;
            }
        }
    }

    /// <summary>Prints the visible columns and rows of band 0 as a table.</summary>
    internal static class GridPrinter
    {
        public static int PrintPage(UltraGrid grid, PrintPageEventArgs e, int startRow)
        {
            var band = grid.DisplayLayout.Bands[0];
            var cols = band.VisibleColumnsOrdered().ToList();
            var rows = grid.Rows.Rows.Where(r => !r.HiddenResolved).ToList();
            var g = e.Graphics;
            // Mono places a printer graphics' text in points whatever its unit: lay the page out in points
            g.PageUnit = GraphicsUnit.Point;
            var m = e.MarginBounds;
            var area = Rectangle.Round(new RectangleF(m.X * 0.72f, m.Y * 0.72f, m.Width * 0.72f, m.Height * 0.72f));
            using (var font = new Font("Arial", 8f))
            using (var bold = new Font("Arial", 8f, FontStyle.Bold))
            {
                float total = Math.Max(1, cols.Sum(c => Math.Max(20, c.Width)));
                float scale = area.Width / total;
                float lineH = font.GetHeight(g) + 4;
                float y = area.Top;
                float x = area.Left;
                foreach (var c in cols)
                {
                    float w = Math.Max(20, c.Width) * scale;
                    g.DrawString(c.Header.Caption, bold, Brushes.Black, new RectangleF(x, y, w, lineH));
                    x += w;
                }
                y += lineH;
                g.DrawLine(Pens.Black, area.Left, y - 2, area.Right, y - 2);
                int i = startRow;
                for (; i < rows.Count; i++)
                {
                    if (y + lineH > area.Bottom) break;
                    x = area.Left;
                    foreach (var c in cols)
                    {
                        float w = Math.Max(20, c.Width) * scale;
                        g.DrawString(rows[i].Cells[c].Text, font, Brushes.Black, new RectangleF(x, y, w, lineH));
                        x += w;
                    }
                    y += lineH;
                }
                e.HasMorePages = i < rows.Count;
                return i;
            }
        }
    }
}
