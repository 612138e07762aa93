// Stands in for TX Text Control (TXTextControl): page layout for printing, PDF, page counts and HTML/Word export.
// The document is read as paragraphs of formatted runs (from the RichTextBox) and tables (from the table model),
// then broken into lines and pages in points (1/72 inch) using the section's page size and margins.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Text;

namespace TXTextControl
{
    /// <summary>
    /// Builds a simplified page layout: it reads the document's text from the RichTextBox character
    /// by character into runs grouped by font, color and page-number field, and reads tables into
    /// per-cell paragraph lists. Paragraphs are broken into lines from word widths measured with
    /// GDI+ in points. Lines and table rows are stacked onto pages, and a new page starts when the
    /// next one would pass the bottom margin. Floating images and frames are added afterwards, then
    /// headers and footers with each page's number filled in. The result is a list of positioned
    /// text, line, fill and image items per page.
    /// </summary>
    internal sealed class TxRun
    {
        internal string Text;
        internal Font Font;
        internal Color Color;
        internal PageNumberField PageNumber;   // run stands for a page number
    }

    internal abstract class TxBlock { }

    internal sealed class TxPara : TxBlock
    {
        internal readonly List<TxRun> Runs = new List<TxRun>();
        internal HorizontalAlignment Align = HorizontalAlignment.Left;
        internal bool Bullet;
        internal float Indent;   // points
        internal Font EmptyFont;
        internal string PlainText { get { var sb = new StringBuilder(); foreach (var r in Runs) sb.Append(r.Text); return sb.ToString(); } }
    }

    internal sealed class TxTableBlock : TxBlock
    {
        internal Table Table;
        internal List<List<TxPara>> Cells = new List<List<TxPara>>(); // per row: one paragraph list per cell, flattened below
        internal List<List<List<TxPara>>> Rows = new List<List<List<TxPara>>>();
    }

    internal abstract class TxItem { }
    internal sealed class TxTextItem : TxItem { internal float X, Y; internal string Text; internal Font Font; internal Color Color; }
    internal sealed class TxLineItem : TxItem { internal float X1, Y1, X2, Y2, Width; internal Color Color = Color.Black; }
    internal sealed class TxFillItem : TxItem { internal RectangleF Rect; internal Color Color; }
    internal sealed class TxImageItem : TxItem { internal RectangleF Rect; internal Image Image; }

    internal sealed class TxPage
    {
        internal readonly List<TxItem> Items = new List<TxItem>();
        internal int FirstChar = int.MaxValue;
    }

    internal sealed class TxLayoutResult
    {
        internal readonly List<TxPage> Pages = new List<TxPage>();
        internal float PageWidth, PageHeight;
        internal int PageOf(int pos0)
        {
            for (int i = Pages.Count - 1; i >= 0; i--) if (Pages[i].FirstChar <= pos0) return i + 1;
            return 1;
        }
    }

    internal interface ITxMeasure
    {
        float Width(string text, Font font);
    }

    internal sealed class GdiMeasure : ITxMeasure, IDisposable
    {
        readonly Bitmap _bmp = new Bitmap(1, 1);
        readonly Graphics _g;
        readonly StringFormat _fmt;
        internal GdiMeasure()
        {
            _g = Graphics.FromImage(_bmp);
            _g.PageUnit = GraphicsUnit.Point;
            _fmt = (StringFormat)StringFormat.GenericTypographic.Clone();
            _fmt.FormatFlags |= StringFormatFlags.MeasureTrailingSpaces;
        }
        public float Width(string text, Font font)
        {
            if (string.IsNullOrEmpty(text)) return 0;
            return _g.MeasureString(text, World(font), 100000, _fmt).Width;
        }
        public void Dispose() { _g.Dispose(); _bmp.Dispose(); }

        static readonly Dictionary<Font, Font> Twins = new Dictionary<Font, Font>();
        /// <summary>The font sized in world units (points under PageUnit Point): Mono draws a point-sized font there 96/72 too large.</summary>
        internal static Font World(Font f)
        {
            Font w;
            if (!Twins.TryGetValue(f, out w)) Twins[f] = w = new Font(f.FontFamily, f.SizeInPoints, f.Style, GraphicsUnit.World);
            return w;
        }
    }

