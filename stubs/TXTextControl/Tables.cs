// Stands in for TX Text Control (TXTextControl): tables. A table is its own model (rows, columns, cells, formats, ID)
// shown in the RichTextBox as one line per row with the cells separated by tabs. The model survives save and load (TxIO).
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Text;

namespace TXTextControl
{
    public class TableCellFormat
    {
        internal readonly List<TableCellFormat> Targets;
        internal TableCellFormat() { }
        internal TableCellFormat(List<TableCellFormat> targets) { Targets = targets; }

        int _lbw = 1, _rbw = 1, _tbw = 1, _bbw = 1, _ltd = 60, _rtd = 60, _ttd = 0, _btd = 0;
        Color _back = Color.Empty, _border = Color.Black;
        VerticalAlignment _valign = VerticalAlignment.Top;
        HorizontalAlignment _halign = HorizontalAlignment.Left;

        void Each(Action<TableCellFormat> a) { if (Targets != null) foreach (var t in Targets) a(t); }

        /// <summary>Border widths in twips.</summary>
        public int LeftBorderWidth { get { return _lbw; } set { _lbw = value; Each(t => t.LeftBorderWidth = value); } }
        public int RightBorderWidth { get { return _rbw; } set { _rbw = value; Each(t => t.RightBorderWidth = value); } }
        public int TopBorderWidth { get { return _tbw; } set { _tbw = value; Each(t => t.TopBorderWidth = value); } }
        public int BottomBorderWidth { get { return _bbw; } set { _bbw = value; Each(t => t.BottomBorderWidth = value); } }
        /// <summary>Distances between border and text in twips.</summary>
        public int LeftTextDistance { get { return _ltd; } set { _ltd = value; Each(t => t.LeftTextDistance = value); } }
        public int RightTextDistance { get { return _rtd; } set { _rtd = value; Each(t => t.RightTextDistance = value); } }
        public int TopTextDistance { get { return _ttd; } set { _ttd = value; Each(t => t.TopTextDistance = value); } }
        public int BottomTextDistance { get { return _btd; } set { _btd = value; Each(t => t.BottomTextDistance = value); } }
        public Color BackColor { get { return _back; } set { _back = value; Each(t => t.BackColor = value); } }
        public Color BorderColor { get { return _border; } set { _border = value; Each(t => t.BorderColor = value); } }
        public VerticalAlignment VerticalAlignment { get { return _valign; } set { _valign = value; Each(t => t.VerticalAlignment = value); } }
        /// <summary>Kept for the renderer (TX sets it through the paragraph format of the cell's text).</summary>
        public HorizontalAlignment TextAlignment { get { return _halign; } set { _halign = value; Each(t => t.TextAlignment = value); } }

        internal void CopyFrom(TableCellFormat o)
        {
            _lbw = o._lbw; _rbw = o._rbw; _tbw = o._tbw; _bbw = o._bbw; _ltd = o._ltd; _rtd = o._rtd; _ttd = o._ttd; _btd = o._btd;
            _back = o._back; _border = o._border; _valign = o._valign; _halign = o._halign;
        }
    }

    public enum VerticalAlignment { Top = 0, Center = 1, Bottom = 2 }

    public class TableCell
    {
        internal Table Owner;
        internal string Value = "";
        internal readonly TableCellFormat Fmt = new TableCellFormat();
        internal TableCell(Table owner) { Owner = owner; }

        public int Row { get { return Owner.RowList.FindIndex(r => r.CellList.Contains(this)) + 1; } }
        public int Column { get { var r = Owner.RowList[Row - 1]; return r.CellList.IndexOf(this) + 1; } }

        /// <summary>The cell's text (line breaks as CR LF).</summary>
        public string Text
        {
            get { Owner.SyncFromText(); return (Value ?? "").Replace("\n", "\r\n"); }
            set { Owner.SetCellText(this, value); }
        }

