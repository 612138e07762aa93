// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid): the display layout, overrides, bands,
// columns, headers, filters, sorted columns and summaries. Written from the callers in ElroVio. Members the program
// only sets (colours, borders, styles) are plain properties; those the jobs depend on act on the grid.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    // ------------------------------------------------------------------ layout

    public class UltraGridLayout : IDisposable
    {
        /// <summary>
        /// Holds the grid's layout model: the layout owns the overrides and bands, and each band
        /// owns its columns, sorted columns, column filters and summaries. Changes flow back to the
        /// owning grid through Changed, SortChanged and FilterChanged, and each of these does
        /// nothing while the layout has no grid. Each band keeps a display order of its columns,
        /// which drops removed columns and appends new ones whenever it is read. Save and Load pass
        /// a tab-separated text that holds only part of the layout.
        /// </summary>
        internal UltraGridBase grid;
        private readonly UltraGridOverride _override;
        private readonly BandsCollection _bands;
        private AutoFitStyle _autoFit = AutoFitStyle.None;
        private ValueListsCollection _valueLists;

        public UltraGridLayout()
        {
            _override = new UltraGridOverride(this);
            _bands = new BandsCollection(this);
            GroupByBox = new GroupByBox();
            ColScrollRegions = new ColScrollRegionsCollection(this);
            RowScrollRegions = new RowScrollRegionsCollection(this);
            ScrollBarLook = new GridScrollBarLook();
            Appearance = new Infragistics.Win.Appearance();
            CaptionAppearance = new Infragistics.Win.Appearance();
        }

        internal UltraGridLayout(UltraGridBase owner) : this() { grid = owner; }

        public UltraGridBase Grid => grid;
        public UltraGridOverride Override => _override;
        public BandsCollection Bands => _bands;
        public ValueListsCollection ValueLists => _valueLists ?? (_valueLists = new ValueListsCollection());
        public GroupByBox GroupByBox { get; private set; }
        public ColScrollRegionsCollection ColScrollRegions { get; private set; }
        public RowScrollRegionsCollection RowScrollRegions { get; private set; }
        public GridScrollBarLook ScrollBarLook { get; private set; }
        public RowsCollection Rows => grid?.Rows;
        public UltraGridRow ActiveRow => grid?.ActiveRow;
        public UIElement UIElement => grid?.GetMainUIElement();

        public AutoFitStyle AutoFitStyle { get => _autoFit; set { _autoFit = value; Changed(); } }

        // set-only look
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance CaptionAppearance { get; set; }
        public ViewStyleBand ViewStyleBand { get; set; }
        public ViewStyle ViewStyle { get; set; } = ViewStyle.MultiBand;
        public DefaultableBoolean CaptionVisible { get; set; }
        public int MaxColScrollRegions { get; set; }
        public int MaxRowScrollRegions { get; set; }
        public ScrollBounds ScrollBounds { get; set; }
        public ScrollStyle ScrollStyle { get; set; }
        public object BorderStyle { get; set; }
        public object BorderStyleCaption { get; set; }
        public RowConnectorStyle RowConnectorStyle { get; set; }
        public object Scrollbars { get; set; }
        public TabNavigation TabNavigation { get; set; }
        public object InterBandSpacing { get; set; }

        internal void Changed() { grid?.LayoutChanged(); }

        public void CopyFrom(UltraGridLayout source) { CopyFrom(source, PropertyCategories.All); }
        /// <summary>
        /// Copying goes through Save and Load, so only what Save writes is copied: the auto-fit
        /// style, click action, row selection type, band and column settings and sorted columns. In
        /// Infragistics, CopyFrom copies every property of the chosen categories.
        /// </summary>
        public void CopyFrom(UltraGridLayout source, PropertyCategories categories)
        {
            if (source == null || source == this) return;
            using (var ms = new MemoryStream())
            {
                source.Save(ms, categories);
                ms.Position = 0;
                Load(ms, categories);
            }
        }

        // The saved layout holds what the jobs read back: the layout's click action and row selection type, per band
        // and column the caption, hidden state, width, position, format and activation, and the sorted columns.
        public void Save(Stream stream) { Save(stream, PropertyCategories.All); }
        /// <summary>
        /// Infragistics saves the whole layout in its own serialized format. This stub writes UTF-8
        /// text behind the header IGLAYOUT1: one line for the auto-fit style, one for the override,
        /// and then, per band, a band line, a line per column and a line per sorted column.
        /// Categories only decides whether the sorted-column lines are written.
        /// </summary>
        public void Save(Stream stream, PropertyCategories categories)
        {
            var sb = new StringBuilder();
            sb.Append("IGLAYOUT1\n");
            sb.Append("A\t").Append((int)_autoFit).Append('\n');
            sb.Append("O\t").Append((int)_override.CellClickAction).Append('\t').Append((int)_override.SelectTypeRow).Append('\n');
            foreach (UltraGridBand b in _bands)
            {
                sb.Append("B\t").Append(Esc(b.Key)).Append('\t').Append(b.Hidden ? 1 : 0).Append('\t')
                  .Append((int)b.Override.AllowRowFiltering).Append('\t').Append((int)b.Override.FilterUIType).Append('\n');
                foreach (UltraGridColumn c in b.Columns)
                    sb.Append("C\t").Append(Esc(c.Key)).Append('\t').Append(Esc(c.Header.Caption)).Append('\t')
                      .Append(c.Hidden ? 1 : 0).Append('\t').Append(c.Width).Append('\t')
                      .Append(c.Header.VisiblePosition).Append('\t').Append(Esc(c.Format)).Append('\t').Append((int)c.CellActivation).Append('\n');
                if ((categories & PropertyCategories.SortedColumns) != 0)
                    foreach (UltraGridColumn c in b.SortedColumns)
                        sb.Append("S\t").Append(Esc(c.Key)).Append('\t').Append(c.SortIndicator == SortIndicator.Descending ? 1 : 0).Append('\n');
            }
            var bytes = Encoding.UTF8.GetBytes(sb.ToString());
            stream.Write(bytes, 0, bytes.Length);
        }

        public void Load(Stream stream) { Load(stream, PropertyCategories.All); }
        /// <summary>
        /// Categories is ignored here, so every saved value is applied, whereas Infragistics loads
        /// only the chosen categories. A stream that does not start with this stub's own header is
        /// skipped without an error, so a layout saved by Infragistics is not read.
        /// </summary>
        public void Load(Stream stream, PropertyCategories categories)
        {
            string text;
            if (stream == null) return;
            if (stream.CanSeek && stream.Position >= stream.Length) stream.Position = 0;
            using (var ms = new MemoryStream())
            {
                stream.CopyTo(ms);
                text = Encoding.UTF8.GetString(ms.ToArray());
            }
            if (!text.StartsWith("IGLAYOUT1")) return;
            UltraGridBand band = null;
            bool sortCleared = false;
            var positions = new List<KeyValuePair<UltraGridColumn, int>>();
            foreach (var line in text.Split('\n'))
            {
                var p = line.Split('\t');
                if (p.Length < 2) continue;
                switch (p[0])
                {
                    case "A": _autoFit = (AutoFitStyle)int.Parse(p[1]); break;
                    case "O": _override.CellClickAction = (CellClickAction)int.Parse(p[1]); _override.SelectTypeRow = (SelectType)int.Parse(p[2]); break;
                    case "B":
                        band = _bands.Exists(Unesc(p[1])) ? _bands[Unesc(p[1])] : null;
                        sortCleared = false;
                        if (band != null) band.Hidden = p[2] == "1";
                        if (band != null && p.Length > 4) { band.Override.AllowRowFiltering = (DefaultableBoolean)int.Parse(p[3]); band.Override.FilterUIType = (FilterUIType)int.Parse(p[4]); }
                        break;
                    case "C":
                        if (band == null || !band.Columns.Exists(Unesc(p[1]))) break;
                        var col = band.Columns[Unesc(p[1])];
                        col.Header.Caption = Unesc(p[2]);
                        col.Hidden = p[3] == "1";
                        col.Width = int.Parse(p[4]);
                        positions.Add(new KeyValuePair<UltraGridColumn, int>(col, int.Parse(p[5])));
                        col.Format = Unesc(p[6]);
                        if (p.Length > 7) col.CellActivation = (Activation)int.Parse(p[7]);
                        break;
                    case "S":
                        if (band == null || !band.Columns.Exists(Unesc(p[1]))) break;
                        if (!sortCleared) { band.SortedColumns.Clear(); sortCleared = true; }
                        band.SortedColumns.Add(band.Columns[Unesc(p[1])], p[2] == "1");
                        break;
                }
            }
            foreach (var kv in positions.OrderBy(k => k.Value)) kv.Key.Header.VisiblePosition = kv.Value;
            Changed();
        }

        public void Load(string fileName) { using (var f = File.OpenRead(fileName)) Load(f); }
        public void Save(string fileName) { using (var f = File.Create(fileName)) Save(f); }

        private static string Esc(string s) => (s ?? "").Replace("\\", "\\\\").Replace("\t", "\\t").Replace("\n", "\\n");
        private static string Unesc(string s)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] == '\\' && i + 1 < s.Length)
                {
                    i++;
                    sb.Append(s[i] == 't' ? '\t' : s[i] == 'n' ? '\n' : s[i]);
                }
                else sb.Append(s[i]);
            }
            return sb.ToString();
        }

        /// <summary>
        /// Only the bands are cleared here. Infragistics' Reset also returns the layout's other
        /// properties, such as the override and AutoFitStyle, to their defaults.
        /// </summary>
        public void Reset() { _bands.Clear(); Changed(); }
        public void Dispose() { }
    }

    public class LayoutsCollection : IEnumerable
    {
        private readonly List<UltraGridLayout> _items = new List<UltraGridLayout>();
        public int Add(UltraGridLayout layout) { _items.Add(layout); return _items.Count - 1; }
        public int Count => _items.Count;
        public UltraGridLayout this[int index] => _items[index];
        public IEnumerator GetEnumerator() => _items.GetEnumerator();
    }

    public class GridScrollBarLook
    {
        public object ViewStyle { get; set; }
        public object Appearance { get; set; }
    }

    public class GroupByBox
    {
        public GroupByBox()
        {
            Appearance = new Infragistics.Win.Appearance();
            BandLabelAppearance = new Infragistics.Win.Appearance();
            PromptAppearance = new Infragistics.Win.Appearance();
        }
        /// <summary>
        /// Hidden starts as true in this stub, whereas in Infragistics the group-by box is shown
        /// unless it is hidden.
        /// </summary>
        public bool Hidden { get; set; } = true;
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance BandLabelAppearance { get; set; }
        public Infragistics.Win.Appearance PromptAppearance { get; set; }
        public object BorderStyle { get; set; }
        public string Prompt { get; set; }
    }

    public class ColScrollRegion
    {
        private readonly UltraGridLayout _layout;
        internal ColScrollRegion(UltraGridLayout layout) { _layout = layout; }
        public void ScrollRowIntoView(UltraGridRow row) { _layout.grid?.ScrollRowIntoView(row, false); }
        /// <summary>
        /// Here this only scrolls the cell's row into view. In Infragistics, a column scroll region
        /// scrolls sideways to bring the cell's column into view.
        /// </summary>
        public void ScrollCellIntoView(UltraGridCell cell) { if (cell != null) _layout.grid?.ScrollRowIntoView(cell.Row, false); }
        /// <summary>
        /// This does nothing in this stub. Infragistics scrolls the region so that the column is
        /// visible.
        /// </summary>
        public void ScrollColIntoView(UltraGridColumn column) { }
        public int Position { get; set; }
        public SizingMode SizingMode { get; set; }
        public int Width { get; set; }
        /// <summary>
        /// The action is ignored and nothing scrolls.
        /// </summary>
        public void Scroll(object action) { }
    }
    public class ColScrollRegionsCollection
    {
        private readonly ColScrollRegion _first;
        internal ColScrollRegionsCollection(UltraGridLayout layout) { _first = new ColScrollRegion(layout); }
        /// <summary>
        /// Every index gives the same single region, and Count is fixed at 1. Infragistics lets the
        /// grid be split into several column scroll regions.
        /// </summary>
        public ColScrollRegion this[int index] => _first;
        public int Count => 1;
    }

    public class RowScrollRegion
    {
        private readonly UltraGridLayout _layout;
        internal RowScrollRegion(UltraGridLayout layout) { _layout = layout; }
        public UltraGridRow FirstRow
        {
            get => _layout.grid?.FirstDisplayedRow();
            set { _layout.grid?.ScrollRowIntoView(value, true); }
        }
        public void ScrollRowIntoView(UltraGridRow row) { _layout.grid?.ScrollRowIntoView(row, false); }
    }

    public class RowScrollRegionsCollection
    {
        private readonly RowScrollRegion _first;
        internal RowScrollRegionsCollection(UltraGridLayout layout) { _first = new RowScrollRegion(layout); }
        /// <summary>
        /// As with the column regions, every index gives the one region and Count stays 1, whereas
        /// Infragistics can hold several row scroll regions.
        /// </summary>
        public RowScrollRegion this[int index] => _first;
        public int Count => 1;
    }

    // ------------------------------------------------------------------ override

    public class UltraGridOverride
    {
        private readonly UltraGridLayout _layout;
        private SelectType _selectTypeRow;
        private AllowAddNew _allowAddNew;
        private DefaultableBoolean _allowDelete, _allowUpdate, _allowRowFiltering;
        private FilterUIType _filterUIType;
        private SummaryDisplayAreas _summaryDisplayArea;

        internal UltraGridOverride(UltraGridLayout layout)
        {
            _layout = layout;
            RowAppearance = new Infragistics.Win.Appearance();
            CellAppearance = new Infragistics.Win.Appearance();
            HeaderAppearance = new Infragistics.Win.Appearance();
            ActiveRowAppearance = new Infragistics.Win.Appearance();
            ActiveCellAppearance = new Infragistics.Win.Appearance();
            CardAreaAppearance = new Infragistics.Win.Appearance();
            GroupByRowAppearance = new Infragistics.Win.Appearance();
            TemplateAddRowAppearance = new Infragistics.Win.Appearance();
            SelectedRowAppearance = new Infragistics.Win.Appearance();
            FilterClearButtonAppearance = new Infragistics.Win.Appearance();
            RowSelectorAppearance = new Infragistics.Win.Appearance();
            HotTrackRowAppearance = new Infragistics.Win.Appearance();
            HotTrackRowCellAppearance = new Infragistics.Win.Appearance();
            SummaryFooterAppearance = new Infragistics.Win.Appearance();
            RowAlternateAppearance = new Infragistics.Win.Appearance();
            FilterRowAppearance = new Infragistics.Win.Appearance();
            SelectedCellAppearance = new Infragistics.Win.Appearance();
        }

        public SelectType SelectTypeRow { get => _selectTypeRow; set { _selectTypeRow = value; _layout?.Changed(); } }
        public AllowAddNew AllowAddNew { get => _allowAddNew; set { _allowAddNew = value; _layout?.Changed(); } }
        public DefaultableBoolean AllowDelete { get => _allowDelete; set { _allowDelete = value; _layout?.Changed(); } }
        public DefaultableBoolean AllowUpdate { get => _allowUpdate; set { _allowUpdate = value; _layout?.Changed(); } }
        public DefaultableBoolean AllowRowFiltering { get => _allowRowFiltering; set { _allowRowFiltering = value; _layout?.Changed(); } }
        public FilterUIType FilterUIType { get => _filterUIType; set { _filterUIType = value; _layout?.Changed(); } }
        public RowSizing RowSizing { get; set; }
        public SummaryDisplayAreas SummaryDisplayArea { get => _summaryDisplayArea; set { _summaryDisplayArea = value; _layout?.Changed(); } }
        public CellClickAction CellClickAction { get; set; }
        public HeaderClickAction HeaderClickAction { get; set; }
        public RowEditTemplateUIType RowEditTemplateUIType { get; set; }

        public Infragistics.Win.Appearance RowAppearance { get; set; }
        public Infragistics.Win.Appearance CellAppearance { get; set; }
        public Infragistics.Win.Appearance HeaderAppearance { get; set; }
        public Infragistics.Win.Appearance ActiveRowAppearance { get; set; }
        public Infragistics.Win.Appearance ActiveCellAppearance { get; set; }
        public Infragistics.Win.Appearance CardAreaAppearance { get; set; }
        public Infragistics.Win.Appearance GroupByRowAppearance { get; set; }
        public Infragistics.Win.Appearance TemplateAddRowAppearance { get; set; }
        public Infragistics.Win.Appearance SelectedRowAppearance { get; set; }
        public Infragistics.Win.Appearance SelectedCellAppearance { get; set; }
        public Infragistics.Win.Appearance FilterClearButtonAppearance { get; set; }
        public Infragistics.Win.Appearance RowSelectorAppearance { get; set; }
        public Infragistics.Win.Appearance HotTrackRowAppearance { get; set; }
        public Infragistics.Win.Appearance HotTrackRowCellAppearance { get; set; }
        public Infragistics.Win.Appearance SummaryFooterAppearance { get; set; }
        public Infragistics.Win.Appearance RowAlternateAppearance { get; set; }
        public Infragistics.Win.Appearance FilterRowAppearance { get; set; }

        public DefaultableBoolean RowSelectors { get; set; }
        public int CellPadding { get; set; }
        public int CellSpacing { get; set; }
        public object BorderStyleRow { get; set; }
        public object BorderStyleCell { get; set; }
        public object BorderStyleHeader { get; set; }
        public object BorderStyleRowSelector { get; set; }
        public object BorderStyleFilterCell { get; set; }
        public object BorderStyleSpecialRowSeparator { get; set; }
        public object HeaderStyle { get; set; }
        public object ExpansionIndicator { get; set; }
        public object ColumnSizingArea { get; set; }
        public object AllowColSizing { get; set; }
        public object AllowColMoving { get; set; }
        public object AllowColSwapping { get; set; }
        public object FilterOperandStyle { get; set; }
        public int DefaultRowHeight { get; set; }
        public object HeaderPlacement { get; set; }
        public object SummaryFooterCaptionVisible { get; set; }
        public int SummaryFooterSpacingBefore { get; set; }
        public int SummaryFooterSpacingAfter { get; set; }
        public object FilterClearButtonLocation { get; set; }
        public int RowSizingAutoMaxLines { get; set; }
        public int RowSpacingAfter { get; set; }
        public int RowSpacingBefore { get; set; }
        public int TemplateAddRowSpacingBefore { get; set; }
        public int TemplateAddRowSpacingAfter { get; set; }
        public object TipStyleCell { get; set; }
        public object TipStyleScroll { get; set; }
        public object TipStyleHeader { get; set; }
        public object TipStyleRowConnector { get; set; }
        public object ButtonStyle { get; set; }
        public string GroupByRowDescriptionMask { get; set; }
        public object RowSizingArea { get; set; }
        public SelectType SelectTypeCol { get; set; }
        public SelectType SelectTypeCell { get; set; }
        public SelectType SelectTypeGroupByRow { get; set; }
        public object SpecialRowSeparator { get; set; }
        public int SpecialRowSeparatorHeight { get; set; }
        public string TemplateAddRowPrompt { get; set; }
        public object AllowRowLayoutCellSizing { get; set; }
        public object AllowRowLayoutLabelSizing { get; set; }
        public object AllowGroupBy { get; set; }
        public object AllowMultiCellOperations { get; set; }
        public object FilterEvaluationTrigger { get; set; }
        public object FilterOperatorLocation { get; set; }
        public object FilterOperatorDefaultValue { get; set; }
        public object AllowRowSummaries { get; set; }
        public object MaxSelectedRows { get; set; }
        public object WrapHeaderText { get; set; }
        public object MergedCellStyle { get; set; }
        public object FixedHeaderIndicator { get; set; }
        public object FixedRowIndicator { get; set; }
        public object RowFilterMode { get; set; }
        public object RowSelectorHeaderStyle { get; set; }
        public object RowSelectorNumberStyle { get; set; }
        public int RowSelectorWidth { get; set; }
        public int MinRowHeight { get; set; }
    }

    // ------------------------------------------------------------------ bands

    public class BandsCollection : IEnumerable<UltraGridBand>, IEnumerable
    {
        private readonly UltraGridLayout _layout;
        private readonly List<UltraGridBand> _items = new List<UltraGridBand>();
        internal BandsCollection(UltraGridLayout layout) { _layout = layout; }
        internal List<UltraGridBand> List => _items;

        public int Count => _items.Count;

        public UltraGridBand this[int index]
        {
            get
            {
                if (index == 0 && _items.Count == 0) _items.Add(new UltraGridBand(_layout, "", null, null));
                return _items[index];
            }
        }

        public UltraGridBand this[string key]
        {
            get
            {
                var b = _items.FirstOrDefault(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (b == null) throw new ArgumentException("Key not found: " + key, nameof(key));
                return b;
            }
        }

        public UltraGridBand this[object key] => key is string s ? this[s] : this[Convert.ToInt32(key)];
        public bool Exists(string key) => _items.Any(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
        internal void Clear() { _items.Clear(); }
        public IEnumerator<UltraGridBand> GetEnumerator() => _items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class UltraGridBand
    {
        internal readonly UltraGridLayout layout;
        internal PropertyDescriptor childDescriptor;      // the property of the parent item that yields this band's list
        internal PropertyDescriptor[] accessors;          // path from band 0's list
        private bool _hidden;
        private readonly ColumnsCollection _columns;

        internal UltraGridBand(UltraGridLayout layout, string key, UltraGridBand parent, PropertyDescriptor childDescriptor)
        {
            this.layout = layout;
            Key = key ?? "";
            ParentBand = parent;
            this.childDescriptor = childDescriptor;
            _columns = new ColumnsCollection(this);
            Override = new UltraGridOverride(layout);
            SortedColumns = new SortedColumnsCollection(this);
            ColumnFilters = new ColumnFiltersCollection(this);
            Summaries = new SummarySettingsCollection(this);
            Header = new BandHeader(this);
        }

        public string Key { get; internal set; }
        public int Index => layout.Bands.List.IndexOf(this);
        public UltraGridLayout Layout => layout;
        public UltraGridBand ParentBand { get; internal set; }
        public ColumnsCollection Columns => _columns;
        public UltraGridOverride Override { get; private set; }
        public SortedColumnsCollection SortedColumns { get; private set; }
        public ColumnFiltersCollection ColumnFilters { get; private set; }
        public SummarySettingsCollection Summaries { get; private set; }
        public BandHeader Header { get; private set; }
        public bool Hidden { get => _hidden; set { _hidden = value; layout.Changed(); } }
        public bool HeaderVisible { get; set; }
        public bool ColHeadersVisible { get; set; } = true;
        public UltraGridRowEditTemplate RowEditTemplate { get; set; }
        public string ScrollTipField { get; set; }
        public string SummaryFooterCaption { get; set; }
        public int Indentation { get; set; }
        public bool CardView { get; set; }
        public object RowLayoutStyle { get; set; }
        public bool UseRowLayout { get; set; }
        public object CardSettings { get; set; }

        public UltraGridRow AddNew()
        {
            var grid = layout.grid;
            if (grid == null) return null;
            return grid.AddNewRow(this);
        }

        /// <summary>
        /// Both arguments are ignored, and the band is handed to the grid's AutoResizeColumns. In
        /// Infragistics, sizeHiddenColumns and the PerformAutoSizeType decide which columns are
        /// sized and which rows are measured.
        /// </summary>
        public void PerformAutoResizeColumns(bool sizeHiddenColumns, PerformAutoSizeType type)
        {
            layout.grid?.AutoResizeColumns(this);
        }

        public void ResetSortedColumns() { SortedColumns.Clear(); }

        // the display order of the columns (VisiblePosition); a new column goes to the end
        private readonly List<UltraGridColumn> _order = new List<UltraGridColumn>();

        internal List<UltraGridColumn> ColumnOrder()
        {
            _order.RemoveAll(c => !_columns.List.Contains(c));
            foreach (var c in _columns.List) if (!_order.Contains(c)) _order.Add(c);
            return _order;
        }

        internal void MoveColumn(UltraGridColumn col, int position)
        {
            var order = ColumnOrder();
            order.Remove(col);
            order.Insert(Math.Max(0, Math.Min(position, order.Count)), col);
            layout.Changed();
        }

        internal IEnumerable<UltraGridColumn> VisibleColumnsOrdered()
        {
            return ColumnOrder().Where(c => !c.Hidden).ToList();
        }

        internal IEnumerable<UltraGridBand> ChildBandsOf()
        {
            return layout.Bands.List.Where(b => b.ParentBand == this);
        }
    }

    // ------------------------------------------------------------------ columns

    public class ColumnsCollection : IEnumerable<UltraGridColumn>, IEnumerable
    {
        private readonly UltraGridBand _band;
        private readonly List<UltraGridColumn> _items = new List<UltraGridColumn>();
        internal ColumnsCollection(UltraGridBand band) { _band = band; }
        internal List<UltraGridColumn> List => _items;

        public int Count => _items.Count;
        public UltraGridColumn this[int index] => _items[index];
        public UltraGridColumn this[string key]
        {
            get
            {
                var c = Find(key);
                if (c == null) throw new ArgumentException("Key not found: " + key, nameof(key));
                return c;
            }
        }
        public UltraGridColumn this[object key]
        {
            get
            {
                if (key is UltraGridColumn uc) return this[uc.Key];
                if (key is string s) return this[s];
                return this[Convert.ToInt32(key)];
            }
        }

        internal UltraGridColumn Find(string key) =>
            _items.FirstOrDefault(x => string.Equals(x.Key, key, StringComparison.Ordinal)) ??
            _items.FirstOrDefault(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));

        public bool Exists(string key) => Find(key) != null;
        public int IndexOf(string key) { var c = Find(key); return c == null ? -1 : _items.IndexOf(c); }

        public UltraGridColumn Add() { return Add("Column" + (_items.Count + 1)); }
        public UltraGridColumn Add(string key) { return Add(key, key); }
        public UltraGridColumn Add(string key, string caption)
        {
            if (Exists(key)) throw new ArgumentException("Key already exists: " + key, nameof(key));
            var c = new UltraGridColumn(_band, key, null);
            c.Header.Caption = caption;
            _items.Add(c);
            _band.layout.Changed();
            return c;
        }

        internal void AddBound(UltraGridColumn c) { _items.Add(c); }
        internal void RemoveColumn(UltraGridColumn c) { _items.Remove(c); }

        public void Remove(string key) { var c = Find(key); if (c != null && !c.IsBound) { _items.Remove(c); _band.layout.Changed(); } }
        public void ClearUnbound() { _items.RemoveAll(c => !c.IsBound); _band.layout.Changed(); }

        public ColumnEnumerator GetEnumerator() => new ColumnEnumerator(_items.ToList());
        IEnumerator<UltraGridColumn> IEnumerable<UltraGridColumn>.GetEnumerator() => _items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class ColumnEnumerator : IEnumerator<UltraGridColumn>, IEnumerator
    {
        private readonly List<UltraGridColumn> _items;
        private int _pos = -1;
        internal ColumnEnumerator(List<UltraGridColumn> items) { _items = items; }
        public UltraGridColumn Current => _pos >= 0 && _pos < _items.Count ? _items[_pos] : null;
        object IEnumerator.Current => Current;
        public bool MoveNext() { _pos++; return _pos < _items.Count; }
        public void Reset() { _pos = -1; }
        public void Dispose() { }
    }

    public enum SortIndicator { None = 0, Ascending = 1, Descending = 2, Disabled = 3 }

    public class UltraGridColumn : Infragistics.Win.CalcEngine.IFormulaProvider
    {
        internal readonly UltraGridBand band;
        internal PropertyDescriptor descriptor;
        private bool _hidden;
        private int _width = 100;
        private string _format;
        private object _valueList;
        private ColumnStyle _style;
        private Activation _cellActivation;
        private Type _dataType;

        internal UltraGridColumn(UltraGridBand band, string key, PropertyDescriptor descriptor)
        {
            this.band = band;
            Key = key;
            this.descriptor = descriptor;
            Header = new ColumnHeader(this);
            CellAppearance = new Infragistics.Win.Appearance();
            CellButtonAppearance = new Infragistics.Win.Appearance();
            if (descriptor != null)
            {
                _dataType = descriptor.PropertyType;
                if (descriptor.IsReadOnly) _cellActivation = Activation.AllowEdit;
            }
        }

        public string Key { get; set; }
        public int Index => band.Columns.List.IndexOf(this);
        public UltraGridBand Band => band;
        public UltraGridLayout Layout => band.layout;
        public ColumnHeader Header { get; private set; }
        public bool IsBound => descriptor != null;
        public PropertyDescriptor PropertyDescriptor => descriptor;

        public bool Hidden { get => _hidden; set { _hidden = value; band.layout.Changed(); } }
        public int Width { get => _width; set { _width = value; band.layout.Changed(); } }
        internal void WidthFromUser(int w) { _width = w; }
        public string Format { get => _format; set { _format = value; band.layout.Changed(); } }
        public object ValueList { get => _valueList; set { _valueList = value; band.layout.Changed(); } }
        public ColumnStyle Style { get => _style; set { _style = value; band.layout.Changed(); } }
        public Activation CellActivation { get => _cellActivation; set { _cellActivation = value; band.layout.Changed(); } }
        public Type DataType
        {
            get => _dataType ?? typeof(string);
            set { _dataType = value; }
        }

        public SortIndicator SortIndicator
        {
            get
            {
                var s = band.SortedColumns;
                if (!s.Contains(this)) return SortIndicator.None;
                return s.IsDescending(this) ? SortIndicator.Descending : SortIndicator.Ascending;
            }
            set
            {
                if (value == SortIndicator.Ascending || value == SortIndicator.Descending)
                    band.SortedColumns.Add(this, value == SortIndicator.Descending);
                else band.SortedColumns.Remove(this);
            }
        }

        public Control EditorComponent { get; set; }
        public object Editor { get; set; }
        public object DefaultCellValue { get; set; }
        public string MaskInput { get; set; }
        public Nullable Nullable { get; set; }
        public object MinValue { get; set; }
        public object MaxValue { get; set; }
        public string Formula { get; set; }
        public int MaxLength { get; set; }
        public object FormulaValueConverter { get; set; }
        public Infragistics.Win.Appearance CellAppearance { get; set; }
        public Infragistics.Win.Appearance CellButtonAppearance { get; set; }
        public object ValueBasedAppearance { get; set; }

        // set-only look
        public int MaxWidth { get; set; }
        public int MinWidth { get; set; }
        public char PromptChar { get; set; }
        public DefaultableBoolean CellMultiLine { get; set; }
        public CellClickAction CellClickAction { get; set; }
        public object FilterOperandStyle { get; set; }
        public object FilterOperatorLocation { get; set; }
        public object AutoSizeEdit { get; set; }
        public object ButtonDisplayStyle { get; set; }
        public object ExcludeFromColumnChooser { get; set; }
        private FilterOperatorDefaultValue _filterOperatorDefault;
        internal bool filterOperatorSet;
        public FilterOperatorDefaultValue FilterOperatorDefaultValue { get => _filterOperatorDefault; set { _filterOperatorDefault = value; filterOperatorSet = true; } }
        public FilterOperandDropDownItems FilterOperandDropDownItems { get; set; }
        public FilterOperatorDropDownItems FilterOperatorDropDownItems { get; set; }
        public DefaultableBoolean AllowRowFiltering { get; set; }
        public bool LockedWidth { get; set; }
        public string NullText { get; set; }
        public object AllowGroupBy { get; set; }
        public object SortComparisonType { get; set; }
        public object TabStop { get; set; }
        public object RowLayoutColumnInfo { get; set; }

        public void ResetMinWidth() { MinWidth = 0; }
        public void ResetMaxWidth() { MaxWidth = 0; }
        /// <summary>
        /// The whole band is handed to the grid's AutoResizeColumns, not this column alone, and the
        /// overload below ignores its PerformAutoSizeType. In Infragistics, PerformAutoResize sizes
        /// only this column.
        /// </summary>
        public void PerformAutoResize() { band.layout.grid?.AutoResizeColumns(band); }
        public void PerformAutoResize(PerformAutoSizeType type) { PerformAutoResize(); }

        // the list that translates cell values to display text: ValueList, or an editor component that has one
        internal object ValueListResolved
        {
            get
            {
                if (_valueList != null) return _valueList;
                var ec = EditorComponent;
                if (ec is IValueList) return ec;
                if (ec != null)
                {
                    try
                    {
                        var pi = ec.GetType().GetProperty("ValueList");
                        if (pi != null && typeof(IValueList).IsAssignableFrom(pi.PropertyType)) return pi.GetValue(ec, null);
                    }
                    catch { }
                }
                return null;
            }
        }

        internal bool ReadOnly =>
            _cellActivation != Activation.AllowEdit ||
            (descriptor != null && descriptor.IsReadOnly) ||
            band.Override.AllowUpdate == DefaultableBoolean.False ||
            band.layout.Override.AllowUpdate == DefaultableBoolean.False;

        public override string ToString() => Key;
    }

    public class HeaderBase
    {
        private string _caption;
        internal UltraGridLayout layoutForChange;
        public HeaderBase() { Appearance = new Infragistics.Win.Appearance(); }
        public virtual string Caption { get => _caption; set { _caption = value; layoutForChange?.Changed(); } }
        public virtual int VisiblePosition { get; set; }
        public string ToolTipText { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public bool Fixed { get; set; }
        public object TextOrientation { get; set; }
    }

    public class ColumnHeader : HeaderBase
    {
        internal ColumnHeader(UltraGridColumn column) { Column = column; layoutForChange = column.band.layout; }
        public UltraGridColumn Column { get; private set; }
        public UltraGridBand Band => Column.band;
        public override string Caption { get => base.Caption ?? Column.Key; set => base.Caption = value; }
        public override int VisiblePosition
        {
            get => Column.band.ColumnOrder().IndexOf(Column);
            set => Column.band.MoveColumn(Column, value);
        }
    }

    public class BandHeader : HeaderBase
    {
        internal BandHeader(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
        public override string Caption { get => base.Caption ?? Band.Key; set => base.Caption = value; }
    }

    // ------------------------------------------------------------------ sorting

    public class SortedColumnsCollection : IEnumerable<UltraGridColumn>, IEnumerable
    {
        private readonly UltraGridBand _band;
        private readonly List<KeyValuePair<UltraGridColumn, bool>> _items = new List<KeyValuePair<UltraGridColumn, bool>>();
        internal SortedColumnsCollection(UltraGridBand band) { _band = band; }
        internal List<KeyValuePair<UltraGridColumn, bool>> List => _items;

        public int Count => _items.Count;
        public UltraGridColumn this[int index] => _items[index].Key;
        public UltraGridColumn this[string key] => _items.First(x => string.Equals(x.Key.Key, key, StringComparison.OrdinalIgnoreCase)).Key;

        public int Add(UltraGridColumn column, bool descending) { return Add(column, descending, false); }
        /// <summary>
        /// groupBy is ignored, so the column is only sorted. In Infragistics, passing true also
        /// groups the rows by that column.
        /// </summary>
        public int Add(UltraGridColumn column, bool descending, bool groupBy)
        {
            if (column == null) return -1;
            int i = _items.FindIndex(x => x.Key == column);
            if (i >= 0) _items[i] = new KeyValuePair<UltraGridColumn, bool>(column, descending);
            else { _items.Add(new KeyValuePair<UltraGridColumn, bool>(column, descending)); i = _items.Count - 1; }
            _band.layout.grid?.SortChanged(_band);
            return i;
        }
        public int Add(string key, bool descending) { return Add(_band.Columns[key], descending, false); }
        public int Add(string key, bool descending, bool groupBy) { return Add(_band.Columns[key], descending, groupBy); }

        public bool Exists(string key) => _items.Any(x => string.Equals(x.Key.Key, key, StringComparison.OrdinalIgnoreCase));
        public bool Contains(string key) => Exists(key);
        public bool Contains(UltraGridColumn column) => _items.Any(x => x.Key == column);
        internal bool IsDescending(UltraGridColumn column) => _items.FirstOrDefault(x => x.Key == column).Value;

        public void Remove(UltraGridColumn column)
        {
            if (_items.RemoveAll(x => x.Key == column) > 0) _band.layout.grid?.SortChanged(_band);
        }
        public void Remove(string key) { var c = _band.Columns.Find(key); if (c != null) Remove(c); }
        public void Clear() { if (_items.Count == 0) return; _items.Clear(); _band.layout.grid?.SortChanged(_band); }
        /// <summary>
        /// regroup is ignored. The call only tells the grid that the band's sort changed.
        /// </summary>
        public void RefreshSort(bool regroup) { _band.layout.grid?.SortChanged(_band); }

        public IEnumerator<UltraGridColumn> GetEnumerator() => _items.Select(x => x.Key).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    // ------------------------------------------------------------------ filtering

    public class ColumnFiltersCollection : IEnumerable<ColumnFilter>, IEnumerable
    {
        private readonly UltraGridBand _band;
        private readonly Dictionary<UltraGridColumn, ColumnFilter> _items = new Dictionary<UltraGridColumn, ColumnFilter>();
        internal ColumnFiltersCollection(UltraGridBand band) { _band = band; }

        public ColumnFilter this[string key] => this[_band.Columns[key]];
        public ColumnFilter this[int index] => this[_band.Columns[index]];
        public ColumnFilter this[UltraGridColumn column]
        {
            get
            {
                if (!_items.TryGetValue(column, out var f)) { f = new ColumnFilter(column); _items[column] = f; }
                return f;
            }
        }
        public int Count => _band.Columns.Count;
        public FilterLogicalOperator LogicalOperator { get; set; }

        public void ClearAllFilters()
        {
            bool any = _items.Values.Any(f => f.FilterConditions.Count > 0);
            foreach (var f in _items.Values) f.FilterConditions.ClearSilently();
            if (any) _band.layout.grid?.FilterChanged(_band, null, false);
        }

        /// <summary>
        /// Every column filter that has conditions must pass. The collection's LogicalOperator is
        /// never consulted, whereas in Infragistics setting it to Or lets a row through when any
        /// one column filter passes.
        /// </summary>
        internal bool RowPasses(UltraGridRow row)
        {
            foreach (var f in _items.Values)
                if (f.FilterConditions.Count > 0 && !f.Passes(row)) return false;
            return true;
        }
        internal bool HasFilters => _items.Values.Any(f => f.FilterConditions.Count > 0);
        internal UltraGridBand Band => _band;

        public IEnumerator<ColumnFilter> GetEnumerator() => _band.Columns.List.Select(c => this[c]).ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public enum FilterLogicalOperator { And = 0, Or = 1 }

    public class ColumnFilter
    {
        internal ColumnFilter(UltraGridColumn column) { Column = column; FilterConditions = new FilterConditionsCollection(this); }
        public UltraGridColumn Column { get; private set; }
        public FilterConditionsCollection FilterConditions { get; private set; }
        public FilterLogicalOperator LogicalOperator { get; set; }
        public void ClearFilterConditions() { FilterConditions.Clear(); }

        internal bool Passes(UltraGridRow row)
        {
            object v = row.GetCellValue(Column);
            bool any = false;
            foreach (FilterCondition c in FilterConditions)
            {
                bool ok = c.MeetsCriteria(c.matchText ? UltraGridBase.FormatCellText(Column, v) : v);
                if (LogicalOperator == FilterLogicalOperator.Or) { if (ok) return true; }
                else if (!ok) return false;
                any = true;
            }
            return LogicalOperator != FilterLogicalOperator.Or || !any;
        }
        internal void Changed() { Column.band.layout.grid?.FilterChanged(Column.band, Column, false); }
        internal void ChangedByUser() { Column.band.layout.grid?.FilterChanged(Column.band, Column, true); }
    }

    public class FilterConditionsCollection : IEnumerable<FilterCondition>, IEnumerable
    {
        private readonly ColumnFilter _filter;
        private readonly List<FilterCondition> _items = new List<FilterCondition>();
        internal FilterConditionsCollection(ColumnFilter filter) { _filter = filter; }
        public int Count => _items.Count;
        public FilterCondition this[int index] => _items[index];
        public FilterCondition Add(FilterComparisionOperator op, object value)
        {
            var c = new FilterCondition(op, value);
            _items.Add(c);
            _filter.Changed();
            return c;
        }
        public FilterCondition Add(FilterCondition condition) { _items.Add(condition); _filter.Changed(); return condition; }
        public void Clear() { if (_items.Count == 0) return; _items.Clear(); _filter.Changed(); }
        internal void ClearSilently() { _items.Clear(); }
        internal void SetFromFilterRow(FilterCondition c) { _items.Clear(); if (c != null) _items.Add(c); _filter.ChangedByUser(); }
        public IEnumerator<FilterCondition> GetEnumerator() => _items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class FilterCondition
    {
        public FilterCondition() { }
        public FilterCondition(FilterComparisionOperator op, object value) { ComparisionOperator = op; CompareValue = value; }
        internal bool matchText;
        public FilterComparisionOperator ComparisionOperator { get; set; }
        public object CompareValue { get; set; }

        public bool MeetsCriteria(object v)
        {
            object cv = CompareValue;
            bool isNull = v == null || v is DBNull;
            string s = isNull ? "" : Convert.ToString(v);
            string cs = cv == null || cv is DBNull ? "" : Convert.ToString(cv);
            int cmp = Compare(v, cv);
            switch (ComparisionOperator)
            {
                case FilterComparisionOperator.Equals: return cmp == 0;
                case FilterComparisionOperator.NotEquals: return cmp != 0;
                case FilterComparisionOperator.LessThan: return !isNull && cmp < 0;
                case FilterComparisionOperator.LessThanOrEqualTo: return !isNull && cmp <= 0;
                case FilterComparisionOperator.GreaterThan: return !isNull && cmp > 0;
                case FilterComparisionOperator.GreaterThanOrEqualTo: return !isNull && cmp >= 0;
                case FilterComparisionOperator.StartsWith: return s.StartsWith(cs, StringComparison.CurrentCultureIgnoreCase);
                case FilterComparisionOperator.DoesNotStartWith: return !s.StartsWith(cs, StringComparison.CurrentCultureIgnoreCase);
                case FilterComparisionOperator.EndsWith: return s.EndsWith(cs, StringComparison.CurrentCultureIgnoreCase);
                case FilterComparisionOperator.DoesNotEndWith: return !s.EndsWith(cs, StringComparison.CurrentCultureIgnoreCase);
                case FilterComparisionOperator.Contains: return s.IndexOf(cs, StringComparison.CurrentCultureIgnoreCase) >= 0;
                case FilterComparisionOperator.DoesNotContain: return s.IndexOf(cs, StringComparison.CurrentCultureIgnoreCase) < 0;
                case FilterComparisionOperator.Like: return LikeMatch(s, cs);
                case FilterComparisionOperator.NotLike: return !LikeMatch(s, cs);
                case FilterComparisionOperator.Match: return SafeRegex(s, cs);
                case FilterComparisionOperator.DoesNotMatch: return !SafeRegex(s, cs);
                default: return true;
            }
        }

        internal static int Compare(object a, object b)
        {
            bool an = a == null || a is DBNull, bn = b == null || b is DBNull;
            if (an && bn) return 0;
            if (an) return -1;
            if (bn) return 1;
            try
            {
                if (a is IComparable ca)
                {
                    if (a.GetType() == b.GetType()) return ca.CompareTo(b);
                    if (IsNumeric(a) && IsNumeric(b)) return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b));
                    if (a is DateTime) return ca.CompareTo(Convert.ToDateTime(b));
                    if (IsNumeric(a) && b is string bs && decimal.TryParse(bs, out var bd)) return Convert.ToDecimal(a).CompareTo(bd);
                    if (a is bool && b is string bb && bool.TryParse(bb, out var bbv)) return ((bool)a).CompareTo(bbv);
                }
            }
            catch { }
            return string.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase);
        }

        internal static bool IsNumeric(object o) =>
            o is int || o is long || o is short || o is byte || o is decimal || o is double || o is float || o is uint || o is ulong || o is ushort || o is sbyte;

        private static bool LikeMatch(string s, string pattern)
        {
            var rx = "^" + System.Text.RegularExpressions.Regex.Escape(pattern).Replace("\\*", ".*").Replace("\\?", ".").Replace("%", ".*") + "$";
            return System.Text.RegularExpressions.Regex.IsMatch(s, rx, System.Text.RegularExpressions.RegexOptions.IgnoreCase);
        }
        private static bool SafeRegex(string s, string pattern)
        {
            try { return System.Text.RegularExpressions.Regex.IsMatch(s, pattern, System.Text.RegularExpressions.RegexOptions.IgnoreCase); }
            catch { return false; }
        }
    }

    // ------------------------------------------------------------------ summaries

    public class SummarySettings
    {
        internal SummarySettings(string key, SummaryType type, UltraGridColumn source, SummaryPosition position)
        {
            Key = key; SummaryType = type; SourceColumn = source; SummaryPosition = position;
            Appearance = new Infragistics.Win.Appearance();
        }
        public string Key { get; set; }
        public SummaryType SummaryType { get; set; }
        public UltraGridColumn SourceColumn { get; set; }
        public SummaryPosition SummaryPosition { get; set; }
        public UltraGridColumn SummaryPositionColumn { get; set; }
        public string DisplayFormat { get; set; }
        public SummaryDisplayAreas SummaryDisplayArea { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public object ValueAppearance { get; set; }
        public object ToolTipText { get; set; }
    }

    public class SummarySettingsCollection : IEnumerable<SummarySettings>, IEnumerable
    {
        private readonly UltraGridBand _band;
        private readonly List<SummarySettings> _items = new List<SummarySettings>();
        internal SummarySettingsCollection(UltraGridBand band) { _band = band; }
        public int Count => _items.Count;
        public SummarySettings this[int index] => _items[index];
        public SummarySettings this[string key] => _items.First(s => string.Equals(s.Key, key, StringComparison.OrdinalIgnoreCase));
        public SummarySettings Add(string key, SummaryType type, UltraGridColumn source, SummaryPosition position)
        {
            var s = new SummarySettings(key, type, source, position) { SummaryPositionColumn = source };
            _items.Add(s);
            _band.layout.Changed();
            return s;
        }
        public SummarySettings Add(SummaryType type, UltraGridColumn source) { return Add(null, type, source, SummaryPosition.UseSummaryPositionColumn); }
        public SummarySettings Add(SummaryType type, UltraGridColumn source, SummaryPosition position) { return Add(null, type, source, position); }
        public bool Exists(string key) => _items.Any(s => string.Equals(s.Key, key, StringComparison.OrdinalIgnoreCase));
        public void Remove(SummarySettings s) { _items.Remove(s); _band.layout.Changed(); }
        public void Clear() { _items.Clear(); _band.layout.Changed(); }
        public IEnumerator<SummarySettings> GetEnumerator() => _items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }
}
