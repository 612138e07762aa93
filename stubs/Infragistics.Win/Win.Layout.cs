// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.Layout, .FormattedLinkLabel, .Printing, .UltraWinScrollBar,
// .UltraWinProgressBar). Written from the callers in ElroVio.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Infragistics.Win.Layout
{
    public enum DefaultableFlowLayoutAlignment { Default = 0, Near = 1, Center = 2, Far = 3 }
    public enum FillType { None = 0, Both = 1, Horizontal = 2, Vertical = 3 }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class Insets
    {
        public Insets() { }
        public Insets(int top, int left, int bottom, int right) { Top = top; Left = left; Bottom = bottom; Right = right; }
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
    }

    public class GridBagConstraint
    {
        public GridBagConstraint() { }
        public FillType Fill { get; set; }
        public int OriginX { get; set; } = -1;
        public int OriginY { get; set; } = -1;
        public int SpanX { get; set; } = 1;
        public int SpanY { get; set; } = 1;
        public float WeightX { get; set; }
        public float WeightY { get; set; }
        public AnchorStyles Anchor { get; set; }
        public Insets Insets { get; } = new Insets();
    }
}

namespace Infragistics.Win.FormattedLinkLabel
{
    public class LinkClickedEventArgs : EventArgs
    {
        public LinkClickedEventArgs(string linkText) { LinkText = linkText; }
        public string LinkText { get; }
        public bool OpenLink { get; set; } = true;
    }
    public delegate void LinkClickedEventHandler(object sender, LinkClickedEventArgs e);

    /// <summary>A label showing formatted (XML-tagged) text; the tags are stripped for display.</summary>
    public class UltraFormattedLinkLabel : UltraControlBase
    {
        private string value;
        public UltraFormattedLinkLabel() { TabStop = false; Size = new Size(100, 23); }
        public event LinkClickedEventHandler LinkClicked;
        public object Value { get => value; set { this.value = Convert.ToString(value); base.Text = Plain(this.value); Fit(); } }
        public new Size Padding { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public UIElementBorderStyle BorderStyle { get; set; }
        public bool WrapText { get; set; } = true;
        public override string Text { get => base.Text; set { this.value = value; base.Text = Plain(value); Fit(); } }
        // AutoSize: as large as its text (wrapped within MaximumSize's width) and its padding
        private void Fit() { if (AutoSize) Size = PreferredSize; Invalidate(); }
        public override Size GetPreferredSize(Size proposedSize)
        {
            var t = TextRenderer.MeasureText(Text, Font, new Size(MaximumSize.Width > 0 ? MaximumSize.Width - 2 * Padding.Width - 2 : int.MaxValue, int.MaxValue), TextFormatFlags.NoPrefix | (WrapText ? TextFormatFlags.WordBreak : TextFormatFlags.SingleLine));
            return new Size(Math.Max(MinimumSize.Width, t.Width + 2 * Padding.Width + 2), Math.Max(MinimumSize.Height, t.Height + 2 * Padding.Height + 2));
        }
        private static string Plain(string s)
        {
            if (string.IsNullOrEmpty(s)) return "";
            s = Regex.Replace(s, @"<br\s*/?>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, "<[^>]+>", "");
            return System.Net.WebUtility.HtmlDecode(s.Replace("&edsp;", " "));
        }
        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            var m = value == null ? null : Regex.Match(value, "href=\"([^\"]+)\"", RegexOptions.IgnoreCase);
            if (m != null && m.Success) LinkClicked?.Invoke(this, new LinkClickedEventArgs(m.Groups[1].Value));
        }
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            FillAppearanceBack(e.Graphics, Appearance, ClientRectangle);
            var r = Rectangle.Inflate(ClientRectangle, -Padding.Width - 1, -Padding.Height - 1);
            DrawAppearanceText(e.Graphics, Appearance, Text, Font, ForeColor, r, WrapText, Enabled);
        }
    }
}

namespace Infragistics.Win.Printing
{
    /// <summary>Print preview dialog (on the WinForms PrintPreviewDialog).</summary>
    public class UltraPrintPreviewDialog : PrintPreviewDialog
    {
        public UltraPrintPreviewDialog() { }
        public UltraPrintPreviewDialog(IContainer container) { container?.Add(this); }
        /// <summary>Toolbar style (an UltraWinToolbars.ToolbarStyle value); cosmetic.</summary>
        public object Style { get; set; }
        public bool UseAntiAlias { get => base.UseAntiAlias; set => base.UseAntiAlias = value; }
        public object ThumbnailViewBackColor { get; set; }
    }
}

namespace Infragistics.Win.UltraWinPrintPreviewDialog
{
    /// <summary>The program imports this namespace; the print preview dialog itself lives in Infragistics.Win.Printing.</summary>
    public static class UltraWinPrintPreviewDialogNamespace { }
}

namespace Infragistics.Win.UltraWinScrollBar
{
    public enum ScrollBarViewStyle { Default = 0, Standard = 1, Office2007 = 2, Office2010 = 3, WindowsVista = 4, Office2013 = 5 }