        /// <summary>1-based position of the cell's first character in the document.</summary>
        public int Start { get { Owner.SyncFromText(); return Owner.CellStart0(this) + 1; } }
        public int Length { get { Owner.SyncFromText(); return (Value ?? "").Length; } }
        /// <summary>Width in twips (the column's).</summary>
        public int Width
        {
            get { return Owner.ColumnList[Column - 1].W; }
            set { Owner.ColumnList[Column - 1].W = value; }
        }
        public TableCellFormat CellFormat { get { return Fmt; } }
        public string Name { get; set; }
        /// <summary>
        /// Only stored: no formula is evaluated and the cell's text stays as written, whereas TX
        /// Text Control computes the cell's value from its formula.
        /// </summary>
        public object Formula { get; set; }

        public void Select()
        {
            Owner.SyncFromText();
            if (Owner.Doc == null) return;
            Owner.Doc.Box.Select(Owner.CellStart0(this), (Value ?? "").Length);
        }
    }

    public class TableRow
    {
        internal Table Owner;
        internal readonly List<TableCell> CellList = new List<TableCell>();
        internal TableRow(Table owner) { Owner = owner; }

        /// <summary>1-based row number.</summary>
        public int Row { get { return Owner.RowList.IndexOf(this) + 1; } }
        /// <summary>
        /// IsHeader and Height are only stored; the row's line in the box looks the same whatever
        /// they hold, unlike TX Text Control, where they change the row's layout.
        /// </summary>
        public bool IsHeader { get; set; }
        public int Height { get; set; }
        public TableCellFormat CellFormat
        {
            get
            {
                var targets = new List<TableCellFormat>();
                foreach (var c in CellList) targets.Add(c.Fmt);
                var f = new TableCellFormat(targets);
                if (CellList.Count > 0) f.CopyFrom(CellList[0].Fmt);
                return f;
            }
        }

        /// <summary>Selects the row's text (without its line end: Mono's RichTextBox loses the next selections' lengths after one).</summary>
        public void Select()
        {
            Owner.SyncFromText();
            if (Owner.Doc == null) return;
            int s = Owner.RowStart0(Row);
            Owner.Doc.Box.Select(s, Owner.RowText(this).Length - 1);
        }
    }

    public class TableColumn
    {
        internal Table Owner;
        internal int W;
        internal TableColumn(Table owner, int width) { Owner = owner; W = width; }

        public int Column { get { return Owner.ColumnList.IndexOf(this) + 1; } }
        /// <summary>Width in twips.</summary>
        public int Width
        {
            get { return W; }
            set { W = value; Owner.ApplyTabs(); }
        }
        public TableCellFormat CellFormat
        {
            get
            {
                int i = Column - 1;
                var targets = new List<TableCellFormat>();
                foreach (var r in Owner.RowList) if (i < r.CellList.Count) targets.Add(r.CellList[i].Fmt);
                var f = new TableCellFormat(targets);
                if (targets.Count > 0) f.CopyFrom(targets[0]);
                return f;
            }
        }
        public void Select()
        {
            if (Owner.Doc == null || Owner.RowList.Count == 0) return;
            int i = Column - 1;
            int s = Owner.CellStart0(Owner.RowList[0].CellList[i]);
            var last = Owner.RowList[Owner.RowList.Count - 1].CellList[i];
            Owner.Doc.Box.Select(s, Owner.CellStart0(last) + last.Value.Length - s);
        }
    }

    public class Table : TxAnchor
    {
        internal readonly List<TableRow> RowList = new List<TableRow>();
        internal readonly List<TableColumn> ColumnList = new List<TableColumn>();
        private readonly TableRowCollection _rows;
        private readonly TableColumnCollection _cols;
        private readonly TableCellCollection _cells;

        internal Table(int rows, int cols, int id, int tableWidth)
        {
            ID = id;
            _rows = new TableRowCollection(this);
            _cols = new TableColumnCollection(this);
            _cells = new TableCellCollection(this);
            if (cols < 1) cols = 1;
            int w = Math.Max(300, tableWidth / cols);
            for (int c = 0; c < cols; c++) ColumnList.Add(new TableColumn(this, w));
            for (int r = 0; r < rows; r++) RowList.Add(NewRow());
        }

        internal TableRow NewRow()
        {
            var row = new TableRow(this);
            for (int c = 0; c < ColumnList.Count; c++) row.CellList.Add(new TableCell(this));
            return row;
        }

