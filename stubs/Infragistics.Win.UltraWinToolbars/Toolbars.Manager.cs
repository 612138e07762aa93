// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinToolbars): the toolbars manager, toolbars,
// ribbon, dock areas and event arguments. Written from the callers in ElroVio, on System.Windows.Forms.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    // ---------------------------------------------------------------- event args

    public class ToolClickEventArgs : EventArgs
    {
        public ToolClickEventArgs(ToolBase tool, ListToolItem listToolItem) { Tool = tool; ListToolItem = listToolItem; }
        public ToolBase Tool { get; private set; }
        public ListToolItem ListToolItem { get; private set; }
    }

    public class ListToolItem
    {
        public string Key { get; set; }
        public string Text { get; set; }
    }

    public class ToolEventArgs : EventArgs
    {
        public ToolEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; private set; }
    }

    public class CancelableToolEventArgs : CancelEventArgs
    {
        public CancelableToolEventArgs(ToolBase tool) { Tool = tool; }
        public ToolBase Tool { get; private set; }
    }

    public class BeforeToolDropdownEventArgs : CancelableToolEventArgs
    {
        public BeforeToolDropdownEventArgs(ToolBase tool) : base(tool) { }
    }

    public class ToolDropdownEventArgs : ToolEventArgs
    {
        public ToolDropdownEventArgs(ToolBase tool) : base(tool) { }
    }

    public class BeforeDisplayCustomizeDialogEventArgs : CancelEventArgs
    {
        public BeforeDisplayCustomizeDialogEventArgs() { }
        public Form Dialog { get; set; }
    }

    public class RibbonTabEventArgs : EventArgs
    {
        public RibbonTabEventArgs(RibbonTab tab) { Tab = tab; }
        public RibbonTab Tab { get; private set; }
    }

    public class GalleryToolItemEventArgs : EventArgs
    {
        public GalleryToolItemEventArgs(PopupGalleryTool tool, GalleryToolItem item) { GalleryTool = tool; Item = item; }
        public PopupGalleryTool GalleryTool { get; private set; }
        public GalleryToolItem Item { get; private set; }
    }

    public delegate void ToolClickEventHandler(object sender, ToolClickEventArgs e);
    public delegate void ToolEventHandler(object sender, ToolEventArgs e);
    public delegate void BeforeToolDropdownEventHandler(object sender, BeforeToolDropdownEventArgs e);
    public delegate void ToolDropdownEventHandler(object sender, ToolDropdownEventArgs e);
    public delegate void BeforeDisplayCustomizeDialogEventHandler(object sender, BeforeDisplayCustomizeDialogEventArgs e);
    public delegate void RibbonTabEventHandler(object sender, RibbonTabEventArgs e);
    public delegate void GalleryToolItemEventHandler(object sender, GalleryToolItemEventArgs e);

    // ---------------------------------------------------------------- settings (set only)

    public class ToolbarSettings
    {
        public GrabHandleStyle GrabHandleStyle { get; set; }
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
        public object AllowCustomize { get; set; }
        public object AllowHiding { get; set; }
        public object AllowFloating { get; set; }
        public object AllowDockRight { get; set; }
        public object AllowDockLeft { get; set; }
        public object AllowDockBottom { get; set; }
        public object AllowDockTop { get; set; }
        public object FillEntireRow { get; set; }
        public int PaddingBottom { get; set; }
        public int PaddingTop { get; set; }
        public int PaddingLeft { get; set; }
        public int PaddingRight { get; set; }
        public object CaptionPlacement { get; set; }
        public int ToolSpacing { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public object UseLargeImages { get; set; }
        public object ShowToolTips { get; set; }
    }

    public class MenuSettings
    {
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
        public object IsSideStripVisible { get; set; }
        public object UseLargeImages { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
    }

    public class RibbonGroupSettings
    {
        public object CanCollapse { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
    }

    public class ApplicationMenuAreaSettings
    {
        public object UseLargeImages { get; set; }
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public int PaddingTop { get; set; }
        public int PaddingBottom { get; set; }
        public int PaddingLeft { get; set; }
        public int PaddingRight { get; set; }
        public object CaptionPlacement { get; set; }
        public object FillEntireRow { get; set; }
        public object AllowCustomize { get; set; }
        public GrabHandleStyle GrabHandleStyle { get; set; }
    }

    // ---------------------------------------------------------------- toolbars

    public class UltraToolbar : IToolsOwner
    {
        private bool visible = true;
        internal UltraToolbarsManager manager;
        internal ToolStrip Strip;

        public UltraToolbar(string key)
        {
            Key = key;
            Text = key;
            NonInheritedTools = new ToolsCollection(this);
        }

        UltraToolbarsManager IToolsOwner.Manager { get { return manager; } }

        public string Key { get; private set; }
        public string Text { get; set; }
        public bool Visible
        {
            get { return visible; }
            set { visible = value; if (Strip != null && !Strip.IsDisposed) { Strip.Visible = value; manager?.RelayoutHost(); } }
        }
        public ToolsCollection NonInheritedTools { get; private set; }
        public ToolsCollection Tools { get { return NonInheritedTools; } }
        public ToolbarSettings Settings { get; } = new ToolbarSettings();
        public int DockedColumn { get; set; }
        public int DockedRow { get; set; }
        public DockedPosition DockedPosition { get; set; }
        public bool IsMainMenuBar { get; set; }
        public bool ShowInToolbarList { get; set; } = true;
        public Size FloatingSize { get; set; }
        public Point FloatingLocation { get; set; }
        public object Tag { get; set; }
    }

    public class UltraTaskPaneToolbar : UltraToolbar
    {
        public UltraTaskPaneToolbar(string key) : base(key) { }
        public int DockedContentExtent { get; set; }
        public Size FloatingContentSize { get; set; }
        public string HomeTaskPaneToolKey { get; set; }
        public NavigationButtonStyle NavigationButtonStyle { get; set; }
        public string SelectedTaskPaneToolKey { get; set; }
        public object ShowHomeButton { get; set; }
    }

    public class UltraToolbarsCollection : IEnumerable<UltraToolbar>
    {
        private readonly List<UltraToolbar> list = new List<UltraToolbar>();
        private readonly UltraToolbarsManager manager;
        internal UltraToolbarsCollection(UltraToolbarsManager m) { manager = m; }
        public int Count { get { return list.Count; } }
        public UltraToolbar this[int index] { get { return list[index]; } }
        public UltraToolbar this[string key]
        {
            get
            {
                var t = list.Find(x => x.Key == key) ?? list.Find(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (t == null) throw new ArgumentException("Key not found: " + key, "key");
                return t;
            }
        }
        public bool Exists(string key) { return list.Exists(x => x.Key == key); }
        public void AddRange(UltraToolbar[] toolbars) { foreach (var t in toolbars) { t.manager = manager; list.Add(t); } manager.StructureChanged(); }
        public UltraToolbar Add(UltraToolbar t) { t.manager = manager; list.Add(t); manager.StructureChanged(); return t; }
        public UltraToolbar Add(string key) { return Add(new UltraToolbar(key)); }
        public void Remove(UltraToolbar t) { list.Remove(t); manager.StructureChanged(); }
        public IEnumerator<UltraToolbar> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    // ---------------------------------------------------------------- ribbon

    public class RibbonGroup : IToolsOwner
    {
        internal RibbonTab tab;
        public RibbonGroup(string key) { Key = key; Caption = key; Tools = new ToolsCollection(this); }
        public RibbonGroup(string key, string caption) : this(key) { Caption = caption; }
        UltraToolbarsManager IToolsOwner.Manager { get { return tab?.ribbon?.manager; } }
        public string Key { get; private set; }
        public string Caption { get; set; }
        public ToolsCollection Tools { get; private set; }
        public RibbonGroupSettings Settings { get; } = new RibbonGroupSettings();
        public RibbonToolSize PreferredToolSize { get; set; }
        public RibbonGroupLayoutAlignment LayoutAlignment { get; set; }
        public int MergeOrder { get; set; }
        public bool Visible { get; set; } = true;
        public RibbonTab Tab { get { return tab; } }
    }

    public class RibbonGroupCollection : IEnumerable<RibbonGroup>
    {
        private readonly List<RibbonGroup> list = new List<RibbonGroup>();
        private readonly RibbonTab tab;
        internal RibbonGroupCollection(RibbonTab t) { tab = t; }
        public int Count { get { return list.Count; } }
        public RibbonGroup this[int index] { get { return list[index]; } }
        public RibbonGroup this[string key]
        {
            get
            {
                var g = list.Find(x => x.Key == key);
                if (g == null) throw new ArgumentException("Key not found: " + key, "key");
                return g;
            }
        }
        public bool Exists(string key) { return list.Exists(x => x.Key == key); }
        public void AddRange(RibbonGroup[] groups) { foreach (var g in groups) { g.tab = tab; list.Add(g); } tab.ribbon?.manager?.StructureChanged(); }
        public RibbonGroup Add(RibbonGroup g) { g.tab = tab; list.Add(g); tab.ribbon?.manager?.StructureChanged(); return g; }
        public RibbonGroup Add(string key) { return Add(new RibbonGroup(key)); }
        public IEnumerator<RibbonGroup> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class RibbonTab
    {
        private bool visible = true;
        internal Ribbon ribbon;
        public RibbonTab(string key) { Key = key; Caption = key; Groups = new RibbonGroupCollection(this); }
        public RibbonTab(string key, string caption) : this(key) { Caption = caption; }
        public string Key { get; private set; }
        public string Caption { get; set; }
        public bool Visible { get { return visible; } set { visible = value; ribbon?.manager?.StructureChanged(); } }
        public RibbonGroupCollection Groups { get; private set; }
        public int MergeOrder { get; set; }
        public object Tag { get; set; }
        public bool Selected { get { return ribbon != null && ribbon.SelectedTab == this; } }
        public int Index { get { return ribbon == null ? -1 : ribbon.Tabs.IndexOf(this); } }
    }

    public class RibbonTabCollection : IEnumerable<RibbonTab>
    {
        private readonly List<RibbonTab> list = new List<RibbonTab>();
        private readonly Ribbon ribbon;
        internal RibbonTabCollection(Ribbon r) { ribbon = r; }
        internal RibbonTabCollection(Ribbon r, IEnumerable<RibbonTab> merged) { ribbon = r; list.AddRange(merged); }
        public int Count { get { return list.Count; } }
        public RibbonTab this[int index] { get { return list[index]; } }
        public RibbonTab this[string key]
        {
            get
            {
                var t = list.Find(x => x.Key == key) ?? list.Find(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (t == null) throw new ArgumentException("Key not found: " + key, "key");
                return t;
            }
        }
        public int IndexOf(RibbonTab t) { return list.IndexOf(t); }
        public bool Exists(string key) { return list.Exists(x => x.Key == key); }
        public void AddRange(RibbonTab[] tabs) { foreach (var t in tabs) { t.ribbon = ribbon; list.Add(t); } ribbon.manager?.StructureChanged(); }
        public RibbonTab Add(RibbonTab t) { t.ribbon = ribbon; list.Add(t); ribbon.manager?.StructureChanged(); return t; }
        public RibbonTab Add(string key) { return Add(new RibbonTab(key)); }
        public IEnumerator<RibbonTab> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>A tools area of the ribbon (quick access toolbar, tab item toolbar, application menu areas...).</summary>
    public class ToolsArea : IToolsOwner
    {
        internal UltraToolbarsManager manager;
        internal ToolsArea(UltraToolbarsManager m) { manager = m; NonInheritedTools = new ToolsCollection(this); }
        UltraToolbarsManager IToolsOwner.Manager { get { return manager; } }
        public ToolsCollection NonInheritedTools { get; private set; }
        public ToolsCollection Tools { get { return NonInheritedTools; } }
    }

    public class QuickAccessToolbar : ToolsArea
    {
        private bool visible = true;
        internal QuickAccessToolbar(UltraToolbarsManager m) : base(m) { }
        public bool Visible { get { return visible; } set { visible = value; manager?.StructureChanged(); } }
        public QuickAccessToolbarLocation Location { get; set; }
    }

    public class TabItemToolbar : ToolsArea
    {
        internal TabItemToolbar(UltraToolbarsManager m) : base(m) { }
        public ApplicationMenuAreaSettings Settings { get; } = new ApplicationMenuAreaSettings();
    }

    public class ApplicationMenuArea : ToolsArea
    {
        internal ApplicationMenuArea(UltraToolbarsManager m) : base(m) { }
        public ApplicationMenuAreaSettings Settings { get; } = new ApplicationMenuAreaSettings();
        public int MaxWidth { get; set; }
        public int MinWidth { get; set; }
    }

    public class ApplicationMenuFooterToolbar : ToolsArea
    {
        internal ApplicationMenuFooterToolbar(UltraToolbarsManager m) : base(m) { }
        public ApplicationMenuAreaSettings Settings { get; } = new ApplicationMenuAreaSettings();
    }

    public class ApplicationMenu2010NavigationMenu : ToolsArea
    {
        internal ApplicationMenu2010NavigationMenu(UltraToolbarsManager m) : base(m) { }
        public ApplicationMenuAreaSettings Settings { get; } = new ApplicationMenuAreaSettings();
    }

    public class ApplicationMenu
    {
        internal UltraToolbarsManager manager;
        internal ApplicationMenu(UltraToolbarsManager m)
        {
            manager = m;
            ToolAreaLeft = new ApplicationMenuArea(m);
            ToolAreaRight = new ApplicationMenuArea(m);
            FooterToolbar = new ApplicationMenuFooterToolbar(m);
        }
        public ApplicationMenuArea ToolAreaLeft { get; private set; }
        public ApplicationMenuArea ToolAreaRight { get; private set; }
        public ApplicationMenuFooterToolbar FooterToolbar { get; private set; }
        public bool IsOpen { get { return manager.appMenuItem != null && manager.appMenuItem.DropDown.Visible; } }
        public void CloseUp() { try { manager.appMenuItem?.DropDown.Close(); } catch { } }
    }

    public class ApplicationMenu2010
    {
        internal ApplicationMenu2010(UltraToolbarsManager m) { NavigationMenu = new ApplicationMenu2010NavigationMenu(m); }
        public ApplicationMenu2010NavigationMenu NavigationMenu { get; private set; }
    }

    public class Ribbon
    {
        private bool visible;
        private RibbonTab selectedTab;
        internal UltraToolbarsManager manager;

        internal Ribbon(UltraToolbarsManager m)
        {
            manager = m;
            lock (all) { all.RemoveAll(w => !w.IsAlive); all.Add(new WeakReference(this)); }
            NonInheritedRibbonTabs = new RibbonTabCollection(this);
            ApplicationMenu = new ApplicationMenu(m);
            ApplicationMenu2010 = new ApplicationMenu2010(m);
            QuickAccessToolbar = new QuickAccessToolbar(m);
            TabItemToolbar = new TabItemToolbar(m);
        }

        public bool Visible { get { return visible; } set { visible = value; manager.StructureChanged(); } }
        public string Caption { get; set; }
        public string FileMenuButtonCaption { get; set; }
        public FileMenuStyle FileMenuStyle { get; set; }
        public bool IsMinimized { get; set; }
        public RibbonTabCollection NonInheritedRibbonTabs { get; private set; }
        public RibbonTabCollection Tabs { get { return MergedTabs() ?? NonInheritedRibbonTabs; } }

        // MDI merging: the ribbon of an MDI parent holds, after its own tabs, the tabs of the active child's ribbon.
        private static readonly List<WeakReference> all = new List<WeakReference>();
        private RibbonTabCollection MergedTabs()
        {
            var f = manager?.DockWithinContainer as Form ?? manager?.DockWithinContainer?.FindForm();
            if (f == null || !f.IsMdiContainer || f.MdiChildren.Length == 0) return null;
            var child = f.ActiveMdiChild ?? f.MdiChildren[f.MdiChildren.Length - 1];
            Ribbon cr = null;
            lock (all) foreach (var w in all) { var r = w.Target as Ribbon; if (r != null && r != this && r.manager != null && r.manager.MdiMergeable && r.manager.DockWithinContainer == child) cr = r; }
            if (cr == null || cr.NonInheritedRibbonTabs.Count == 0) return null;
            return new RibbonTabCollection(this, NonInheritedRibbonTabs.Concat(cr.NonInheritedRibbonTabs));
        }
        /// <summary>The ribbon of the manager docked within this form, or null.</summary>
        internal static Ribbon Of(Control form)
        {
            if (form == null) return null;
            lock (all) foreach (var w in all) { var r = w.Target as Ribbon; if (r != null && r.manager != null && r.manager.DockWithinContainer == form) return r; }
            return null;
        }
        public ApplicationMenu ApplicationMenu { get; private set; }
        public ApplicationMenu2010 ApplicationMenu2010 { get; private set; }
        public QuickAccessToolbar QuickAccessToolbar { get; private set; }
        public TabItemToolbar TabItemToolbar { get; private set; }

        internal void SelectFirstTab()
        {
            if (selectedTab != null) return;
            foreach (var t in Tabs) if (t.Visible) { SelectedTab = t; return; }
        }

        public RibbonTab SelectedTab
        {
            get
            {
                if (selectedTab == null || !selectedTab.Visible)
                    foreach (var t in Tabs) if (t.Visible) return t;
                return selectedTab;
            }
            set
            {
                if (value != null && value.ribbon != null && value.ribbon != this) { value.ribbon.SelectedTab = value; return; }
                if (selectedTab == value) return;
                selectedTab = value;
                manager.OnRibbonTabSelected(value);
            }
        }
    }

    public class MiniToolbar : ToolsArea
    {
        internal MiniToolbar(UltraToolbarsManager m) : base(m) { }
        public int ToolRowCount { get; set; }
    }

    // ---------------------------------------------------------------- dock area

    /// <summary>The place on the form where the manager shows its toolbars (the top area holds the shown strips;
    /// the others collapse).</summary>
    [ToolboxItem(false)]
    public class UltraToolbarsDockArea : Control
    {
        private DockedPosition dockedPosition;
        private UltraToolbarsManager toolbarsManager;

        public UltraToolbarsDockArea()
        {
            SetStyle(ControlStyles.SupportsTransparentBackColor, true);
            SetStyle(ControlStyles.Selectable, false); // Tab passes it by, as the library's
            SetDockFromPosition();
        }

        public DockedPosition DockedPosition
        {
            get { return dockedPosition; }
            set { dockedPosition = value; SetDockFromPosition(); }
        }

        public UltraToolbarsManager ToolbarsManager
        {
            get { return toolbarsManager; }
            set { toolbarsManager = value; toolbarsManager?.DockAreaAttached(this); }
        }

        public int InitialResizeAreaExtent { get; set; }
        public bool UseAppStyling { get; set; }

        private void SetDockFromPosition()
        {
            switch (dockedPosition)
            {
                case DockedPosition.Top: Dock = DockStyle.Top; break;
                case DockedPosition.Bottom: Dock = DockStyle.Bottom; break;
                case DockedPosition.Left: Dock = DockStyle.Left; break;
                case DockedPosition.Right: Dock = DockStyle.Right; break;
            }
            Relayout();
        }

        /// <summary>Stacks the shown strips and sizes the area to them (an empty area takes no room).</summary>
        internal void Relayout()
        {
            int total = LayoutStrips();
            if (dockedPosition == DockedPosition.Top || dockedPosition == DockedPosition.Bottom)
            {
                if (Height != total) Height = total;
            }
            else if (Width != 0) Width = 0;
        }

        private int LayoutStrips()
        {
            int y = 0;
            int w = Math.Max(Width, 1);
            if (Parent != null && (dockedPosition == DockedPosition.Top || dockedPosition == DockedPosition.Bottom)) w = Math.Max(w, Parent.ClientSize.Width);
            foreach (Control c in Controls)
            {
                if (!IsStripShown(c)) continue;
                if (c is ToolStrip ts)
                {
                    ts.AutoSize = false;
                    ts.LayoutStyle = (ts.Tag as UltraToolbar)?.IsMainMenuBar == true ? ToolStripLayoutStyle.Flow : ToolStripLayoutStyle.HorizontalStackWithOverflow;
                }
                int h = c.GetPreferredSize(new Size(w, 0)).Height;
                // a ribbon group holding a control (frmDruckvorlagen's page size and margins, three rows) is as tall as it; a main menu bar as its rows
                if (c is ToolStrip s) h = Math.Max(Math.Min(Math.Max(h, 25), s.LayoutStyle == ToolStripLayoutStyle.Flow ? int.MaxValue : 40), s.Items.OfType<ToolStripControlHost>().Where(i => i.Tag is ToolItemInfo t && t.Tool.Root is ControlContainerTool).Select(i => i.Control.Height + i.Margin.Vertical + s.Padding.Vertical).DefaultIfEmpty(0).Max());
                c.SetBounds(0, y, w, h);
                y += h;
            }
            return y;
        }

        private static bool IsStripShown(Control c)
        {
            var ts = c as ToolStrip;
            var tb = ts?.Tag as UltraToolbar;
            if (tb != null) return tb.Visible;
            var flag = c.Tag as string;
            if (flag == "hidden") return false;
            return true;
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            Relayout();
        }

        /// <summary>An area without shown strips takes no room (the designer gives it a few pixels).</summary>
        protected override void SetBoundsCore(int x, int y, int width, int height, BoundsSpecified specified)
        {
            if (Controls.Count == 0)
            {
                if (dockedPosition == DockedPosition.Left || dockedPosition == DockedPosition.Right) width = 0;
                else height = 0;
            }
            base.SetBoundsCore(x, y, width, height, specified);
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); PerformLayout(); }

        /// <summary>A strip places its items once more after each layout: Mono's layout left an item back from the overflow where
        /// the overflow had put it (frmMailMerge's Suchen at x = 1, over Öffnen) and placed right-aligned items by their widths
        /// before (FChild's Druckmanager 16 px over Kopiendruck).</summary>
        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (!(e.Control is ToolStrip ts)) return;
            ts.OverflowButton.DropDown = new ScrollingOverflow(ts.OverflowButton);
            ts.LayoutCompleted += (s, a) => { ts.LayoutEngine.Layout(ts, new LayoutEventArgs(ts, null)); PlaceItems(ts); };
            bool mine = false;
            ts.HandleCreated += (s, a) => { if (ts.RecreatingHandle && !mine) ts.BeginInvoke((Action)(() => { mine = true; recreateHandle.Invoke(ts, null); mine = false; })); };
        }

        /// <summary>A strip made anew (its form made an MDI child after it was shown: text window's Druck) is made anew once more: Mono
        /// left the old window of a control on it over the new strip (FontName's box, 150 px from x 718, over the Bearbeiten row's ▾,
        /// which then took no click).</summary>
        private static readonly MethodInfo recreateHandle = typeof(Control).GetMethod("RecreateHandle", BindingFlags.Instance | BindingFlags.NonPublic);

        private static readonly MethodInfo setBounds = typeof(ToolStripItem).GetMethod("SetBounds", BindingFlags.Instance | BindingFlags.NonPublic, null, new[] { typeof(Rectangle) }, null);

        /// <summary>Right-aligned items end at the shown overflow button (Mono's layout ended them at the strip's edge, under the
        /// button); a Spring tool takes the free width, the tools after it at its right.</summary>
        private static void PlaceItems(ToolStrip ts)
        {
            var shown = ts.Items.Cast<ToolStripItem>().Where(i => i.Placement == ToolStripItemPlacement.Main && i.Available).ToList();
            int ovf = ts.OverflowButton.Available ? ts.OverflowButton.Width : 0;
            foreach (var i in shown) if (i.Alignment == ToolStripItemAlignment.Right) Move(i, -ovf, 0);
            var left = shown.Where(i => i.Alignment == ToolStripItemAlignment.Left).ToList();
            int k = left.FindIndex(i => (i.Tag as ToolItemInfo)?.Tool?.SharedProps.Spring == true);
            if (k < 0) return;
            int end = shown.Where(i => i.Alignment == ToolStripItemAlignment.Right).Select(i => i.Bounds.Left - i.Margin.Left).DefaultIfEmpty(ts.DisplayRectangle.Right - ovf).Min();
            int free = end - left[left.Count - 1].Bounds.Right - left[left.Count - 1].Margin.Right;
            if (free <= 0) return;
            Move(left[k], 0, free);
            for (int j = k + 1; j < left.Count; j++) Move(left[j], free, 0);
        }

        private static void Move(ToolStripItem i, int dx, int dw)
        {
            if (dx != 0 || dw != 0) setBounds.Invoke(i, new object[] { new Rectangle(i.Bounds.X + dx, i.Bounds.Y, i.Bounds.Width + dw, i.Bounds.Height) });
        }

        /// <summary>A strip's ▾ list, no taller than the screen's working area (Mono's grew below the screen: at 1024x768 the text window's
        /// Überschreiben and Steuerzeichen lay out of reach). Where its tools need more room it shows arrows at its top and bottom, as
        /// the library does; a click on one scrolls the list by a row. Tools not wholly between the arrows lie outside the list.</summary>
        private sealed class ScrollingOverflow : ToolStripOverflow, IMessageFilter
        {
            private const int Arrow = 16, Row = 25;
            private int full, top;

            public ScrollingOverflow(ToolStripItem owner) : base(owner) { DefaultDropDownDirection = ToolStripDropDownDirection.BelowLeft; } // opens as Mono's own overflow

            private Rectangle Area { get { return Screen.FromRectangle(Bounds).WorkingArea; } } // not FromControl: its PointToScreen during a strip's layout in a window being made an MDI child gave X errors
            private int MaxTop { get { return full > Height ? full - Height + 2 * Arrow : 0; } }

            public override Size GetPreferredSize(Size constrainingSize)
            {
                var s = base.GetPreferredSize(constrainingSize);
                full = s.Height;
                return new Size(s.Width, Math.Min(s.Height, Area.Height));
            }

            protected override void OnLayout(LayoutEventArgs e)
            {
                base.OnLayout(e);
                top = Math.Min(top, MaxTop);
                if (MaxTop == 0) return;
                foreach (ToolStripItem i in DisplayedItems)
                {
                    var r = i.Bounds;
                    r.Y += Arrow - top;
                    if (r.Top < Arrow) r.Y -= Arrow + r.Height; // above the list, in their order
                    else if (r.Bottom > Height - Arrow) r.Y += Arrow + r.Height;
                    setBounds.Invoke(i, new object[] { r });
                }
            }

            protected override void OnOpening(CancelEventArgs e)
            {
                if (Bottom > Area.Bottom) Top = Math.Max(Area.Top, Area.Bottom - Height);
                base.OnOpening(e);
            }

            /// <summary>As the library's popups it closes when the program moves the focus from one control of its form to another while it
            /// is open (Schriftgröße puts it into the text after a size picked: the list stayed open and held Mono's keyboard; Mono moves it to
            /// the text's container as the list opens). A box of the list keeps it open until Return, which ends the entry and closes it as
            /// in the Schriftart box (a size typed: the program put the focus into the text at once, and Return went to the list). While a
            /// drop-down of the list has the focus (Schriftgröße's size list, Sonderzeichen; in FChild the focus leaves its form as the list
            /// opens) the list counts as the focused control, so a pick there that puts the focus into the text closes both, as a menu item
            /// does (the list stayed open: it saw no control, or the text before and after). So does a press that closes such a drop-down:
            /// a size picked with one click gives the size list the focus and the program puts it back into the text within the press, unseen
            /// at idle (the list stayed open). Closed, it lets go of the keyboard.</summary>
            private Control last;
            private ToolStripDropDown pressed;
            protected override void OnOpened(EventArgs e) { base.OnOpened(e); last = InForm; Application.Idle += FocusMoved; Application.AddMessageFilter(this); }
            protected override void OnClosed(ToolStripDropDownClosedEventArgs e) { Application.Idle -= FocusMoved; Application.RemoveMessageFilter(this); Infragistics.Win.Misc.UltraPopupControlContainer.GiveKeyboardBack(this); base.OnClosed(e); }
            public bool PreFilterMessage(ref Message m)
            {
                if (m.Msg != 0x201) return false; // WM_LBUTTONDOWN: the drop-down pressed in, if any
                pressed = Control.FromHandle(m.HWnd)?.TopLevelControl as ToolStripDropDown;
                return false;
            }
            private void FocusMoved(object s, EventArgs e)
            {
                var now = InForm;
                if (pressed != null && !pressed.Visible) last = this; // a pick there closed it
                pressed = null;
                if (now != null && last != null && now != last && !now.Contains(last))
                {
                    foreach (var i in DisplayedItems.OfType<ToolStripDropDownItem>()) if (i.DropDown.Visible) i.DropDown.Close(ToolStripDropDownCloseReason.AppFocusChange); // as a menu's
                    Close(ToolStripDropDownCloseReason.AppFocusChange);
                }
                last = now ?? (ContainsFocus ? null : this); // in a box of the list: none; in a drop-down of it (Schriftgröße's size list, Sonderzeichen): the list
            }
            private Control InForm => Infragistics.Win.Misc.UltraPopupControlContainer.FocusedControl(OwnerItem?.Owner?.FindForm());
            protected override bool ProcessDialogKey(Keys keyData)
            {
                if (base.ProcessDialogKey(keyData)) return true;
                if (keyData == Keys.Enter) Close(ToolStripDropDownCloseReason.Keyboard);
                return keyData == Keys.Enter;
            }

            protected override void OnMouseDown(MouseEventArgs e)
            {
                int d = MaxTop == 0 ? 0 : e.Y < Arrow ? -Row : e.Y >= Height - Arrow ? Row : 0;
                if (d == 0) { base.OnMouseDown(e); return; }
                top = Math.Max(0, top + d);
                PerformLayout();
            }

            protected override void OnPaint(PaintEventArgs e)
            {
                base.OnPaint(e);
                if (MaxTop == 0) return;
                ControlPaint.DrawScrollButton(e.Graphics, 1, 1, Width - 2, Arrow - 1, ScrollButton.Up, top > 0 ? ButtonState.Flat : ButtonState.Flat | ButtonState.Inactive);
                ControlPaint.DrawScrollButton(e.Graphics, 1, Height - Arrow, Width - 2, Arrow - 1, ScrollButton.Down, top < MaxTop ? ButtonState.Flat : ButtonState.Flat | ButtonState.Inactive);
            }
        }
    }
}
