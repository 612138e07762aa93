// Stands in for TX Text Control (TXTextControl): HTML and Word (WordprocessingML, .docx) import and export,
// written from the document's paragraphs, runs and tables.
using System;
using System.Collections.Generic;
using System.IO;
using System.IO.Compression;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Xml.Linq;

namespace TXTextControl
{
    internal static class TxHtml
    {
        internal static string Write(TxDocument doc, bool sel, SaveSettings ss)
        {
            List<TxBlock> blocks;
            if (sel && doc.Box.SelectionLength > 0)
            {
                // the selection through a scratch document
                var tmp = new TxDocument(TxDocument.NewHiddenBox(), null);
                TxIO.LoadBytes(tmp, Encoding.GetEncoding(28591).GetBytes(TxIO.ToRtf(doc, true)), BinaryStreamType.RichTextFormat, null, false);
                blocks = TxLayout.Extract(tmp);
            }
            else blocks = TxLayout.Extract(doc);
            var sb = new StringBuilder();
            sb.Append("<!DOCTYPE html>\r\n<html>\r\n<head>\r\n<meta http-equiv=\"Content-Type\" content=\"text/html; charset=utf-8\" />\r\n");
            if (ss != null && !string.IsNullOrEmpty(ss.DocumentTitle)) sb.Append("<title>").Append(WebUtility.HtmlEncode(ss.DocumentTitle)).Append("</title>\r\n");
            sb.Append("</head>\r\n<body>\r\n");
            foreach (var b in blocks)
            {
                var p = b as TxPara;
                if (p != null) { Para(sb, p, "p"); continue; }
                var t = (TxTableBlock)b;
                sb.Append("<table style=\"border-collapse:collapse\">\r\n");
                for (int r = 0; r < t.Rows.Count; r++)
                {
                    sb.Append("<tr>");
                    for (int c = 0; c < t.Rows[r].Count; c++)
                    {
                        var cell = t.Table.RowList[r].CellList[c];
                        var f = cell.Fmt;
                        int w = c < t.Table.ColumnList.Count ? t.Table.ColumnList[c].W / 15 : 96;
                        sb.AppendFormat("<td style=\"width:{0}px;vertical-align:top;{1}{2}{3}{4}{5}\">", w,
                            Border("left", f.LeftBorderWidth), Border("right", f.RightBorderWidth), Border("top", f.TopBorderWidth), Border("bottom", f.BottomBorderWidth),
                            f.BackColor.IsEmpty ? "" : "background-color:" + Css(f.BackColor) + ";");
                        var ps = t.Rows[r][c];
                        for (int i = 0; i < ps.Count; i++) { if (i > 0) sb.Append("<br />"); Para(sb, ps[i], null); }
                        sb.Append("</td>");
                    }
                    sb.Append("</tr>\r\n");
                }
                sb.Append("</table>\r\n");
            }
            sb.Append("</body>\r\n</html>\r\n");
            return sb.ToString();
        }

        static string Border(string side, int w) { return w > 0 ? "border-" + side + ":" + Math.Max(1, w / 15) + "px solid black;" : ""; }
        static string Css(System.Drawing.Color c) { return "#" + c.R.ToString("x2") + c.G.ToString("x2") + c.B.ToString("x2"); }

        static void Para(StringBuilder sb, TxPara p, string tag)
        {
            if (tag != null)
            {
                string al = p.Align == HorizontalAlignment.Right ? "right" : p.Align == HorizontalAlignment.Center ? "center" : p.Align == HorizontalAlignment.Justify ? "justify" : "left";
                sb.Append("<").Append(tag).Append(" style=\"margin:0;text-align:").Append(al).Append("\">");
            }
            if (p.Runs.Count == 0) sb.Append("&nbsp;");
            foreach (var r in p.Runs)
            {
                var f = r.Font;
                sb.Append("<span style=\"font-family:'").Append(WebUtility.HtmlEncode(f.Name)).Append("';font-size:").Append(f.SizeInPoints.ToString(System.Globalization.CultureInfo.InvariantCulture)).Append("pt;");
                if (f.Bold) sb.Append("font-weight:bold;");
                if (f.Italic) sb.Append("font-style:italic;");
                if (f.Underline || f.Strikeout) sb.Append("text-decoration:").Append(f.Underline ? "underline " : "").Append(f.Strikeout ? "line-through" : "").Append(";");
                if (!r.Color.IsEmpty && r.Color.ToArgb() != System.Drawing.Color.Black.ToArgb()) sb.Append("color:").Append(Css(r.Color)).Append(";");
                sb.Append("\">");
                string t = WebUtility.HtmlEncode(r.Text).Replace("\t", "&emsp;").Replace("  ", " &nbsp;").Replace("\v", "<br />");
                sb.Append(t).Append("</span>");
            }
            if (tag != null) sb.Append("</").Append(tag).Append(">\r\n");
        }