        public int ID { get; set; }
        public TableRowCollection Rows { get { return _rows; } }
        public TableColumnCollection Columns { get { return _cols; } }
        public TableCellCollection Cells { get { return _cells; } }
        /// <summary>
        /// Only stored; the stub has no pages, so nothing splits a table whatever this holds.
        /// </summary>
        public bool CanSplit { get; set; } = true;
        /// <summary>
        /// Fixed at 1 because the stub keeps no tables inside cells; in TX Text Control a table
        /// nested in another reports a higher level.
        /// </summary>
        public int NestedLevel { get { return 1; } }

        /// <summary>Selects the whole table.</summary>
        public void Select()
        {
            if (Doc == null) return;
            Doc.Box.Select(Start0, Math.Max(0, Len - 1));
        }

        // ---- text of the table in the document ----------------------------------------
        internal static string CellTextOf(string v) { return v ?? ""; }

        internal string RowText(TableRow r)
        {
            var sb = new StringBuilder();
            for (int c = 0; c < r.CellList.Count; c++)
            {
                if (c > 0) sb.Append('\t');
                sb.Append(CellTextOf(r.CellList[c].Value));
            }
            sb.Append('\n');
            return sb.ToString();
        }

        internal string Render()
        {
            var sb = new StringBuilder();
            foreach (var r in RowList) sb.Append(RowText(r));
            return sb.ToString();
        }

        internal int RowStart0(int row1)
        {
            int p = Start0;
            for (int i = 0; i < row1 - 1 && i < RowList.Count; i++) p += RowText(RowList[i]).Length;
            return p;
        }

        internal int CellStart0(TableCell cell)
        {
            int p = Start0;
            foreach (var r in RowList)
            {
                int idx = r.CellList.IndexOf(cell);
                if (idx < 0) { p += RowText(r).Length; continue; }
                for (int c = 0; c < idx; c++) p += CellTextOf(r.CellList[c].Value).Length + 1;
                return p;
            }
            return p;
        }

        /// <summary>The cell that holds the document position pos0 (its end included), or null.</summary>
        internal TableCell CellAt(int pos0)
        {
            SyncFromText();
            int cs = Start0;   // each cell's start, as CellStart0 counts it
            foreach (var row in RowList)
                foreach (var c in row.CellList)
                {
                    if (pos0 >= cs && pos0 <= cs + (c.Value ?? "").Length) return c;
                    cs += CellTextOf(c.Value).Length + 1;
                }
            return null;
        }

        /// <summary>Selects the text of the cell after (or before) the one at pos0, as Tab (Shift+Tab) in a table does; the first
        /// and the last cell stay.</summary>
        internal void SelectNextCell(int pos0, bool forward)
        {
            var cell = CellAt(pos0);
            if (cell == null) return;
            var cells = new List<TableCell>();
            foreach (var r in RowList) cells.AddRange(r.CellList);
            int i = cells.IndexOf(cell) + (forward ? 1 : -1);
            if (i >= 0 && i < cells.Count) Doc.Box.Select(CellStart0(cells[i]), CellTextOf(cells[i].Value).Length);
        }

        /// <summary>Takes over what was typed into the table when the text still has the table's shape.</summary>
        internal void SyncFromText()
        {
            if (Doc == null || Len <= 0 || _setting) return;
            string block = Doc.Sub(Start0, Len);
            if (block == Render()) return;
            if (!block.EndsWith("\n")) return;
            string[] lines = block.Substring(0, block.Length - 1).Split('\n');
            if (lines.Length != RowList.Count) return;
            var parts = new string[lines.Length][];
            for (int i = 0; i < lines.Length; i++)
            {
                parts[i] = lines[i].Split('\t');
                if (parts[i].Length != RowList[i].CellList.Count) return;
            }
            for (int i = 0; i < lines.Length; i++)
                for (int c = 0; c < parts[i].Length; c++) RowList[i].CellList[c].Value = parts[i][c];
        }

