// Stands in for TX Text Control (TXTextControl): printing through System.Drawing.Printing.PrintDocument
// (printer name, copies and page range come with the PrintDocument's PrinterSettings).
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace TXTextControl
{
    internal static class TxPrint
    {
        internal static void Print(TextControl tx, PrintDocument pd)
        {
            if (pd == null) throw new ArgumentNullException("printDocument");
            var layout = TxLayout.Build(tx);
            int from = 1, to = layout.Pages.Count;
            var ps = pd.PrinterSettings;
            // The page range is honoured only through FromPage and ToPage when PrintRange is not
            // AllPages, while Preview below always shows every page.
            if (ps != null && ps.PrintRange != PrintRange.AllPages)
            {
                if (ps.FromPage > 0) from = Math.Max(1, ps.FromPage);
                if (ps.ToPage > 0) to = Math.Min(layout.Pages.Count, ps.ToPage);
            }
            int page = from;
            PrintPageEventHandler handler = (s, e) =>
            {
                Draw(layout, page, e);
                page++;
                e.HasMorePages = page <= to;
            };
            PrintEventHandler begin = (s, e) => { page = from; };
            pd.BeginPrint += begin;
            pd.PrintPage += handler;
            try
            {
                // An empty name, or the "document" that PrintDocument starts with, is replaced by
                // the control's PrintDocumentName, else by the fixed "Dokument".
                if (string.IsNullOrEmpty(pd.DocumentName) || pd.DocumentName == "document") pd.DocumentName = tx.PrintDocumentName ?? "Dokument";
                pd.Print();
            }
            finally
            {
                pd.PrintPage -= handler;
                pd.BeginPrint -= begin;
            }
        }

        internal static void PrintPage(TextControl tx, int page, PrintPageEventArgs e)
        {
            var layout = TxLayout.Build(tx);
            Draw(layout, page, e);
            e.HasMorePages = page < layout.Pages.Count;
        }

        internal static void Preview(TextControl tx, PrintDocument pd)
        {
            var layout = TxLayout.Build(tx);
            int page = 1;
            PrintPageEventHandler handler = (s, e) =>
            {
                Draw(layout, page, e);
                page++;
                e.HasMorePages = page <= layout.Pages.Count;
            };
            pd.PrintPage += handler;
            try
            {
                using (var dlg = new PrintPreviewDialog { Document = pd }) dlg.ShowDialog();
            }
            finally { pd.PrintPage -= handler; }
        }

        internal static void Draw(TxLayoutResult layout, int page, PrintPageEventArgs e)
        {
            if (page < 1 || page > layout.Pages.Count) return;
            var g = e.Graphics;
            var state = g.Save();
            try
            {
                g.PageUnit = GraphicsUnit.Point;
                // the origin of the printer graphics is the printable area: move back to the paper's corner
                float hx = 0, hy = 0;
                try { hx = e.PageSettings.HardMarginX * 0.72f; hy = e.PageSettings.HardMarginY * 0.72f; } catch { }
                g.TranslateTransform(-hx, -hy);
                DrawItems(g, layout.Pages[page - 1]);
            }
            finally { g.Restore(state); }
        }

        internal static void DrawItems(Graphics g, TxPage page)
        {
            var fmt = StringFormat.GenericTypographic;
            foreach (var it in page.Items)
            {
                var t = it as TxTextItem;
                if (t != null) { using (var b = new SolidBrush(t.Color)) g.DrawString(t.Text, GdiMeasure.World(t.Font), b, t.X, t.Y, fmt); continue; }
                var l = it as TxLineItem;
                if (l != null) { using (var p = new Pen(l.Color, Math.Max(0.25f, l.Width))) g.DrawLine(p, l.X1, l.Y1, l.X2, l.Y2); continue; }
                var f = it as TxFillItem;
                if (f != null) { using (var b = new SolidBrush(f.Color)) g.FillRectangle(b, f.Rect); continue; }
                var im = it as TxImageItem;
                // An image for which Load returns null is skipped without error.
                if (im != null) { var pic = im.Image.Load(); if (pic != null) g.DrawImage(pic, im.Rect); }
            }
        }
    }
}
