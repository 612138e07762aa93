// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinChart and Infragistics.UltraChart.*).
// The chart is a renderer; this is a plain stand-in control: its settings are plain properties, it keeps its data
// source and draws simple bars of the first numeric column (or the empty-chart text). Written from the callers.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Drawing.Printing;
using System.Windows.Forms;
using Infragistics.UltraChart.Resources.Appearance;
using Infragistics.UltraChart.Shared.Styles;

namespace Infragistics.UltraChart.Shared.Styles
{
    public enum AxisLabelLayoutBehaviors { None = 0, Auto = 1, UseCollection = 2 }
    public enum AxisTickStyle { Percentage = 0, DataInterval = 1, Smart = 2 }
    public enum ColorModels { LinearRange = 0, CustomLinear = 1, CustomRandom = 2, CustomSkin = 3, Grayscale = 4, PureRandom = 5, Office2007Style = 6, Pastel = 7 }
    public enum LegendLocation { Left = 0, Right = 1, Top = 2, Bottom = 3 }
    public enum LineDrawStyle { Solid = 0, Dash = 1, DashDot = 2, DashDotDot = 3, Dot = 4 }
    public enum PaintElementType { None = 0, SolidFill = 1, Gradient = 2, Hatch = 3, Texture = 4, Image = 5, CustomBrush = 6 }
    public enum TextOrientation { Horizontal = 0, VerticalLeftFacing = 1, VerticalRightFacing = 2, Custom = 3 }
    public enum ChartType { ColumnChart = 0, BarChart = 1, AreaChart = 2, LineChart = 3, PieChart = 4, StackColumnChart = 5, StackBarChart = 6, DoughnutChart = 7 }
}

namespace Infragistics.UltraChart.Shared.Events
{
    public class ChartDataInvalidEventArgs : EventArgs
    {
        public ChartDataInvalidEventArgs(string text) { Text = text; }
        public string Text { get; set; }
    }

    public delegate void ChartDataInvalidEventHandler(object sender, ChartDataInvalidEventArgs e);
}

namespace Infragistics.UltraChart.Resources
{
    /// <summary>A label renderer the program can put into LabelHash.</summary>
    public interface IRenderLabel
    {
        string ToString(Hashtable context);
    }
}

namespace Infragistics.UltraChart.Core.Layers { internal sealed class NamespaceAnchor { } }
namespace Infragistics.UltraChart.Core.Primitives { internal sealed class NamespaceAnchor { } }
namespace Infragistics.UltraChart.Data { internal sealed class NamespaceAnchor { } }
namespace Infragistics.UltraChart.Data.Series { internal sealed class NamespaceAnchor { } }

namespace Infragistics.UltraChart.Resources.Appearance
{
    public class PaintElement
    {
        public PaintElementType ElementType { get; set; }
        public Color Fill { get; set; }
        public Color FillStopColor { get; set; }
    }

    public class GradientEffect { public object Style { get; set; } public bool Enabled { get; set; } = true; }

    public class EffectsCollection : IEnumerable
    {
        private readonly ArrayList list = new ArrayList();
        public int Count { get { return list.Count; } }
        public object Add(object effect) { list.Add(effect); return effect; }
        public void Clear() { list.Clear(); }
        public IEnumerator GetEnumerator() { return list.GetEnumerator(); }
    }

    public class EffectsAppearance { public EffectsCollection Effects { get; } = new EffectsCollection(); public bool Enabled { get; set; } = true; }

    public class GridlinesAppearance
    {
        public byte AlphaLevel { get; set; }
        public Color Color { get; set; }
        public LineDrawStyle DrawStyle { get; set; }
        public bool Visible { get; set; }
        public int Thickness { get; set; }
    }

    public class AxisLabelLayoutAppearance { public AxisLabelLayoutBehaviors Behavior { get; set; } }

    public class AxisSeriesLabelAppearance
    {
        public Font Font { get; set; }
        public Color FontColor { get; set; }
        public StringAlignment HorizontalAlign { get; set; }
        public TextOrientation Orientation { get; set; }
        public StringAlignment VerticalAlign { get; set; }
        public string FormatString { get; set; }
        public bool Visible { get; set; } = true;
        public AxisLabelLayoutAppearance Layout { get; } = new AxisLabelLayoutAppearance();
    }

    public class AxisLabelAppearance
    {
        public string ItemFormatString { get; set; }
        public Font Font { get; set; }
        public Color FontColor { get; set; }
        public StringAlignment HorizontalAlign { get; set; }
        public TextOrientation Orientation { get; set; }
        public StringAlignment VerticalAlign { get; set; }
        public bool Visible { get; set; } = true;
        public AxisSeriesLabelAppearance SeriesLabels { get; } = new AxisSeriesLabelAppearance();
        public AxisLabelLayoutAppearance Layout { get; } = new AxisLabelLayoutAppearance();
    }

    public class ScrollScaleAppearance { public bool Visible { get; set; } public double Scale { get; set; } = 1; public double Scroll { get; set; } }

