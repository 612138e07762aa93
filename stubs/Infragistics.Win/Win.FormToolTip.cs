// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinForm, .UltraWinToolTip, .UltraWinCalcManager).
// The form manager keeps the form's own frame (its dock areas stay hidden); tool tips show through a WinForms ToolTip;
// the calc manager holds what the code sets and reads back. Written from the callers in ElroVio.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinForm
{
    public enum DockedPosition { Top = 0, Bottom = 1, Left = 2, Right = 3 }
    public enum UltraFormStyle { Default = 0, Form = 1, Office2007 = 2, WindowsVista = 3, Office2003 = 4, WindowsXP = 5, Flat = 6, Office2010Ribbon = 7, Office2013 = 8 }

    [TypeConverter(typeof(ExpandableObjectConverter))]
    public class FormStyleSettings
    {
        public UltraFormStyle Style { get; set; }
        public object FormDisplayStyle { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance CaptionAreaAppearance { get; set; } = new Appearance();
        public Appearance CaptionAreaActiveAppearance { get; set; } = new Appearance();
        public Appearance CaptionButtonsAppearance { get; set; } = new Appearance();
        public DefaultableBoolean IsGlassSupported { get; set; }
        public bool EnableMdiChildFormStyling { get; set; }
    }

    public class UltraFormManager : UltraComponentBase
    {
        public UltraFormManager() { }
        public UltraFormManager(IContainer container) : base(container) { }
        public Form Form { get; set; }
        public FormStyleSettings FormStyleSettings { get; } = new FormStyleSettings();
    }

    /// <summary>An edge of the managed form; the stand-in keeps the normal window frame, so the areas stay hidden.</summary>
    public class UltraFormDockArea : Control
    {
        public UltraFormDockArea() { Visible = false; TabStop = false; }
        public DockedPosition DockedPosition { get; set; }
        public UltraFormManager FormManager { get; set; }
        public int InitialResizeAreaExtent { get; set; }
        protected override void SetVisibleCore(bool value) => base.SetVisibleCore(false);
    }
}

namespace Infragistics.Win.UltraWinToolTip
{
    public class UltraToolTipInfo
    {
        private string text;
        public UltraToolTipInfo() { }
        public UltraToolTipInfo(string toolTipText, ToolTipImage toolTipImage, string toolTipTitle, DefaultableBoolean enabled)
        { text = toolTipText; ToolTipImage = toolTipImage; ToolTipTitle = toolTipTitle; Enabled = enabled; }
        public string ToolTipText { get => text; set { text = value; Changed?.Invoke(this, EventArgs.Empty); } }
        public string ToolTipTitle { get; set; }
        public ToolTipImage ToolTipImage { get; set; }
        public Image ToolTipImageCustom { get; set; }
        public string ToolTipTextFormatted { get; set; }
        public ToolTipTextStyle ToolTipTextStyle { get; set; }
        public DefaultableBoolean Enabled { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public ToolTipDisplayStyle DisplayStyle { get; set; }
        internal event EventHandler Changed;
        internal string ShownText => !string.IsNullOrEmpty(text) ? text : StripTags(ToolTipTextFormatted);
        private static string StripTags(string s) => string.IsNullOrEmpty(s) ? "" : System.Text.RegularExpressions.Regex.Replace(s.Replace("<br/>", "\n"), "<[^>]+>", "");
    }

    public class UltraToolTipManager : UltraComponentBase
    {
        private readonly Dictionary<Control, UltraToolTipInfo> infos = new Dictionary<Control, UltraToolTipInfo>();
        private ToolTip tip;
        public UltraToolTipManager() { }
        public UltraToolTipManager(IContainer container) : base(container) { }
        public Control ContainingControl { get; set; }
        public ToolTipDisplayStyle DisplayStyle { get; set; }
        public int AutoPopDelay { get; set; } = 5000;
        public int InitialDelay { get; set; } = 500;
        public string ToolTipTitle { get; set; }
        public ToolTipImage ToolTipImage { get; set; }
        public bool Enabled { get; set; } = true;
        public Appearance Appearance { get; set; } = new Appearance();
        private ToolTip Tip => tip ?? (tip = new ToolTip { AutoPopDelay = Math.Max(500, AutoPopDelay), InitialDelay = Math.Max(10, InitialDelay) });
        public void SetUltraToolTip(Control control, UltraToolTipInfo info)
        {
            if (control == null) return;
            infos.TryGetValue(control, out var old);
            if (old != null) old.Changed -= OnInfoChanged;
            if (info == null) { infos.Remove(control); Tip.SetToolTip(control, null); return; }
            infos[control] = info;
            info.Changed += OnInfoChanged;
            Apply(control, info);
        }
        private void OnInfoChanged(object sender, EventArgs e)
        {
            foreach (var kv in infos) if (ReferenceEquals(kv.Value, sender)) Apply(kv.Key, kv.Value);
        }
        private void Apply(Control c, UltraToolTipInfo info)
        {
            try { Tip.SetToolTip(c, Enabled && info.Enabled != DefaultableBoolean.False ? info.ShownText : null); } catch { }
        }
        public UltraToolTipInfo GetUltraToolTip(Control control)
        {
            if (control == null) return null;
            if (!infos.TryGetValue(control, out var info)) { info = new UltraToolTipInfo(); SetUltraToolTip(control, info); }
            return info;
        }
        public void ShowToolTip(Control control)
        {
            if (control == null || !infos.TryGetValue(control, out var info)) return;
            try { Tip.Show(info.ShownText ?? "", control, 0, control.Height, Math.Max(500, AutoPopDelay)); } catch { }
        }
        public void ShowToolTip(Control control, Point location)
        {
            if (control == null || !infos.TryGetValue(control, out var info)) return;
            try { Tip.Show(info.ShownText ?? "", control, control.PointToClient(location), Math.Max(500, AutoPopDelay)); } catch { }
        }
        public void HideToolTip() { try { foreach (var c in infos.Keys) tip?.Hide(c); } catch { } }
        protected override void Dispose(bool disposing) { if (disposing) tip?.Dispose(); base.Dispose(disposing); }
    }
}

namespace Infragistics.Win.UltraWinCalcManager
{
    /// <summary>Calculation manager; the grids it is given evaluate their own formulas, it only raises CalculationsCompleted.</summary>
    public class UltraCalcManager : UltraComponentBase
    {
        public UltraCalcManager() { }
        public UltraCalcManager(IContainer container) : base(container) { }
        public event EventHandler CalculationsCompleted;
        public event EventHandler FormulaCalculationError;
        public Control ContainingControl { get; set; }
        public object CalcFrequency { get; set; }
        public bool DeferredCalculationsEnabled { get; set; }
        public void ReCalc() => CalculationsCompleted?.Invoke(this, EventArgs.Empty);
        public void ReCalc(long millis) => ReCalc();
        public void RaiseCalculationsCompleted() => CalculationsCompleted?.Invoke(this, EventArgs.Empty);
    }
}
