// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinToolbars): enumerations used by ElroVio.
// Written from the callers; numeric values follow the library where the code casts numbers.
namespace Infragistics.Win.UltraWinToolbars
{
    public enum DockedPosition { Top = 0, Bottom = 1, Left = 2, Right = 3, Floating = 4 }

    public enum DropDownArrowStyle
    {
        Default = 0, Standard = 1, Segmented = 2, None = 3, SegmentedStateButton = 4,
        HideDropDownArrowWhenInactive = 5, AlwaysShow = 6, ArrowsAlwaysVisible = 7, DoubleDown = 8,
        DropDown = 9, ToolbarSetting = 10, WithSeparator = 11
    }

    public enum FileMenuStyle { Default = 0, ApplicationMenu = 1, ApplicationMenu2010 = 2, ViewMenu = 3 }

    public enum FormDisplayStyle
    {
        Default = 0, Standard = 1, RoundedSizable = 2, RoundedFixed = 3, DockableWindows = 4, RoundedCorners = 5,
        RoundedFixedSizeThin = 6, RoundedTop = 7, StandardBorder = 8, StandardBorders = 9, ThinBorder = 10
    }

    public enum GrabHandleStyle { Default = 0, Standard = 1, Hidden = 2, None = 3, Elevator = 4, Limited = 5 }

    public enum MdiWindowListCommandDisplayStyle { Default = 0, Always = 1, Never = 2 }

    public enum MenuMergeType { Default = 0, Add = 1, Replace = 2, Remove = 3, MergeItems = 4 }

    public enum NavigationButtonStyle { Default = 0, Normal = 1, Minimized = 2 }

    public enum PopupStyle { Menu = 0, Toolbar = 1, Default = 2 }

    public enum QuickAccessToolbarLocation { Default = 0, AboveRibbon = 1, BelowRibbon = 2 }

    public enum RibbonGroupLayoutAlignment { Default = 0, Top = 1, Center = 2, Bottom = 3 }

    public enum RibbonToolSize { Default = 0, ImageOnly = 1, Normal = 2, Large = 3 }

    [System.Flags]
    public enum RuntimeCustomizationOptions { None = 0, AllowRuntimeCustomization = 1, AllowAltClickToolDragging = 2, AllowImageEditing = 4 }

    public enum StateButtonToolbarDisplayStyle { Default = 0, Glyph = 1, OnlyMarks = 2, Button = 3 }

    public enum ToolDisplayStyle
    {
        DefaultForToolType = 0, ImageAndText = 1, ImageOnlyOnToolbars = 2, TextOnlyAlways = 3, TextOnlyInMenus = 4
    }

    public enum ToolbarStyle
    {
        Default = 0, Office2000 = 1, OfficeXP = 2, VisualStudio2005 = 3, WindowsXP = 4, Office2003 = 5,
        Office2007 = 7, Office2010 = 8, WindowsVista = 9
    }

}
