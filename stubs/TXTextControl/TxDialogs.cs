// Stands in for TX Text Control (TXTextControl): the built-in dialogs the program opens (find/replace, font, list,
// page setup, text frame), made of standard Windows Forms dialogs.
using System;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;

namespace TXTextControl
{
    internal static class TxDialogs
    {
        internal static bool FindReplace(TextControl tx, bool replace)
        {
            using (var f = new Form())
            {
                f.Text = replace ? "Ersetzen" : "Suchen";
                f.FormBorderStyle = FormBorderStyle.FixedDialog;
                f.MinimizeBox = false; f.MaximizeBox = false;
                f.StartPosition = FormStartPosition.CenterParent;
                f.ClientSize = new Size(380, replace ? 110 : 80);
                var l1 = new Label { Text = "Suchen nach:", Location = new Point(8, 12), AutoSize = true };
                var t1 = new TextBox { Location = new Point(110, 8), Width = 160, Text = tx.SelectedText };
                var l2 = new Label { Text = "Ersetzen durch:", Location = new Point(8, 42), AutoSize = true, Visible = replace };
                var t2 = new TextBox { Location = new Point(110, 38), Width = 160, Visible = replace };
                var bFind = new System.Windows.Forms.Button { Text = "Weitersuchen", Location = new Point(280, 6), Width = 92 };
                var bRepl = new System.Windows.Forms.Button { Text = "Ersetzen", Location = new Point(280, 36), Width = 92, Visible = replace };
                var bAll = new System.Windows.Forms.Button { Text = "Alle ersetzen", Location = new Point(280, 66), Width = 92, Visible = replace };
                var bClose = new System.Windows.Forms.Button { Text = "Schließen", Location = new Point(280, replace ? 96 - 30 + 30 : 36), Width = 92, DialogResult = DialogResult.Cancel };
                if (replace) { f.ClientSize = new Size(380, 130); bClose.Location = new Point(280, 96); }
                bool found = false;
                Func<bool> findNext = () =>
                {
                    if (t1.Text.Length == 0) return false;
                    int start = tx.SelectionStart + tx.SelectionLength;
                    int i = tx.Text.Replace("\r\n", "\n").IndexOf(t1.Text, Math.Min(start, tx.TextLength), StringComparison.CurrentCultureIgnoreCase);
                    if (i < 0) i = tx.Text.Replace("\r\n", "\n").IndexOf(t1.Text, StringComparison.CurrentCultureIgnoreCase);
                    if (i < 0) { MessageBox.Show(f, "Der Suchbegriff wurde nicht gefunden.", f.Text); return false; }
                    tx.Select(i, t1.Text.Length);
                    tx.ScrollToCaret();
                    found = true;
                    return true;
                };
                bFind.Click += (s, e) => findNext();
                bRepl.Click += (s, e) =>
                {
                    if (tx.SelectionLength > 0 && string.Equals(tx.SelectedText, t1.Text, StringComparison.CurrentCultureIgnoreCase)) tx.Selection.Text = t2.Text;
                    findNext();
                };
                bAll.Click += (s, e) =>
                {
                    if (t1.Text.Length == 0) return;
                    int n = 0, pos = 0;
                    while (true)
                    {
                        int i = tx.Doc.Text.IndexOf(t1.Text, pos, StringComparison.CurrentCultureIgnoreCase);
                        if (i < 0) break;
                        int ins = tx.Doc.Replace(i, t1.Text.Length, t2.Text);
                        pos = i + ins; n++;
                    }
                    found = n > 0;
                    MessageBox.Show(f, n + " Ersetzungen.", f.Text);
                };
                f.Controls.AddRange(new Control[] { l1, t1, l2, t2, bFind, bRepl, bAll, bClose });
                f.AcceptButton = bFind; f.CancelButton = bClose;
                f.ShowDialog(tx.FindForm());
                return found;
            }
        }

        internal static DialogResult Font(TextControl tx)
        {
            using (var d = new FontDialog())
            {
                d.ShowColor = true;
                d.Font = tx.SelectionFont ?? tx.Font;
                d.Color = tx.SelectionColor;
                var r = d.ShowDialog(tx.FindForm());
                if (r == DialogResult.OK)
                {
                    tx.Selection.FontName = d.Font.Name;
                    tx.Selection.FontSize = (int)Math.Round(d.Font.SizeInPoints * 20);
                    tx.Selection.Bold = d.Font.Bold;
                    tx.Selection.Italic = d.Font.Italic;
                    tx.Selection.Underline = d.Font.Underline ? FontUnderlineStyle.Single : FontUnderlineStyle.None;
                    tx.Selection.Strikeout = d.Font.Strikeout;
                    tx.Selection.ForeColor = d.Color;
                }
                return r;
            }
        }

