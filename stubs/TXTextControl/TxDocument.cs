// Stands in for TX Text Control (TXTextControl): the document core behind TextControl, headers, footers and text frames.
// A RichTextBox holds the running text; text fields and tables are ranges over that text (anchors) kept by this model,
// shifted on every edit, and written next to the RTF so that they survive save and load.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace TXTextControl
{
    /// <summary>A range of the document text owned by a field or a table (0-based Start0, Len).</summary>
    public abstract class TxAnchor
    {
        internal TxDocument Doc;
        internal int Start0;
        internal int Len;
        internal int End0 { get { return Start0 + Len; } }
    }

    internal sealed class TxDocument
    {
        internal readonly RichTextBox Box;
        internal readonly TextControl Owner;          // null for headers, footers, frames
        internal readonly List<TextField> Fields = new List<TextField>();
        internal readonly List<Table> TableList = new List<Table>();
        internal readonly List<Image> ImageList = new List<Image>();
        internal readonly List<TextFrame> FrameList = new List<TextFrame>();
        internal readonly List<PageNumberField> PageNumberList = new List<PageNumberField>();
        internal readonly SectionFormat Format = new SectionFormat();
        internal int Suppress;
        internal int NoChanged;
        internal bool ChangedPending;
        internal int LastLen;
        internal int NextFieldId = 1;
        internal RichTextBox ReadCopy;                // while laid out (TxLayout.Extract): the copy that the formats are read from

        internal TxDocument(RichTextBox box, TextControl owner)
        {
            Box = box;
            Owner = owner;
            Box.TextChanged += OnBoxTextChanged;
        }

        internal static RichTextBox NewHiddenBox()
        {
            var b = new RichTextBox();
            b.Font = new Font("Arial", 10f);
            return b;
        }

        /// <summary>The text with every line break as one '\n', so positions match Select().</summary>
        internal string Text
        {
            get
            {
                string t = Box.Text ?? "";
                if (t.IndexOf('\r') >= 0) t = t.Replace("\r\n", "\n").Replace('\r', '\n');
                return t;
            }
        }

        internal int Length { get { return Box.TextLength; } }

        /// <summary>The number of selected characters: Mono's SelectionLength counts each line break inside the selection twice (and a wrap once).</summary>
        internal int SelLength { get { return Box.SelectionLength == 0 ? 0 : Norm(Box.SelectedText).Length; } }

        internal string Sub(int start0, int len)
        {
            string t = Text;
            if (start0 < 0) start0 = 0;
            if (start0 > t.Length) return "";
            if (start0 + len > t.Length) len = t.Length - start0;
            return len <= 0 ? "" : t.Substring(start0, len);
        }

        static string Norm(string s)
        {
            if (s == null) return "";
            return s.Replace("\r\n", "\n").Replace('\r', '\n');
        }

        /// <summary>Replaces [start0, start0+len) by text and shifts every anchor. Returns the inserted length.</summary>
        internal int Replace(int start0, int len, string text, TxAnchor self = null)
        {
            text = Norm(text);
            int total = Length;
            if (start0 < 0) start0 = 0;
            if (start0 > total) start0 = total;
            if (len < 0) len = 0;
            if (start0 + len > total) len = total - start0;
            bool ro = Box.ReadOnly;
            Suppress++;
            try
            {
                if (ro) Box.ReadOnly = false;
                Box.Select(start0, len);
                Box.SelectedText = text;
            }
            finally
            {
                if (ro) Box.ReadOnly = true;
                Suppress--;
            }
            int inserted = Length - (total - len);
            Shift(start0, len, inserted, self);
            LastLen = Length;
            EndEdit();
            return inserted;
        }

        /// <summary>Inserts RTF at [start0, start0+len); returns the inserted length.</summary>
        internal int ReplaceRtf(int start0, int len, string rtf)
        {
            int total = Length;
            if (start0 < 0) start0 = 0;
            if (start0 > total) start0 = total;
            if (start0 + len > total) len = total - start0;
            bool ro = Box.ReadOnly;
            Suppress++;
            try
            {
                if (ro) Box.ReadOnly = false;
                Box.Select(start0, len);
                // Mono puts the rest of the line behind the first paragraph of the RTF: the RTF goes onto an empty line of its own
                string t = Text;
                int eol = t.IndexOf('\n', start0 + len), at = start0;
                bool tail = (eol < 0 ? t.Length : eol) > start0 + len, head = tail && ParagraphStart(start0) != start0;
                if (tail) { Box.SelectedText = head ? "\n\n" : "\n"; if (head) at++; Box.Select(at, 0); }
                Box.SelectedRtf = rtf;
                if (tail)
                {
                    Box.Select(at + Length - (total - len) - (head ? 2 : 1), 1); Box.SelectedText = "";
                    if (head) { Box.Select(start0, 1); Box.SelectedText = ""; }
                }
            }
            finally
            {
                if (ro) Box.ReadOnly = true;
                Suppress--;
            }
            int inserted = Length - (total - len);
            Shift(start0, len, inserted, null, Sub(start0, inserted).IndexOf('\n') >= 0);
            LastLen = Length;
            EndEdit();
            return inserted;
        }

        IEnumerable<TxAnchor> Anchors()
        {
            foreach (var f in Fields) yield return f;
            foreach (var t in TableList) yield return t;
        }

        internal void Shift(int pos, int removed, int inserted, TxAnchor self, bool paragraphs = false)
        {
            int delta = inserted - removed;
            int end = pos + removed;
            var drop = new List<TxAnchor>();
            foreach (var a in Anchors())
            {
                if (a == self) continue;
                if (removed == 0)
                {
                    // text at a table's start goes into its first cell; paragraphs go before the table
                    if (a.Start0 > pos || (a.Start0 == pos && (!(a is Table) || paragraphs))) a.Start0 += delta;
                    else if (a.End0 > pos) a.Len += delta;
                    continue;
                }
                if (a.Start0 >= end) { a.Start0 += delta; continue; }
                if (a.End0 <= pos) continue;
                if (a.Start0 >= pos && a.End0 <= end)
                {
                    // the whole anchor was overwritten
                    if (a.Len > 0 || (a.Start0 > pos && a.Start0 < end)) drop.Add(a);
                    else a.Start0 = pos;
                    continue;
                }
                if (a.Start0 <= pos && a.End0 >= end) { a.Len += delta; continue; }
                // partial overlap
                if (a.Start0 < pos)
                {
                    a.Len = pos - a.Start0 + inserted;
                }
                else
                {
                    int keep = a.End0 - end;
                    a.Start0 = pos + inserted;
                    a.Len = keep;
                }
            }
            foreach (var a in drop)
            {
                if (a is TextField) Fields.Remove((TextField)a);
                else if (a is Table) { TableList.Remove((Table)a); if (Owner != null) Owner.RaiseTableDeleted((Table)a); }
                a.Doc = null;
            }
            // a frame or an image added at a text position keeps to its character
            foreach (var fr in FrameList) if (fr.TextPosition > pos) fr.TextPosition = Math.Max(pos, fr.TextPosition + delta);
            foreach (var im in ImageList) if (im.TextPosition > pos) im.TextPosition = Math.Max(pos, im.TextPosition + delta);
            if (FrameList.Count > 0) FramesChanged();
        }

        void OnBoxTextChanged(object sender, EventArgs e)
        {
            if (Suppress > 0) return;
            int now = Length;
            int delta = now - LastLen;
            if (delta != 0)
            {
                int caret = Box.SelectionStart;
                if (delta > 0) Shift(Math.Max(0, caret - delta), 0, delta, null);
                else Shift(caret, -delta, 0, null);
            }
            LastLen = now;
        }

        /// <summary>Forgets every anchor (after the text was replaced as a whole).</summary>
        internal void ResetModel()
        {
            foreach (var f in Fields) f.Doc = null;
            foreach (var t in TableList) t.Doc = null;
            Fields.Clear();
            TableList.Clear();
            ImageList.Clear();
            FrameList.Clear();
            PageNumberList.Clear();
            LastLen = Length;
            FramesChanged();
        }

        /// <summary>The control shows the frames as they now are.</summary>
        internal void FramesChanged() { if (Owner != null) Owner.ShowFrames(); }

        internal void SetPlainText(string text)
        {
            Suppress++;
            try
            {
                bool ro = Box.ReadOnly;
                if (ro) Box.ReadOnly = false;
                Box.Text = Norm(text);
                if (ro) Box.ReadOnly = true;
            }
            finally { Suppress--; }
            ResetModel();
            EndEdit();
        }

        internal void SetRtf(string rtf)
        {
            Suppress++;
            try
            {
                bool ro = Box.ReadOnly;
                if (ro) Box.ReadOnly = false;
                try { Box.Rtf = rtf; }
                catch { Box.Text = RtfReader.PlainText(rtf); }
                if (ro) Box.ReadOnly = true;
            }
            finally { Suppress--; }
            ResetModel();
            EndEdit();
        }

        /// <summary>Removes trailing line breaks that an RTF round trip added beyond the saved length.</summary>
        internal void TrimTo(int length)
        {
            int now = Length;
            if (length < 0 || now <= length) return;
            string tail = Sub(length, now - length);
            if (tail.Trim('\n').Length != 0) return;
            Suppress++;
            try
            {
                bool ro = Box.ReadOnly;
                if (ro) Box.ReadOnly = false;
                Box.Select(length, now - length);
                Box.SelectedText = "";
                if (ro) Box.ReadOnly = true;
            }
            finally { Suppress--; }
            LastLen = Length;
            EndEdit();
        }

        /// <summary>Raises TextControl.Changed for an edit made under Suppress once anchors follow the text again; text set
        /// from code into a field (NoChanged) raises none.</summary>
        internal void EndEdit()
        {
            if (Suppress > 0 || !ChangedPending) return;
            ChangedPending = false;
            if (Owner != null && NoChanged == 0) Owner.RaiseChanged();
        }

        internal TextField FieldAt(int pos0)
        {
            foreach (var f in Fields)
                if (pos0 >= f.Start0 && pos0 <= f.End0 && (f.Len > 0 || pos0 == f.Start0)) return f;
            return null;
        }

        internal Table TableAt(int pos0)
        {
            foreach (var t in TableList)
                if (pos0 >= t.Start0 && pos0 < t.End0) return t;
            return null;
        }

        internal Table TableById(int id)
        {
            foreach (var t in TableList) if (t.ID == id) return t;
            return null;
        }

        // Justified paragraphs: the RichTextBox has no justify; the flag is kept for the document as a whole.
        internal bool Justified;
        internal bool JustifyAt(int pos0) { return Justified; }
        internal void SetJustify(int start0, int len, bool on) { Justified = on; }

        /// <summary>Inserts a field with its text at pos0, replacing replaceLen characters.</summary>
        internal void AddField(TextField f, int pos0, int replaceLen)
        {
            string text = f.PendingText ?? "";
            int n = Replace(pos0, replaceLen, text);
            f.Doc = this;
            f.Start0 = Math.Max(0, Math.Min(pos0, Length));
            f.Len = n;
            if (f.ID == 0) f.ID = NextFieldId++;
            else if (f.ID >= NextFieldId) NextFieldId = f.ID + 1;
            Fields.Add(f);
            Fields.Sort((a, b) => a.Start0.CompareTo(b.Start0));
        }

        /// <summary>The alignment of the paragraphs of [start0, start0+len), read from the first one's start: Mono's RichTextBox
        /// fails to read it with the selection on a wrapped line of the document's first paragraph.</summary>
        internal System.Windows.Forms.HorizontalAlignment AlignmentOf(int start0, int len)
        {
            int ss = Box.SelectionStart, sl = SelLength, ps = ParagraphStart(start0);
            Suppress++;
            try { Box.Select(ps, start0 + len - ps); return Box.SelectionAlignment; }
            finally { Box.Select(ss, sl); Suppress--; }
        }

        /// <summary>The start of the paragraph that holds pos0.</summary>
        internal int ParagraphStart(int pos0)
        {
            string t = Text;
            if (pos0 > t.Length) pos0 = t.Length;
            int i = pos0 > 0 ? t.LastIndexOf('\n', pos0 - 1) : -1;
            return i + 1;
        }
    }
}
