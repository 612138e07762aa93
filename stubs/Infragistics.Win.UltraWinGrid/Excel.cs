// Stands in for Infragistics WinForms 11.1 (Infragistics.Documents.Excel, Infragistics.Excel and
// Infragistics.Win.UltraWinGrid.ExcelExport). Written from the callers in ElroVio. A Workbook holds its sheets and
// cells in memory and Save writes a real workbook file through NPOI: .xls as BIFF8 (HSSF), .xlsx as Office Open XML.
// The grid exporter writes the visible columns and rows of every band of a grid into a workbook.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.IO;
using System.Linq;
using Infragistics.Win.UltraWinGrid;

namespace Infragistics.Documents.Excel
{
    public enum WorkbookFormat { Excel97To2003 = 0, Excel2007 = 1 }

    public class Workbook
    {
        public Workbook() { Worksheets = new WorksheetCollection(this); }
        public Workbook(WorkbookFormat format) : this() { CurrentFormat = format; }

        public WorksheetCollection Worksheets { get; private set; }
        public WorkbookFormat CurrentFormat { get; private set; } = WorkbookFormat.Excel97To2003;
        /// <summary>
        /// Save never reads SelectedWorksheet, so the file opens on NPOI's default sheet; in
        /// Infragistics the selected worksheet is stored in the workbook and is active when the
        /// file is opened.
        /// </summary>
        public WorksheetWindowOptions WindowOptions { get; } = new WorksheetWindowOptions();
        public void SetCurrentFormat(WorkbookFormat format) { CurrentFormat = format; }

        public void Save(string fileName)
        {
            var ext = (Path.GetExtension(fileName) ?? "").ToLowerInvariant();
            var fmt = ext == ".xlsx" || ext == ".xlsm" ? WorkbookFormat.Excel2007 : ext == ".xls" ? WorkbookFormat.Excel97To2003 : CurrentFormat;
            using (var f = File.Create(fileName)) Write(f, fmt);
        }

        public void Save(Stream stream) { Write(stream, CurrentFormat); }

        private void Write(Stream stream, WorkbookFormat fmt)
        {
            NPOI.SS.UserModel.IWorkbook wb = fmt == WorkbookFormat.Excel2007
                ? (NPOI.SS.UserModel.IWorkbook)new NPOI.XSSF.UserModel.XSSFWorkbook()
                : new NPOI.HSSF.UserModel.HSSFWorkbook();
            var dateStyle = wb.CreateCellStyle();
            dateStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd.mm.yyyy");
            var dateTimeStyle = wb.CreateCellStyle();
            dateTimeStyle.DataFormat = wb.CreateDataFormat().GetFormat("dd.mm.yyyy hh:mm");
            var boldFont = wb.CreateFont();
            boldFont.IsBold = true;
            var boldStyle = wb.CreateCellStyle();
            boldStyle.SetFont(boldFont);
            if (Worksheets.Count == 0) Worksheets.Add("Sheet1");
            var used = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
            foreach (var ws in Worksheets)
            {
                var name = SafeName(ws.Name, used);
                var sheet = wb.CreateSheet(name);
                foreach (var rowPair in ws.Rows.Items.OrderBy(p => p.Key))
                {
                    var xr = sheet.CreateRow(rowPair.Key);
                    foreach (var cellPair in rowPair.Value.Cells.Items.OrderBy(p => p.Key))
                    {
                        var c = cellPair.Value;
                        var xc = xr.CreateCell(cellPair.Key);
                        var v = c.Value;
                        switch (v)
                        {
                            case null: case DBNull _: break;
                            case string s: xc.SetCellValue(s.Length > 32767 ? s.Substring(0, 32767) : s); break;
                            case bool b: xc.SetCellValue(b); break;
                            case DateTime d:
                                xc.SetCellValue(d);
                                xc.CellStyle = d.TimeOfDay == TimeSpan.Zero ? dateStyle : dateTimeStyle;
                                break;
                            case byte[] _: break;
                            default:
                                if (FilterNumeric(v)) xc.SetCellValue(Convert.ToDouble(v));
                                else xc.SetCellValue(Convert.ToString(v));
                                break;
                        }
                        if (c.Bold) xc.CellStyle = boldStyle;
                    }
                }
                foreach (var w in ws.Columns.Widths) sheet.SetColumnWidth(w.Key, Math.Min(255 * 256, Math.Max(256, w.Value)));
            }
            wb.Write(stream);
        }