        internal static DialogResult Paragraph(TextControl tx)
        {
            // This stub shows no dialog and always returns Cancel without touching the selection,
            // where TX Text Control opens its paragraph formatting dialog.
            return DialogResult.Cancel;
        }

        internal static DialogResult List(TextControl tx)
        {
            // No dialog opens here: the selection's list type flips between none and bulleted and
            // OK is returned, while TX Text Control opens a list format dialog in which the user
            // picks the list type.
            tx.Selection.ListFormat.Type = tx.Selection.ListFormat.Type == ListType.None ? ListType.Bulleted : ListType.None;
            return DialogResult.OK;
        }

        /// <summary>Width and height (cm) and border width (pt) of the selected text frame, applied on OK.</summary>
        internal static DialogResult TextFrame(TextControl tx)
        {
            var fr = tx.TextFrames.GetItem();
            if (fr == null) return DialogResult.Cancel;
            using (var f = new Form())
            {
                f.Text = "Textrahmen";
                f.FormBorderStyle = FormBorderStyle.FixedDialog;
                f.MinimizeBox = false; f.MaximizeBox = false; f.ShowInTaskbar = false;
                f.StartPosition = FormStartPosition.CenterParent;
                f.ClientSize = new Size(250, 130);
                // twips: 567 a cm, 20 a point; sizes with two decimals, as entered
                Func<string, int, decimal, int, NumericUpDown> field = (text, y, value, decimals) =>
                {
                    f.Controls.Add(new Label { Text = text, Location = new Point(8, y + 4), AutoSize = true });
                    var n = new NumericUpDown { Location = new Point(130, y), Width = 110, DecimalPlaces = decimals, Maximum = 100, Value = Math.Min(100, value) };
                    f.Controls.Add(n);
                    return n;
                };
                var w = field("Breite (cm):", 8, Math.Round(fr.Size.Width / 567m, 2), 2);
                var h = field("Höhe (cm):", 36, Math.Round(fr.Size.Height / 567m, 2), 2);
                var b = field("Rahmenlinie (pt):", 64, fr.BorderWidth / 20m, 2);
                var ok = new System.Windows.Forms.Button { Text = "OK", Location = new Point(84, 98), Width = 75, DialogResult = DialogResult.OK };
                var cancel = new System.Windows.Forms.Button { Text = "Abbrechen", Location = new Point(165, 98), Width = 75, DialogResult = DialogResult.Cancel };
                f.Controls.AddRange(new Control[] { ok, cancel });
                f.AcceptButton = ok; f.CancelButton = cancel;
                var r = f.ShowDialog(tx.FindForm());
                if (r == DialogResult.OK)
                {
                    Func<NumericUpDown, int, int> twips = (n, old) => n.Value == Math.Round(old / 567m, 2) ? old : (int)Math.Round(n.Value * 567);   // an unchanged size stays exact
                    fr.Size = new Size(twips(w, fr.Size.Width), twips(h, fr.Size.Height));
                    fr.BorderWidth = (int)Math.Round(b.Value * 20);
                    tx.ShowFrames();
                }
                return r;
            }
        }

        /// <summary>Page size and margins (both in 1/100 inch, like PageSetupDialog).</summary>
        internal static DialogResult PageSetup(TextControl tx)
        {
            using (var d = new PageSetupDialog())
            {
                var f = tx.Doc.Format;
                var ps = new PageSettings();
                try
                {
                    ps.PaperSize = new PaperSize("Custom", (int)Math.Round(Math.Min(f.PageSize.Width, f.PageSize.Height)), (int)Math.Round(Math.Max(f.PageSize.Width, f.PageSize.Height)));
                    ps.Landscape = f.PageSize.Width > f.PageSize.Height;
                    ps.Margins = new Margins((int)f.PageMargins.Left, (int)f.PageMargins.Right, (int)f.PageMargins.Top, (int)f.PageMargins.Bottom);
                }
                catch { }
                d.PageSettings = ps;
                d.EnableMetric = true;
                var r = d.ShowDialog(tx.FindForm());
                if (r == DialogResult.OK)
                {
                    var p = d.PageSettings;
                    float w = p.PaperSize.Width, h = p.PaperSize.Height;
                    if (p.Landscape) { var x = w; w = h; h = x; }
                    f.PageSize = new PageSize(w, h);
                    f.PageMargins = new PageMargins(p.Margins.Left, p.Margins.Top, p.Margins.Right, p.Margins.Bottom);
                    tx.OnPageFormatChanged(EventArgs.Empty);
                }
                return r;
            }
        }
    }
}