    internal static class TxLayout
    {
        internal const float TabWidth = 35.4f; // 1.25 cm

        // ------------------------------------------------------------------ reading the document
        /// <summary>Paragraphs and tables of a document part, with the formatting of each run.</summary>
        internal static List<TxBlock> Extract(TxDocument doc)
        {
            var blocks = new List<TxBlock>();
            var box = doc.Box;
            int ss = box.SelectionStart, sl = box.SelectionLength;
            doc.Suppress++;
            try
            {
                string text = doc.Text;
                doc.ReadCopy = CopyToRead(box, text);
                var tables = new List<Table>(doc.TableList);
                tables.Sort((a, b) => a.Start0.CompareTo(b.Start0));
                foreach (var t in tables) t.SyncFromText();
                int pos = 0, ti = 0;
                while (pos <= text.Length)
                {
                    while (ti < tables.Count && tables[ti].End0 <= pos) ti++;
                    if (ti < tables.Count && tables[ti].Start0 <= pos && tables[ti].Len > 0)
                    {
                        var t = tables[ti];
                        var tb = new TxTableBlock { Table = t };
                        int cs = t.Start0;   // each cell's start, as CellStart0 counts it
                        foreach (var row in t.RowList)
                        {
                            var cells = new List<List<TxPara>>();
                            foreach (var cell in row.CellList)
                            {
                                int cl = (cell.Value ?? "").Length;
                                var paras = ReadParagraphs(doc, text, cs, cs + cl, true);
                                foreach (var p in paras) p.Align = cell.Fmt.TextAlignment;
                                cells.Add(paras);
                                cs += cl + 1;
                            }
                            tb.Rows.Add(cells);
                        }
                        blocks.Add(tb);
                        pos = t.End0;
                        ti++;
                        if (pos >= text.Length) break;
                        continue;
                    }
                    int end = text.IndexOf('\n', pos);
                    if (end < 0) end = text.Length;
                    if (ti < tables.Count && tables[ti].Start0 > pos && tables[ti].Start0 < end) end = tables[ti].Start0;
                    blocks.AddRange(ReadParagraphs(doc, text, pos, end));
                    pos = end + 1;
                    if (end >= text.Length) break;
                }
            }
            finally
            {
                if (doc.ReadCopy != null) { doc.ReadCopy.Dispose(); doc.ReadCopy = null; }
                box.Select(ss, sl);
                doc.Suppress--;
            }
            return blocks;
        }

        /// <summary>A copy without a window of a box that has one, to read the characters' formats from: Mono redraws a box with
        /// a window on every selection (a few pages then took most of a second). Null where the copy's text differs.</summary>
        static System.Windows.Forms.RichTextBox CopyToRead(System.Windows.Forms.RichTextBox box, string text)
        {
            if (!box.IsHandleCreated) return null;
            var copy = TxDocument.NewHiddenBox();
            try
            {
                copy.Font = box.Font;
                copy.Rtf = box.Rtf;
                if (copy.Text.Replace("\r\n", "\n").Replace('\r', '\n').StartsWith(text, StringComparison.Ordinal)) return copy;
            }
            catch { }
            copy.Dispose();
            return null;
        }

