// Stands in for TX Text Control (TXTextControl): the TextControl word-processing control, built on RichTextBox.
// Written from the ElroVio callers: text, selection, fields, tables, sections, load/save, print and the events handled.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace TXTextControl
{
    public delegate void TableEventHandler(object sender, TableEventArgs e);
    public delegate void TextFieldEventHandler(object sender, TextFieldEventArgs e);
    public delegate void TextFrameEventHandler(object sender, TextFrameEventArgs e);
    public delegate void HeaderFooterEventHandler(object sender, HeaderFooterEventArgs e);
    public delegate void ImageEventHandler(object sender, ImageEventArgs e);
    public delegate void HypertextLinkEventHandler(object sender, HypertextLinkEventArgs e);

    public class TableEventArgs : EventArgs
    {
        public TableEventArgs(Table table) { Table = table; }
        public Table Table { get; private set; }
    }
    public class TextFieldEventArgs : EventArgs
    {
        public TextFieldEventArgs(TextField field) { TextField = field; }
        public TextField TextField { get; private set; }
    }
    public class TextFrameEventArgs : EventArgs
    {
        public TextFrameEventArgs(TextFrame frame) { TextFrame = frame; }
        public TextFrame TextFrame { get; private set; }
    }
    public class HeaderFooterEventArgs : EventArgs
    {
        public HeaderFooterEventArgs(HeaderFooter hf) { HeaderFooter = hf; }
        public HeaderFooter HeaderFooter { get; private set; }
    }
    public class ImageEventArgs : EventArgs
    {
        public ImageEventArgs(Image image) { Image = image; }
        public Image Image { get; private set; }
    }
    public class HypertextLink
    {
        public HypertextLink() { }
        public HypertextLink(string text, string target) { Text = text; Target = target; }
        public string Text { get; set; }
        public string Target { get; set; }
        public string Name { get; set; }
        public int ID { get; set; }
    }
    public class HypertextLinkEventArgs : EventArgs
    {
        public HypertextLinkEventArgs(HypertextLink link) { HypertextLink = link; }
        public HypertextLink HypertextLink { get; private set; }
    }

    /// <summary>Auto sizing options (designer only).</summary>
    public class AutoSize
    {
        public bool AutoExpand { get; set; }
        public bool AutoShrink { get; set; }
        public AutoSizeDirection AutoSizeDirection { get; set; }
        public Size MinimumSize { get; set; }
        public Size MaximumSize { get; set; }
    }

    /// <summary>Base of TextControl: a RichTextBox with a document model and a Selection.</summary>
    public class TextControlBase : RichTextBox
    {
        internal readonly TxDocument Doc;
        private readonly Selection _selection;

        public TextControlBase()
        {
            Doc = new TxDocument(this, this as TextControl);
            _selection = new Selection(Doc);
            base.Font = new Font("Arial", 10f);
            HideSelection = false;
            AcceptsTab = true;
        }

        [Browsable(false), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)]
        public Selection Selection { get { return _selection; } }
    }

    public class TextControl : TextControlBase
    {
        private readonly TableCollection _tables;
        private readonly TextFieldCollection _fields;
        private readonly ApplicationFieldCollection _appFields;
        private readonly ImageCollection _images;
        private readonly TextFrameCollection _frames;
        private readonly HeaderFooterCollection _headers;
        private readonly SectionCollection _sections;
        private readonly InputPosition _input;
        private int _zoom = 100;
        private EditMode _editMode = EditMode.Edit;
        private TextField _lastField;
        internal int LastPage = 1;   // the caret's page as last read (InputPosition.Page): PageChanged when the caret leaves it
        private readonly System.Collections.Generic.List<TxFrameView> _frameViews = new System.Collections.Generic.List<TxFrameView>();

        public TextControl()
        {
            _tables = new TableCollection(Doc);
            _fields = new TextFieldCollection(Doc);
            _appFields = new ApplicationFieldCollection(Doc);
            _images = new ImageCollection(Doc);
            _frames = new TextFrameCollection(Doc);
            _headers = new HeaderFooterCollection(this);
            _sections = new SectionCollection(Doc);
            _input = new InputPosition(this);
            AutoControlSize = new AutoSize();
            InsertionMode = InsertionMode.Insert;
            ViewMode = ViewMode.PageView;
        }

        // ---- plain settings -------------------------------------------------------------
        public new BorderStyle BorderStyle
        {
            get { return _border; }
            set
            {
                _border = value;
                base.BorderStyle = value == BorderStyle.None ? System.Windows.Forms.BorderStyle.None
                    : value == BorderStyle.Fixed3D ? System.Windows.Forms.BorderStyle.Fixed3D : System.Windows.Forms.BorderStyle.FixedSingle;
            }
        }
        private BorderStyle _border = BorderStyle.FixedSingle;

        public new System.Windows.Forms.ScrollBars ScrollBars
        {
            get { return _scroll; }
            set
            {
                _scroll = value;
                try { base.ScrollBars = (RichTextBoxScrollBars)(int)value; } catch { }
            }
        }
        private System.Windows.Forms.ScrollBars _scroll = System.Windows.Forms.ScrollBars.Both;

        public ButtonBar ButtonBar { get; set; }
        public RulerBar RulerBar { get; set; }
        public RulerBar VerticalRulerBar { get; set; }
        public StatusBar StatusBar { get; set; }
        public BackgroundStyle BackgroundStyle { get; set; }
        public bool ControlChars { get; set; }
        public Color TextBackColor { get; set; }
        public ViewMode ViewMode { get; set; }
        public InsertionMode InsertionMode { get; set; }
        public AutoSize AutoControlSize { get; private set; }
        public bool IsFormatted { get; set; }
        public bool FormattingPrinter { get; set; }
        public string PrintDocumentName { get; set; }

        public EditMode EditMode
        {
            get { return _editMode; }
            set { _editMode = value; base.ReadOnly = value != EditMode.Edit; }
        }

        /// <summary>Zoom in percent.</summary>
        public new int ZoomFactor
        {
            get { return _zoom; }
            set
            {
                if (value < 10) value = 10;
                if (value > 400) value = 400;
                _zoom = value;
                try { base.ZoomFactor = value / 100f; } catch { }
                ShowFrames();
                OnZoomed(EventArgs.Empty);
            }
        }

        /// <summary>Page size of the (single) section, in 1/100 inch.</summary>
        public PageSize PageSize
        {
            get { return Doc.Format.PageSize; }
            set { if (value != null) { Doc.Format.PageSize = value; OnPageFormatChanged(EventArgs.Empty); } }
        }

        /// <summary>Page margins of the (single) section, in 1/100 inch.</summary>
        public PageMargins PageMargins
        {
            get { return Doc.Format.PageMargins; }
            set { if (value != null) { Doc.Format.PageMargins = value; OnPageFormatChanged(EventArgs.Empty); } }
        }

        public Point ScrollLocation
        {
            get { return _scrollLocation; }
            set { _scrollLocation = value; }
        }
        private Point _scrollLocation = Point.Empty;

        // ---- collections ---------------------------------------------------------------
        public TableCollection Tables { get { return _tables; } }
        public TextFieldCollection TextFields { get { return _fields; } }
        public ApplicationFieldCollection ApplicationFields { get { return _appFields; } }
        public ImageCollection Images { get { return _images; } }
        public TextFrameCollection TextFrames { get { return _frames; } }
        public HeaderFooterCollection HeadersAndFooters { get { return _headers; } }
        public SectionCollection Sections { get { return _sections; } }
        public InputPosition InputPosition { get { return _input; } }

        /// <summary>Number of pages as laid out for printing.</summary>
        public int Pages
        {
            get
            {
                try { return PageLayout.Pages.Count; } catch { return 1; }
            }
        }

        private TxLayoutResult _layout;
        private string _layoutKey;
        private int _keying;   // > 0 while a key of the user is handled
        private Timer _pageTimer, _editTimer;
        private int _changing;   // > 0 while Changed is handled
        private bool _reselect;   // Changed raised: its first read selects the box anew as a layout does (TxLayout.Extract; Mono failed reading the format after some edits)
        private TxLayoutResult _edited;   // the layout read by Changed handlers while the program's edits go on (OnEditsPaused)
        private TxLayoutResult _typed;   // the layout read while a key was handled (OnPageTimer)
        /// <summary>The pages as laid out for printing, made anew only when the text, its format, the page format, a frame or a table
        /// changed since the last read (a layout of a few pages takes most of a second). While a key is handled the last layout is
        /// read (a layout per key made the typing lag behind the keys) and laid out anew once the typing pauses (OnPageTimer). So are
        /// the Changed handlers' reads after the first one while the program goes on editing (a layout per table cell made a list of
        /// some hundred rows take an hour), laid out anew once the program's edits pause (OnEditsPaused).</summary>
        internal TxLayoutResult PageLayout
        {
            get
            {
                if (_keying > 0 && _layout != null)
                {
                    if (_pageTimer == null) { _pageTimer = new Timer { Interval = 300 }; _pageTimer.Tick += OnPageTimer; }
                    _pageTimer.Stop();
                    _pageTimer.Start();
                    return _typed = _layout;
                }
                if (_changing > 0 && _edited != null)
                {
                    if (_reselect) { _reselect = false; Doc.Suppress++; try { Select(SelectionStart, SelectionLength); } finally { Doc.Suppress--; } }
                    return _edited = _layout;
                }
                var f = Doc.Format;
                var key = new System.Text.StringBuilder(Rtf).Append('|').Append(f.PageSize).Append(' ').Append(f.PageMargins.Left).Append(' ')
                    .Append(f.PageMargins.Top).Append(' ').Append(f.PageMargins.Right).Append(' ').Append(f.PageMargins.Bottom);
                foreach (var fr in Doc.FrameList) key.Append('|').Append(fr.TextPosition).Append(fr.Location).Append(fr.Page).Append(fr.Size);
                foreach (var im in Doc.ImageList) key.Append('|').Append(im.TextPosition).Append(im.Location).Append(im.Page).Append(im.Size);
                foreach (var t in Doc.TableList) { key.Append('|').Append(t.Start0).Append(' ').Append(t.Len); foreach (var c in t.ColumnList) key.Append(' ').Append(c.W); }
                if (_layout == null || key.ToString() != _layoutKey) { _layout = TxLayout.Build(this); _layoutKey = key.ToString(); }
                if (_changing > 0)
                {
                    if (_editTimer == null) { _editTimer = new Timer { Interval = 1 }; _editTimer.Tick += OnEditsPaused; }
                    _editTimer.Start();
                    _edited = _layout;
                    _reselect = false;
                }
                return _layout;
            }
        }

        /// <summary>The program's edits paused: Changed once more when the page count or the caret's page read by the Changed handlers
        /// while it edited are no longer so.</summary>
        private void OnEditsPaused(object sender, EventArgs e)
        {
            _editTimer.Stop();
            var read = _edited;
            _edited = null;
            if (!IsDisposed && (Pages != read.Pages.Count || InputPosition.Page != read.PageOf(SelectionStart))) RaiseChanged();
        }

        /// <summary>A document loaded whole: the Changed handlers that follow read it anew, not the layout read before the load.</summary>
        internal void ReadAnew()
        {
            if (_editTimer != null) _editTimer.Stop();
            _edited = null;
        }

        /// <summary>The typing paused: PageChanged and Changed once more when the caret's page or the page count read while typing
        /// are no longer so.</summary>
        private void OnPageTimer(object sender, EventArgs e)
        {
            _pageTimer.Stop();
            if (IsDisposed) return;
            int page = LastPage, pages = _typed.Pages.Count;
            if (InputPosition.Page == page && Pages == pages) return;
            var pc = PageChanged;
            if (pc != null) pc(this, EventArgs.Empty);
            RaiseChanged();
        }

        protected override void WndProc(ref Message m)
        {
            bool key = m.Msg == 0x100 || m.Msg == 0x102;   // WM_KEYDOWN, WM_CHAR
            if (key) _keying++;
            try { base.WndProc(ref m); }
            finally { if (key) _keying--; }
        }

        public override string Text
        {
            get { return base.Text; }
            set
            {
                if (Doc == null || Doc.Suppress > 0) base.Text = value;
                else Doc.SetPlainText(value);
            }
        }

        // ---- editing -------------------------------------------------------------------
        public new void Clear()
        {
            Doc.SetPlainText("");
        }

        /// <summary>Empties the document and sets the page format back to its defaults.</summary>
        public void ResetContents()
        {
            Doc.SetPlainText("");
            _headers.ClearAll();
            Doc.Format.PageSize = new PageSize();
            Doc.Format.PageMargins = new PageMargins();
        }

        public new void SelectAll() { base.SelectAll(); }

        public bool Find()
        {
            return TxDialogs.FindReplace(this, false);
        }

        public bool Replace()
        {
            return TxDialogs.FindReplace(this, true);
        }

        public DialogResult FontDialog() { return TxDialogs.Font(this); }
        public DialogResult ParagraphFormatDialog() { return TxDialogs.Paragraph(this); }
        public DialogResult ListFormatDialog() { return TxDialogs.List(this); }
        public DialogResult TabDialog() { return DialogResult.Cancel; }
        public DialogResult TableFormatDialog() { return DialogResult.Cancel; }
        public DialogResult ImageAttributesDialog() { return DialogResult.Cancel; }
        public DialogResult TextFrameAttributesDialog() { return TxDialogs.TextFrame(this); }
        public DialogResult SectionFormatDialog() { return TxDialogs.PageSetup(this); }
        public DialogResult SectionFormatDialog(int page) { return TxDialogs.PageSetup(this); }
        public DialogResult PageSetupDialog() { return TxDialogs.PageSetup(this); }

        // ---- load / save ---------------------------------------------------------------
        public void Load(string fileNameOrData, StreamType streamType) { TxIO.LoadFileOrData(Doc, fileNameOrData, streamType, null); }
        public void Load(string fileNameOrData, StreamType streamType, LoadSettings settings) { TxIO.LoadFileOrData(Doc, fileNameOrData, streamType, settings); }
        public void Load(byte[] data, StreamType streamType) { TxIO.LoadBytes(Doc, data, TxIO.ToBinary(streamType), null, false); }
        public void Load(byte[] data, StreamType streamType, LoadSettings settings) { TxIO.LoadBytes(Doc, data, TxIO.ToBinary(streamType), settings, false); }
        public void Load(byte[] data, BinaryStreamType streamType) { TxIO.LoadBytes(Doc, data, streamType, null, false); }
        public void Load(byte[] data, BinaryStreamType streamType, LoadSettings settings) { TxIO.LoadBytes(Doc, data, streamType, settings, false); }
        public void Load(object data, BinaryStreamType streamType) { TxIO.LoadObject(Doc, data, streamType, null, false); }
        public void Load(object data, BinaryStreamType streamType, LoadSettings settings) { TxIO.LoadObject(Doc, data, streamType, settings, false); }
        public void Load(string data, StringStreamType streamType) { TxIO.LoadString(Doc, data, streamType, null, false); }
        public void Load(string data, StringStreamType streamType, LoadSettings settings) { TxIO.LoadString(Doc, data, streamType, settings, false); }
        public void Load(System.IO.Stream stream, StreamType streamType) { TxIO.LoadBytes(Doc, TxIO.ReadAll(stream), TxIO.ToBinary(streamType), null, false); }

        public void Save(string fileName, StreamType streamType) { TxIO.SaveFile(Doc, fileName, streamType, null); }
        public void Save(string fileName, StreamType streamType, SaveSettings settings) { TxIO.SaveFile(Doc, fileName, streamType, settings); }
        public void Save(out byte[] data, BinaryStreamType streamType) { data = TxIO.SaveBytes(Doc, streamType, null, false); }
        public void Save(out byte[] data, BinaryStreamType streamType, SaveSettings settings) { data = TxIO.SaveBytes(Doc, streamType, settings, false); }
        public void Save(out string data, StringStreamType streamType) { data = TxIO.SaveString(Doc, streamType, null, false); }
        public void Save(out string data, StringStreamType streamType, SaveSettings settings) { data = TxIO.SaveString(Doc, streamType, settings, false); }
        public void Save(System.IO.Stream stream, StreamType streamType) { var b = TxIO.SaveBytes(Doc, TxIO.ToBinary(streamType), null, false); stream.Write(b, 0, b.Length); }

        // ---- print ---------------------------------------------------------------------
        /// <summary>Prints on the default printer under the given document name.</summary>
        public void Print(string docName)
        {
            using (var pd = new PrintDocument())
            {
                pd.DocumentName = docName ?? "";
                Print(pd);
            }
        }

        /// <summary>Prints through the given PrintDocument (its printer, copies and page range).</summary>
        public void Print(PrintDocument printDocument)
        {
            TxPrint.Print(this, printDocument);
        }

        /// <summary>Draws one page (1-based) into a PrintPage event.</summary>
        public void Print(int page, PrintPageEventArgs e)
        {
            TxPrint.PrintPage(this, page, e);
        }

        public void PrintPreview(PrintDocument printDocument)
        {
            TxPrint.Preview(this, printDocument);
        }

        // ---- text frames on screen ----------------------------------------------------
        /// <summary>Shows each text frame of the document at its place on the page (twips at the zoom), moved with the scrolling.</summary>
        internal void ShowFrames()
        {
            if (_frameViews.Count == 0 && Doc.FrameList.Count == 0) return;
            foreach (var v in _frameViews.ToArray())
                if (!Doc.FrameList.Contains(v.Frame)) { _frameViews.Remove(v); Controls.Remove(v); v.Dispose(); }
            foreach (var f in Doc.FrameList)
                if (!_frameViews.Exists(v => v.Frame == f)) { var v = new TxFrameView(this, f); _frameViews.Add(v); Controls.Add(v); v.SendToBack(); }
            Point o = GetPositionFromCharIndex(0);   // the page's top left, where the text starts
            float px = _zoom / 1500f;                  // twips to pixels (96 dpi) at the zoom
            foreach (var v in _frameViews)
            {
                var f = v.Frame;
                // a frame without a place stands where the character at its text position stands, as printed (TxLayout); page size in 1/100 inch
                Point at = f.Location.IsEmpty ? GetPositionFromCharIndex(Math.Min(f.TextPosition, TextLength))
                    : new Point(o.X + (int)(f.Location.X * px), o.Y + (int)((f.Location.Y + (f.Page - 1) * PageSize.Height * 14.4f) * px));
                v.Bounds = new Rectangle(at.X, at.Y, (int)(f.Size.Width * px), (int)(f.Size.Height * px));
                v.Invalidate();
            }
        }

        // ---- headers and footers on screen ---------------------------------------------
        /// <summary>An activated header or footer is edited in its own text box, a header's at the page's top, a footer's at the
        /// control's foot (as the frame view's box), until a click into the text deactivates it.</summary>
        private HeaderFooter _editedHf;
        internal void EditHeaderFooter(HeaderFooter hf)
        {
            if (_editedHf != null && _editedHf != hf) EndHeaderFooter();
            var box = hf.Doc.Box;
            if (box.Parent != this)
            {
                box.ScrollBars = RichTextBoxScrollBars.None;
                box.TextChanged += (s, a) => { if (box.Visible) RaiseChanged(); };
                Controls.Add(box);
            }
            if (!box.IsHandleCreated) { IntPtr h = box.Handle; }   // as the frame view's (TxFrameView.OnParentChanged)
            _editedHf = hf;
            Point o = GetPositionFromCharIndex(0);
            int height = box.Font.Height * 3;
            bool header = hf.Type == HeaderFooterType.Header || hf.Type == HeaderFooterType.FirstPageHeader;
            box.Bounds = new Rectangle(o.X, header ? Math.Max(0, o.Y) : ClientSize.Height - height, ClientSize.Width - 2 * o.X, height);
            box.Show();
            box.BringToFront();
            box.Focus();
            box.Select(box.TextLength, 0);
        }
        private void EndHeaderFooter() { var hf = _editedHf; _editedHf = null; hf.Doc.Box.Hide(); hf.Deactivate(); }

        /// <summary>The frame clicked last (TextFrames.GetItem), until the input goes back to the text.</summary>
        internal TextFrame SelectedFrame { get; private set; }
        internal void SelectFrame(TextFrame f) { SelectedFrame = f; foreach (var v in _frameViews) v.Invalidate(); }
        protected override void OnMouseDown(MouseEventArgs e) { SelectFrame(null); if (_editedHf != null) EndHeaderFooter(); base.OnMouseDown(e); }
        protected override void OnKeyDown(KeyEventArgs e)
        {
            SelectFrame(null);
            base.OnKeyDown(e);
            var table = e.KeyCode == Keys.Tab && !e.Control && !e.Handled ? Doc.TableAt(SelectionStart) : null;
            if (table == null) return;
            e.Handled = e.SuppressKeyPress = true;   // Tab in a table goes to the next cell (Shift+Tab to the one before) and types no tab
            table.SelectNextCell(SelectionStart, !e.Shift);
        }

        protected override void OnVScroll(EventArgs e) { base.OnVScroll(e); ShowFrames(); }
        protected override void OnHScroll(EventArgs e) { base.OnHScroll(e); ShowFrames(); }
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); if (Doc != null) { ShowFrames(); FitHeight(); } }   // the text wraps anew
        protected override void OnHandleCreated(EventArgs e) { base.OnHandleCreated(e); FitHeight(); }

        /// <summary>AutoControlSize: with AutoExpand the control grows to the height of its text, with AutoShrink it shrinks to it.</summary>
        private void FitHeight()
        {
            if (!AutoControlSize.AutoExpand && !AutoControlSize.AutoShrink || !IsHandleCreated) return;
            int h = GetPositionFromCharIndex(TextLength).Y - GetPositionFromCharIndex(0).Y + Font.Height * 3 / 2 + Height - ClientSize.Height;
            if (h > Height && AutoControlSize.AutoExpand || h < Height && AutoControlSize.AutoShrink) Height = h;
        }

        // ---- events --------------------------------------------------------------------
        public event EventHandler Changed;
        public event TableEventHandler TableCreated;
        public event TableEventHandler TableDeleted;
        public event TableEventHandler TableFormatChanged;
        public event TextFrameEventHandler TextFrameDoubleClicked;
        public event TextFrameEventHandler TextFrameClicked;
        public event HeaderFooterEventHandler HeaderFooterActivated;
        public event HeaderFooterEventHandler HeaderFooterDeactivated;
        public event ImageEventHandler ImageRightClicked;
        public event ImageEventHandler ImageDoubleClicked;
        public event ImageEventHandler ImageClicked;
        public event EventHandler PageFormatChanged;
        public event HypertextLinkEventHandler HypertextLinkClicked;
        public event EventHandler PageChanged;
        public event EventHandler SectionChanged;
        public event EventHandler InputPositionChanged;
        public event TextFieldEventHandler TextFieldLeft;
        public event TextFieldEventHandler TextFieldEntered;
        public event TextFieldEventHandler TextFieldClicked;
        public event TextFieldEventHandler TextFieldDoubleClicked;
        public event TextFieldEventHandler TextFieldCreated;
        public event TextFieldEventHandler TextFieldDeleted;
        public event EventHandler Zoomed;

        internal void RaiseTableCreated(Table t) { var h = TableCreated; if (h != null) h(this, new TableEventArgs(t)); }
        internal void RaiseTableDeleted(Table t) { var h = TableDeleted; if (h != null) h(this, new TableEventArgs(t)); }
        internal void RaiseTableFormatChanged(Table t) { var h = TableFormatChanged; if (h != null) h(this, new TableEventArgs(t)); }
        internal void RaiseTextFieldCreated(TextField f) { var h = TextFieldCreated; if (h != null) h(this, new TextFieldEventArgs(f)); }
        internal void RaiseTextFieldDeleted(TextField f) { var h = TextFieldDeleted; if (h != null) h(this, new TextFieldEventArgs(f)); }
        internal void RaiseHeaderFooterActivated(HeaderFooter hf) { var h = HeaderFooterActivated; if (h != null) h(this, new HeaderFooterEventArgs(hf)); }
        internal void RaiseHeaderFooterDeactivated(HeaderFooter hf) { var h = HeaderFooterDeactivated; if (h != null) h(this, new HeaderFooterEventArgs(hf)); }
        internal void RaiseTextFrameDoubleClicked(TextFrame f) { var h = TextFrameDoubleClicked; if (h != null) h(this, new TextFrameEventArgs(f)); }
        internal void RaiseImageDoubleClicked(Image i) { var h = ImageDoubleClicked; if (h != null) h(this, new ImageEventArgs(i)); }
        internal void RaiseImageRightClicked(Image i) { var h = ImageRightClicked; if (h != null) h(this, new ImageEventArgs(i)); }
        internal void RaiseHypertextLinkClicked(HypertextLink l) { var h = HypertextLinkClicked; if (h != null) h(this, new HypertextLinkEventArgs(l)); }

        protected virtual void OnZoomed(EventArgs e) { var h = Zoomed; if (h != null) h(this, e); }
        protected internal virtual void OnPageFormatChanged(EventArgs e) { var h = PageFormatChanged; if (h != null) h(this, e); }

        protected override void OnTextChanged(EventArgs e)
        {
            base.OnTextChanged(e);
            FitHeight();
            if (Doc.Suppress > 0) { Doc.ChangedPending = true; return; }   // raised once the model follows (TxDocument.EndEdit)
            var h = Changed;
            if (h != null) h(this, e);
        }

        internal void RaiseChanged()
        {
            var h = Changed;
            if (h == null) return;
            _reselect = true;
            _changing++;
            try { h(this, EventArgs.Empty); }
            finally { _changing--; }
        }

        protected override void OnSelectionChanged(EventArgs e)
        {
            base.OnSelectionChanged(e);
            if (Doc.Suppress > 0) return;
            var ip = InputPositionChanged;
            if (ip != null) ip(this, e);
            var pc = PageChanged;
            int last = LastPage, page = pc != null ? InputPosition.Page : last;   // read once: the layout's key serialises the whole RTF
            if (page != last) pc(this, e);   // the caret went to another page
            var f = Doc.FieldAt(SelectionStart);
            if (f != _lastField)
            {
                var old = _lastField;
                _lastField = f;
                if (old != null) { var h = TextFieldLeft; if (h != null) h(this, new TextFieldEventArgs(old)); }
                if (f != null) { var h = TextFieldEntered; if (h != null) h(this, new TextFieldEventArgs(f)); }
            }
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            var f = Doc.FieldAt(SelectionStart);
            if (f != null) { var h = TextFieldClicked; if (h != null) h(this, new TextFieldEventArgs(f)); }
        }

        protected override void OnMouseDoubleClick(MouseEventArgs e)
        {
            base.OnMouseDoubleClick(e);
            var f = Doc.FieldAt(SelectionStart);
            if (f != null) { var h = TextFieldDoubleClicked; if (h != null) h(this, new TextFieldEventArgs(f)); }
        }

        protected override void OnLinkClicked(LinkClickedEventArgs e)
        {
            base.OnLinkClicked(e);
            RaiseHypertextLinkClicked(new HypertextLink(e.LinkText, e.LinkText));
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            if (InsertionMode == InsertionMode.Overwrite && !ReadOnly && !char.IsControl(e.KeyChar) && SelectionLength == 0 && SelectionStart < TextLength)
            {
                string t = Doc.Sub(SelectionStart, 1);
                if (t != "\n") SelectionLength = 1;
            }
            if (SelectionLength > 0 && !ReadOnly && !char.IsControl(e.KeyChar))
            {
                // the key typed over a selection takes the format of its first character: typed behind that character (into its run),
                // which is then removed (Mono's box typed it into the empty run before the selection, and lost the runs behind it)
                int s = SelectionStart, l = SelectionLength;
                Select(s + 1, l - 1);
                Selection.Text = e.KeyChar.ToString();
                Select(s, 1);
                Selection.Text = "";
                Select(s + 1, 0);
                e.Handled = true;
            }
            base.OnKeyPress(e);
        }
    }

    /// <summary>Where the caret is.</summary>
    public class InputPosition
    {
        private readonly TextControl _tx;
        internal InputPosition(TextControl tx) { _tx = tx; }
        /// <summary>0-based character position of the caret.</summary>
        public int TextPosition { get { return _tx.SelectionStart; } }
        public int Page
        {
            get
            {
                try { return _tx.LastPage = _tx.PageLayout.PageOf(_tx.SelectionStart); } catch { return 1; }
            }
        }
        public int Line { get { return _tx.GetLineFromCharIndex(_tx.SelectionStart) + 1; } }
        public int Column { get { return _tx.SelectionStart - _tx.Doc.ParagraphStart(_tx.SelectionStart); } }
        public int Section { get { return 1; } }
        /// <summary>Caret location in twips.</summary>
        public Point Location
        {
            get
            {
                Point p = _tx.GetPositionFromCharIndex(_tx.SelectionStart);
                return new Point(p.X * 15, p.Y * 15);
            }
        }
    }

    /// <summary>Load options; after a load it tells the file, format and page format read.</summary>
    public class LoadSettings
    {
        public bool LoadImages { get; set; }
        public bool LoadHypertextLinks { get; set; }
        public string ImageSearchPath { get; set; }
        public string LoadedFile { get; internal set; }
        public StreamType LoadedStreamType { get; internal set; }
        public PageMargins PageMargins { get; internal set; }
        public PageSize PageSize { get; internal set; }
        public string DocumentTitle { get; internal set; }
        public LoadSettings() { LoadImages = true; LoadedFile = ""; }
    }

    /// <summary>Save options; after a save it tells the file written.</summary>
    public class SaveSettings
    {
        public CssSaveMode CssSaveMode { get; set; }
        public string CssFileName { get; set; }
        public string SavedFile { get; internal set; }
        public StreamType SavedStreamType { get; internal set; }
        public PageMargins PageMargins { get; set; }
        public PageSize PageSize { get; set; }
        public string DocumentTitle { get; set; }
        public string Author { get; set; }
        public SaveSettings() { SavedFile = ""; }
    }
}