        /// <summary>The text of an HTML document: block ends become line breaks, cells tabs.</summary>
        internal static string ToText(string html)
        {
            string s = html ?? "";
            s = Regex.Replace(s, @"<(head|style|script|title)[^>]*>.*?</\1\s*>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<!--.*?-->", "", RegexOptions.Singleline);
            s = Regex.Replace(s, @"\s*\r?\n\s*", " ");
            s = Regex.Replace(s, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"</(p|div|h[1-6]|li|tr|table)\s*>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"</t[dh]\s*>", "\t", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"<[^>]+>", "");
            s = WebUtility.HtmlDecode(s).Replace('\u00a0', ' ');
            s = Regex.Replace(s, @"\t\n", "\n");
            return s.TrimEnd('\n', ' ');
        }
    }

    internal static class TxDocx
    {
        static readonly XNamespace W = "http://schemas.openxmlformats.org/wordprocessingml/2006/main";

        /// <summary>
        /// The sel argument is not used here, so the whole document is written even when saving a
        /// selection, unlike TX Text Control, where saving the selection writes only the selected
        /// part.
        /// </summary>
        internal static byte[] Write(TxDocument doc, bool sel)
        {
            var blocks = TxLayout.Extract(doc);
            var body = new XElement(W + "body");
            foreach (var b in blocks)
            {
                var p = b as TxPara;
                if (p != null) { body.Add(Para(p)); continue; }
                var t = (TxTableBlock)b;
                var grid = new XElement(W + "tblGrid");
                foreach (var c in t.Table.ColumnList) grid.Add(new XElement(W + "gridCol", new XAttribute(W + "w", c.W)));
                var tbl = new XElement(W + "tbl", new XElement(W + "tblPr", new XElement(W + "tblW", new XAttribute(W + "w", 0), new XAttribute(W + "type", "auto"))), grid);
                for (int r = 0; r < t.Rows.Count; r++)
                {
                    var tr = new XElement(W + "tr");
                    for (int c = 0; c < t.Rows[r].Count; c++)
                    {
                        var f = t.Table.RowList[r].CellList[c].Fmt;
                        var borders = new XElement(W + "tcBorders",
                            Bd("top", f.TopBorderWidth), Bd("left", f.LeftBorderWidth), Bd("bottom", f.BottomBorderWidth), Bd("right", f.RightBorderWidth));
                        var tc = new XElement(W + "tc", new XElement(W + "tcPr",
                            new XElement(W + "tcW", new XAttribute(W + "w", c < t.Table.ColumnList.Count ? t.Table.ColumnList[c].W : 1440), new XAttribute(W + "type", "dxa")), borders));
                        foreach (var cp in t.Rows[r][c]) tc.Add(Para(cp));
                        if (t.Rows[r][c].Count == 0) tc.Add(new XElement(W + "p"));
                        tr.Add(tc);
                    }
                    tbl.Add(tr);
                }
                body.Add(tbl);
                body.Add(new XElement(W + "p"));
            }
            var fmt = doc.Format;
            body.Add(new XElement(W + "sectPr",
                new XElement(W + "pgSz", new XAttribute(W + "w", (int)(fmt.PageSize.Width * 14.4f)), new XAttribute(W + "h", (int)(fmt.PageSize.Height * 14.4f))),
                new XElement(W + "pgMar", new XAttribute(W + "top", (int)(fmt.PageMargins.Top * 14.4f)), new XAttribute(W + "right", (int)(fmt.PageMargins.Right * 14.4f)),
                    new XAttribute(W + "bottom", (int)(fmt.PageMargins.Bottom * 14.4f)), new XAttribute(W + "left", (int)(fmt.PageMargins.Left * 14.4f)))));
            var document = new XDocument(new XElement(W + "document", new XAttribute(XNamespace.Xmlns + "w", W.NamespaceName), body));

            using (var ms = new MemoryStream())
            {
                using (var zip = new ZipArchive(ms, ZipArchiveMode.Create, true))
                {
                    Entry(zip, "[Content_Types].xml", "<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?><Types xmlns=\"http://schemas.openxmlformats.org/package/2006/content-types\"><Default Extension=\"rels\" ContentType=\"application/vnd.openxmlformats-package.relationships+xml\"/><Default Extension=\"xml\" ContentType=\"application/xml\"/><Override PartName=\"/word/document.xml\" ContentType=\"application/vnd.openxmlformats-officedocument.wordprocessingml.document.main+xml\"/></Types>");
                    Entry(zip, "_rels/.rels", "<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?><Relationships xmlns=\"http://schemas.openxmlformats.org/package/2006/relationships\"><Relationship Id=\"rId1\" Type=\"http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument\" Target=\"word/document.xml\"/></Relationships>");
                    Entry(zip, "word/document.xml", "<?xml version=\"1.0\" encoding=\"UTF-8\" standalone=\"yes\"?>" + document.Root.ToString(SaveOptions.DisableFormatting));
                }
                return ms.ToArray();
            }
        }