        /// <summary>Paragraphs of the range [start, end) (split at line breaks), of a table cell where cell is set.</summary>
        static List<TxPara> ReadParagraphs(TxDocument doc, string text, int start, int end, bool cell = false)
        {
            var list = new List<TxPara>();
            var box = doc.Box;
            int p = start;
            while (true)
            {
                int e = text.IndexOf('\n', p);
                if (e < 0 || e > end) e = end;
                var para = new TxPara();
                // a cell's paragraph has the cell's alignment and (in Mono's box) no bullet or indent: it is selected in the box only
                // where its empty font shows (no text, a line break, trailing spaces; BreakLines), as a selection per cell took most of
                // a long list's layout
                if (!cell || e == p || text[e - 1] == ' ' || text.IndexOf('\v', p, e - p) >= 0)
                {
                    box.Select(p, 0);
                    switch (box.SelectionAlignment)
                    {
                        case System.Windows.Forms.HorizontalAlignment.Right: para.Align = HorizontalAlignment.Right; break;
                        case System.Windows.Forms.HorizontalAlignment.Center: para.Align = HorizontalAlignment.Center; break;
                        default: para.Align = doc.Justified ? HorizontalAlignment.Justify : HorizontalAlignment.Left; break;
                    }
                    try { para.Bullet = box.SelectionBullet; para.Indent = box.SelectionIndent * 0.75f; } catch { }
                    para.EmptyFont = box.SelectionFont ?? box.Font;
                }
                TxRun run = null;
                var fieldEnds = new HashSet<int>();
                foreach (var f in doc.Fields) if (f is PageNumberField) { fieldEnds.Add(f.Start0); fieldEnds.Add(f.End0); }
                for (int i = p; i < e; i++)
                {
                    var chars = doc.ReadCopy ?? box;
                    chars.Select(i, 1);
                    Font f = chars.SelectionFont ?? box.Font;
                    Color c = chars.SelectionColor;
                    PageNumberField pnf = null;
                    foreach (var fl in doc.Fields) { var pf = fl as PageNumberField; if (pf != null && i >= pf.Start0 && i < pf.End0) { pnf = pf; break; } }
                    if (run == null || !run.Font.Equals(f) || run.Color != c || run.PageNumber != pnf)
                    {
                        run = new TxRun { Text = "", Font = f, Color = c, PageNumber = pnf };
                        para.Runs.Add(run);
                    }
                    run.Text += text[i];
                }
                list.Add(para);
                if (e >= end) break;
                p = e + 1;
            }
            return list;
        }

        // ------------------------------------------------------------------ pages
        internal static TxLayoutResult Build(TextControl tx) { return Build(tx.Doc, tx.HeadersAndFooters, null); }

