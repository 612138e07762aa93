// Stands in for TX Text Control (TXTextControl): saving as PDF, drawn through PDFsharp 6 from the page layout.
// Fonts come from the system's font folders through a small font resolver (Windows fonts, or DejaVu/Liberation on Linux).
using System;
using System.Collections.Generic;
using System.IO;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace TXTextControl
{
    internal static class TxPdf
    {
        static bool _resolverSet;
        static readonly object Lock = new object();

        internal static byte[] Write(TxDocument doc, SaveSettings ss)
        {
            lock (Lock)
            {
                EnsureFonts();
                var measure = new PdfMeasure();
                var layout = TxLayout.Build(doc, doc.Owner != null ? doc.Owner.HeadersAndFooters : null, measure);
                using (var pdf = new PdfDocument())
                {
                    // compressed streams written under Mono fail their checksum in readers: write them plain
                    pdf.Options.NoCompression = true;
                    pdf.Options.CompressContentStreams = false;
                    // Only the title and author from the SaveSettings reach the PDF's document
                    // information here; this stub applies no other save setting.
                    if (ss != null)
                    {
                        if (!string.IsNullOrEmpty(ss.DocumentTitle)) pdf.Info.Title = ss.DocumentTitle;
                        if (!string.IsNullOrEmpty(ss.Author)) pdf.Info.Author = ss.Author;
                    }
                    foreach (var p in layout.Pages)
                    {
                        var page = pdf.AddPage();
                        page.Width = XUnit.FromPoint(layout.PageWidth);
                        page.Height = XUnit.FromPoint(layout.PageHeight);
                        using (var g = XGraphics.FromPdfPage(page))
                        {
                            foreach (var it in p.Items) Draw(g, it, measure);
                        }
                    }
                    using (var ms = new MemoryStream())
                    {
                        pdf.Save(ms, false);
                        return ms.ToArray();
                    }
                }
            }
        }

        static void Draw(XGraphics g, TxItem it, PdfMeasure m)
        {
            var t = it as TxTextItem;
            if (t != null)
            {
                var f = m.XFontOf(t.Font);
                var brush = new XSolidBrush(XColor.FromArgb(t.Color.ToArgb()));
                g.DrawString(t.Text, f, brush, t.X, t.Y, XStringFormats.TopLeft);
                return;
            }
            var l = it as TxLineItem;
            if (l != null) { g.DrawLine(new XPen(XColor.FromArgb(l.Color.ToArgb()), Math.Max(0.25, l.Width)), l.X1, l.Y1, l.X2, l.Y2); return; }
            var fi = it as TxFillItem;
            if (fi != null) { g.DrawRectangle(new XSolidBrush(XColor.FromArgb(fi.Color.ToArgb())), fi.Rect.X, fi.Rect.Y, fi.Rect.Width, fi.Rect.Height); return; }
            var im = it as TxImageItem;
            if (im != null)
            {
                // An image whose data cannot be loaded or decoded is left off the page without any
                // error, because the empty catch swallows every exception.
                try
                {
                    if (im.Image.Data == null) im.Image.Load();
                    if (im.Image.Data == null) return;
                    using (var xi = XImage.FromStream(new MemoryStream(im.Image.Data)))
                        g.DrawImage(xi, im.Rect.X, im.Rect.Y, im.Rect.Width, im.Rect.Height);
                }
                catch { }
            }
        }

        static void EnsureFonts()
        {
            if (_resolverSet) return;
            _resolverSet = true;
            try
            {
                if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new TxFontResolver();
            }
            catch { }
        }

        sealed class PdfMeasure : ITxMeasure
        {
            readonly Dictionary<string, XFont> _fonts = new Dictionary<string, XFont>();
            readonly XGraphics _g = XGraphics.CreateMeasureContext(new XSize(2000, 2000), XGraphicsUnit.Point, XPageDirection.Downwards);

            internal XFont XFontOf(System.Drawing.Font f)
            {
                string key = f.Name + "|" + f.SizeInPoints + "|" + (int)f.Style;
                XFont x;
                if (_fonts.TryGetValue(key, out x)) return x;
                var st = XFontStyleEx.Regular;
                if (f.Bold) st |= XFontStyleEx.Bold;
                if (f.Italic) st |= XFontStyleEx.Italic;
                if (f.Underline) st |= XFontStyleEx.Underline;
                if (f.Strikeout) st |= XFontStyleEx.Strikeout;
                // Sizes under one point are raised to one, so the PDF text can come out larger
                // than the layout font asks for.
                x = new XFont(f.Name, Math.Max(1, f.SizeInPoints), st);
                _fonts[key] = x;
                return x;
            }

            public float Width(string text, System.Drawing.Font font)
            {
                if (string.IsNullOrEmpty(text)) return 0;
                var xf = XFontOf(font);
                if (text.Trim(' ').Length == 0)
                    return text.Length * (float)(_g.MeasureString("x x", xf).Width - _g.MeasureString("xx", xf).Width);
                return (float)_g.MeasureString(text, xf).Width;
            }
        }
    }

    /// <summary>Finds TrueType files for a family: Windows fonts, else metric-compatible or DejaVu fonts.</summary>
    internal sealed class TxFontResolver : IFontResolver
    {
        static readonly Dictionary<string, string> Files = new Dictionary<string, string>(StringComparer.OrdinalIgnoreCase);
        static bool _indexed;

        static void Index()
        {
            if (_indexed) return;
            _indexed = true;
            var dirs = new List<string>();
            try { dirs.Add(Environment.GetFolderPath(Environment.SpecialFolder.Fonts)); } catch { }
            dirs.Add(@"C:\Windows\Fonts");
            dirs.Add("/usr/share/fonts");
            dirs.Add("/usr/local/share/fonts");
            try { dirs.Add(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".fonts")); } catch { }
            foreach (var d in dirs)
            {
                try
                {
                    if (string.IsNullOrEmpty(d) || !Directory.Exists(d)) continue;
                    foreach (var f in Directory.GetFiles(d, "*.ttf", SearchOption.AllDirectories))
                    {
                        string n = Path.GetFileNameWithoutExtension(f);
                        if (!Files.ContainsKey(n)) Files[n] = f;
                    }
                }
                catch { }
            }
        }

        static readonly string[][] Candidates =
        {
            // regular, bold, italic, bold italic
            new[] { "arial", "arialbd", "ariali", "arialbi" },
            new[] { "LiberationSans-Regular", "LiberationSans-Bold", "LiberationSans-Italic", "LiberationSans-BoldItalic" },
            new[] { "DejaVuSans", "DejaVuSans-Bold", "DejaVuSans-Oblique", "DejaVuSans-BoldOblique" },
            new[] { "NotoSans-Regular", "NotoSans-Bold", "NotoSans-Italic", "NotoSans-BoldItalic" },
        };
        static readonly string[][] SerifCandidates =
        {
            new[] { "times", "timesbd", "timesi", "timesbi" },
            new[] { "LiberationSerif-Regular", "LiberationSerif-Bold", "LiberationSerif-Italic", "LiberationSerif-BoldItalic" },
            new[] { "DejaVuSerif", "DejaVuSerif-Bold", "DejaVuSerif-Italic", "DejaVuSerif-BoldItalic" },
        };
        static readonly string[][] MonoCandidates =
        {
            new[] { "cour", "courbd", "couri", "courbi" },
            new[] { "LiberationMono-Regular", "LiberationMono-Bold", "LiberationMono-Italic", "LiberationMono-BoldItalic" },
            new[] { "DejaVuSansMono", "DejaVuSansMono-Bold", "DejaVuSansMono-Oblique", "DejaVuSansMono-BoldOblique" },
        };

        /// <summary>
        /// Fonts are substituted rather than taken as requested: a family's own file is used only
        /// for the regular style (for example "Verdana" bold looks for arialbd, then arial, then
        /// the next sans set), other styles go through the fixed candidate lists, then the first
        /// regular sans file, then any indexed file, and bold is simulated when the chosen file
        /// name does not look bold.
        /// </summary>
        public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic)
        {
            Index();
            int k = (bold ? 1 : 0) + (italic ? 2 : 0);
            string fam = (familyName ?? "").ToLowerInvariant();
            string[][] list = Candidates;
            if (fam.Contains("times") || fam.Contains("serif") && !fam.Contains("sans") || fam.Contains("georgia") || fam.Contains("garamond") || fam.Contains("cambria")) list = SerifCandidates;
            if (fam.Contains("courier") || fam.Contains("mono") || fam.Contains("consolas")) list = MonoCandidates;
            // the family's own file first (e.g. "Verdana" -> verdana.ttf)
            string own = fam.Replace(" ", "");
            string hit = null;
            if (k == 0 && Files.ContainsKey(own)) hit = own;
            if (hit == null)
                foreach (var c in list)
                {
                    if (Files.ContainsKey(c[k])) { hit = c[k]; break; }
                    if (Files.ContainsKey(c[0])) { hit = c[0]; break; }
                }
            if (hit == null)
                foreach (var c in Candidates) if (Files.ContainsKey(c[0])) { hit = c[0]; break; }
            if (hit == null) foreach (var kv in Files) { hit = kv.Key; break; }
            if (hit == null) return null;
            bool simBold = bold && (k & 1) == 1 && !hit.ToLowerInvariant().Contains("bold") && !hit.ToLowerInvariant().EndsWith("bd") && !hit.ToLowerInvariant().EndsWith("bi");
            return new FontResolverInfo(hit, simBold, false);
        }

        public byte[] GetFont(string faceName)
        {
            Index();
            string f;
            return Files.TryGetValue(faceName, out f) ? File.ReadAllBytes(f) : null;
        }
    }
}
