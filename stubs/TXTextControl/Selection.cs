// Stands in for TX Text Control (TXTextControl): Selection, ParagraphFormat and ListFormat over the RichTextBox selection.
using System;
using System.Drawing;
using System.Windows.Forms;

namespace TXTextControl
{
    public partial class Selection
    {
        internal readonly TxDocument Doc;
        private readonly ParagraphFormat _para;
        private readonly ListFormat _list;

        internal Selection(TxDocument doc)
        {
            Doc = doc;
            _para = new ParagraphFormat(this);
            _list = new ListFormat(this);
        }

        RichTextBox Box { get { return Doc.Box; } }

        /// <summary>0-based start of the selection; setting it empties the selection.</summary>
        public int Start
        {
            get { return Box.SelectionStart; }
            set
            {
                int v = Math.Max(0, Math.Min(value, Doc.Length));
                Box.Select(v, 0);
            }
        }

        public int Length
        {
            get { return Box.SelectionLength; }
            set
            {
                int s = Box.SelectionStart;
                int v = value < 0 ? Doc.Length - s : value;
                Box.Select(s, Math.Max(0, Math.Min(v, Doc.Length - s)));
            }
        }

        /// <summary>The selected text; setting it replaces the selection and puts the caret behind the new text.</summary>
        public string Text
        {
            get
            {
                string t = Box.SelectedText ?? "";
                return t.Replace("\r\n", "\n").Replace('\r', '\n').Replace("\n", "\r\n");
            }
            set
            {
                int s = Box.SelectionStart, l = Box.SelectionLength;
                var t = Doc.TableAt(s);
                var cell = t == null ? null : t.CellAt(s);
                string v = cell == null ? "" : cell.Value ?? "";
                int o = cell == null ? 0 : s - t.CellStart0(cell);
                int n = Doc.Replace(s, l, value ?? "");
                // text put into a cell stays the cell's, line breaks too (the table's text no longer has its shape then)
                if (cell != null && o + l <= v.Length) cell.Value = v.Substring(0, o) + Doc.Sub(s, n) + v.Substring(o + l);
                Box.Select(s + n, 0);
            }
        }

        // ---- character format -----------------------------------------------------------
        Font CurrentFont
        {
            get
            {
                Font f = null;
                try { f = Box.SelectionFont; } catch (NullReferenceException) { } // Mono throws while the text is being replaced
                return f ?? Box.Font ?? new Font("Arial", 10f);
            }
        }

        // Mono formats the text, then may fail placing its caret (Document.AlignCaret; seen on a selected table row)
        void SetFont(Font f) { try { Box.SelectionFont = f; } catch (NullReferenceException) { } }

        /// <summary>Applies a font change to each run of the selection (so sizes and names of runs survive).</summary>
        void ApplyFont(Func<Font, Font> change)
        {
            int s = Box.SelectionStart, l = Box.SelectionLength;
            Doc.ChangedPending = true;   // a format change raises TextControl.Changed as typed text does (EndEdit)
            if (l <= 1 || l > 4000)
            {
                SetFont(change(CurrentFont));
                Doc.EndEdit();
                return;
            }
            int runStart = s;
            Box.Select(s, 1);
            Font runFont = CurrentFont;
            for (int i = s + 1; i <= s + l; i++)
            {
                Font f = null;
                if (i < s + l) { Box.Select(i, 1); f = CurrentFont; }
                if (f == null || !f.Equals(runFont))
                {
                    Box.Select(runStart, i - runStart);
                    SetFont(change(runFont));
                    runStart = i;
                    runFont = f;
                }
            }
            Box.Select(s, l);
            Doc.EndEdit();
        }

        static Font WithStyle(Font f, FontStyle st, bool on)
        {
            var ns = on ? (f.Style | st) : (f.Style & ~st);
            try { return new Font(f.FontFamily, f.Size, ns); } catch { return new Font(f.Name, f.Size, ns); }
        }

        public bool Bold
        {
            get { return CurrentFont.Bold; }
            set { ApplyFont(f => WithStyle(f, FontStyle.Bold, value)); }
        }

        public bool Italic
        {
            get { return CurrentFont.Italic; }
            set { ApplyFont(f => WithStyle(f, FontStyle.Italic, value)); }
        }

        public bool Strikeout
        {
            get { return CurrentFont.Strikeout; }
            set { ApplyFont(f => WithStyle(f, FontStyle.Strikeout, value)); }
        }

