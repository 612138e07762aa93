// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid enumerations). Written from the callers in
// ElroVio. Where the program casts numbers to an enumeration (UltraGridAction, Activation, ColumnStyle, AllowAddNew,
// FilterOperatorDefaultValue, FilterOperatorDropDownItems), the members carry the library's numeric order.
using System;

namespace Infragistics.Win.UltraWinGrid
{
    /// <summary>
    /// Declares the grid's option and action enumerations as plain int-backed values, so a number
    /// cast to one of them keeps the value it had, even when no member carries that number. The
    /// filter enumerations line up with each other. FilterOperatorDefaultValue uses the same
    /// numbers as FilterComparisionOperator but has no member for Custom (10).
    /// FilterOperatorDropDownItems sets bit k for the operator numbered k, so Contains (15) is 1
    /// &lt;&lt; 15 = 32768 and bit 10 has no name of its own. Its All value, 0x1FFFF, sets bits 0
    /// through 16, bit 10 included. The [Flags] types combine bitwise, and a value of 0 has a name
    /// only where a member such as Default or None is 0; UltraGridState has no such member.
    /// </summary>
    public enum UltraGridAction
    {
        NextCell = 0, PrevCell = 1, AboveCell = 2, BelowCell = 3, NextCellByTab = 4, PrevCellByTab = 5,
        NextRegion = 6, PrevRegion = 7, FirstCellInRow = 8, LastCellInRow = 9, FirstCellInBand = 10, LastCellInBand = 11,
        FirstCellInGrid = 12, LastCellInGrid = 13, NextRow = 14, PrevRow = 15, AboveRow = 16, BelowRow = 17,
        NextRowByTab = 18, PrevRowByTab = 19, PageUpCell = 20, PageDownCell = 21, PageUpRow = 22, PageDownRow = 23,
        EnterEditMode = 24, ExitEditMode = 25, ToggleEditMode = 26, EnterEditModeAndDropdown = 27, ToggleDropdown = 28,
        CloseDropdown = 29, ToggleCheckbox = 30, FirstRowInBand = 31, LastRowInBand = 32, FirstRowInGrid = 33,
        LastRowInGrid = 34, ExpandRow = 35, CollapseRow = 36, DeleteRows = 37, ToggleCellSel = 38, ToggleRowSel = 39,
        ActivateCell = 40, DeactivateCell = 41, NextCellInBand = 42, PrevCellInBand = 43, UndoCell = 44, UndoRow = 45,
        Undo = 46, Redo = 47, CommitRow = 48, Copy = 49, Cut = 50, Paste = 51, DeleteCells = 52, FixRow = 53,
        UnfixRow = 54, CommitRowEx = 55
    }

    public enum UltraComboAction { FirstRow = 0, LastRow = 1, NextRow = 2, PrevRow = 3, PageDown = 4, PageUp = 5, Dropdown = 6, CloseDropdown = 7, FirstRowInList = 8 }
    public enum UltraComboStyle { Default = 0, DropDown = 1, DropDownList = 2 }

    public enum Activation { AllowEdit = 0, ActivateOnly = 1, NoEdit = 2, Disabled = 3 }

    public enum AllowAddNew { Default = 0, Yes = 1, No = 2, TemplateOnBottom = 3, TemplateOnTop = 4, TemplateOnTopWithTabRepeat = 5, FixedAddRowOnTop = 6, FixedAddRowOnBottom = 7 }
    public enum AllowColMoving { Default = 0, NotAllowed = 1, WithinBand = 2, WithinGroup = 3 }
    public enum AllowColSizing { Default = 0, None = 1, Free = 2, Synchronized = 3 }
    public enum AutoFitStyle { None = 0, ResizeAllColumns = 1, ExtendLastColumn = 2 }
    public enum ButtonDisplayStyle { Always = 0, OnMouseEnter = 1, OnCellActivate = 2, OnRowActivate = 3 }
    public enum CellClickAction { Default = 0, Edit = 1, RowSelect = 2, CellSelect = 3, EditAndSelectText = 4 }
    public enum ChildRow { First = 0, Last = 1 }
    public enum SiblingRow { First = 0, Last = 1, Next = 2, Previous = 3 }
    public enum ColumnSizingArea { Default = 0, HeadersOnly = 1, CellsOnly = 2, EntireColumn = 3 }

