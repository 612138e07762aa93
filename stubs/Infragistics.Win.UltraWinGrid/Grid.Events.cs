// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid): event arguments and delegates of the
// grid, combo and row edit template. Written from the callers in ElroVio.
using System;
using System.ComponentModel;
using Infragistics.Win;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>
    /// Event-argument classes and delegates that hand a handler the grid row, cell, column, band,
    /// layout or error an event concerns; those derived from CancelEventArgs let the handler set
    /// Cancel, and RowsArray wraps the rows of a delete so they can be read by index, counted,
    /// enumerated or turned back into an array, with a null array taken as empty.
    /// </summary>
    public class InitializeLayoutEventArgs : EventArgs
    {
        public InitializeLayoutEventArgs(UltraGridLayout layout) { Layout = layout; }
        public UltraGridLayout Layout { get; private set; }
    }
    public delegate void InitializeLayoutEventHandler(object sender, InitializeLayoutEventArgs e);

    public class InitializeRowEventArgs : EventArgs
    {
        public InitializeRowEventArgs(UltraGridRow row, bool reInitialize) { Row = row; ReInitialize = reInitialize; }
        public UltraGridRow Row { get; private set; }
        public bool ReInitialize { get; private set; }
    }
    public delegate void InitializeRowEventHandler(object sender, InitializeRowEventArgs e);

    public class RowEventArgs : EventArgs
    {
        public RowEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }
    public delegate void RowEventHandler(object sender, RowEventArgs e);

    public class CancelableRowEventArgs : CancelEventArgs
    {
        public CancelableRowEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }
    public delegate void CancelableRowEventHandler(object sender, CancelableRowEventArgs e);

    public class DoubleClickRowEventArgs : EventArgs
    {
        public DoubleClickRowEventArgs(UltraGridRow row, object rowArea) { Row = row; RowArea = rowArea; }
        public UltraGridRow Row { get; private set; }
        public object RowArea { get; private set; }
    }
    public delegate void DoubleClickRowEventHandler(object sender, DoubleClickRowEventArgs e);

    public class CellEventArgs : EventArgs
    {
        public CellEventArgs(UltraGridCell cell) { Cell = cell; }
        public UltraGridCell Cell { get; private set; }
    }
    public delegate void CellEventHandler(object sender, CellEventArgs e);

    public class ClickCellEventArgs : CellEventArgs
    {
        public ClickCellEventArgs(UltraGridCell cell) : base(cell) { }
    }
    public delegate void ClickCellEventHandler(object sender, ClickCellEventArgs e);

    public class DoubleClickCellEventArgs : CellEventArgs
    {
        public DoubleClickCellEventArgs(UltraGridCell cell) : base(cell) { }
    }
    public delegate void DoubleClickCellEventHandler(object sender, DoubleClickCellEventArgs e);

    public class CancelableCellEventArgs : CancelEventArgs
    {
        public CancelableCellEventArgs(UltraGridCell cell) { Cell = cell; }
        public UltraGridCell Cell { get; private set; }
    }
    public delegate void CancelableCellEventHandler(object sender, CancelableCellEventArgs e);

    public class BeforeCellUpdateEventArgs : CancelEventArgs
    {
        public BeforeCellUpdateEventArgs(UltraGridCell cell, object newValue) { Cell = cell; NewValue = newValue; }
        public UltraGridCell Cell { get; private set; }
        public object NewValue { get; private set; }
    }
    public delegate void BeforeCellUpdateEventHandler(object sender, BeforeCellUpdateEventArgs e);

    public class BeforeRowsDeletedEventArgs : CancelEventArgs
    {
        public BeforeRowsDeletedEventArgs(UltraGridRow[] rows, bool displayPromptMsg) { Rows = new RowsArray(rows); DisplayPromptMsg = displayPromptMsg; }
        public RowsArray Rows { get; private set; }
        public bool DisplayPromptMsg { get; set; }
    }
    /// <summary>The rows of an event, indexed like an array and like a collection.</summary>
    public class RowsArray : System.Collections.Generic.IEnumerable<UltraGridRow>
    {
        private readonly UltraGridRow[] _rows;
        public RowsArray(UltraGridRow[] rows) { _rows = rows ?? new UltraGridRow[0]; }
        public UltraGridRow this[int index] => _rows[index];
        public int Length => _rows.Length;
        public int Count => _rows.Length;
        public UltraGridRow[] ToArray() => (UltraGridRow[])_rows.Clone();
        public static implicit operator UltraGridRow[](RowsArray a) => a?._rows;
        public System.Collections.Generic.IEnumerator<UltraGridRow> GetEnumerator() => ((System.Collections.Generic.IEnumerable<UltraGridRow>)_rows).GetEnumerator();
        System.Collections.IEnumerator System.Collections.IEnumerable.GetEnumerator() => _rows.GetEnumerator();
    }

    public delegate void BeforeRowsDeletedEventHandler(object sender, BeforeRowsDeletedEventArgs e);

    public class AfterRowFilterChangedEventArgs : EventArgs
    {
        public AfterRowFilterChangedEventArgs(UltraGridColumn column, ColumnFilter filter) { Column = column; NewColumnFilter = filter; }
        public UltraGridColumn Column { get; private set; }
        public ColumnFilter NewColumnFilter { get; private set; }
    }
    public delegate void AfterRowFilterChangedEventHandler(object sender, AfterRowFilterChangedEventArgs e);

    public class BeforeRowFilterDropDownEventArgs : CancelEventArgs
    {
        public BeforeRowFilterDropDownEventArgs(UltraGridColumn column) { Column = column; ValueList = new ValueList(); }
        public UltraGridColumn Column { get; private set; }
        public ValueList ValueList { get; private set; }
    }
    public delegate void BeforeRowFilterDropDownEventHandler(object sender, BeforeRowFilterDropDownEventArgs e);

    public class BandEventArgs : EventArgs
    {
        public BandEventArgs(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
    }
    public delegate void BandEventHandler(object sender, BandEventArgs e);

    public class BeforeSortChangeEventArgs : CancelEventArgs
    {
        public BeforeSortChangeEventArgs(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
    }
    public delegate void BeforeSortChangeEventHandler(object sender, BeforeSortChangeEventArgs e);

    public class CancelableRowInsertEventArgs : CancelEventArgs
    {
        public CancelableRowInsertEventArgs(UltraGridBand band) { Band = band; }
        public UltraGridBand Band { get; private set; }
    }

    public class DataErrorInfo
    {
        public DataErrorInfo(UltraGridCell cell, Exception ex) { Cell = cell; Row = cell?.Row; Exception = ex; ErrorText = ex?.Message; }
        public UltraGridCell Cell { get; private set; }
        public UltraGridRow Row { get; private set; }
        public Exception Exception { get; private set; }
        public string ErrorText { get; set; }
        public object InvalidValue { get; set; }
        public DataErrorSource Source { get; set; }
    }

    public class ErrorEventArgs : CancelEventArgs
    {
        public ErrorEventArgs(ErrorType errorType, string errorText, DataErrorInfo info) { ErrorType = errorType; ErrorText = errorText; DataErrorInfo = info; }
        public ErrorType ErrorType { get; private set; }
        public string ErrorText { get; set; }
        public DataErrorInfo DataErrorInfo { get; private set; }
        public Exception Exception => DataErrorInfo?.Exception;
    }
    public delegate void ErrorEventHandler(object sender, ErrorEventArgs e);

    public class RowEditTemplateRowChangedEventArgs : EventArgs
    {
        public RowEditTemplateRowChangedEventArgs(UltraGridRow oldRow, UltraGridRow newRow) { OldRow = oldRow; NewRow = newRow; }
        public UltraGridRow OldRow { get; private set; }
        public UltraGridRow NewRow { get; private set; }
    }
    public delegate void RowEditTemplateRowChangedEventHandler(object sender, RowEditTemplateRowChangedEventArgs e);
}