        private FontUnderlineStyle _underlineStyle = FontUnderlineStyle.Single;
        public FontUnderlineStyle Underline
        {
            get { return CurrentFont.Underline ? (_underlineStyle == FontUnderlineStyle.None ? FontUnderlineStyle.Single : _underlineStyle) : FontUnderlineStyle.None; }
            set
            {
                if (value != FontUnderlineStyle.None) _underlineStyle = value;
                ApplyFont(f => WithStyle(f, FontStyle.Underline, value != FontUnderlineStyle.None));
            }
        }

        /// <summary>Font size in twips (points times 20).</summary>
        public int FontSize
        {
            get { return (int)Math.Round(CurrentFont.SizeInPoints * 20); }
            set { if (value > 0) ApplyFont(f => new Font(f.Name, value / 20f, f.Style)); }
        }

        public string FontName
        {
            get { return CurrentFont.Name; }
            set { if (!string.IsNullOrEmpty(value)) ApplyFont(f => new Font(value, f.Size, f.Style)); }
        }

        public Color ForeColor
        {
            get { return Box.SelectionColor; }
            set { Box.SelectionColor = value; }
        }

        public Color TextBackColor
        {
            get { try { return Box.SelectionBackColor; } catch { return Color.Empty; } }
            set { try { Box.SelectionBackColor = value; } catch { } }
        }

        /// <summary>Baseline shift in twips (positive raises).</summary>
        public int Baseline
        {
            get { try { return Box.SelectionCharOffset * 15; } catch { return 0; } }
            // The value is divided by 15 into the box's pixel offset, so any shift under 15 twips
            // sets 0 and others lose their remainder (40 twips is stored as 2 and reads back as
            // 30). TX Text Control keeps the twips as given.
            set { try { Box.SelectionCharOffset = value / 15; } catch { } }
        }

        public ParagraphFormat ParagraphFormat { get { return _para; } }
        public ListFormat ListFormat { get { return _list; } }

        /// <summary>True when the attribute has one value over the whole selection.</summary>
        public bool IsCommonValueSelected(Attribute attribute)
        {
            return Common(i =>
            {
                Font f = CurrentFont;
                switch (attribute)
                {
                    case Attribute.Bold: return f.Bold;
                    case Attribute.Italic: return f.Italic;
                    case Attribute.Underline: return f.Underline;
                    case Attribute.Strikeout: return f.Strikeout;
                    case Attribute.FontName: return f.Name;
                    case Attribute.FontSize: return f.SizeInPoints;
                    case Attribute.ForeColor: return Box.SelectionColor.ToArgb();
                    case Attribute.Baseline: return Box.SelectionCharOffset;
                    // Any attribute not listed gives 0 for every character, so it always counts as
                    // common here, while TX Text Control compares that attribute over the
                    // selection.
                    default: return 0;
                }
            });
        }

        /// <summary>
        /// The attribute argument is ignored: only the alignment from Doc.AlignmentOf is compared,
        /// whichever paragraph attribute is asked for, while TX Text Control checks the attribute
        /// named.
        /// </summary>
        public bool IsCommonValueSelected(ParagraphFormat.Attribute attribute)
        {
            return Common(i => Doc.AlignmentOf(i, 0));
        }

        /// <summary>
        /// The attribute argument is ignored: only the box's bullet state is compared, whichever
        /// list attribute is asked for, while TX Text Control checks the attribute named.
        /// </summary>
        public bool IsCommonValueSelected(ListFormat.Attribute attribute)
        {
            return Common(i => Box.SelectionBullet);
        }

        bool Common(Func<int, object> value)
        {
            int s = Box.SelectionStart, l = Box.SelectionLength;
            if (l <= 1) return true;
            try
            {
                Box.Select(s, 1);
                object first = value(s);
                // Only the first 4000 characters are compared, so in a 5000-character selection a
                // difference at character 4500 still gives true.
                int max = Math.Min(l, 4000);
                for (int i = 1; i < max; i++)
                {
                    Box.Select(s + i, 1);
                    if (!Equals(first, value(s + i))) return false;
                }
                return true;
            }
            finally { Box.Select(s, l); }
        }

        // ---- load / save of the selection ----------------------------------------------------
        /// <summary>Replaces the selection with a document given as bytes (fields and tables come along).</summary>
        public void Load(byte[] data, BinaryStreamType streamType) { TxIO.LoadBytes(Doc, data, streamType, null, true); }
        public void Load(object data, BinaryStreamType streamType) { TxIO.LoadObject(Doc, data, streamType, null, true); }
        public void Load(string data, StringStreamType streamType) { TxIO.LoadString(Doc, data, streamType, null, true); }
        public void Load(string fileName, StreamType streamType) { TxIO.LoadFileOrData(Doc, fileName, streamType, null, true); }