    public enum ColumnStyle
    {
        Default = 0, Edit = 1, EditButton = 2, CheckBox = 3, TriStateCheckBox = 4, DropDown = 5, DropDownList = 6,
        DropDownValidate = 7, Button = 8, DropDownCalendar = 9, Date = 10, DateWithoutDropDown = 11, DateWithSpin = 12,
        DateTime = 13, DateTimeWithoutDropDown = 14, DateTimeWithSpin = 15, Color = 16, Currency = 17,
        CurrencyNonNegative = 18, CurrencyPositive = 19, Double = 20, DoubleNonNegative = 21, DoublePositive = 22,
        DoubleWithSpin = 23, DoubleNonNegativeWithSpin = 24, DoublePositiveWithSpin = 25, Font = 26, Image = 27,
        ImageWithShadow = 28, Integer = 29, IntegerNonNegative = 30, IntegerPositive = 31, IntegerWithSpin = 32,
        IntegerNonNegativeWithSpin = 33, IntegerPositiveWithSpin = 34, Time = 35, TimeWithSpin = 36, TimeZone = 37,
        URL = 38, FormattedText = 39, TrackBar = 40
    }

    public enum ExcludeFromColumnChooser { Default = 0, True = 1, False = 2 }
    public enum FilterClearButtonLocation { Default = 0, Row = 1, Cell = 2, RowAndCell = 3, Hidden = 4 }

    public enum FilterComparisionOperator
    {
        Equals = 0, NotEquals = 1, LessThan = 2, LessThanOrEqualTo = 3, GreaterThan = 4, GreaterThanOrEqualTo = 5,
        Like = 6, NotLike = 7, Match = 8, DoesNotMatch = 9, Custom = 10, StartsWith = 11, DoesNotStartWith = 12,
        EndsWith = 13, DoesNotEndWith = 14, Contains = 15, DoesNotContain = 16
    }

    public enum FilterOperatorDefaultValue
    {
        Equals = 0, NotEquals = 1, LessThan = 2, LessThanOrEqualTo = 3, GreaterThan = 4, GreaterThanOrEqualTo = 5,
        Like = 6, NotLike = 7, Match = 8, DoesNotMatch = 9, StartsWith = 11, DoesNotStartWith = 12, EndsWith = 13,
        DoesNotEndWith = 14, Contains = 15, DoesNotContain = 16
    }

    [Flags]
    public enum FilterOperatorDropDownItems
    {
        Default = 0, Equals = 1 << 0, NotEquals = 1 << 1, LessThan = 1 << 2, LessThanOrEqualTo = 1 << 3,
        GreaterThan = 1 << 4, GreaterThanOrEqualTo = 1 << 5, Like = 1 << 6, NotLike = 1 << 7, Match = 1 << 8,
        DoesNotMatch = 1 << 9, StartsWith = 1 << 11, DoesNotStartWith = 1 << 12, EndsWith = 1 << 13,
        DoesNotEndWith = 1 << 14, Contains = 1 << 15, DoesNotContain = 1 << 16, All = 0x1FFFF
    }