    public class AxisAppearance
    {
        public AxisLabelAppearance Labels { get; } = new AxisLabelAppearance();
        public ScrollScaleAppearance ScrollScale { get; } = new ScrollScaleAppearance();
        public bool Visible { get; set; } = true;
        public GridlinesAppearance MajorGridLines { get; } = new GridlinesAppearance();
        public GridlinesAppearance MinorGridLines { get; } = new GridlinesAppearance();
        public int LineThickness { get; set; }
        public AxisTickStyle TickmarkStyle { get; set; }
        public double TickmarkInterval { get; set; }
        public int Extent { get; set; }
    }

    public class AxisAppearances
    {
        public AxisAppearance X { get; } = new AxisAppearance();
        public AxisAppearance Y { get; } = new AxisAppearance();
        public AxisAppearance X2 { get; } = new AxisAppearance();
        public AxisAppearance Y2 { get; } = new AxisAppearance();
        public AxisAppearance Z { get; } = new AxisAppearance();
        public AxisAppearance Z2 { get; } = new AxisAppearance();
        public Color BackColor { get; set; }
        public PaintElement PE { get; set; }
    }

    public class BorderAppearance { public Color Color { get; set; } public int Thickness { get; set; } }

    public class ColorAppearance
    {
        public ColorModels ModelStyle { get; set; }
        public byte AlphaLevel { get; set; }
        public Color ColorBegin { get; set; }
        public Color ColorEnd { get; set; }
    }

    public class LegendAppearance { public bool Visible { get; set; } public LegendLocation Location { get; set; } }

    public class TitleAppearance { public string Text { get; set; } = ""; public bool Visible { get; set; } = true; public Font Font { get; set; } }

    public class WinTooltipAppearance
    {
        public Color HighlightFillColor { get; set; }
        public Color HighlightOutlineColor { get; set; }
        public string FormatString { get; set; }
    }

    /// <summary>The chart's data: a DataTable/DataView bound by DataBind, with columns left out by IncludeColumn.</summary>
    public class DataAppearance
    {
        internal Action Changed;
        internal readonly HashSet<string> Excluded = new HashSet<string>(StringComparer.OrdinalIgnoreCase);
        internal string[] RowLabels;
        private bool swap;
        public object DataSource { get; set; }
        public object DataMember { get; set; }
        /// <summary>
        /// Setting this only repaints the chart, because Render never reads the value; the real
        /// chart swaps rows and columns when it draws.
        /// </summary>
        public bool SwapRowsAndColumns { get { return swap; } set { swap = value; Changed?.Invoke(); } }
        public bool ZeroAligned { get; set; }
        public void IncludeColumn(string column, bool include) { if (include) Excluded.Remove(column); else Excluded.Add(column); Changed?.Invoke(); }
        /// <summary>
        /// In this stub the index is only turned into its text, so it leaves out or restores a
        /// column whose name is that number; the real chart takes the number as the column's
        /// position in the data.
        /// </summary>
        public void IncludeColumn(int column, bool include) { IncludeColumn(column.ToString(), include); }
        public void DataBind() { Changed?.Invoke(); }
        public void SetRowLabels(string[] labels) { RowLabels = labels; Changed?.Invoke(); }
        internal DataView View
        {
            get
            {
                if (DataSource is DataView dv) return dv;
                if (DataSource is DataTable dt) return dt.DefaultView;
                // DataMember is never read, so a DataSet always binds its first table here; the
                // real chart uses DataMember to pick the table.
                if (DataSource is DataSet ds && ds.Tables.Count > 0) return ds.Tables[0].DefaultView;
                return null;
            }
        }
    }
}

namespace Infragistics.Win.UltraWinChart
{
    using Infragistics.UltraChart.Shared.Events;

    public class UltraChart : Control, ISupportInitialize
    {
        public UltraChart()
        {
            SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.UserPaint, true);
            Data.Changed = () => Invalidate();
            BackColor = Color.White;
        }

        /// <summary>
        /// Axis, ColorModel, Legend, Border, Tooltips, Effects and LabelHash are only stored,
        /// because Render never reads them, while the real chart draws with them; of the titles,
        /// Render draws only TitleTop's text, in the control's font, whatever its Visible and Font
        /// say.
        /// </summary>
        public AxisAppearances Axis { get; } = new AxisAppearances();
        public DataAppearance Data { get; } = new DataAppearance();
        public ColorAppearance ColorModel { get; } = new ColorAppearance();
        public LegendAppearance Legend { get; } = new LegendAppearance();
        public TitleAppearance TitleTop { get; } = new TitleAppearance();
        public TitleAppearance TitleBottom { get; } = new TitleAppearance();
        public TitleAppearance TitleLeft { get; } = new TitleAppearance();
        public TitleAppearance TitleRight { get; } = new TitleAppearance();
        public BorderAppearance Border { get; } = new BorderAppearance();
        public WinTooltipAppearance Tooltips { get; } = new WinTooltipAppearance();
        public EffectsAppearance Effects { get; } = new EffectsAppearance();
        public string EmptyChartText { get; set; } = "";
        /// <summary>
        /// The value is kept but never read: every chart type draws as the same bars of numeric
        /// columns, unlike the real chart, which draws the chart this names.
        /// </summary>
        public object ChartType { get; set; }
        public Hashtable LabelHash { get; set; }
        public object DataSource { get { return Data.DataSource; } set { Data.DataSource = value; Invalidate(); } }

