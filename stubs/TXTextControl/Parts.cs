// Stands in for TX Text Control (TXTextControl): page format, sections, headers and footers, page number fields,
// images, text frames and the RulerBar, ButtonBar and StatusBar controls. Written from the ElroVio callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace TXTextControl
{
    /// <summary>Page size in 1/100 inch (A4 by default).</summary>
    public class PageSize
    {
        public PageSize() { Width = 826.77f; Height = 1169.29f; }
        public PageSize(float width, float height) { Width = width; Height = height; }
        public PageSize(Size size) { Width = size.Width; Height = size.Height; }
        public float Width { get; set; }
        public float Height { get; set; }
        internal PageSize Clone() { return new PageSize(Width, Height); }
        // the callers also treat page sizes as System.Drawing.Size (1/100 inch)
        public static implicit operator Size(PageSize p) { return p == null ? Size.Empty : new Size((int)Math.Round(p.Width), (int)Math.Round(p.Height)); }
        public static implicit operator PageSize(Size s) { return new PageSize(s.Width, s.Height); }
        public override string ToString() { return Width + " x " + Height; }
    }

    /// <summary>Page margins in 1/100 inch.</summary>
    public class PageMargins
    {
        public PageMargins() { Left = 100; Top = 100; Right = 100; Bottom = 100; }
        public PageMargins(float left, float top, float right, float bottom) { Left = left; Top = top; Right = right; Bottom = bottom; }
        public float Left { get; set; }
        public float Top { get; set; }
        public float Right { get; set; }
        public float Bottom { get; set; }
        internal PageMargins Clone() { return new PageMargins(Left, Top, Right, Bottom); }
    }

    public class SectionFormat
    {
        private PageSize _size = new PageSize();
        private PageMargins _margins = new PageMargins();
        public PageSize PageSize { get { return _size; } set { if (value != null) _size = value; } }
        public PageMargins PageMargins { get { return _margins; } set { if (value != null) _margins = value; } }
        public bool Landscape
        {
            get { return _size.Width > _size.Height; }
            set { if (value != Landscape) _size = new PageSize(_size.Height, _size.Width); }
        }
        public int Columns { get; set; } = 1;
        public int ColumnDistance { get; set; }
    }

    /// <summary>The document is one section.</summary>
    public class Section
    {
        private readonly TxDocument _doc;
        internal Section(TxDocument doc) { _doc = doc; }
        public SectionFormat Format { get { return _doc.Format; } }
        public int Number { get { return 1; } }
        public int Start { get { return 1; } }
        public int Length { get { return _doc.Length; } }
        public HeaderFooterCollection HeadersAndFooters { get { return _doc.Owner != null ? _doc.Owner.HeadersAndFooters : null; } }
        public void Select() { _doc.Box.SelectAll(); }
    }

    public class SectionCollection : IEnumerable
    {
        private readonly Section _section;
        internal SectionCollection(TxDocument doc) { _section = new Section(doc); }
        public int Count { get { return 1; } }
        /// <summary>The section at the caret.</summary>
        public Section GetItem() { return _section; }
        public Section GetItem(int number) { return number == 1 ? _section : null; }
        public Section this[int number] { get { return GetItem(number); } }
        public IEnumerator GetEnumerator() { return new[] { _section }.GetEnumerator(); }
    }

    /// <summary>A header or footer: a document part of its own.</summary>
    public class HeaderFooter
    {
        internal readonly TxDocument Doc;
        private readonly Selection _sel;
        private readonly TextFieldCollection _fields;
        private readonly TableCollection _tables;
        private readonly PageNumberFieldCollection _pageNumbers;
        private readonly TextControl _owner;

        internal HeaderFooter(TextControl owner, HeaderFooterType type)
        {
            _owner = owner;
            Type = type;
            Distance = 567;
            var box = TxDocument.NewHiddenBox();
            if (owner != null) try { box.Font = owner.Font; } catch { }
            Doc = new TxDocument(box, null);
            _sel = new Selection(Doc);
            _fields = new TextFieldCollection(Doc);
            _tables = new TableCollection(Doc);
            _pageNumbers = new PageNumberFieldCollection(Doc);
        }

        public HeaderFooterType Type { get; private set; }
        /// <summary>Distance from the page edge in twips.</summary>
        public int Distance { get; set; }
        public Selection Selection { get { return _sel; } }
        public TextFieldCollection TextFields { get { return _fields; } }
        public TableCollection Tables { get { return _tables; } }
        public PageNumberFieldCollection PageNumberFields { get { return _pageNumbers; } }
        public bool ConnectedToPrevious { get; set; }
        public string Text { get { return Doc.Text.Replace("\n", "\r\n"); } }

        public void Activate() { if (_owner != null) { _owner.EditHeaderFooter(this); _owner.RaiseHeaderFooterActivated(this); } }
        public void Deactivate() { if (_owner != null) _owner.RaiseHeaderFooterDeactivated(this); }
    }

    public class HeaderFooterCollection : IEnumerable
    {
        private readonly TextControl _owner;
        internal readonly List<HeaderFooter> List = new List<HeaderFooter>();
        internal HeaderFooterCollection(TextControl owner) { _owner = owner; }

        public int Count { get { return List.Count; } }

        /// <summary>Adds headers/footers of the given types (flags); existing ones stay.</summary>
        public bool Add(HeaderFooterType type)
        {
            foreach (HeaderFooterType t in new[] { HeaderFooterType.Header, HeaderFooterType.Footer, HeaderFooterType.FirstPageHeader, HeaderFooterType.FirstPageFooter })
                if ((type & t) != 0 && GetItem(t) == null) List.Add(new HeaderFooter(_owner, t));
            return true;
        }

        public HeaderFooter GetItem(HeaderFooterType type)
        {
            foreach (var h in List) if (h.Type == type) return h;
            return null;
        }

        public void Remove(HeaderFooterType type)
        {
            foreach (var h in List) if ((type & h.Type) != 0 && h.Doc.Box.Parent != null) h.Doc.Box.Parent.Controls.Remove(h.Doc.Box);   // no longer edited
            List.RemoveAll(h => (type & h.Type) != 0);
        }

        internal void ClearAll() { List.Clear(); }

        public IEnumerator GetEnumerator() { return new List<HeaderFooter>(List).GetEnumerator(); }
    }

    /// <summary>A page number in a header or footer; the renderer puts the page's number in its place.</summary>
    public class PageNumberField : TextField
    {
        public PageNumberField() : base("1") { StartNumber = 1; NumberFormat = NumberFormat.ArabicNumbers; }
        public PageNumberField(int startNumber, NumberFormat numberFormat) : base("1") { StartNumber = startNumber; NumberFormat = numberFormat; }
        public int StartNumber { get; set; }
        public NumberFormat NumberFormat { get; set; }
        public bool ShowNumberOfPages { get; set; }

        internal string Format(int page, int pages)
        {
            int n = page + StartNumber - 1;
            switch (NumberFormat)
            {
                case NumberFormat.RomanNumbers: return Roman(n);
                case NumberFormat.SmallRomanNumbers: return Roman(n).ToLowerInvariant();
                case NumberFormat.Letters: return ((char)('a' + (n - 1) % 26)).ToString();
                case NumberFormat.CapitalLetters: return ((char)('A' + (n - 1) % 26)).ToString();
                default: return n.ToString();
            }
        }

        static string Roman(int n)
        {
            if (n <= 0) return n.ToString();
            int[] v = { 1000, 900, 500, 400, 100, 90, 50, 40, 10, 9, 5, 4, 1 };
            string[] s = { "M", "CM", "D", "CD", "C", "XC", "L", "XL", "X", "IX", "V", "IV", "I" };
            var sb = new System.Text.StringBuilder();
            for (int i = 0; i < v.Length; i++) while (n >= v[i]) { sb.Append(s[i]); n -= v[i]; }
            return sb.ToString();
        }
    }

    public class PageNumberFieldCollection : IEnumerable
    {
        private readonly TxDocument _doc;
        internal PageNumberFieldCollection(TxDocument doc) { _doc = doc; }
        List<PageNumberField> Items()
        {
            var l = new List<PageNumberField>();
            foreach (var f in _doc.Fields) if (f is PageNumberField) l.Add((PageNumberField)f);
            return l;
        }
        public int Count { get { return Items().Count; } }
        /// <summary>Inserts the page number at the caret of the header or footer.</summary>
        public bool Add(PageNumberField field)
        {
            if (field == null || field.Doc != null) return false;
            _doc.AddField(field, _doc.Box.SelectionStart, _doc.Box.SelectionLength);
            _doc.Box.Select(field.Start0 + field.Len, 0);
            return true;
        }
        public bool Remove(PageNumberField field)
        {
            if (field == null || !_doc.Fields.Contains(field)) return false;
            _doc.Fields.Remove(field);
            _doc.Replace(field.Start0, field.Len, "", field);
            field.Doc = null;
            return true;
        }
        public PageNumberField GetItem() { return _doc.FieldAt(_doc.Box.SelectionStart) as PageNumberField; }
        public IEnumerator GetEnumerator() { return Items().GetEnumerator(); }
    }

    /// <summary>An image placed in the document (kept by the model; drawn when printing and in PDF).</summary>
    public class Image
    {
        public Image() { SaveMode = ImageSaveMode.SaveAsData; }
        public Image(System.Drawing.Image image) : this() { Picture = image; }
        public Image(string fileName, int filterIndex) : this() { FileName = fileName; }
        public string FileName { get; set; }
        public ImageSaveMode SaveMode { get; set; }
        public int ID { get; set; }
        public string Name { get; set; }
        public bool Sizeable { get; set; } = true;
        public bool Moveable { get; set; } = true;
        /// <summary>Scaling in percent.</summary>
        public int HorizontalScaling { get; set; } = 100;
        public int VerticalScaling { get; set; } = 100;
        /// <summary>Position in twips on its page (absolute images).</summary>
        public Point Location { get; set; }
        public int Page { get; set; } = 1;
        public ImageInsertionMode InsertionMode { get; set; }
        public HorizontalAlignment Alignment { get; set; }
        /// <summary>Size in twips.</summary>
        public Size Size
        {
            get
            {
                var p = Load();
                if (p == null) return Size.Empty;
                float dx = p.HorizontalResolution > 0 ? p.HorizontalResolution : 96f;
                float dy = p.VerticalResolution > 0 ? p.VerticalResolution : 96f;
                return new Size((int)(p.Width * 1440f / dx * HorizontalScaling / 100f), (int)(p.Height * 1440f / dy * VerticalScaling / 100f));
            }
        }
        internal System.Drawing.Image Picture;
        internal byte[] Data;
        internal int TextPosition = -1;   // the character it stands at, where added at a text position

        // a file that imports TXTextControl and means System.Drawing.Image by "Image" gets the picture through these
        public static implicit operator System.Drawing.Image(Image i) { return i == null ? null : i.Load(); }
        public static implicit operator Image(System.Drawing.Image p) { return p == null ? null : new Image(p); }

        internal System.Drawing.Image Load()
        {
            if (Picture != null) return Picture;
            try
            {
                if (Data != null) Picture = System.Drawing.Image.FromStream(new System.IO.MemoryStream(Data));
                else if (!string.IsNullOrEmpty(FileName) && System.IO.File.Exists(FileName))
                {
                    Data = System.IO.File.ReadAllBytes(FileName);
                    Picture = System.Drawing.Image.FromStream(new System.IO.MemoryStream(Data));
                }
            }
            catch { }
            return Picture;
        }
    }

    public class ImageCollection : IEnumerable
    {
        private readonly TxDocument _doc;
        internal ImageCollection(TxDocument doc) { _doc = doc; }
        public int Count { get { return _doc.ImageList.Count; } }
        /// <summary>The selected image: the RichTextBox selects none.</summary>
        public Image GetItem() { return null; }
        public Image GetItem(int id) { foreach (var i in _doc.ImageList) if (i.ID == id) return i; return null; }

        /// <summary>Adds an image at a location (Point, twips) or a text position.</summary>
        public bool Add(Image image, object location, ImageInsertionMode insertionMode)
        {
            if (image == null) return false;
            image.InsertionMode = insertionMode;
            if (location is Point) image.Location = (Point)location;
            else if (location is int) image.TextPosition = (int)location;
            image.Load();
            _doc.ImageList.Add(image);
            return true;
        }

        public bool Add(Image image, int textPosition) { return Add(image, (object)textPosition, ImageInsertionMode.InlineWithText); }

        public bool Add(Image image, HorizontalAlignment alignment, int page, ImageInsertionMode insertionMode)
        {
            if (image == null) return false;
            image.Alignment = alignment;
            image.Page = page < 1 ? 1 : page;
            image.InsertionMode = insertionMode;
            image.Load();
            _doc.ImageList.Add(image);
            return true;
        }

        public bool Remove(Image image) { return _doc.ImageList.Remove(image); }
        public IEnumerator GetEnumerator() { return new List<Image>(_doc.ImageList).GetEnumerator(); }
    }

    /// <summary>A text frame: a small document of its own placed on the page.</summary>
    public class TextFrame
    {
        internal readonly TxDocument Doc;
        private readonly Selection _sel;
        private readonly TextFieldCollection _fields;

        public TextFrame() : this(new Size(2880, 1440)) { }
        /// <summary>Size in twips.</summary>
        public TextFrame(Size size)
        {
            Size = size;
            Doc = new TxDocument(TxDocument.NewHiddenBox(), null);
            _sel = new Selection(Doc);
            _fields = new TextFieldCollection(Doc);
            Moveable = true; Sizeable = true;
        }

        public Selection Selection { get { return _sel; } }
        public TextFieldCollection TextFields { get { return _fields; } }
        public Size Size { get; set; }
        /// <summary>Location in twips on its page.</summary>
        public Point Location { get; set; }
        public int Page { get; set; } = 1;
        public int TextPosition { get; set; }
        public int BorderWidth { get; set; }
        /// <summary>Left, top, right, bottom in twips.</summary>
        public int[] InternalMargins { get; set; } = new int[4];
        internal int Margin(int i) { return InternalMargins != null && InternalMargins.Length > i ? InternalMargins[i] : 0; }
        public bool Moveable { get; set; }
        public bool Sizeable { get; set; }
        public bool Deleteable { get; set; } = true;
        public int ID { get; set; }
        public string Name { get; set; }
        public Color BackColor { get; set; } = Color.Empty;
        public TextFrameInsertionMode InsertionMode { get; set; }
        public string Text { get { return Doc.Text.Replace("\n", "\r\n"); } }
    }

    public class TextFrameCollection : IEnumerable
    {
        private readonly TxDocument _doc;
        internal TextFrameCollection(TxDocument doc) { _doc = doc; }
        public int Count { get { return _doc.FrameList.Count; } }
        /// <summary>The selected frame: the one clicked last on screen, until the input goes back to the text.</summary>
        public TextFrame GetItem() { var f = _doc.Owner != null ? _doc.Owner.SelectedFrame : null; return _doc.FrameList.Contains(f) ? f : null; }
        public TextFrame GetItem(int id) { foreach (var f in _doc.FrameList) if (f.ID == id) return f; return null; }

        /// <summary>Adds the frame at a text position (or a location given as Point, twips).</summary>
        public bool Add(TextFrame frame, object position)
        {
            if (frame == null) return false;
            if (position is Point) frame.Location = (Point)position;
            else { try { frame.TextPosition = Convert.ToInt32(position); } catch { } }
            return Added(frame);
        }

        /// <summary>Adds the frame on a page at a location in twips.</summary>
        public bool Add(TextFrame frame, int page, Point location, TextFrameInsertionMode insertionMode)
        {
            if (frame == null) return false;
            frame.Page = page < 1 ? 1 : page;
            frame.Location = location;
            frame.InsertionMode = insertionMode;
            return Added(frame);
        }

        // a new frame is shown and raises TextControl.Changed as typed text does
        bool Added(TextFrame frame)
        {
            _doc.FrameList.Add(frame);
            _doc.FramesChanged();
            _doc.ChangedPending = true; _doc.EndEdit();
            return true;
        }

        public bool Remove(TextFrame frame) { bool r = _doc.FrameList.Remove(frame); _doc.FramesChanged(); return r; }
        public void Clear() { _doc.FrameList.Clear(); _doc.FramesChanged(); }
        public IEnumerator GetEnumerator() { return new List<TextFrame>(_doc.FrameList).GetEnumerator(); }
    }

    /// <summary>A text frame on screen, drawn as printed (TxLayout.PlaceFrame) with a thin line where it has no border; a click
    /// selects it (highlighted line) and puts the input into it: the frame's own text box then stands over its inner area until
    /// the input goes elsewhere. A double-click in it raises TextFrameDoubleClicked.</summary>
    internal sealed class TxFrameView : Control
    {
        internal readonly TextFrame Frame;
        private readonly TextControl _tx;
        private DateTime _down;

        internal TxFrameView(TextControl tx, TextFrame frame)
        {
            _tx = tx;
            Frame = frame;
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
            BackColor = frame.BackColor.IsEmpty ? Color.White : frame.BackColor;
            frame.Doc.Box.TextChanged += FrameTextChanged;
        }

        private bool Editing { get { return Frame.Doc.Box.Parent == this && Frame.Doc.Box.Visible; } }

        private void FrameTextChanged(object sender, EventArgs e)
        {
            if (IsDisposed) return;
            Invalidate();
            if (Editing) _tx.RaiseChanged();
        }

        /// <summary>Mono makes no child's handle under a control whose handle was made anew (a window given its MdiParent after
        /// Show, as TextDocumentOpen does): the frame then is neither seen nor clicked.</summary>
        protected override void OnParentChanged(EventArgs e)
        {
            base.OnParentChanged(e);
            if (Parent != null && Parent.IsHandleCreated && !IsHandleCreated) CreateHandle();
        }

        protected override void Dispose(bool disposing)
        {
            Frame.Doc.Box.TextChanged -= FrameTextChanged;
            Controls.Remove(Frame.Doc.Box);
            base.Dispose(disposing);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var page = new TxPage();
            using (var m = new GdiMeasure()) TxLayout.PlaceFrame(page, Frame, 0, 0, m, !Editing);   // the text box shows the text it edits
            var state = e.Graphics.Save();
            float z = _tx.ZoomFactor / 75f;   // the layout's points in pixels (96 dpi) at the zoom, as the frame's place and size (ShowFrames)
            e.Graphics.ScaleTransform(z, z);
            TxPrint.DrawItems(e.Graphics, page);
            e.Graphics.Restore(state);
            int b = (int)(Frame.BorderWidth * _tx.ZoomFactor / 1500f);   // within the border
            if (Frame.BorderWidth == 0 || _tx.SelectedFrame == Frame)
                e.Graphics.DrawRectangle(_tx.SelectedFrame == Frame ? SystemPens.Highlight : SystemPens.ControlDark, b, b, Width - 1 - 2 * b, Height - 1 - 2 * b);
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            _tx.SelectFrame(Frame);
            base.OnMouseDown(e);
            Edit(e.Location);
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            _tx.RaiseTextFrameDoubleClicked(Frame);
            Invalidate();
        }

        /// <summary>Shows the frame's text box over its inner area (within border and internal margins) with the caret at p.</summary>
        private void Edit(Point p)
        {
            var box = Frame.Doc.Box;
            if (box.Parent != this)
            {
                box.BorderStyle = System.Windows.Forms.BorderStyle.None;
                box.ScrollBars = RichTextBoxScrollBars.None;
                box.LostFocus += (s, a) => { box.Hide(); Invalidate(); };
                // the second press of a double-click lands in the box: the one that the first press showed, or the one being edited
                box.MouseDown += (s, a) =>
                {
                    if ((DateTime.Now - _down).TotalMilliseconds < SystemInformation.DoubleClickTime) { _down = DateTime.MinValue; OnMouseDoubleClick(a); }
                    else _down = DateTime.Now;
                };
                Controls.Add(box);
            }
            if (!box.IsHandleCreated) { IntPtr h = box.Handle; }   // as the frame's own (OnParentChanged)
            _down = DateTime.Now;
            float px = _tx.ZoomFactor / 1500f;   // at least a pixel in: the frame's line stays seen
            Func<int, int> inset = i => Math.Max(1, (int)((Frame.BorderWidth + Frame.Margin(i)) * px));
            box.Bounds = Rectangle.FromLTRB(inset(0), inset(1), Width - inset(2), Height - inset(3));
            box.Show();
            box.Focus();
            box.Select(box.GetCharIndexFromPosition(new Point(p.X - box.Left, p.Y - box.Top)), 0);
        }
    }

    /// <summary>The horizontal or vertical ruler shown beside a TextControl (drawn in cm).</summary>
    public class RulerBar : Control
    {
        public RulerBar()
        {
            SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint, true);
            BackColor = SystemColors.Control;
            Size = new Size(200, 25);
        }
        public RulerBarAlignment Alignment { get; set; }
        public bool DisplayColors { get; set; }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            bool vertical = Alignment == RulerBarAlignment.Left || Alignment == RulerBarAlignment.Right || Height > Width;
            float cm = e.Graphics.DpiX / 2.54f;
            using (var pen = new Pen(SystemColors.ControlDark))
            {
                int n = (int)((vertical ? Height : Width) / (cm / 4)) + 1;
                for (int i = 0; i <= n; i++)
                {
                    float p = i * cm / 4;
                    float l = i % 4 == 0 ? 8 : i % 2 == 0 ? 5 : 3;
                    if (vertical) e.Graphics.DrawLine(pen, Width - l, p, Width, p);
                    else e.Graphics.DrawLine(pen, p, Height - l, p, Height);
                }
            }
        }
    }

    /// <summary>The format button bar of a TextControl.</summary>
    public class ButtonBar : Control
    {
        public ButtonBar()
        {
            BackColor = SystemColors.Control;
            Size = new Size(400, 28);
        }
        public int[] ButtonOffsets { get; set; }
        public Button[] ButtonPositions { get; set; }
        public bool[] ButtonSeparators { get; set; }
        public bool ShowFontNames { get; set; } = true;
    }

    /// <summary>The status bar of a TextControl.</summary>
    public class StatusBar : Control
    {
        public StatusBar()
        {
            BackColor = SystemColors.Control;
            Size = new Size(400, 22);
        }
        public string PageText { get; set; }
        public string LineText { get; set; }
        public string ColumnText { get; set; }
        public string SectionText { get; set; }
    }
}