        private static bool FilterNumeric(object o) =>
            o is int || o is long || o is short || o is byte || o is decimal || o is double || o is float || o is uint || o is ulong || o is ushort || o is sbyte;

        private static string SafeName(string name, HashSet<string> used)
        {
            var n = string.IsNullOrEmpty(name) ? "Sheet" : name;
            foreach (var ch in new[] { '\\', '/', '?', '*', '[', ']', ':' }) n = n.Replace(ch, '_');
            if (n.Length > 31) n = n.Substring(0, 31);
            var baseName = n;
            int i = 2;
            while (!used.Add(n)) { var suffix = " (" + i++ + ")"; n = (baseName.Length + suffix.Length > 31 ? baseName.Substring(0, 31 - suffix.Length) : baseName) + suffix; }
            return n;
        }
    }

    public class WorksheetWindowOptions
    {
        public Worksheet SelectedWorksheet { get; set; }
    }

    public class WorksheetCollection : IEnumerable<Worksheet>, IEnumerable
    {
        private readonly Workbook _wb;
        private readonly List<Worksheet> _items = new List<Worksheet>();
        internal WorksheetCollection(Workbook wb) { _wb = wb; }
        public int Count => _items.Count;
        public Worksheet this[int index] => _items[index];
        public Worksheet this[string name] => _items.First(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase));
        public Worksheet Add(string name)
        {
            var ws = new Worksheet(_wb, name);
            _items.Add(ws);
            return ws;
        }
        public bool Exists(string name) => _items.Any(w => string.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase));
        public void Remove(Worksheet ws) { _items.Remove(ws); }
        public IEnumerator<Worksheet> GetEnumerator() => _items.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class Worksheet
    {
        internal Worksheet(Workbook wb, string name) { Workbook = wb; Name = name; Rows = new WorksheetRowCollection(); Columns = new WorksheetColumnCollection(); }
        public Workbook Workbook { get; private set; }
        public string Name { get; set; }
        public WorksheetRowCollection Rows { get; private set; }
        public WorksheetColumnCollection Columns { get; private set; }
        public int Index => Workbook.Worksheets.ToList().IndexOf(this);
    }

    public class WorksheetRowCollection : IEnumerable<WorksheetRow>, IEnumerable
    {
        internal readonly SortedDictionary<int, WorksheetRow> Items = new SortedDictionary<int, WorksheetRow>();
        public WorksheetRow this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException(nameof(index));
                if (!Items.TryGetValue(index, out var r)) { r = new WorksheetRow(index); Items[index] = r; }
                return r;
            }
        }
        public IEnumerator<WorksheetRow> GetEnumerator() => Items.Values.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class WorksheetRow
    {
        internal WorksheetRow(int index) { Index = index; Cells = new WorksheetCellCollection(); }
        public int Index { get; private set; }
        public WorksheetCellCollection Cells { get; private set; }
        /// <summary>
        /// Save never writes Height, so every row keeps NPOI's default height, whereas the
        /// Infragistics row height is saved with the file.
        /// </summary>
        public int Height { get; set; }
        /// <summary>
        /// CellFormat here, on rows and on cells alike, is only stored and never reaches the saved
        /// file, while in Infragistics a cell format carries font, fill, alignment and number
        /// format into the workbook.
        /// </summary>
        public object CellFormat { get; set; }
        public void SetCellValue(int column, object value) { Cells[column].Value = value; }
        public object GetCellValue(int column) => Cells[column].Value;
    }

    public class WorksheetCellCollection : IEnumerable<WorksheetCell>, IEnumerable
    {
        internal readonly SortedDictionary<int, WorksheetCell> Items = new SortedDictionary<int, WorksheetCell>();
        public WorksheetCell this[int index]
        {
            get
            {
                if (index < 0) throw new ArgumentOutOfRangeException(nameof(index));
                if (!Items.TryGetValue(index, out var c)) { c = new WorksheetCell(); Items[index] = c; }
                return c;
            }
        }
        public IEnumerator<WorksheetCell> GetEnumerator() => Items.Values.ToList().GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => GetEnumerator();
    }

    public class WorksheetCell
    {
        public object Value { get; set; }
        public object CellFormat { get; set; }
        internal bool Bold { get; set; }
        public override string ToString() => Convert.ToString(Value);
    }

    public class WorksheetColumnCollection
    {
        internal readonly Dictionary<int, int> Widths = new Dictionary<int, int>();
        /// <summary>
        /// Each index returns a new WorksheetColumn, and only Width is kept, in Widths; Hidden is
        /// lost with that object and never written, unlike Infragistics, where hiding a column
        /// hides it in the saved sheet.
        /// </summary>
        public WorksheetColumn this[int index] => new WorksheetColumn(this, index);
    }

    public class WorksheetColumn
    {
        private readonly WorksheetColumnCollection _owner;
        private readonly int _index;
        internal WorksheetColumn(WorksheetColumnCollection owner, int index) { _owner = owner; _index = index; }
        /// <summary>Width in 1/256 of a character.</summary>
        public int Width { get => _owner.Widths.TryGetValue(_index, out var w) ? w : 2560; set => _owner.Widths[_index] = value; }
        public bool Hidden { get; set; }
    }
}