        /// <summary>
        /// Nothing in this stub raises this event, while the real chart raises it when the bound
        /// data cannot be charted.
        /// </summary>
        public event ChartDataInvalidEventHandler InvalidDataReceived;

        protected virtual void OnInvalidDataReceived(ChartDataInvalidEventArgs e) { InvalidDataReceived?.Invoke(this, e); }

        public void PrintChart() { PrintChart(null, null); }

        public void PrintChart(PrinterSettings printerSettings, PageSettings pageSettings)
        {
            using (var doc = new PrintDocument())
            {
                if (printerSettings != null) doc.PrinterSettings = printerSettings;
                if (pageSettings != null) doc.DefaultPageSettings = pageSettings;
                doc.PrintPage += (s, e) =>
                {
                    // Mono places a printer graphics' text in points whatever its unit: draw all of it in points
                    e.Graphics.PageUnit = GraphicsUnit.Point;
                    var m = e.MarginBounds;
                    Render(e.Graphics, Rectangle.Round(new RectangleF(m.X * 0.72f, m.Y * 0.72f, m.Width * 0.72f, m.Height * 0.72f)));
                    e.HasMorePages = false;
                };
                doc.Print();
            }
        }

        public void SaveTo(string fileName, System.Drawing.Imaging.ImageFormat format)
        {
            using (var bmp = new Bitmap(Math.Max(1, Width), Math.Max(1, Height)))
            {
                using (var g = Graphics.FromImage(bmp)) { g.Clear(BackColor); Render(g, new Rectangle(0, 0, bmp.Width, bmp.Height)); }
                bmp.Save(fileName, format);
            }
        }

        public void BeginInit() { }
        public void EndInit() { }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            try { Render(e.Graphics, ClientRectangle); } catch { }
        }

        /// <summary>Draws bars of the numeric columns per row (a simple rendering).</summary>
        private void Render(Graphics g, Rectangle r)
        {
            var view = Data.View;
            var font = Font;
            if (!string.IsNullOrEmpty(TitleTop.Text)) { g.DrawString(TitleTop.Text, font, Brushes.Black, r.X + 4, r.Y + 2); r.Y += font.Height + 4; r.Height -= font.Height + 4; }
            var cols = new List<DataColumn>();
            if (view != null)
                foreach (DataColumn c in view.Table.Columns)
                    if (!Data.Excluded.Contains(c.ColumnName) && IsNumeric(c.DataType)) cols.Add(c);
            if (view == null || view.Count == 0 || cols.Count == 0)
            {
                var t = string.IsNullOrEmpty(EmptyChartText) ? "" : EmptyChartText;
                g.DrawString(t, font, Brushes.DimGray, r, new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center });
                return;
            }
            double max = 0;
            foreach (DataRowView rv in view)
                foreach (var c in cols) { var v = ToDouble(rv[c.ColumnName]); if (Math.Abs(v) > max) max = Math.Abs(v); }
            if (max <= 0) max = 1;
            int n = view.Count * cols.Count;
            float slot = (float)(r.Width - 8) / Math.Max(1, n + view.Count);
            float x = r.X + 4;
            int bottom = r.Bottom - font.Height - 4;
            int height = Math.Max(1, bottom - r.Y - 4);
            var palette = new[] { Color.SteelBlue, Color.IndianRed, Color.SeaGreen, Color.Goldenrod, Color.MediumPurple, Color.Teal };
            for (int i = 0; i < view.Count; i++)
            {
                float start = x;
                for (int ci = 0; ci < cols.Count; ci++)
                {
                    var v = ToDouble(view[i][cols[ci].ColumnName]);
                    float h = (float)(Math.Abs(v) / max * height);
                    using (var b = new SolidBrush(palette[ci % palette.Length])) g.FillRectangle(b, x, bottom - h, Math.Max(1, slot - 1), h);
                    x += slot;
                }
                string label = Data.RowLabels != null && i < Data.RowLabels.Length ? Data.RowLabels[i] : null;
                if (label == null)
                    foreach (DataColumn c in view.Table.Columns) if (!IsNumeric(c.DataType)) { label = Convert.ToString(view[i][c.ColumnName]); break; }
                if (!string.IsNullOrEmpty(label)) g.DrawString(label, font, Brushes.DimGray, start, bottom + 2);
                x += slot;
            }
        }

        private static bool IsNumeric(Type t)
        {
            return t == typeof(int) || t == typeof(long) || t == typeof(short) || t == typeof(decimal) || t == typeof(double) || t == typeof(float) || t == typeof(byte);
        }

        private static double ToDouble(object o)
        {
            if (o == null || o is DBNull) return 0;
            try { return Convert.ToDouble(o); } catch { return 0; }
        }
    }
}