        private bool _setting;   // while a cell's text is written (SetCellText)
        internal void SetCellText(TableCell cell, string value)
        {
            value = (value ?? "").Replace("\r\n", "\n").Replace('\r', '\n');
            if (Doc == null) { cell.Value = value; return; }
            SyncFromText();
            int s = CellStart0(cell);
            int old = CellTextOf(cell.Value).Length, n;
            _setting = true;   // the Changed handlers' reads find the table as it was (its range follows once the text is in)
            try { n = Doc.Replace(s, old, value, this); }
            finally { _setting = false; }
            Len += n - old;
            cell.Value = value;
        }

        /// <summary>Writes the whole table into its range again (after a change of shape).</summary>
        internal void Rerender()
        {
            if (Doc == null) return;
            int n = Doc.Replace(Start0, Len, Render(), this);
            Len = n;
            ApplyTabs();
        }

        internal void InsertRows(int beforeIndex0, int count)
        {
            if (count < 1) return;
            SyncFromText();
            if (beforeIndex0 < 0) beforeIndex0 = 0;
            if (beforeIndex0 > RowList.Count) beforeIndex0 = RowList.Count;
            var newRows = new List<TableRow>();
            for (int i = 0; i < count; i++)
            {
                var r = NewRow();
                // a new row takes the cell formats of its neighbour
                var model = RowList.Count == 0 ? null : RowList[Math.Min(beforeIndex0, RowList.Count - 1)];
                if (model != null) for (int c = 0; c < r.CellList.Count && c < model.CellList.Count; c++) r.CellList[c].Fmt.CopyFrom(model.CellList[c].Fmt);
                newRows.Add(r);
            }
            int pos = RowStart0(beforeIndex0 + 1);
            var sb = new StringBuilder();
            foreach (var r in newRows) sb.Append(RowText(r));
            RowList.InsertRange(beforeIndex0, newRows);
            if (Doc == null) return;
            int n = Doc.Replace(pos, 0, sb.ToString(), this);
            Len += n;
            ApplyTabs();
        }

        internal void RemoveRow(int index0)
        {
            if (index0 < 0 || index0 >= RowList.Count) return;
            SyncFromText();
            if (RowList.Count == 1) { if (Doc != null) new TableCollection(Doc).Remove(this); return; }
            int pos = RowStart0(index0 + 1);
            int len = RowText(RowList[index0]).Length;
            RowList.RemoveAt(index0);
            if (Doc == null) return;
            Doc.Replace(pos, len, "", this);
            Len -= len;
        }

        internal int CurrentRow0()
        {
            if (Doc == null) return RowList.Count - 1;
            SyncFromText();
            int caret = Doc.Box.SelectionStart;
            if (caret < Start0 || caret >= End0) return RowList.Count - 1;
            int p = Start0;
            for (int i = 0; i < RowList.Count; i++)
            {
                int l = RowText(RowList[i]).Length;
                if (caret < p + l) return i;
                p += l;
            }
            return RowList.Count - 1;
        }

        internal int CurrentColumn0()
        {
            if (Doc == null) return ColumnList.Count - 1;
            int r = CurrentRow0();
            if (r < 0) return ColumnList.Count - 1;
            int caret = Doc.Box.SelectionStart;
            var row = RowList[r];
            for (int c = 0; c < row.CellList.Count; c++)
            {
                int s = CellStart0(row.CellList[c]);
                if (caret <= s + CellTextOf(row.CellList[c].Value).Length) return c;
            }
            return ColumnList.Count - 1;
        }

        /// <summary>Sets tab stops at the column borders so the cells line up on screen.</summary>
        internal void ApplyTabs()
        {
            if (Doc == null || Len <= 0) return;
            try
            {
                var box = Doc.Box;
                int ss = box.SelectionStart, sl = box.SelectionLength;
                Doc.Suppress++;
                try
                {
                    var tabs = new int[Math.Max(0, ColumnList.Count - 1)];
                    int x = 0;
                    for (int i = 0; i < tabs.Length; i++) { x += ColumnList[i].W; tabs[i] = Math.Max(1, x / 15); }
                    box.Select(Start0, Len);
                    if (tabs.Length > 0) box.SelectionTabs = tabs;
                }
                finally { Doc.Suppress--; box.Select(ss, sl); }
            }
            catch { }
        }
    }