        /// <summary>Saves the selected part (with the fields and whole table rows inside it).</summary>
        public void Save(out byte[] data, BinaryStreamType streamType) { data = TxIO.SaveBytes(Doc, streamType, null, true); }
        public void Save(out string data, StringStreamType streamType) { data = TxIO.SaveString(Doc, streamType, null, true); }
    }

    public partial class ParagraphFormat
    {
        private readonly Selection _sel;
        internal ParagraphFormat(Selection sel) { _sel = sel; }

        public HorizontalAlignment Alignment
        {
            get
            {
                var cell = CellAt(_sel.Start);
                if (cell != null) return cell.Fmt.TextAlignment;
                switch (_sel.Doc.AlignmentOf(_sel.Start, _sel.Length))
                {
                    case System.Windows.Forms.HorizontalAlignment.Right: return HorizontalAlignment.Right;
                    case System.Windows.Forms.HorizontalAlignment.Center: return HorizontalAlignment.Center;
                    default:
                        return _sel.Doc.JustifyAt(_sel.Start) ? HorizontalAlignment.Justify : HorizontalAlignment.Left;
                }
            }
            set
            {
                // inside a table the alignment belongs to the cells touched by the selection
                var t = _sel.Doc.TableAt(_sel.Start);
                if (t != null)
                {
                    int s0 = _sel.Start, e0 = _sel.Start + _sel.Length;
                    foreach (var row in t.RowList)
                        foreach (var c in row.CellList)
                        {
                            int cs = t.CellStart0(c), ce = cs + (c.Value ?? "").Length;
                            if (ce >= s0 && cs <= e0) c.Fmt.TextAlignment = value;
                        }
                    return;
                }
                var box = _sel.Doc.Box;
                System.Windows.Forms.HorizontalAlignment a = System.Windows.Forms.HorizontalAlignment.Left;
                if (value == HorizontalAlignment.Right) a = System.Windows.Forms.HorizontalAlignment.Right;
                else if (value == HorizontalAlignment.Center) a = System.Windows.Forms.HorizontalAlignment.Center;
                box.SelectionAlignment = a;
                _sel.Doc.SetJustify(_sel.Start, _sel.Length, value == HorizontalAlignment.Justify);
            }
        }

        TableCell CellAt(int pos0)
        {
            var t = _sel.Doc.TableAt(pos0);
            return t == null ? null : t.CellAt(pos0);
        }

        /// <summary>Indents in twips.</summary>
        public int LeftIndent
        {
            get { return _sel.Doc.Box.SelectionIndent * 15; }
            set { _sel.Doc.Box.SelectionIndent = value / 15; }
        }
        public int RightIndent
        {
            get { return _sel.Doc.Box.SelectionRightIndent * 15; }
            set { _sel.Doc.Box.SelectionRightIndent = value / 15; }
        }
        public int HangingIndent
        {
            get { return _sel.Doc.Box.SelectionHangingIndent * 15; }
            set { _sel.Doc.Box.SelectionHangingIndent = value / 15; }
        }
        /// <summary>
        /// LineSpacing, TopDistance and BottomDistance are only stored; the text in the box keeps
        /// its spacing whatever they hold, whereas TX Text Control formats the selected paragraphs
        /// with them.
        /// </summary>
        public int LineSpacing { get; set; }
        public int TopDistance { get; set; }
        public int BottomDistance { get; set; }
    }

    public partial class ListFormat
    {
        private readonly Selection _sel;
        internal ListFormat(Selection sel) { _sel = sel; }
        private ListType _type = ListType.None;

        public ListType Type
        {
            get { return _sel.Doc.Box.SelectionBullet ? (_type == ListType.None ? ListType.Bulleted : _type) : ListType.None; }
            set
            {
                _type = value;
                // Every list type other than None turns on the box's plain bullet, so a numbered
                // list is shown with bullets; the type itself is kept only in _type for the
                // getter, while TX Text Control shows numbers for a numbered list.
                _sel.Doc.Box.SelectionBullet = value != ListType.None;
            }
        }
        /// <summary>Indent in twips.</summary>
        public int LeftIndent
        {
            get { return _sel.Doc.Box.BulletIndent * 15; }
            set { try { _sel.Doc.Box.BulletIndent = value / 15; } catch { } }
        }
        /// <summary>
        /// BulletCharacter, NumberFormat and FirstNumber are only stored; the box keeps its own
        /// bullet and shows no numbering from them, unlike TX Text Control.
        /// </summary>
        public char BulletCharacter { get; set; }
        public NumberFormat NumberFormat { get; set; }
        public int FirstNumber { get; set; }
    }
}