    public class ScrollBarLook
    {
        public ScrollBarLook() { }
        public ScrollBarViewStyle ViewStyle { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance ButtonAppearance { get; set; } = new Appearance();
        public Appearance ThumbAppearance { get; set; } = new Appearance();
        public Appearance TrackAppearance { get; set; } = new Appearance();
    }

    public class UltraScrollBar : UltraControlBase
    {
        private ScrollBar bar;
        private System.Windows.Forms.Orientation orientation = System.Windows.Forms.Orientation.Vertical;
        public UltraScrollBar() { Make(); Size = new Size(17, 100); }
        private void Make()
        {
            int min = bar?.Minimum ?? 0, max = bar?.Maximum ?? 100, val = bar?.Value ?? 0, sc = bar?.SmallChange ?? 1, lc = bar?.LargeChange ?? 10;
            if (bar != null) { Controls.Remove(bar); bar.Dispose(); }
            bar = orientation == System.Windows.Forms.Orientation.Vertical ? (ScrollBar)new VScrollBar() : new HScrollBar();
            bar.Dock = DockStyle.Fill; bar.Minimum = min; bar.Maximum = max; bar.SmallChange = sc; bar.LargeChange = lc; bar.Value = val;
            bar.Scroll += (s, e) => OnScroll(e);
            bar.ValueChanged += (s, e) => ValueChanged?.Invoke(this, e);
            Controls.Add(bar);
        }
        public event ScrollEventHandler Scroll;
        public event EventHandler ValueChanged;
        protected virtual void OnScroll(ScrollEventArgs e) => Scroll?.Invoke(this, e);
        public System.Windows.Forms.Orientation Orientation { get => orientation; set { if (value != orientation) { orientation = value; Make(); } } }
        public int Minimum { get => bar.Minimum; set => bar.Minimum = value; }
        public int Maximum { get => bar.Maximum; set => bar.Maximum = value; }
        public int SmallChange { get => bar.SmallChange; set => bar.SmallChange = value; }
        public int LargeChange { get => bar.LargeChange; set => bar.LargeChange = value; }
        public int Value { get => bar.Value; set => bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, value)); }
        public ScrollBarLook ScrollBarLook { get; set; } = new ScrollBarLook();
        public Appearance Appearance { get; set; } = new Appearance();
    }
}

namespace Infragistics.Win.UltraWinProgressBar
{
    public enum ProgressBarStyle { Default = 0, Continuous = 1, Segmented = 2, Marquee = 3, SegmentedPartial = 4 }

    /// <summary>A progress bar that paints its fill and its percent text.</summary>
    public class UltraProgressBar : UltraControlBase
    {
        private int min, max = 100, val, step = 1;
        public UltraProgressBar() { TabStop = false; Size = new Size(150, 20); }
        public int Minimum { get => min; set { min = value; if (max < min) max = min; Value = val; } }
        public int Maximum { get => max; set { max = value; if (min > max) min = max; Value = val; } }
        public int Value { get => val; set { val = Math.Max(min, Math.Min(max, value)); Invalidate(); } }
        public int Step { get => step; set => step = value; }
        public void PerformStep() { Value = val + step >= max ? max : val + step; }
        public void Increment(int v) { Value = val + v; }
        public ProgressBarStyle Style { get; set; }
        public bool TextVisible { get; set; } = true;
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance FillAppearance { get; set; } = new Appearance();
        public UIElementBorderStyle BorderStyle { get; set; }
        public string PercentFormat { get; set; }
        public string Label { get; set; }
        public int Percent => max == min ? 0 : (int)Math.Round(100.0 * (val - min) / (max - min));
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            var g = e.Graphics; var r = ClientRectangle;
            g.FillRectangle(SystemBrushes.Window, r);
            int w = max == min ? 0 : (int)((long)(r.Width - 2) * (val - min) / (max - min));
            var fc = FillAppearance != null && !FillAppearance.BackColor.IsEmpty ? FillAppearance.BackColor : SystemColors.Highlight;
            using (var b = new SolidBrush(fc)) g.FillRectangle(b, 1, 1, w, r.Height - 2);
            g.DrawRectangle(SystemPens.ControlDark, 0, 0, r.Width - 1, r.Height - 1);
            if (TextVisible)
            {
                var t = !string.IsNullOrEmpty(Label) ? Label : !string.IsNullOrEmpty(Text) && !Text.Contains("[") ? Text : Percent + " %";
                if (!string.IsNullOrEmpty(Text) && Text.Contains("[Formatted]")) t = Text.Replace("[Formatted]", Percent + " %");
                if (!string.IsNullOrEmpty(Text) && Text.Contains("[Percent]")) t = Text.Replace("[Percent]", Percent.ToString());
                TextRenderer.DrawText(g, t, Font, r, SystemColors.ControlText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter | TextFormatFlags.SingleLine);
            }
        }
    }
}