        internal static TxLayoutResult Build(TxDocument doc, HeaderFooterCollection hfs, ITxMeasure measure)
        {
            bool own = measure == null;
            if (own) measure = new GdiMeasure();
            try
            {
                var fmt = doc.Format;
                var res = new TxLayoutResult();
                res.PageWidth = fmt.PageSize.Width * 0.72f;
                res.PageHeight = fmt.PageSize.Height * 0.72f;
                float left = fmt.PageMargins.Left * 0.72f, right = res.PageWidth - fmt.PageMargins.Right * 0.72f;
                float top = fmt.PageMargins.Top * 0.72f, bottom = res.PageHeight - fmt.PageMargins.Bottom * 0.72f;
                if (right - left < 36) right = left + 36;
                if (bottom - top < 36) bottom = top + 36;

                var blocks = Extract(doc);
                var page = new TxPage();
                res.Pages.Add(page);
                float y = top;
                int charPos = 0;
                page.FirstChar = 0;
                var inline = new HashSet<object>();   // frames and images added at a text position: placed in their line like one large character
                foreach (var b in blocks)
                {
                    var para = b as TxPara;
                    if (para != null)
                    {
                        foreach (var line in BreakLines(para, right - left - para.Indent, measure, InlineAt(doc, charPos, para.PlainText.Length, inline)))
                        {
                            if (y + line.Height > bottom && y > top)
                            {
                                page = new TxPage { FirstChar = charPos };
                                res.Pages.Add(page);
                                y = top;
                            }
                            PlaceLine(page, line, left + para.Indent, right, y, para.Align, measure, 0, 0);
                            y += line.Height;
                        }
                        charPos += para.PlainText.Length + 1;
                        continue;
                    }
                    var tb = (TxTableBlock)b;
                    var t = tb.Table;
                    float total = 0;
                    foreach (var c in t.ColumnList) total += c.W / 20f;
                    float scale = total > (right - left) ? (right - left) / total : 1f;
                    for (int r = 0; r < tb.Rows.Count; r++)
                    {
                        var row = t.RowList[r];
                        // measure the row
                        var cellLines = new List<List<TxLine>>();
                        float rowH = 0;
                        int at = charPos;   // the start of each cell's paragraph
                        for (int c = 0; c < tb.Rows[r].Count; c++)
                        {
                            var fm = row.CellList[c].Fmt;
                            float w = (c < t.ColumnList.Count ? t.ColumnList[c].W / 20f : 72f) * scale - (fm.LeftTextDistance + fm.RightTextDistance) / 20f;
                            var lines = new List<TxLine>();
                            foreach (var cp in tb.Rows[r][c]) { lines.AddRange(BreakLines(cp, Math.Max(10, w), measure, InlineAt(doc, at, cp.PlainText.Length, inline))); at += cp.PlainText.Length + 1; }
                            float h = (fm.TopTextDistance + fm.BottomTextDistance) / 20f + 2;
                            foreach (var l in lines) h += l.Height;
                            rowH = Math.Max(rowH, h);
                            cellLines.Add(lines);
                        }
                        if (y + rowH > bottom && y > top)
                        {
                            page = new TxPage { FirstChar = charPos };
                            res.Pages.Add(page);
                            y = top;
                        }
                        float x = left;
                        for (int c = 0; c < cellLines.Count; c++)
                        {
                            var fm = row.CellList[c].Fmt;
                            float cw = (c < t.ColumnList.Count ? t.ColumnList[c].W / 20f : 72f) * scale;
                            if (!fm.BackColor.IsEmpty && fm.BackColor.A > 0) page.Items.Add(new TxFillItem { Rect = new RectangleF(x, y, cw, rowH), Color = fm.BackColor });
                            float cy = y + fm.TopTextDistance / 20f + 1;
                            foreach (var l in cellLines[c])
                            {
                                PlaceLine(page, l, x + fm.LeftTextDistance / 20f, x + cw - fm.RightTextDistance / 20f, cy, cellAlign(tb, r, c), measure, 0, 0);
                                cy += l.Height;
                            }
                            if (fm.TopBorderWidth > 0) page.Items.Add(new TxLineItem { X1 = x, Y1 = y, X2 = x + cw, Y2 = y, Width = fm.TopBorderWidth / 20f, Color = fm.BorderColor });
                            if (fm.BottomBorderWidth > 0) page.Items.Add(new TxLineItem { X1 = x, Y1 = y + rowH, X2 = x + cw, Y2 = y + rowH, Width = fm.BottomBorderWidth / 20f, Color = fm.BorderColor });
                            if (fm.LeftBorderWidth > 0) page.Items.Add(new TxLineItem { X1 = x, Y1 = y, X2 = x, Y2 = y + rowH, Width = fm.LeftBorderWidth / 20f, Color = fm.BorderColor });
                            if (fm.RightBorderWidth > 0) page.Items.Add(new TxLineItem { X1 = x + cw, Y1 = y, X2 = x + cw, Y2 = y + rowH, Width = fm.RightBorderWidth / 20f, Color = fm.BorderColor });
                            x += cw;
                        }
                        y += rowH;
                        charPos += t.RowText(row).Length;
                    }
                }

                // images and frames
                foreach (var im in doc.ImageList)
                {
                    var sz = im.Size;
                    if (sz.IsEmpty || inline.Contains(im)) continue;
                    int pg = Math.Max(1, Math.Min(im.Page, res.Pages.Count));
                    float ix = im.Location.X / 20f, iy = im.Location.Y / 20f;
                    if (im.InsertionMode != ImageInsertionMode.InlineWithText || (ix == 0 && iy == 0)) { if (ix == 0) ix = left; if (iy == 0) iy = top; }
                    if (im.Alignment == HorizontalAlignment.Right) ix = right - sz.Width / 20f;
                    else if (im.Alignment == HorizontalAlignment.Center) ix = (left + right - sz.Width / 20f) / 2;
                    res.Pages[pg - 1].Items.Add(new TxImageItem { Rect = new RectangleF(ix, iy, sz.Width / 20f, sz.Height / 20f), Image = im });
                }
                foreach (var fr in doc.FrameList)
                {
                    if (inline.Contains(fr)) continue;
                    int pg = Math.Max(1, Math.Min(fr.Page, res.Pages.Count));
                    float fx = fr.Location.X / 20f, fy = fr.Location.Y / 20f;
                    if (fx == 0 && fy == 0) { fx = left; fy = top; }
                    PlaceFrame(res.Pages[pg - 1], fr, fx, fy, measure);
                }

                // headers and footers
                if (hfs != null && hfs.Count > 0)
                {
                    int pages = res.Pages.Count;
                    var cache = new Dictionary<HeaderFooter, List<TxBlock>>();
                    for (int i = 0; i < pages; i++)
                    {
                        foreach (bool header in new[] { true, false })
                        {
                            HeaderFooter hf = null;
                            if (i == 0) hf = hfs.GetItem(header ? HeaderFooterType.FirstPageHeader : HeaderFooterType.FirstPageFooter);
                            if (hf == null) hf = hfs.GetItem(header ? HeaderFooterType.Header : HeaderFooterType.Footer);
                            if (hf == null) continue;
                            List<TxBlock> hb;
                            if (!cache.TryGetValue(hf, out hb)) { hb = Extract(hf.Doc); cache[hf] = hb; }
                            var lines = new List<KeyValuePair<TxPara, TxLine>>();
                            float h = 0;
                            foreach (var b in hb)
                            {
                                var para = b as TxPara;
                                if (para == null) continue;
                                var np = WithPageNumbers(para, i + 1, pages);
                                foreach (var l in BreakLines(np, right - left, measure)) { lines.Add(new KeyValuePair<TxPara, TxLine>(np, l)); h += l.Height; }
                            }
                            // drop trailing empty lines of a footer
                            float yy = header ? hf.Distance / 20f : res.PageHeight - hf.Distance / 20f - h;
                            foreach (var kv in lines)
                            {
                                PlaceLine(res.Pages[i], kv.Value, left, right, yy, kv.Key.Align, measure, 0, 0);
                                yy += kv.Value.Height;
                            }
                        }
                    }
                }
                return res;
            }
            finally
            {
                if (own) ((IDisposable)measure).Dispose();
            }
        }