namespace Infragistics.Excel
{
    /// <summary>Older name of the Excel document namespace; ElroVio imports it beside Infragistics.Documents.Excel.</summary>
    public static class ExcelNamespaceMarker { }
}

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    using Infragistics.Documents.Excel;

    public class CellExportedEventArgs : EventArgs
    {
        internal CellExportedEventArgs(Worksheet sheet, int rowIndex, int columnIndex, UltraGridRow row, UltraGridColumn column, object value)
        {
            CurrentWorksheet = sheet; CurrentRowIndex = rowIndex; CurrentColumnIndex = columnIndex; GridRow = row; GridColumn = column; Value = value;
        }
        public Worksheet CurrentWorksheet { get; private set; }
        public int CurrentRowIndex { get; private set; }
        public int CurrentColumnIndex { get; private set; }
        public UltraGridRow GridRow { get; private set; }
        public UltraGridColumn GridColumn { get; private set; }
        public object Value { get; private set; }
        public Workbook Workbook => CurrentWorksheet?.Workbook;
    }
    public delegate void CellExportedEventHandler(object sender, CellExportedEventArgs e);

    public class ExportEndedEventArgs : EventArgs
    {
        internal ExportEndedEventArgs(Workbook wb) { Workbook = wb; }
        public Workbook Workbook { get; private set; }
        /// <summary>
        /// Always false in this stub, since nothing here cancels an export; the Infragistics event
        /// arguments report a cancelled export as true.
        /// </summary>
        public bool Canceled => false;
    }
    public delegate void ExportEndedEventHandler(object sender, ExportEndedEventArgs e);

    public class UltraGridExcelExporter : Component
    {
        public UltraGridExcelExporter() { }
        public UltraGridExcelExporter(IContainer container) { container?.Add(this); }

        public BandSpacing BandSpacing { get; set; }
        /// <summary>
        /// ExportFormulas and FileLimitBehaviour are stored but never read by the export below, so
        /// no summary formulas are written; the Infragistics exporter can export summaries as
        /// formulas.
        /// </summary>
        public bool ExportFormulas { get; set; }
        public object FileLimitBehaviour { get; set; }

        public event CellExportedEventHandler CellExported;
        public event ExportEndedEventHandler ExportEnded;

        public Workbook Export(UltraGrid grid, string fileName)
        {
            var wb = new Workbook();
            Export(grid, wb);
            wb.Save(fileName);
            return wb;
        }

        public Workbook Export(UltraGrid grid, string fileName, WorkbookFormat format)
        {
            var wb = new Workbook(format);
            Export(grid, wb);
            wb.Save(fileName);
            return wb;
        }

        public Workbook Export(UltraGrid grid) { var wb = new Workbook(); Export(grid, wb); return wb; }

        public Workbook Export(UltraGrid grid, Workbook workbook)
        {
            var ws = workbook.WindowOptions.SelectedWorksheet ?? (workbook.Worksheets.Count > 0 ? workbook.Worksheets[0] : workbook.Worksheets.Add("Sheet1"));
            Export(grid, ws, 0, 0);
            return workbook;
        }

        public Workbook Export(UltraGrid grid, Worksheet worksheet) { Export(grid, worksheet, 0, 0); return worksheet.Workbook; }

        public Workbook Export(UltraGrid grid, Worksheet worksheet, int startRow, int startColumn)
        {
            int r = startRow;
            var bands = grid.DisplayLayout.Bands;
            if (bands.Count == 0) return worksheet.Workbook;
            var headerDone = new HashSet<UltraGridBand>();
            grid.UpdateData();
            ExportRows(grid.Rows, worksheet, ref r, startColumn, 0, headerDone);
            ExportEnded?.Invoke(this, new ExportEndedEventArgs(worksheet.Workbook));
            return worksheet.Workbook;
        }

        private void ExportRows(RowsCollection rows, Worksheet ws, ref int r, int c0, int level, HashSet<UltraGridBand> headerDone)
        {
            var band = rows.Band;
            if (band.Hidden) return;
            var cols = band.VisibleColumnsOrdered().ToList();
            bool separate = BandSpacing == BandSpacing.Separate;
            if (!headerDone.Contains(band) || level > 0 && separate)
            {
                headerDone.Add(band);
                for (int i = 0; i < cols.Count; i++)
                {
                    var cell = ws.Rows[r].Cells[c0 + level + i];
                    cell.Value = cols[i].Header.Caption;
                    cell.Bold = true;
                    if (cols[i].Width > 0) ws.Columns[c0 + level + i].Width = Math.Max(ws.Columns[c0 + level + i].Width, cols[i].Width * 256 / 7);
                }
                r++;
            }
            foreach (var row in rows.Rows)
            {
                if (row.HiddenResolved) continue;
                for (int i = 0; i < cols.Count; i++)
                {
                    var col = cols[i];
                    object v = row.GetCellValue(col);
                    object outV = v;
                    if (v is DBNull) outV = null;
                    else if (col.ValueListResolved != null) outV = row.Cells[col].Text;
                    else if (v is byte[]) outV = null;
                    else if (v != null && !(v is string) && !(v is DateTime) && !(v is bool) && !IsNumber(v)) outV = row.Cells[col].Text;
                    int ci = c0 + level + i;
                    ws.Rows[r].Cells[ci].Value = outV;
                    CellExported?.Invoke(this, new CellExportedEventArgs(ws, r, ci, row, col, v is DBNull ? null : v));
                }
                r++;
                foreach (var child in band.ChildBandsOf())
                {
                    if (child.Hidden) continue;
                    var cr = row.ChildRows(child);
                    if (cr.Count == 0) continue;
                    if (separate) r++;
                    ExportRows(cr, ws, ref r, c0, level + 1, headerDone);
                    if (separate) r++;
                }
            }
        }

        private static bool IsNumber(object o) =>
            o is int || o is long || o is short || o is byte || o is decimal || o is double || o is float || o is uint || o is ulong || o is ushort || o is sbyte;
    }
}