    [Flags]
    public enum FilterOperandDropDownItems
    {
        Default = 0, None = 1, All = 2, Blanks = 4, NonBlanks = 8, Errors = 16, NonErrors = 32, Custom = 64, CellValues = 128,
        Equals = 256, NotEquals = 512, LessThan = 1024, LessThanOrEqualTo = 2048, GreaterThan = 4096, GreaterThanOrEqualTo = 8192,
        Like = 16384, Match = 32768, StartsWith = 65536, Contains = 131072, EndsWith = 262144
    }
    [Flags]
    public enum SpecialRowSeparator { None = 0, FilterRow = 1, TemplateAddRow = 2, FixedRows = 4, SummaryRow = 8, EmptyRows = 16, Default = 32 }
    public enum FilterOperandStyle { Default = 0, None = 1, Edit = 2, Combo = 3, DropDownList = 4, FilterUIProvider = 5, UseColumnEditor = 6 }
    public enum FilterOperatorLocation { Default = 0, WithOperand = 1, AboveOperand = 2, Hidden = 3 }
    public enum FilterUIType { Default = 0, HeaderIcons = 1, FilterRow = 2 }
    public enum HeaderClickAction { Default = 0, Select = 1, SortSingle = 2, SortMulti = 3, ExternalSortSingle = 4, ExternalSortMulti = 5 }
    public enum HeaderPlacement { Default = 0, RepeatOnBreak = 1, FixedOnTop = 2, OncePerRowIsland = 3, OncePerGroupedRowIsland = 4 }
    public enum MultipleBandSupport { Default = 0, SingleBandOnly = 1, ShowBandSelectionUI = 2, DisplayColumnsFromAllBands = 3 }
    public enum Nullable { Automatic = 0, Null = 1, EmptyString = 2, Nothing = 3, Disallow = 4 }
    public enum PerformAutoSizeType { None = 0, VisibleRows = 1, AllRowsInBand = 2 }
    public enum RowConnectorStyle { Default = 0, None = 1, Dotted = 2, Dashed = 3, Solid = 4, Inset = 5, Raised = 6 }
    public enum RowEditTemplateUIType { Default = 0, None = 1, OnEnterEditMode = 2, OnDoubleClickRow = 3, RowSelectorImage = 4 }
    public enum RowLayoutSizing { None = 0, Horizontal = 1, Vertical = 2, Both = 3 }
    public enum RowSizing { Default = 0, Fixed = 1, Free = 2, Sychronized = 3, AutoFixed = 4, AutoFree = 5 }
    public enum RowSizingArea { Default = 0, RowSelectorsOnly = 1, RowBordersOnly = 2, EntireRow = 3 }
    public enum ScrollBounds { ScrollToLastItem = 0, ScrollToFill = 1 }
    public enum ScrollStyle { Default = 0, Deferred = 1, Immediate = 2 }
    public enum SelectType { Default = 0, None = 1, Single = 2, Extended = 3, SingleAutoDrag = 4, ExtendedAutoDrag = 5 }
    public enum ShowExpansionIndicator { Default = 0, Always = 1, Never = 2, CheckOnExpand = 3, CheckOnDisplay = 4 }
    [Flags]
    public enum SummaryDisplayAreas { Default = 0, None = 1, Top = 2, TopFixed = 4, Bottom = 8, BottomFixed = 16, InGroupByRows = 32, GroupByRowsFooter = 64, HideDataRowFooters = 128, RootRowsFootersOnly = 256 }
    public enum SummaryPosition { Left = 0, Center = 1, Right = 2, UseSummaryPositionColumn = 3 }
    public enum SummaryType { Average = 0, Count = 1, Custom = 2, Formula = 3, Maximum = 4, Minimum = 5, Sum = 6 }
    public enum TabNavigation { NextCell = 0, NextControl = 1, NextControlOnLastCell = 2 }
    public enum TipStyle { Default = 0, Show = 1, Hide = 2 }
    public enum UpdateMode { OnRowChange = 0, OnCellChange = 1, OnUpdate = 2, OnRowChangeOrLostFocus = 3, OnCellChangeOrLostFocus = 4 }
    public enum ViewStyle { SingleBand = 0, MultiBand = 1 }
    public enum ViewStyleBand { Vertical = 0, Horizontal = 1, OutlookGroupBy = 2 }
    public enum SizingMode { Free = 0, Fixed = 1 }
    public enum ErrorType { Generic = 0, Data = 1, MaskValidation = 2, Printing = 3 }
    public enum DataErrorSource { Unknown = 0, CellUpdate = 1, RowUpdate = 2, RowAdd = 3, RowDelete = 4 }
    [Flags]
    public enum PropertyCategories
    {
        None = 0, AppearanceCollection = 1, Bands = 2, ColScrollRegions = 4, General = 8, Groups = 16,
        RowScrollRegions = 32, SortedColumns = 64, UnboundColumns = 128, ValueLists = 256, Summaries = 512,
        ColumnFilters = 1024, All = 0xFFFF
    }
    [Flags]
    public enum UltraGridState { Row = 1, Cell = 2, InEdit = 4, IsCheckbox = 8, IsDroppedDown = 16 }
}

namespace Infragistics.Win.UltraWinGrid.ExcelExport
{
    public enum BandSpacing { Default = 0, None = 1, Separate = 2 }
}
