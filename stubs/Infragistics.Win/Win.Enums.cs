// Stands in for Infragistics WinForms 11.1 (Infragistics.Win core enumerations). Written from the callers in ElroVio;
// member names as the program uses them, numeric values where the program casts numbers to them.
namespace Infragistics.Win
{
    public enum DefaultableBoolean { Default = 0, True = 1, False = 2 }
    public enum Alpha { Default = 0, Opaque = 1, Transparent = 2, UseAlphaLevel = 3 }
    public enum HAlign { Default = 0, Left = 1, Center = 2, Right = 3 }
    public enum VAlign { Default = 0, Top = 1, Middle = 2, Bottom = 3 }
    public enum AutoCompleteMode { Default = 0, None = 1, Append = 2, Suggest = 3, SuggestAppend = 4 }
    public enum ButtonDisplayStyle { Always = 0, OnMouseEnter = 1, OnFocus = 2, OnMouseEnterOrFocus = 3, OnRowActivate = 4, OnCellActivate = 5, Never = 6 }
    public enum ConditionOperator { Equals = 0, NotEquals = 1, LessThan = 2, LessThanOrEqualTo = 3, GreaterThan = 4, GreaterThanOrEqualTo = 5, Like = 6, Match = 7, NotLike = 8, DoesNotMatch = 9, StartsWith = 10, DoesNotStartWith = 11, EndsWith = 12, DoesNotEndWith = 13, Contains = 14, DoesNotContain = 15, IsNullOrEmpty = 16, IsNotNullOrEmpty = 17 }
    public enum DropDownResizeHandleStyle { Default = 0, None = 1, DiagonalResize = 2, VerticalResize = 3, Standard = 4, InsideBorder = 5 }
    public enum DropDownStyle { Default = 0, DropDown = 1, DropDownList = 2 }
    public enum EditCheckStyle { Default = 0, CheckBox = 1, Custom = 2, Switch = 3 }
    public enum EmbeddableElementDisplayStyle { Default = 0, Standard = 1, Office2007 = 2, Office2010 = 3, WindowsVista = 4, ScenicRibbon = 5, Office2013 = 6 }
    public enum GradientAlignment { Default = 0, Element = 1, Container = 2, Client = 3, Form = 4 }
    public enum GradientStyle
    {
        Default = 0, None = 1, Vertical = 2, Horizontal = 3, BackwardDiagonal = 4, ForwardDiagonal = 5, Elliptical = 6, Rectangular = 7,
        Circular = 8, VerticalBump = 9, HorizontalBump = 10, HorizontalWithGlassTop50 = 11, VerticalWithGlassLeft50 = 12,
        HorizontalWithGlassBottom50 = 13, VerticalWithGlassRight50 = 14, GlassTop50 = 15, GlassTop50Bright = 16, GlassBottom50 = 17,
        GlassLeft50 = 18, GlassRight50 = 19, GlassTop20 = 20, GlassTop37 = 21, GlassTop37Bright = 22, GlassBottom37 = 23, GlassTop = 24,
        Vertical70Percent = 25, DiagonalDownRight = 26, GlassPaneBackgroundOverlay = 27, Horizontal3DBorderless = 28
    }
    public enum HeaderStyle { Default = 0, Standard = 1, XPThemed = 2, WindowsXPCommand = 3, WindowsVista = 4 }
    public enum ImageBackgroundStyle { Default = 0, Centered = 1, Stretched = 2, Tiled = 3 }
    public enum ScaleImage { Never = 0, OnlyWhenNeeded = 1, Always = 2 }
    public enum TextPlacement { Default = 0, LeftOfImage = 1, RightOfImage = 2, BelowImage = 3, AboveImage = 4, After = 5, Before = 6 }
    public enum TextTrimming { Default = 0, None = 1, Character = 2, Word = 3, EllipsisCharacter = 4, EllipsisWord = 5, EllipsisPath = 6, EllipsisCharacterWithLineLimit = 7, EllipsisWordWithLineLimit = 8, EllipsisPathWithLineLimit = 9 }
    public enum ToolTipDisplayStyle { Default = 0, Standard = 1, BalloonTip = 2, Office2007 = 3, WindowsVista = 4, WindowsXP = 5, BeveledWithShadow = 6, Borderless = 7, ToolTipManager = 8, Office2013 = 9 }
    public enum ToolTipImage { Default = 0, None = 1, Error = 2, Info = 3, Warning = 4, Custom = 5 }
    public enum ToolTipTextStyle { Default = 0, Raw = 1, Formatted = 2 }
    public enum SpinButtonDisplayStyle { None = 0, OnLeft = 1, OnRight = 2 }
    public enum UIElementBorderStyle
    {
        Default = 0, None = 1, Solid = 2, Inset = 3, Raised = 4, InsetSoft = 5, RaisedSoft = 6, Dotted = 7, Dashed = 8, Etched = 9,
        Rounded1 = 10, Rounded1Etched = 11, Rounded3 = 12, Rounded4 = 13, Rounded4Thick = 14, TwoColor = 15, WindowsVista = 16
    }
    public enum UIElementButtonStyle
    {
        Default = 0, Button = 1, Button3D = 2, ButtonSoft = 3, Flat = 4, FlatBorderless = 5, Borderless = 6, PopupBorderless = 7,
        PopupSoftBorderless = 8, WindowsXPButton = 9, WindowsXPCommandButton = 10, WindowsXPSpinButton = 11, Office2003HighContrast = 12,
        Office2007Button = 13, Office2007RibbonButton = 14, Office2007ScrollbarButton = 15, Office2010Button = 16, WindowsVista = 17,
        WindowsVistaButton = 18, VisualStudio2005Button = 19, ImageOnlyCircular3D = 20, BorderlessButton = 21,
        BorderlessWithHotTrackImage = 22, ListBoxItem2007Button = 23, ControlBoxButton = 24, ButtonSoftExtended = 25, Button3DOldStyle = 26,
        ScenicRibbonButton = 27, Office2013Button = 28
    }
    public enum ValueListDisplayStyle { Default = 0, DisplayText = 1, DataValue = 2, DisplayTextAndPicture = 3, DataValueAndPicture = 4, Picture = 5 }
    public enum ValueListSortStyle { None = 0, Ascending = 1, Descending = 2, AscendingByValue = 3, DescendingByValue = 4 }
    public enum UIElementButtonState { StateButtonDown = 1, MouseDown = 2, MouseOver = 4 }
}
