// Stands in for TX Text Control (TXTextControl): loading and saving. The internal formats are RTF with the model
// (fields, tables, page format, headers/footers, images, frames) embedded as an ignorable RTF group, so fields and
// tables survive save and load also through plain RTF. HTML, plain text, Word (docx) and PDF are written from the model.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace TXTextControl
{
    internal static class TxIO
    {
        const string ModelTag = "txstubmodel";
        static readonly Encoding Latin1 = Encoding.GetEncoding(28591);

        internal static BinaryStreamType ToBinary(StreamType t)
        {
            switch (t)
            {
                case StreamType.RichTextFormat: return BinaryStreamType.RichTextFormat;
                case StreamType.MSWord: return BinaryStreamType.MSWord;
                case StreamType.AdobePDF: return BinaryStreamType.AdobePDF;
                case StreamType.WordprocessingML: return BinaryStreamType.WordprocessingML;
                case StreamType.InternalUnicodeFormat: return BinaryStreamType.InternalUnicodeFormat;
                default: return BinaryStreamType.InternalFormat;
            }
        }

        internal static byte[] ReadAll(Stream s)
        {
            using (var ms = new MemoryStream()) { s.CopyTo(ms); return ms.ToArray(); }
        }

        // ================================================================== load
        internal static void LoadObject(TxDocument doc, object data, BinaryStreamType type, LoadSettings ls, bool sel)
        {
            if (data == null || data is DBNull) { if (!sel) doc.SetPlainText(""); return; }
            if (data is byte[]) { LoadBytes(doc, (byte[])data, type, ls, sel); return; }
            if (data is string) { LoadBytes(doc, Encoding.UTF8.GetBytes((string)data), type, ls, sel); return; }
            if (data is Stream) { LoadBytes(doc, ReadAll((Stream)data), type, ls, sel); return; }
            LoadBytes(doc, Encoding.UTF8.GetBytes(Convert.ToString(data)), type, ls, sel);
        }

        internal static void LoadBytes(TxDocument doc, byte[] data, BinaryStreamType type, LoadSettings ls, bool sel)
        {
            data = data ?? new byte[0];
            if (ls != null) ls.LoadedStreamType = type == BinaryStreamType.RichTextFormat ? StreamType.RichTextFormat
                : type == BinaryStreamType.WordprocessingML ? StreamType.WordprocessingML : type == BinaryStreamType.MSWord ? StreamType.MSWord : StreamType.InternalFormat;
            // Any data that starts with PK is taken as a .docx and loaded as plain text only,
            // unlike TX Text Control, which keeps the document's formatting and tables on a
            // WordprocessingML load.
            if (data.Length >= 2 && data[0] == (byte)'P' && data[1] == (byte)'K')
            {
                LoadPlain(doc, TxDocx.ReadText(data), sel);
                return;
            }
            // Bytes that are neither a zip nor RTF nor HTML are decoded and loaded as text, so a
            // binary Word .doc given as MSWord is not parsed as TX Text Control would parse it.
            string s = Decode(data);
            if (s.TrimStart().StartsWith("{\\rtf")) LoadRtf(doc, s, ls, sel);
            else if (LooksLikeHtml(s)) LoadPlain(doc, TxHtml.ToText(s), sel);
            else LoadPlain(doc, s, sel);
        }

        static string Decode(byte[] data)
        {
            if (data.Length >= 3 && data[0] == 0xEF && data[1] == 0xBB && data[2] == 0xBF) return Encoding.UTF8.GetString(data, 3, data.Length - 3);
            if (data.Length >= 2 && data[0] == 0xFF && data[1] == 0xFE) return Encoding.Unicode.GetString(data, 2, data.Length - 2);
            if (data.Length >= 5 && data[0] == (byte)'{' && data[1] == (byte)'\\') return Latin1.GetString(data);
            try { return new UTF8Encoding(false, true).GetString(data); }
            catch { return Encoding.GetEncoding(1252).GetString(data); }
        }

        static bool LooksLikeHtml(string s)
        {
            string t = s.TrimStart().ToLowerInvariant();
            return t.StartsWith("<!doctype html") || t.StartsWith("<html") || t.StartsWith("<body") || t.StartsWith("<p") || t.StartsWith("<div");
        }

        internal static void LoadString(TxDocument doc, string data, StringStreamType type, LoadSettings ls, bool sel)
        {
            data = data ?? "";
            if (ls != null) ls.LoadedStreamType = (StreamType)(int)type;
            if (data.TrimStart().StartsWith("{\\rtf")) { LoadRtf(doc, data, ls, sel); return; }
            // HTML is reduced to its text, with tags, styles and tables dropped, whereas TX Text
            // Control imports HTML with its formatting.
            if (type == StringStreamType.HTMLFormat || LooksLikeHtml(data)) { LoadPlain(doc, TxHtml.ToText(data), sel); return; }
            LoadPlain(doc, data, sel);
        }

        internal static void LoadFileOrData(TxDocument doc, string fileOrData, StreamType type, LoadSettings ls, bool sel = false)
        {
            fileOrData = fileOrData ?? "";
            bool isFile = fileOrData.Length < 1024 && fileOrData.IndexOf('\n') < 0 && !fileOrData.TrimStart().StartsWith("{\\rtf") && SafeExists(fileOrData);
            if (!isFile)
            {
                if (fileOrData.TrimStart().StartsWith("{\\rtf") || type == StreamType.HTMLFormat || type == StreamType.PlainText || LooksLikeHtml(fileOrData))
                {
                    LoadString(doc, fileOrData, type == StreamType.HTMLFormat ? StringStreamType.HTMLFormat : type == StreamType.PlainText ? StringStreamType.PlainText : StringStreamType.RichTextFormat, ls, sel);
                    return;
                }
                throw new FileNotFoundException("Datei nicht gefunden: " + fileOrData, fileOrData);
            }
            byte[] data = File.ReadAllBytes(fileOrData);
            if (ls != null) { ls.LoadedFile = fileOrData; }
            switch (type)
            {
                case StreamType.HTMLFormat:
                // An XMLFormat file is read like HTML, as text only, not as TX Text Control's XML
                // format.
                case StreamType.XMLFormat:
                    LoadString(doc, Decode(data), StringStreamType.HTMLFormat, ls, sel); break;
                case StreamType.PlainText:
                case StreamType.PlainAnsiText:
                    {
                        string s = Decode(data);
                        if (s.TrimStart().StartsWith("{\\rtf")) LoadRtf(doc, s, ls, sel); else LoadPlain(doc, s, sel);
                        break;
                    }
                default:
                    LoadBytes(doc, data, ToBinary(type), ls, sel); break;
            }
            if (ls != null) { ls.LoadedFile = fileOrData; ls.LoadedStreamType = type; }
        }

        static bool SafeExists(string f)
        {
            try { return f.Length > 0 && File.Exists(f); } catch { return false; }
        }

        static void LoadPlain(TxDocument doc, string text, bool sel)
        {
            if (sel)
            {
                int s = doc.Box.SelectionStart;
                int n = doc.Replace(s, doc.Box.SelectionLength, text);
                doc.Box.Select(s + n, 0);
            }
            else
            {
                if (doc.Owner != null) doc.Owner.ReadAnew();
                doc.SetPlainText(text);
            }
        }

        static void LoadRtf(TxDocument doc, string rtf, LoadSettings ls, bool sel)
        {
            XElement model = ExtractModel(ref rtf);
            int savedLen = model == null ? -1 : (int?)model.Attribute("len") ?? -1;
            if (sel)
            {
                int s = doc.Box.SelectionStart;
                int n = doc.ReplaceRtf(s, doc.Box.SelectionLength, rtf);
                if (savedLen >= 0 && n > savedLen)
                {
                    string extra = doc.Sub(s + savedLen, n - savedLen);
                    if (extra.Trim('\n').Length == 0) { doc.Replace(s + savedLen, n - savedLen, ""); n = savedLen; }
                }
                if (model != null) ApplyModel(doc, model, s, false);
                doc.Box.Select(s + n, 0);
            }
            else
            {
                doc.Suppress++;   // Mono's Rtf reports no text change: Changed is raised once the document is loaded (EndEdit below)
                try { doc.SetRtf(rtf); doc.TrimTo(savedLen); } finally { doc.Suppress--; }
                if (model != null) ApplyModel(doc, model, 0, true);
                doc.Box.Select(0, 0);
                if (doc.Owner != null) doc.Owner.ReadAnew();
                doc.ChangedPending = true; doc.EndEdit();
                if (doc.Owner != null) doc.Owner.OnPageFormatChanged(EventArgs.Empty);
            }
            if (ls != null)
            {
                ls.PageSize = doc.Format.PageSize.Clone();
                ls.PageMargins = doc.Format.PageMargins.Clone();
            }
        }

        // ================================================================== save
        internal static byte[] SaveBytes(TxDocument doc, BinaryStreamType type, SaveSettings ss, bool sel)
        {
            switch (type)
            {
                case BinaryStreamType.AdobePDF: return TxPdf.Write(doc, ss);
                case BinaryStreamType.WordprocessingML: return TxDocx.Write(doc, sel);
                // Every other binary type, MSWord and both internal formats among them, is written
                // as Latin-1 RTF with the embedded model, where TX Text Control writes each in its
                // own format.
                default: return Latin1.GetBytes(ToRtf(doc, sel));
            }
        }

        internal static string SaveString(TxDocument doc, StringStreamType type, SaveSettings ss, bool sel)
        {
            switch (type)
            {
                case StringStreamType.HTMLFormat:
                // XMLFormat gives the same HTML as HTMLFormat here, not TX Text Control's XML
                // format.
                case StringStreamType.XMLFormat:
                    return TxHtml.Write(doc, sel, ss);
                case StringStreamType.PlainText:
                    return PlainText(doc, sel);
                default:
                    return ToRtf(doc, sel);
            }
        }

        internal static void SaveFile(TxDocument doc, string fileName, StreamType type, SaveSettings ss)
        {
            byte[] data;
            switch (type)
            {
                case StreamType.HTMLFormat:
                case StreamType.XMLFormat:
                    data = Encoding.UTF8.GetBytes(TxHtml.Write(doc, false, ss)); break;
                case StreamType.PlainText:
                // PlainAnsiText is written as UTF-8 here, not as ANSI text as in TX Text Control.
                case StreamType.PlainAnsiText:
                    data = Encoding.UTF8.GetBytes(PlainText(doc, false)); break;
                default:
                    data = SaveBytes(doc, ToBinary(type), ss, false); break;
            }
            File.WriteAllBytes(fileName, data);
            if (ss != null) { ss.SavedFile = fileName; ss.SavedStreamType = type; }
        }

        static string PlainText(TxDocument doc, bool sel)
        {
            string t = sel ? (doc.Box.SelectedText ?? "") : doc.Text;
            return t.Replace("\r\n", "\n").Replace('\r', '\n').Replace("\n", "\r\n");
        }

        /// <summary>The document (or the selection) as RTF with the model embedded.</summary>
        internal static string ToRtf(TxDocument doc, bool sel)
        {
            int s = 0, l = doc.Length;
            string rtf;
            doc.Suppress++;
            try
            {
                if (sel)
                {
                    s = doc.Box.SelectionStart; l = doc.Box.SelectionLength;
                    rtf = doc.Box.SelectedRtf;
                }
                else rtf = doc.Box.Rtf;
            }
            finally { doc.Suppress--; }
            if (string.IsNullOrEmpty(rtf)) rtf = "{\\rtf1\\ansi }";
            rtf = FixMonoUnicode(rtf, sel ? doc.Sub(s, l) : doc.Text);
            rtf = WriteAlignment(doc, rtf, s, l);
            XElement model = BuildModel(doc, s, l);
            return EmbedModel(rtf, model);
        }

        static readonly Regex ParRx = new Regex(@"(?<!\\)\\par(?![a-z])", RegexOptions.Compiled);

        /// <summary>Mono writes no paragraph alignment: each paragraph of [s, s+l) that changes it gets its \ql, \qc or \qr
        /// behind the \pard or \par that opens it.</summary>
        static string WriteAlignment(TxDocument doc, string rtf, int s, int l)
        {
            int i = rtf.IndexOf("\\pard", StringComparison.Ordinal);
            if (i < 0) return rtf;
            var opens = new List<int> { i + 5 };
            foreach (Match m in ParRx.Matches(rtf, i + 5)) opens.Add(m.Index + m.Length);
            string text = doc.Sub(s, l);
            var sb = new StringBuilder(rtf);
            var last = System.Windows.Forms.HorizontalAlignment.Left;
            for (int k = 0, p = 0, shift = 0; k < opens.Count && p >= 0; k++)
            {
                var a = doc.AlignmentOf(s + p, 0);
                if (a != last)
                {
                    string w = a == System.Windows.Forms.HorizontalAlignment.Center ? "\\qc" : a == System.Windows.Forms.HorizontalAlignment.Right ? "\\qr" : "\\ql";
                    sb.Insert(opens[k] + shift, w);
                    shift += w.Length;
                    last = a;
                }
                int n = text.IndexOf('\n', p);
                p = n < 0 ? -1 : n + 1;
            }
            return sb.ToString();
        }

        /// <summary>Mono writes characters above 255 as \'XXXX; RTF wants \uN?.</summary>
        static string FixMonoUnicode(string rtf, string text)
        {
            var wide = new HashSet<char>();
            foreach (char c in text) if (c > 255) wide.Add(c);
            if (wide.Count == 0) return rtf;
            foreach (char c in wide)
            {
                string bad = "\\'" + ((int)c).ToString("X4");
                string good = "\\u" + ((short)c).ToString() + "?";
                rtf = rtf.Replace(bad, good);
                rtf = rtf.Replace("\\'" + ((int)c).ToString("x4"), good);
                rtf = rtf.Replace("\\'" + ((int)c).ToString("X"), good);
            }
            return rtf;
        }

        static string EmbedModel(string rtf, XElement model)
        {
            string b64 = Convert.ToBase64String(Encoding.UTF8.GetBytes(model.ToString(SaveOptions.DisableFormatting)));
            string group = "{\\*\\" + ModelTag + " " + b64 + "}";
            int i = rtf.IndexOf("{\\rtf", StringComparison.Ordinal);
            if (i < 0) return rtf;
            // after the control word \rtf1 and its parameters up to the first group or space-terminated word
            int j = i + 5;
            while (j < rtf.Length && char.IsDigit(rtf[j])) j++;
            return rtf.Substring(0, j) + group + rtf.Substring(j);
        }

        static readonly Regex ModelRx = new Regex(@"\{\\\*\\" + ModelTag + @" ([A-Za-z0-9+/=]*)\}", RegexOptions.Compiled);

        static XElement ExtractModel(ref string rtf)
        {
            var m = ModelRx.Match(rtf);
            if (!m.Success) return null;
            rtf = rtf.Remove(m.Index, m.Length);
            try { return XElement.Parse(Encoding.UTF8.GetString(Convert.FromBase64String(m.Groups[1].Value))); }
            catch { return null; }
        }

        // ================================================================== model
        static XElement BuildModel(TxDocument doc, int s, int l)
        {
            var x = new XElement("tx", new XAttribute("v", 1), new XAttribute("len", l));
            var f = doc.Format;
            x.Add(new XElement("page", new XAttribute("w", f.PageSize.Width), new XAttribute("h", f.PageSize.Height),
                new XAttribute("l", f.PageMargins.Left), new XAttribute("t", f.PageMargins.Top),
                new XAttribute("r", f.PageMargins.Right), new XAttribute("b", f.PageMargins.Bottom)));
            if (doc.Justified) x.Add(new XAttribute("justify", 1));
            int e = s + l;
            foreach (var fld in doc.Fields)
            {
                if (fld.Start0 < s || fld.End0 > e) continue;
                if (fld.Len == 0 && (fld.Start0 == e && l > 0)) continue;
                var fx = new XElement("field", new XAttribute("start", fld.Start0 - s), new XAttribute("len", fld.Len),
                    new XAttribute("id", fld.ID), new XAttribute("name", fld.Name ?? ""), new XAttribute("text", doc.Sub(fld.Start0, fld.Len)));
                if (fld is ApplicationField)
                {
                    var af = (ApplicationField)fld;
                    fx.Add(new XAttribute("kind", "app"), new XAttribute("type", af.TypeName ?? ""));
                    foreach (var p in af.Parameters ?? new string[0]) fx.Add(new XElement("p", p ?? ""));
                }
                else if (fld is PageNumberField)
                {
                    var pf = (PageNumberField)fld;
                    fx.Add(new XAttribute("kind", "page"), new XAttribute("startnumber", pf.StartNumber), new XAttribute("format", (int)pf.NumberFormat));
                }
                if (fld.ShowActivated) fx.Add(new XAttribute("activated", 1));
                x.Add(fx);
            }
            foreach (var t in doc.TableList)
            {
                t.SyncFromText();
                // whole rows inside the range
                int p = t.Start0;
                var rows = new List<TableRow>();
                int first = -1;
                foreach (var r in t.RowList)
                {
                    int rl = t.RowText(r).Length;
                    if (p >= s && p + rl <= e) { if (first < 0) first = p; rows.Add(r); }
                    p += rl;
                }
                if (rows.Count == 0) continue;
                var tx = new XElement("table", new XAttribute("id", t.ID), new XAttribute("start", first - s));
                foreach (var c in t.ColumnList) tx.Add(new XElement("col", new XAttribute("w", c.W)));
                foreach (var r in rows)
                {
                    var rx = new XElement("row");
                    foreach (var c in r.CellList) rx.Add(CellXml(c));
                    tx.Add(rx);
                }
                x.Add(tx);
            }
            if (s == 0 && l == doc.Length)
            {
                if (doc.Owner != null)
                    foreach (var hf in doc.Owner.HeadersAndFooters.List)
                    {
                        hf.Doc.Suppress++;
                        try
                        {
                            x.Add(new XElement("hf", new XAttribute("type", (int)hf.Type), new XAttribute("distance", hf.Distance),
                                new XElement("rtf", ToRtf(hf.Doc, false))));
                        }
                        finally { hf.Doc.Suppress--; }
                    }
                foreach (var fr in doc.FrameList)
                {
                    x.Add(new XElement("frame", new XAttribute("page", fr.Page), new XAttribute("x", fr.Location.X), new XAttribute("y", fr.Location.Y),
                        new XAttribute("w", fr.Size.Width), new XAttribute("h", fr.Size.Height), new XAttribute("pos", fr.TextPosition),
                        new XAttribute("border", fr.BorderWidth), new XAttribute("id", fr.ID), new XAttribute("name", fr.Name ?? ""),
                        new XElement("rtf", ToRtf(fr.Doc, false))));
                }
            }
            // an image at a text position comes with its text (its position relative to it), the others with the whole document
            foreach (var im in doc.ImageList)
            {
                if (im.TextPosition < 0 ? s != 0 || l != doc.Length : im.TextPosition < s || im.TextPosition > e) continue;
                var ix = new XElement("image", new XAttribute("page", im.Page), new XAttribute("x", im.Location.X), new XAttribute("y", im.Location.Y),
                    new XAttribute("mode", (int)im.InsertionMode), new XAttribute("align", (int)im.Alignment), new XAttribute("id", im.ID),
                    new XAttribute("file", im.FileName ?? ""), new XAttribute("hs", im.HorizontalScaling), new XAttribute("vs", im.VerticalScaling),
                    new XAttribute("save", (int)im.SaveMode), new XAttribute("pos", im.TextPosition < 0 ? -1 : im.TextPosition - s));
                if (im.Data == null) im.Load();
                if (im.Data == null && im.Picture != null) using (var ms = new MemoryStream()) { im.Picture.Save(ms, System.Drawing.Imaging.ImageFormat.Png); im.Data = ms.ToArray(); }   // added as a picture
                if (im.Data != null && im.SaveMode != ImageSaveMode.Linked) ix.Add(new XElement("data", Convert.ToBase64String(im.Data)));
                x.Add(ix);
            }
            return x;
        }

        static XElement CellXml(TableCell c)
        {
            var f = c.Fmt;
            return new XElement("cell", new XAttribute("text", c.Value ?? ""),
                new XAttribute("lb", f.LeftBorderWidth), new XAttribute("rb", f.RightBorderWidth), new XAttribute("tb", f.TopBorderWidth), new XAttribute("bb", f.BottomBorderWidth),
                new XAttribute("ld", f.LeftTextDistance), new XAttribute("rd", f.RightTextDistance), new XAttribute("td", f.TopTextDistance), new XAttribute("bd", f.BottomTextDistance),
                new XAttribute("back", f.BackColor.IsEmpty ? "" : f.BackColor.ToArgb().ToString()), new XAttribute("va", (int)f.VerticalAlignment), new XAttribute("ha", (int)f.TextAlignment));
        }

        static int I(XElement e, string a, int d = 0) { var x = e.Attribute(a); int v; return x != null && int.TryParse(x.Value, out v) ? v : d; }
        static float F(XElement e, string a, float d) { var x = e.Attribute(a); float v; return x != null && float.TryParse(x.Value, System.Globalization.NumberStyles.Float, System.Globalization.CultureInfo.InvariantCulture, out v) ? v : d; }
        static string S(XElement e, string a) { var x = e.Attribute(a); return x == null ? "" : x.Value; }

        static void ApplyModel(TxDocument doc, XElement x, int offset, bool whole)
        {
            if (whole)
            {
                var pg = x.Element("page");
                if (pg != null)
                {
                    doc.Format.PageSize = new PageSize(F(pg, "w", 826.77f), F(pg, "h", 1169.29f));
                    doc.Format.PageMargins = new PageMargins(F(pg, "l", 100), F(pg, "t", 100), F(pg, "r", 100), F(pg, "b", 100));
                }
                doc.Justified = I(x, "justify") == 1;
            }
            int len = doc.Length;
            foreach (var fx in x.Elements("field"))
            {
                TextField f;
                string kind = S(fx, "kind");
                if (kind == "app") f = new ApplicationField(S(fx, "type"), "", fx.Elements("p").Select(p => p.Value).ToArray());
                else if (kind == "page") f = new PageNumberField(I(fx, "startnumber", 1), (NumberFormat)I(fx, "format", 1));
                else f = new TextField();
                f.Name = S(fx, "name");
                f.ID = I(fx, "id");
                f.ShowActivated = I(fx, "activated") == 1;
                f.Doc = doc;
                f.Start0 = offset + I(fx, "start");
                f.Len = I(fx, "len");
                string text = S(fx, "text");
                if (doc.Sub(f.Start0, f.Len) != text && text.Length > 0)
                {
                    // the text moved (e.g. the RTF reader changed a line break): take the nearest occurrence
                    string all = doc.Text;
                    int best = -1, from = 0;
                    while (true)
                    {
                        int i = all.IndexOf(text, from, StringComparison.Ordinal);
                        if (i < 0) break;
                        if (best < 0 || Math.Abs(i - f.Start0) < Math.Abs(best - f.Start0)) best = i;
                        from = i + 1;
                    }
                    if (best >= 0) { f.Start0 = best; f.Len = text.Length; }
                }
                if (f.Start0 > len) f.Start0 = len;
                if (f.End0 > len) f.Len = len - f.Start0;
                if (f.ID >= doc.NextFieldId) doc.NextFieldId = f.ID + 1;
                doc.Fields.Add(f);
            }
            doc.Fields.Sort((a, b) => a.Start0.CompareTo(b.Start0));
            foreach (var tx in x.Elements("table"))
            {
                var cols = tx.Elements("col").ToList();
                var rows = tx.Elements("row").ToList();
                int id = I(tx, "id");
                if (!whole && doc.TableById(id) != null)
                {
                    // rows of a table saved from the selection, loaded next to the same table: they join it
                }
                var t = new Table(rows.Count, Math.Max(1, cols.Count), id, 9000);
                for (int c = 0; c < cols.Count; c++) t.ColumnList[c].W = I(cols[c], "w", 1440);
                for (int r = 0; r < rows.Count; r++)
                {
                    var cells = rows[r].Elements("cell").ToList();
                    for (int c = 0; c < cells.Count && c < t.RowList[r].CellList.Count; c++)
                    {
                        var cell = t.RowList[r].CellList[c];
                        var cx = cells[c];
                        cell.Value = S(cx, "text");
                        var f = cell.Fmt;
                        f.LeftBorderWidth = I(cx, "lb", 1); f.RightBorderWidth = I(cx, "rb", 1); f.TopBorderWidth = I(cx, "tb", 1); f.BottomBorderWidth = I(cx, "bb", 1);
                        f.LeftTextDistance = I(cx, "ld", 60); f.RightTextDistance = I(cx, "rd", 60); f.TopTextDistance = I(cx, "td"); f.BottomTextDistance = I(cx, "bd");
                        string back = S(cx, "back");
                        if (back.Length > 0) f.BackColor = System.Drawing.Color.FromArgb(int.Parse(back));
                        f.VerticalAlignment = (VerticalAlignment)I(cx, "va");
                        f.TextAlignment = (HorizontalAlignment)I(cx, "ha");
                    }
                }
                t.Doc = doc;
                t.Start0 = offset + I(tx, "start");
                t.Len = t.Render().Length;
                if (doc.Sub(t.Start0, t.Len) != t.Render())
                {
                    int i = doc.Text.IndexOf(t.Render(), Math.Max(0, t.Start0 - 50), StringComparison.Ordinal);
                    if (i >= 0) t.Start0 = i;
                }
                if (t.Start0 > len) t.Start0 = len;
                if (t.End0 > len) t.Len = len - t.Start0;
                doc.TableList.Add(t);
                t.ApplyTabs();
            }
            doc.TableList.Sort((a, b) => a.Start0.CompareTo(b.Start0));
            if (whole)
            {
                if (doc.Owner != null)
                {
                    doc.Owner.HeadersAndFooters.ClearAll();
                    foreach (var hx in x.Elements("hf"))
                    {
                        var type = (HeaderFooterType)I(hx, "type", 1);
                        doc.Owner.HeadersAndFooters.Add(type);
                        var hf = doc.Owner.HeadersAndFooters.GetItem(type);
                        if (hf == null) continue;
                        hf.Distance = I(hx, "distance", 567);
                        var r = hx.Element("rtf");
                        if (r != null) LoadRtf(hf.Doc, r.Value, null, false);
                    }
                }
                foreach (var fx in x.Elements("frame"))
                {
                    var fr = new TextFrame(new System.Drawing.Size(I(fx, "w", 2880), I(fx, "h", 1440)));
                    fr.Page = I(fx, "page", 1);
                    fr.Location = new System.Drawing.Point(I(fx, "x"), I(fx, "y"));
                    fr.TextPosition = I(fx, "pos");
                    fr.BorderWidth = I(fx, "border");
                    fr.ID = I(fx, "id");
                    fr.Name = S(fx, "name");
                    var r = fx.Element("rtf");
                    if (r != null) LoadRtf(fr.Doc, r.Value, null, false);
                    doc.FrameList.Add(fr);
                }
                doc.FramesChanged();
            }
            foreach (var ix in x.Elements("image"))
            {
                int pos = I(ix, "pos", -1);
                if (pos < 0 && !whole) continue;
                var im = new Image();
                im.TextPosition = pos < 0 ? -1 : offset + pos;
                im.Page = I(ix, "page", 1);
                im.Location = new System.Drawing.Point(I(ix, "x"), I(ix, "y"));
                im.InsertionMode = (ImageInsertionMode)I(ix, "mode");
                im.Alignment = (HorizontalAlignment)I(ix, "align");
                im.ID = I(ix, "id");
                im.FileName = S(ix, "file");
                im.HorizontalScaling = I(ix, "hs", 100);
                im.VerticalScaling = I(ix, "vs", 100);
                im.SaveMode = (ImageSaveMode)I(ix, "save");
                var d = ix.Element("data");
                if (d != null) im.Data = Convert.FromBase64String(d.Value);
                doc.ImageList.Add(im);
            }
        }
    }

    /// <summary>Plain text out of RTF (fallback when the RichTextBox refuses the RTF).</summary>
    internal static class RtfReader
    {
        internal static string PlainText(string rtf)
        {
            var sb = new StringBuilder();
            int depth = 0; var skip = new Stack<bool>(); bool skipping = false;
            for (int i = 0; i < rtf.Length; i++)
            {
                char c = rtf[i];
                if (c == '{') { skip.Push(skipping); depth++; if (i + 2 < rtf.Length && rtf[i + 1] == '\\' && rtf[i + 2] == '*') skipping = true; continue; }
                if (c == '}') { depth--; skipping = skip.Count > 0 ? skip.Pop() : false; continue; }
                if (c == '\\')
                {
                    int j = i + 1;
                    if (j < rtf.Length && (rtf[j] == '\\' || rtf[j] == '{' || rtf[j] == '}')) { if (!skipping) sb.Append(rtf[j]); i = j; continue; }
                    if (j < rtf.Length && rtf[j] == '\'') { if (!skipping && j + 2 < rtf.Length) sb.Append((char)Convert.ToInt32(rtf.Substring(j + 1, 2), 16)); i = j + 2; continue; }
                    int k = j; while (k < rtf.Length && char.IsLetter(rtf[k])) k++;
                    string word = rtf.Substring(j, k - j);
                    int m = k; while (m < rtf.Length && (char.IsDigit(rtf[m]) || rtf[m] == '-')) m++;
                    string num = rtf.Substring(k, m - k);
                    if (m < rtf.Length && rtf[m] == ' ') m++;
                    i = m - 1;
                    if (word == "fonttbl" || word == "colortbl" || word == "stylesheet" || word == "info" || word == "pict") skipping = true;
                    if (skipping) continue;
                    if (word == "par" || word == "line") sb.Append('\n');
                    else if (word == "tab" || word == "cell") sb.Append('\t');
                    else if (word == "row") sb.Append('\n');
                    else if (word == "u" && num.Length > 0) { int v = int.Parse(num); sb.Append((char)(v < 0 ? v + 65536 : v)); if (i + 1 < rtf.Length && rtf[i + 1] == '?') i++; }
                    continue;
                }
                if (c == '\r' || c == '\n') continue;
                if (!skipping && depth > 0) sb.Append(c);
            }
            return sb.ToString();
        }
    }
}