        static XElement Bd(string side, int w)
        {
            return new XElement(W + side, new XAttribute(W + "val", w > 0 ? "single" : "nil"), new XAttribute(W + "sz", Math.Max(2, w * 8 / 20)));
        }

        static void Entry(ZipArchive zip, string name, string content)
        {
            var e = zip.CreateEntry(name);
            using (var s = e.Open()) { var b = Encoding.UTF8.GetBytes(content); s.Write(b, 0, b.Length); }
        }

        static XElement Para(TxPara p)
        {
            var pp = new XElement(W + "p");
            string jc = p.Align == HorizontalAlignment.Right ? "right" : p.Align == HorizontalAlignment.Center ? "center" : p.Align == HorizontalAlignment.Justify ? "both" : null;
            if (jc != null) pp.Add(new XElement(W + "pPr", new XElement(W + "jc", new XAttribute(W + "val", jc))));
            foreach (var r in p.Runs)
            {
                var f = r.Font;
                var rpr = new XElement(W + "rPr", new XElement(W + "rFonts", new XAttribute(W + "ascii", f.Name), new XAttribute(W + "hAnsi", f.Name)));
                if (f.Bold) rpr.Add(new XElement(W + "b"));
                if (f.Italic) rpr.Add(new XElement(W + "i"));
                if (f.Strikeout) rpr.Add(new XElement(W + "strike"));
                if (f.Underline) rpr.Add(new XElement(W + "u", new XAttribute(W + "val", "single")));
                rpr.Add(new XElement(W + "sz", new XAttribute(W + "val", (int)Math.Round(f.SizeInPoints * 2))));
                var run = new XElement(W + "r", rpr);
                var parts = r.Text.Split('\t');
                for (int i = 0; i < parts.Length; i++)
                {
                    if (i > 0) run.Add(new XElement(W + "tab"));
                    if (parts[i].Length > 0) run.Add(new XElement(W + "t", new XAttribute(XNamespace.Xml + "space", "preserve"), parts[i]));
                }
                pp.Add(run);
            }
            return pp;
        }

        /// <summary>The text of a .docx: paragraphs as lines, cells separated by tabs.</summary>
        internal static string ReadText(byte[] data)
        {
            // Only the text of word/document.xml is read, as paragraphs and tab-separated cells,
            // so formatting, images, headers and footers are lost, while TX Text Control imports a
            // .docx with its formatting.
            using (var zip = new ZipArchive(new MemoryStream(data), ZipArchiveMode.Read))
            {
                var e = zip.GetEntry("word/document.xml");
                if (e == null) return "";
                XDocument x;
                using (var s = e.Open()) x = XDocument.Load(s);
                var sb = new StringBuilder();
                var body = x.Root.Element(W + "body");
                if (body == null) return "";
                foreach (var el in body.Elements())
                {
                    if (el.Name == W + "p") { sb.Append(ParaText(el)).Append('\n'); }
                    else if (el.Name == W + "tbl")
                        foreach (var tr in el.Elements(W + "tr"))
                        {
                            var cells = new List<string>();
                            foreach (var tc in tr.Elements(W + "tc"))
                            {
                                var ps = new List<string>();
                                foreach (var p in tc.Elements(W + "p")) ps.Add(ParaText(p));
                                cells.Add(string.Join(" ", ps));
                            }
                            sb.Append(string.Join("\t", cells)).Append('\n');
                        }
                }
                return sb.ToString().TrimEnd('\n');
            }
        }

        static string ParaText(XElement p)
        {
            var sb = new StringBuilder();
            foreach (var n in p.Descendants())
            {
                if (n.Name == W + "t") sb.Append(n.Value);
                else if (n.Name == W + "tab") sb.Append('\t');
                else if (n.Name == W + "br") sb.Append('\v');
            }
            return sb.ToString();
        }
    }
}