    /// <summary>Rows and columns collections share Count.</summary>
    public abstract class TablePartCollection : IEnumerable
    {
        internal readonly Table Owner;
        internal TablePartCollection(Table owner) { Owner = owner; }
        public abstract int Count { get; }
        public abstract IEnumerator GetEnumerator();
    }

    public class TableRowCollection : TablePartCollection
    {
        internal TableRowCollection(Table owner) : base(owner) { }
        public override int Count { get { return Owner.RowList.Count; } }
        public override IEnumerator GetEnumerator() { return Owner.RowList.GetEnumerator(); }

        /// <summary>1-based row.</summary>
        public TableRow GetItem(int row)
        {
            return row >= 1 && row <= Owner.RowList.Count ? Owner.RowList[row - 1] : null;
        }
        /// <summary>The row at the caret.</summary>
        public TableRow GetItem() { int i = Owner.CurrentRow0(); return i >= 0 ? Owner.RowList[i] : null; }
        public TableRow this[int row] { get { return GetItem(row); } }

        /// <summary>Adds count rows before or after the row at the caret (the last row when the caret is outside).</summary>
        public bool Add(TableAddPosition position, int count)
        {
            int cur = Owner.CurrentRow0();
            Owner.InsertRows(position == TableAddPosition.Before ? Math.Max(0, cur) : cur + 1, count);
            return true;
        }

        /// <summary>Removes the row at the caret.</summary>
        public bool Remove()
        {
            Owner.RemoveRow(Owner.CurrentRow0());
            return true;
        }
        public bool Remove(int row) { Owner.RemoveRow(row - 1); return true; }
    }

    public class TableColumnCollection : TablePartCollection
    {
        internal TableColumnCollection(Table owner) : base(owner) { }
        public override int Count { get { return Owner.ColumnList.Count; } }
        public override IEnumerator GetEnumerator() { return Owner.ColumnList.GetEnumerator(); }

        /// <summary>1-based column.</summary>
        public TableColumn GetItem(int column)
        {
            return column >= 1 && column <= Owner.ColumnList.Count ? Owner.ColumnList[column - 1] : null;
        }
        public TableColumn GetItem() { int i = Owner.CurrentColumn0(); return i >= 0 ? Owner.ColumnList[i] : null; }
        public TableColumn this[int column] { get { return GetItem(column); } }

        /// <summary>Adds a column before or after the column at the caret.</summary>
        public bool Add(TableAddPosition position)
        {
            Owner.SyncFromText();
            int cur = Owner.CurrentColumn0();
            int at = position == TableAddPosition.Before ? Math.Max(0, cur) : cur + 1;
            if (at > Owner.ColumnList.Count) at = Owner.ColumnList.Count;
            int w = Owner.ColumnList.Count > 0 ? Owner.ColumnList[Math.Min(Math.Max(0, cur), Owner.ColumnList.Count - 1)].W : 1440;
            Owner.ColumnList.Insert(at, new TableColumn(Owner, w));
            foreach (var r in Owner.RowList) r.CellList.Insert(at, new TableCell(Owner));
            Owner.Rerender();
            return true;
        }

        /// <summary>Removes the column at the caret.</summary>
        public bool Remove()
        {
            Owner.SyncFromText();
            if (Owner.ColumnList.Count <= 1) return false;
            int cur = Math.Max(0, Owner.CurrentColumn0());
            Owner.ColumnList.RemoveAt(cur);
            foreach (var r in Owner.RowList) if (cur < r.CellList.Count) r.CellList.RemoveAt(cur);
            Owner.Rerender();
            return true;
        }
    }

    public class TableCellCollection : IEnumerable
    {
        internal readonly Table Owner;
        internal TableCellCollection(Table owner) { Owner = owner; }

        /// <summary>Cell at 1-based row and column, or Nothing.</summary>
        public TableCell GetItem(int row, int column)
        {
            if (row < 1 || row > Owner.RowList.Count) return null;
            var r = Owner.RowList[row - 1];
            if (column < 1 || column > r.CellList.Count) return null;
            return r.CellList[column - 1];
        }

