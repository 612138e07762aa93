// Stands in for TX Text Control (TXTextControl): the enumerations the ElroVio code uses.
// Written from the callers; numeric values matter only where the code casts numbers.
namespace TXTextControl
{
    public enum AutoSizeDirection { None = 0, Vertical = 1, Horizontal = 2, Both = 3 }
    public enum BackgroundStyle { Simple = 0, Layered = 1 }
    /// <summary>Formats for Load/Save with byte arrays.</summary>
    public enum BinaryStreamType { InternalFormat = 1, InternalUnicodeFormat = 2, RichTextFormat = 3, MSWord = 4, AdobePDF = 5, WordprocessingML = 6 }
    public enum StreamType { PlainText = 1, RichTextFormat = 2, HTMLFormat = 4, InternalFormat = 8, XMLFormat = 16, MSWord = 32, AdobePDF = 64, WordprocessingML = 128, InternalUnicodeFormat = 256, PlainAnsiText = 512, CascadingStylesheet = 1024 }
    public enum StringStreamType { PlainText = 1, RichTextFormat = 2, HTMLFormat = 4, XMLFormat = 16, CascadingStylesheet = 1024 }
    public enum BorderStyle { None = 0, FixedSingle = 1, Fixed3D = 2, SingleLine = 3 }
    public enum Button
    {
        Default = 0, New = 1, Open = 2, Save = 3, Print = 4, PrintPreview = 5, Cut = 6, Copy = 7, Paste = 8, Undo = 9, Redo = 10,
        ButtonDialog = 11, FontName = 12, FontSize = 13, Bold = 21, Italic = 22, Underline = 23, AlignLeft = 24, AlignCenter = 25,
        AlignRight = 26, AlignJustify = 27, ShowNonPrintables = 28, Bullets = 31, Numbering = 32, Zoom = 33
    }
    public enum CssSaveMode { None = 0, CreateFile = 1, OverwriteFile = 2, Inline = 3 }
    public enum EditMode { Edit = 0, ReadAndSelect = 1, ReadOnly = 2, UsePassword = 3 }
    public enum FontUnderlineStyle { None = 0, Single = 1, Double = 2, Bold = 3, Dotted = 4 }
    public enum HeaderFooterType { Header = 1, Footer = 2, FirstPageHeader = 4, FirstPageFooter = 8, All = 15 }
    public enum HorizontalAlignment { Left = 0, Right = 1, Center = 2, Justify = 3, Default = 4 }
    public enum ImageInsertionMode { AsCharacter = 0, InlineWithText = 0, AbsolutePosition = 1, DisplaceText = 2, AboveTheText = 3, BelowTheText = 4 }
    public enum ImageSaveMode { Auto = 0, SaveAsData = 1, Linked = 2 }
    public enum InsertionMode { Insert = 0, InsertMode = 0, Overwrite = 1, OverwriteMode = 1 }
    public enum ListType { None = 0, Bulleted = 1, Bullet = 1, Numbered = 2, Decimal = 2 }
    public enum NumberFormat { ArabicNumbers = 1, RomanNumbers = 2, SmallRomanNumbers = 3, Letters = 4, CapitalLetters = 5 }
    public enum RulerBarAlignment { Top = 0, TopLeft = 0, Left = 1, Right = 2, Bottom = 3 }
    public enum TableAddPosition { Before = 0, After = 1 }
    public enum TextFrameInsertionMode { AsCharacter = 0, DisplaceText = 1, DisplaceCompleteLines = 2, AboveTheText = 3, BelowTheText = 4, MoveWithText = 8, FixedOnPage = 16 }
    public enum ViewMode { Normal = 0, PageView = 1, PageLayout = 1, SimpleControl = 2, NoSelection = 4, WebLayoutSingleSite = 8 }
    public enum TableGridLines { None = 0, Shown = 1 }

    /// <summary>Nested attribute enums are reached as ListFormat.Attribute / ParagraphFormat.Attribute / Selection.Attribute.</summary>
    public partial class ListFormat { public enum Attribute { Type = 1, LeftIndent = 2, BulletCharacter = 4, NumberFormat = 8 } }
    public partial class ParagraphFormat { public enum Attribute { Alignment = 1, LeftIndent = 2, RightIndent = 4, LineSpacing = 8 } }
    public partial class Selection
    {
        public enum Attribute { Bold = 1, Italic = 2, Underline = 4, Strikeout = 8, FontName = 16, FontSize = 32, ForeColor = 64, Baseline = 128, TextBackColor = 256 }
    }
}
