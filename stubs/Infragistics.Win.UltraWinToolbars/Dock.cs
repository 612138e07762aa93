// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinDock). The designer code already places the
// docked controls in WindowDockingArea/DockableWindow controls; here the panes just host their controls and
// keep what the code reads back. Written from the callers in ElroVio.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinDock
{
    public enum DockedLocation { Floating = 0, DockedLeft = 1, DockedRight = 2, DockedTop = 3, DockedBottom = 4 }
    public enum DockedSide { Left = 0, Right = 1, Top = 2, Bottom = 3 }
    public enum ChildPaneStyle { Default = 0, HorizontalSplit = 1, VerticalSplit = 2, TabGroup = 3, SlidingGroup = 4 }
    public enum DragWindowStyle { Default = 0, Standard = 1, LayeredWindow = 2, SemiTransparentWithBorder = 3, OutlineWithBorder = 4 }
    public enum DragIndicatorStyle { Default = 0, None = 1, VisualStudio2005 = 2, VisualStudio2008 = 3, Office2010 = 4 }
    public enum CaptionStyle { Default = 0, Standard = 1, Office2003 = 2, VisualStudio2005 = 3, VisualStudio2008 = 4, WindowsVista = 5, Office2007 = 6, VisualStudio2010 = 7 }

    public class PaneEventArgs : EventArgs
    {
        public PaneEventArgs(DockablePaneBase pane) { Pane = pane; }
        public DockablePaneBase Pane { get; private set; }
    }

    public delegate void PaneEventHandler(object sender, PaneEventArgs e);

    public class DockablePaneSettings
    {
        public object AllowClose { get; set; }
        public object AllowDockTop { get; set; }
        public object AllowDockBottom { get; set; }
        public object AllowDockLeft { get; set; }
        public object AllowDockRight { get; set; }
        public object AllowDragging { get; set; }
        public object AllowFloating { get; set; }
        public object AllowPin { get; set; }
        public object AllowMaximize { get; set; }
        public object AllowMinimize { get; set; }
        public object ShowCaption { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance CaptionAppearance { get; set; }
        public Infragistics.Win.Appearance ActiveCaptionAppearance { get; set; }
        public Infragistics.Win.Appearance TabAppearance { get; set; }
    }

    public abstract class DockablePaneBase
    {
        public Size Size { get; set; }
        public string Key { get; set; }
        public string Text { get; set; }
        public DockablePaneSettings Settings { get; } = new DockablePaneSettings();
        public DockableGroupPane Parent { get; internal set; }
        public UltraDockManager Manager { get { return DockAreaPane?.manager; } }
        public bool Closed { get; set; }
        public object Tag { get; set; }

        public DockAreaPane DockAreaPane
        {
            get
            {
                DockablePaneBase p = this;
                while (p != null && !(p is DockAreaPane)) p = p.Parent;
                return p as DockAreaPane;
            }
        }

        /// <summary>
        /// Close and Show only set the Closed flag here, and the pane's control stays where and as
        /// it is; in the real dock manager they hide and show the pane. Activate does nothing in
        /// this stub.
        /// </summary>
        public void Close() { Closed = true; }
        public void Show() { Closed = false; }
        public void Activate() { }
    }

    public class DockablePanesCollection : IEnumerable<DockablePaneBase>
    {
        private readonly List<DockablePaneBase> list = new List<DockablePaneBase>();
        private readonly DockableGroupPane owner;
        internal DockablePanesCollection(DockableGroupPane o) { owner = o; }
        public int Count { get { return list.Count; } }
        public DockablePaneBase this[int index] { get { return list[index]; } }
        public DockablePaneBase this[string key] { get { return list.Find(p => p.Key == key); } }
        public void AddRange(DockablePaneBase[] panes) { foreach (var p in panes) Add(p); }
        public DockablePaneBase Add(DockablePaneBase p) { p.Parent = owner; list.Add(p); return p; }
        public IEnumerator<DockablePaneBase> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class DockableGroupPane : DockablePaneBase
    {
        public DockableGroupPane() { Panes = new DockablePanesCollection(this); }
        public DockableGroupPane(Guid id) : this() { Id = id; }
        public Guid Id { get; private set; }
        public DockablePanesCollection Panes { get; private set; }
        public ChildPaneStyle ChildPaneStyle { get; set; }
        public int SelectedTabIndex { get; set; }

        internal IEnumerable<DockableControlPane> AllControlPanes()
        {
            foreach (var p in Panes)
            {
                if (p is DockableControlPane cp) yield return cp;
                else if (p is DockableGroupPane g) foreach (var x in g.AllControlPanes()) yield return x;
            }
        }
    }

    public class DockAreaPane : DockableGroupPane
    {
        internal UltraDockManager manager;
        public DockAreaPane(DockedLocation location) { DockedLocation = location; }
        public DockAreaPane(DockedLocation location, Guid id) : base(id) { DockedLocation = location; }
        public DockedLocation DockedLocation { get; private set; }
        public Point FloatingLocation { get; set; }
        public Guid DockedBefore { get; set; }

        /// <summary>
        /// Dock and Float only change the stored DockedLocation and raise AfterDockChange, and no
        /// control is moved or resized; the real manager moves the pane to that side or into a
        /// floating window.
        /// </summary>
        public void Dock(DockedSide side)
        {
            switch (side)
            {
                case DockedSide.Left: DockedLocation = DockedLocation.DockedLeft; break;
                case DockedSide.Right: DockedLocation = DockedLocation.DockedRight; break;
                case DockedSide.Top: DockedLocation = DockedLocation.DockedTop; break;
                default: DockedLocation = DockedLocation.DockedBottom; break;
            }
            manager?.ApplyLocation(this);
        }

        public void Float()
        {
            DockedLocation = DockedLocation.Floating;
            manager?.ApplyLocation(this);
        }
    }

    public class DockableControlPane : DockablePaneBase
    {
        public DockableControlPane() { }
        public DockableControlPane(Control control) { Control = control; }
        /// <summary>
        /// Only the id is kept here; the parent ids and indexes that place the pane in the real
        /// layout are dropped.
        /// </summary>
        public DockableControlPane(Guid id, Guid floatingParentId, int floatingIndex, Guid dockedParentId, int dockedIndex) { Id = id; }
        public DockableControlPane(string key, string text, Control control) { Key = key; Text = text; Control = control; }
        public Guid Id { get; private set; }
        public Control Control { get; set; }
        public Rectangle OriginalControlBounds { get; set; }
        public Size FlyoutSize { get; set; }
        public bool Pinned { get; set; } = true;
        public bool IsVisible { get { return Control != null && Control.Visible; } }
    }

    public class DockAreasCollection : IEnumerable<DockAreaPane>
    {
        private readonly List<DockAreaPane> list = new List<DockAreaPane>();
        private readonly UltraDockManager manager;
        internal DockAreasCollection(UltraDockManager m) { manager = m; }
        public int Count { get { return list.Count; } }
        public DockAreaPane this[int index] { get { return list[index]; } }
        public void AddRange(DockAreaPane[] panes) { foreach (var p in panes) Add(p); }
        public DockAreaPane Add(DockAreaPane p) { p.manager = manager; list.Add(p); return p; }
        public IEnumerator<DockAreaPane> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>
    /// The manager's settings are plain stored values: it builds, splits and drags no docking areas
    /// around HostControl as the real manager does, because the designer code places the
    /// WindowDockingArea and DockableWindow controls itself.
    /// </summary>
    public class UltraDockManager : Component, ISupportInitialize
    {
        public UltraDockManager() { DockAreas = new DockAreasCollection(this); }
        public UltraDockManager(IContainer container) : this() { container?.Add(this); }

        public DockAreasCollection DockAreas { get; private set; }
        public DockablePaneSettings DefaultPaneSettings { get; } = new DockablePaneSettings();
        public Control HostControl { get; set; }
        public bool ShowCloseButton { get; set; } = true;
        public DragWindowStyle DragWindowStyle { get; set; }
        public object UseOsThemes { get; set; }
        public CaptionStyle CaptionStyle { get; set; }
        public bool CompressUnpinnedTabs { get; set; }
        public DragIndicatorStyle DragIndicatorStyle { get; set; }
        public int SplitterBarWidth { get; set; } = 5;
        public bool UseAppStyling { get; set; } = true;
        public object WindowStyle { get; set; }
        public object AnimationEnabled { get; set; }

        public event PaneEventHandler AfterDockChange;

        public DockableControlPane PaneFromControl(Control control)
        {
            foreach (var a in DockAreas)
                foreach (var p in a.AllControlPanes())
                    if (p.Control == control) return p;
            return null;
        }

        internal void ApplyLocation(DockAreaPane pane)
        {
            AfterDockChange?.Invoke(this, new PaneEventArgs(pane));
        }

        /// <summary>Saves the layout (the pane locations and sizes) to a stream.</summary>
        public void SaveAsBinary(Stream stream)
        {
            var w = new BinaryWriter(stream);
            w.Write("UDM1");
            w.Write(DockAreas.Count);
            foreach (var a in DockAreas) { w.Write((int)a.DockedLocation); w.Write(a.Size.Width); w.Write(a.Size.Height); }
            w.Flush();
        }

        public void SaveAsBinary(string fileName) { using (var f = File.Create(fileName)) SaveAsBinary(f); }

        /// <summary>
        /// Areas are matched by position, the stored location is read and skipped, and only sizes
        /// are restored; an unknown tag or a short stream ends the load silently, where the real
        /// manager restores the whole layout.
        /// </summary>
        public void LoadFromBinary(Stream stream)
        {
            try
            {
                var r = new BinaryReader(stream);
                if (r.ReadString() != "UDM1") return;
                int n = r.ReadInt32();
                for (int i = 0; i < n && i < DockAreas.Count; i++)
                {
                    r.ReadInt32();
                    DockAreas[i].Size = new Size(r.ReadInt32(), r.ReadInt32());
                }
            }
            catch (EndOfStreamException) { }
        }

        public void LoadFromBinary(string fileName) { using (var f = File.OpenRead(fileName)) LoadFromBinary(f); }

        public void LoadFromBinary(byte[] data) { if (data != null) using (var m = new MemoryStream(data)) LoadFromBinary(m); }

        public void BeginInit() { }
        public void EndInit() { }
    }

    /// <summary>The side area that holds docked windows.</summary>
    [ToolboxItem(false)]
    public class WindowDockingArea : Panel
    {
        public UltraDockManager Owner { get; set; }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            // an area whose panes are all unpinned (their windows sit in the fly-out area) holds none and takes no room
            if (Controls.Count == 0 && Dock != DockStyle.Fill && Dock != DockStyle.None) { if (Dock == DockStyle.Top || Dock == DockStyle.Bottom) Height = 0; else Width = 0; return; }
            var wins = new List<DockableWindow>();
            foreach (Control c in Controls) if (c is DockableWindow w && w.Visible) wins.Add(w);
            // With several visible windows the area leaves their bounds alone, and only a single
            // window is sized to the area less a five-pixel strip on its inner edge; the real
            // manager splits the area among its panes.
            if (wins.Count != 1) return;
            var r = ClientRectangle;
            int s = 5;
            switch (Dock)
            {
                case DockStyle.Left: r.Width = Math.Max(0, r.Width - s); break;
                case DockStyle.Right: r.X += s; r.Width = Math.Max(0, r.Width - s); break;
                case DockStyle.Top: r.Height = Math.Max(0, r.Height - s); break;
                case DockStyle.Bottom: r.Y += s; r.Height = Math.Max(0, r.Height - s); break;
            }
            wins[0].Bounds = r;
        }

        protected override void OnResize(EventArgs eventargs) { base.OnResize(eventargs); PerformLayout(); }
    }

    /// <summary>A docked window; its control fills it.</summary>
    [ToolboxItem(false)]
    public class DockableWindow : Panel
    {
        public UltraDockManager Owner { get; set; }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            if (Controls.Count == 1 && Controls[0].Dock == DockStyle.None) Controls[0].Bounds = ClientRectangle;
        }

        protected override void OnResize(EventArgs eventargs) { base.OnResize(eventargs); PerformLayout(); }
    }

    /// <summary>The strip of tabs of the unpinned panes docked on its side; a click on a tab flies its pane out.</summary>
    [ToolboxItem(false)]
    public class UnpinnedTabArea : Control
    {
        public UnpinnedTabArea() { SetStyle(ControlStyles.ResizeRedraw, true); SetStyle(ControlStyles.Selectable, false); }
        public UltraDockManager Owner { get; set; }

        private bool Across { get { return Dock == DockStyle.Top || Dock == DockStyle.Bottom; } }

        /// <summary>The unpinned panes of this side, each with the bounds of its tab.</summary>
        private List<KeyValuePair<DockableControlPane, Rectangle>> Tabs()
        {
            var tabs = new List<KeyValuePair<DockableControlPane, Rectangle>>();
            var side = Dock == DockStyle.Left ? DockedLocation.DockedLeft : Dock == DockStyle.Right ? DockedLocation.DockedRight : Dock == DockStyle.Top ? DockedLocation.DockedTop : DockedLocation.DockedBottom;
            int at = 0;
            if (Owner != null)
                foreach (var a in Owner.DockAreas)
                    if (a.DockedLocation == side)
                        foreach (var p in a.AllControlPanes())
                            if (!p.Pinned && !p.Closed)
                            {
                                int len = TextRenderer.MeasureText(p.Text ?? "", Font).Width + 16;
                                tabs.Add(new KeyValuePair<DockableControlPane, Rectangle>(p, Across ? new Rectangle(at, 0, len, Height - 1) : new Rectangle(0, at, Width - 1, len)));
                                at += len + 2;
                            }
            return tabs;
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            using (var format = new StringFormat { Alignment = StringAlignment.Center, LineAlignment = StringAlignment.Center, FormatFlags = Across ? 0 : StringFormatFlags.DirectionVertical })
                foreach (var t in Tabs())
                {
                    e.Graphics.FillRectangle(SystemBrushes.ControlLightLight, t.Value);
                    e.Graphics.DrawRectangle(SystemPens.ControlDark, t.Value);
                    e.Graphics.DrawString(t.Key.Text, Font, SystemBrushes.ControlText, t.Value, format);
                }
        }

        protected override void OnMouseDown(MouseEventArgs e)
        {
            base.OnMouseDown(e);
            foreach (var t in Tabs())
                if (t.Value.Contains(e.Location) && Parent != null)
                    foreach (Control c in Parent.Controls)
                        if (c is AutoHideControl fly && fly.Owner == Owner) fly.FlyOut(t.Key, this);
        }
    }

    /// <summary>The fly-out area of unpinned panes: hidden until a pane's tab is clicked; then it shows that pane's window
    /// beside the tab area, at the pane's FlyoutSize, over what lies there, and hides again when the focus leaves it.</summary>
    [ToolboxItem(false)]
    public class AutoHideControl : Control
    {
        public AutoHideControl() { Visible = false; }
        public UltraDockManager Owner { get; set; }

        internal void FlyOut(DockableControlPane pane, UnpinnedTabArea tabs)
        {
            var win = pane.Control?.Parent as DockableWindow;
            if (win == null || win.Parent != this) return;
            var b = tabs.Bounds;
            int depth = tabs.Dock == DockStyle.Top || tabs.Dock == DockStyle.Bottom ? pane.FlyoutSize.Height : pane.FlyoutSize.Width;
            switch (tabs.Dock)
            {
                case DockStyle.Top: Bounds = new Rectangle(b.Left, b.Bottom, b.Width, depth); break;
                case DockStyle.Bottom: Bounds = new Rectangle(b.Left, b.Top - depth, b.Width, depth); break;
                case DockStyle.Left: Bounds = new Rectangle(b.Right, b.Top, depth, b.Height); break;
                default: Bounds = new Rectangle(b.Left - depth, b.Top, depth, b.Height); break;
            }
            foreach (Control c in Controls) c.Visible = c == win;
            win.Bounds = ClientRectangle;
            Visible = true;
            BringToFront();
            if (!pane.Control.Focus()) Focus();
        }

        protected override void OnLeave(EventArgs e)
        {
            base.OnLeave(e);
            Visible = false;
        }
    }
}