        /// <summary>The cell at the caret.</summary>
        public TableCell GetItem()
        {
            int r = Owner.CurrentRow0(), c = Owner.CurrentColumn0();
            return GetItem(r + 1, c + 1);
        }

        public TableCell this[int row, int column] { get { return GetItem(row, column); } }

        public int Count { get { int n = 0; foreach (var r in Owner.RowList) n += r.CellList.Count; return n; } }

        public IEnumerator GetEnumerator()
        {
            var l = new List<TableCell>();
            foreach (var r in Owner.RowList) l.AddRange(r.CellList);
            return l.GetEnumerator();
        }
    }

    /// <summary>The tables of a document part.</summary>
    public class TableBaseCollection : IEnumerable
    {
        internal readonly TxDocument Doc;
        internal TableBaseCollection(TxDocument doc) { Doc = doc; }

        public int Count { get { return Doc.TableList.Count; } }
        public IEnumerator GetEnumerator() { return new List<Table>(Doc.TableList).GetEnumerator(); }

        /// <summary>The table at the caret, or Nothing.</summary>
        public Table GetItem() { return Doc.TableAt(Doc.Box.SelectionStart); }

        /// <summary>The table with this ID, or Nothing.</summary>
        public Table GetItem(int id) { return Doc.TableById(id); }

        public Table this[int id] { get { return GetItem(id); } }

        public bool Add() { return Add(2, 2, 0); }
        public bool Add(int rows, int columns) { return Add(rows, columns, 0); }

        /// <summary>Inserts a table at the caret (on a paragraph of its own).</summary>
        public bool Add(int rows, int columns, int id)
        {
            if (rows < 1 || columns < 1) return false;
            bool ownId = id == 0;
            if (ownId) { id = 10; while (Doc.TableById(id) != null) id++; }
            int pos = Doc.Box.SelectionStart;
            var inTable = Doc.TableAt(pos);
            if (inTable != null) pos = inTable.End0;
            if (Doc.Box.SelectionLength > 0 && inTable == null)
            {
                Doc.Replace(pos, Doc.Box.SelectionLength, "");
            }
            if (pos > 0 && Doc.ParagraphStart(pos) != pos)
            {
                pos += Doc.Replace(pos, 0, "\n");
            }
            var pf = Doc.Format;
            int width = (int)((pf.PageSize.Width - pf.PageMargins.Left - pf.PageMargins.Right) * 14.4f);
            if (width < 1440) width = 9000;
            var t = new Table(rows, columns, id, width);
            int n = Doc.Replace(pos, 0, t.Render());
            t.Doc = Doc;
            t.Start0 = pos;
            t.Len = n;
            Doc.TableList.Add(t);
            Doc.TableList.Sort((a, b) => a.Start0.CompareTo(b.Start0));
            t.ApplyTabs();
            Doc.Box.Select(pos, 0);
            // Only a table without the program's ID is announced (its handler may renumber it); one added
            // with an ID keeps it, as the program reads it back by that ID at once (GetItem(98)).
            if (Doc.Owner != null && ownId) Doc.Owner.RaiseTableCreated(t);
            return true;
        }

        /// <summary>Removes the table at the caret.</summary>
        public bool Remove() { return Remove(GetItem()); }
        public bool Remove(int id) { return Remove(GetItem(id)); }

        internal bool Remove(Table t)
        {
            if (t == null || !Doc.TableList.Contains(t)) return false;
            Doc.TableList.Remove(t);
            Doc.Replace(t.Start0, t.Len, "", t);
            t.Doc = null;
            if (Doc.Owner != null) Doc.Owner.RaiseTableDeleted(t);
            return true;
        }
    }

    public class TableCollection : TableBaseCollection
    {
        internal TableCollection(TxDocument doc) : base(doc) { }
        /// <summary>
        /// Only stored; the box draws no grid lines whatever it holds, unlike TX Text Control,
        /// where it shows or hides them.
        /// </summary>
        public bool GridLines { get; set; } = true;
    }
}