        /// <summary>A text frame with its top left at (fx, fy), in points: its border within the frame, and within the border and
        /// the internal margins the lines of its text that fit in the frame's height (also shown so on screen, TxFrameView).</summary>
        internal static void PlaceFrame(TxPage page, TextFrame fr, float fx, float fy, ITxMeasure measure, bool text = true)
        {
            float fw = fr.Size.Width / 20f, fh = fr.Size.Height / 20f, bw = fr.BorderWidth / 20f, h = bw / 2;
            if (bw > 0)
            {
                page.Items.Add(new TxLineItem { X1 = fx, Y1 = fy + h, X2 = fx + fw, Y2 = fy + h, Width = bw });
                page.Items.Add(new TxLineItem { X1 = fx, Y1 = fy + fh - h, X2 = fx + fw, Y2 = fy + fh - h, Width = bw });
                page.Items.Add(new TxLineItem { X1 = fx + h, Y1 = fy, X2 = fx + h, Y2 = fy + fh, Width = bw });
                page.Items.Add(new TxLineItem { X1 = fx + fw - h, Y1 = fy, X2 = fx + fw - h, Y2 = fy + fh, Width = bw });
            }
            if (!text) return;
            float l = fx + bw + fr.Margin(0) / 20f, r = fx + fw - bw - fr.Margin(2) / 20f;
            float yy = fy + bw + fr.Margin(1) / 20f, bottom = fy + fh - bw - fr.Margin(3) / 20f;
            foreach (var b in Extract(fr.Doc))
            {
                var para = b as TxPara;
                if (para == null) continue;
                foreach (var line in BreakLines(para, Math.Max(10, r - l), measure))
                {
                    if (yy + line.Height > bottom) return;
                    PlaceLine(page, line, l, r, yy, para.Align, measure, 0, 0);
                    yy += line.Height;
                }
            }
        }

        /// <summary>The frames and images added at a text position in a paragraph's text at charPos (its end included), each in one
        /// paragraph only, by their offset in it.</summary>
        static List<KeyValuePair<int, object>> InlineAt(TxDocument doc, int charPos, int len, HashSet<object> inline)
        {
            var list = new List<KeyValuePair<int, object>>();
            foreach (var fr in doc.FrameList)
                if (fr.Location.IsEmpty && fr.TextPosition >= charPos && fr.TextPosition <= charPos + len && inline.Add(fr))
                    list.Add(new KeyValuePair<int, object>(fr.TextPosition - charPos, fr));
            foreach (var im in doc.ImageList)
                if (im.TextPosition >= charPos && im.TextPosition <= charPos + len && inline.Add(im))
                    list.Add(new KeyValuePair<int, object>(im.TextPosition - charPos, im));
            return list;
        }

        /// <summary>The size in twips of a frame or an image.</summary>
        static Size SizeOf(object o) { var f = o as TextFrame; return f != null ? f.Size : ((Image)o).Size; }

        static HorizontalAlignment cellAlign(TxTableBlock tb, int r, int c)
        {
            var ps = tb.Rows[r][c];
            return ps.Count > 0 ? ps[0].Align : HorizontalAlignment.Left;
        }

        static TxPara WithPageNumbers(TxPara p, int page, int pages)
        {
            bool any = false;
            foreach (var r in p.Runs) if (r.PageNumber != null) any = true;
            if (!any) return p;
            var np = new TxPara { Align = p.Align, Bullet = p.Bullet, Indent = p.Indent, EmptyFont = p.EmptyFont };
            PageNumberField last = null;
            foreach (var r in p.Runs)
            {
                if (r.PageNumber == null) { np.Runs.Add(r); last = null; continue; }
                if (r.PageNumber == last) continue;
                last = r.PageNumber;
                np.Runs.Add(new TxRun { Text = r.PageNumber.Format(page, pages), Font = r.Font, Color = r.Color });
            }
            return np;
        }

        // ------------------------------------------------------------------ lines
        internal sealed class TxPiece { internal string Text; internal TxRun Run; internal float Width; internal bool IsTab; internal bool IsSpace; internal object Frame; }   // Frame: a text frame or an image
        internal sealed class TxLine { internal readonly List<TxPiece> Pieces = new List<TxPiece>(); internal float Height; internal float Ascent; internal float Width; }

        static float LineHeight(Font f) { return f.SizeInPoints * 1.2f; }

        /// <summary>The lines of a paragraph; frames and images (at their offset in it) stand in the text like one large character.</summary>
        internal static List<TxLine> BreakLines(TxPara para, float width, ITxMeasure m, List<KeyValuePair<int, object>> frames = null)
        {
            var lines = new List<TxLine>();
            // split runs into words, spaces and tabs
            var pieces = new List<TxPiece>();
            if (para.Bullet) pieces.Add(new TxPiece { Text = "\u2022 ", Run = new TxRun { Text = "\u2022 ", Font = para.EmptyFont, Color = Color.Black } });
            int at = 0;   // offset of the run in the paragraph
            Action<int> framesAt = k => { if (frames != null) foreach (var f in frames) if (f.Key == k) pieces.Add(new TxPiece { Text = "", Frame = f.Value, Width = SizeOf(f.Value).Width / 20f }); };
            foreach (var r in para.Runs)
            {
                int i = 0;
                string t = r.Text;
                while (i < t.Length)
                {
                    framesAt(at + i);
                    char c = t[i];
                    if (c == '\t') { pieces.Add(new TxPiece { Text = "\t", Run = r, IsTab = true }); i++; continue; }
                    if (c == '\v') { pieces.Add(new TxPiece { Text = "\v", Run = r }); i++; continue; }
                    int j = i;
                    bool space = c == ' ';
                    while (j < t.Length && t[j] != '\t' && t[j] != '\v' && (t[j] == ' ') == space && (j == i || !FrameAt(frames, at + j))) j++;
                    pieces.Add(new TxPiece { Text = t.Substring(i, j - i), Run = r, IsSpace = space });
                    i = j;
                }
                at += t.Length;
            }
            framesAt(at);
            foreach (var p in pieces) if (!p.IsTab && p.Text != "\v" && p.Frame == null) p.Width = m.Width(p.Text, p.Run.Font);

            var line = new TxLine();
            float x = 0;
            foreach (var p in pieces)
            {
                if (p.Text == "\v") { Finish(line, para); lines.Add(line); line = new TxLine(); x = 0; continue; }
                float w = p.IsTab ? (((int)(x / TabWidth)) + 1) * TabWidth - x : p.Width;
                if (!p.IsSpace && !p.IsTab && x + w > width && line.Pieces.Count > 0)
                {
                    // trailing spaces do not count
                    Finish(line, para);
                    lines.Add(line);
                    line = new TxLine();
                    x = 0;
                    if (p.IsTab) w = TabWidth;
                }
                if (p.IsSpace && line.Pieces.Count == 0 && lines.Count > 0) continue;
                var placed = new TxPiece { Text = p.Text, Run = p.Run, Width = w, IsTab = p.IsTab, IsSpace = p.IsSpace, Frame = p.Frame };
                // a single word wider than the line is cut by characters
                if (!p.IsSpace && !p.IsTab && w > width && p.Text.Length > 1)
                {
                    string rest = p.Text;
                    while (rest.Length > 0)
                    {
                        int n = rest.Length;
                        while (n > 1 && m.Width(rest.Substring(0, n), p.Run.Font) > width - x) n--;
                        var part = new TxPiece { Text = rest.Substring(0, n), Run = p.Run, Width = m.Width(rest.Substring(0, n), p.Run.Font) };
                        line.Pieces.Add(part);
                        x += part.Width;
                        rest = rest.Substring(n);
                        if (rest.Length > 0) { Finish(line, para); lines.Add(line); line = new TxLine(); x = 0; }
                    }
                    continue;
                }
                line.Pieces.Add(placed);
                x += w;
            }
            Finish(line, para);
            lines.Add(line);
            return lines;
        }

        static bool FrameAt(List<KeyValuePair<int, object>> frames, int k)
        {
            if (frames != null) foreach (var f in frames) if (f.Key == k) return true;
            return false;
        }

        static void Finish(TxLine line, TxPara para)
        {
            float h = 0, w = 0;
            foreach (var p in line.Pieces) { h = Math.Max(h, p.Frame != null ? SizeOf(p.Frame).Height / 20f : LineHeight(p.Run.Font)); }
            if (h == 0) h = LineHeight(para.EmptyFont ?? new Font("Arial", 10f));
            // width without trailing spaces
            int last = line.Pieces.Count - 1;
            while (last >= 0 && line.Pieces[last].IsSpace) last--;
            for (int i = 0; i <= last; i++) w += line.Pieces[i].Width;
            line.Height = h;
            line.Width = w;
        }

        static void PlaceLine(TxPage page, TxLine line, float left, float right, float y, HorizontalAlignment align, ITxMeasure m, float dx, float dy)
        {
            // A Justify paragraph is placed like a left-aligned one here, because extra stays 0
            // and no space is widened. TX Text Control justifies such a line by spreading it to
            // both margins.
            float x = left;
            float extra = 0;
            if (align == HorizontalAlignment.Right) x = right - line.Width;
            else if (align == HorizontalAlignment.Center) x = left + (right - left - line.Width) / 2;
            foreach (var p in line.Pieces)
            {
                // a frame or an image stands on the line's foot like a character
                var sz = p.Frame == null ? Size.Empty : SizeOf(p.Frame);
                if (p.Frame is TextFrame) PlaceFrame(page, (TextFrame)p.Frame, x + dx, y + line.Height - sz.Height / 20f + dy, m);
                else if (p.Frame != null) page.Items.Add(new TxImageItem { Rect = new RectangleF(x + dx, y + line.Height - sz.Height / 20f + dy, sz.Width / 20f, sz.Height / 20f), Image = (Image)p.Frame });
                if (!p.IsTab && !p.IsSpace && p.Text.Length > 0)
                {
                    // bottom-align runs of different sizes on the line
                    float off = line.Height - LineHeight(p.Run.Font);
                    page.Items.Add(new TxTextItem { X = x + dx, Y = y + off + dy, Text = p.Text, Font = p.Run.Font, Color = p.Run.Color.IsEmpty ? Color.Black : p.Run.Color });
                }
                x += p.Width + (p.IsSpace ? extra : 0);
            }
        }
    }
}
