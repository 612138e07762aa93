// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinTabControl and Infragistics.Win.UltraWinTabs).
// UltraTabControl is a WinForms control with its own strip of tab buttons above the page area; it shows the
// page of the selected tab, selects by key or index and raises SelectedTabChanging/SelectedTabChanged.
// The first selection, made while the control is initialized, raises the two events when the control is created (shown).
// Written from the callers in ElroVio.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinTabs
{
    /// <summary>
    /// Keeps an ordered list of tabs, each with a page, and shows only the selected tab's page,
    /// laid out under a ToolStrip whose buttons are rebuilt from the tabs on every change.
    /// Selection goes through SelectTab, which raises a cancellable SelectedTabChanging and then
    /// SelectedTabChanged and ActiveTabChanged. Between BeginInit and EndInit, selection events are
    /// held back, and EndInit picks the first visible tab if none is selected. A selection made
    /// without events is announced once when the control is created. The shared controls are moved
    /// onto whichever page is shown.
    /// </summary>
    public enum TabLayoutStyle
    {
        SingleRowAutoSize = 0, SingleRowFixed = 1, SingleRowSizeToFit = 2, SingleRowTabsPerRow = 3, MultiRowAutoSize = 4,
        MultiRowFixed = 5, MultiRowSizeToFit = 6, MultiRowTabsPerRow = 7, SingleRowFixedWithOverflow = 8
    }

    public enum TabOrientation
    {
        Default = 0, TopLeft = 1, TopRight = 2, BottomLeft = 3, BottomRight = 4, LeftTop = 5, LeftBottom = 6, RightTop = 7, RightBottom = 8
    }

    public enum TextOrientation { Default = 0, Horizontal = 1, Vertical = 2, HorizontalPlus90 = 3, HorizontalMinus90 = 4 }
}

namespace Infragistics.Win.UltraWinTabControl
{
    public enum UltraTabControlStyle
    {
        Default = 0, Flat = 1, NotePage = 2, NotePageFlat = 3, PropertyPage = 4, PropertyPage2003 = 5, StateButtons = 6,
        Excel = 7, Wizard = 8, VisualStudio = 9, Office2003 = 10, ExcelAutoform = 11, Office2007Ribbon = 12,
        VisualStudio2005 = 13, HotTrackTabs = 14, RoundedTabs = 15, Office2010Ribbon = 16, OneNote = 17
    }

    public enum UltraTabControlAction
    {
        ActivateFirstTab = 0, ActivateLastTab = 1, ActivateNextTab = 2, ActivatePreviousTab = 3,
        SelectActiveTab = 4, SelectNextTab = 5, SelectPreviousTab = 6, SelectNextTabWithWrap = 7,
        SelectPreviousTabWithWrap = 8, SelectFirstVisibleTab = 9, SelectLastVisibleTab = 10,
        SelectFirstTab = 11, SelectLastTab = 12, FirstTab = 13, LastTab = 14,
        SelectNextTabItemVisible = 15, SelectPreviousTabItemVisible = 16, CloseActiveTab = 17
    }

    public enum ViewStyle { Default = 0, Standard = 1, OfficeXP = 2, VisualStudio = 3, Office2007 = 4, VisualStudio2005 = 5, Office2003 = 6, Office2010 = 7 }

    public class Margins
    {
        public int Top { get; set; }
        public int Left { get; set; }
        public int Bottom { get; set; }
        public int Right { get; set; }
    }

    public class SelectedTabChangedEventArgs : EventArgs
    {
        public SelectedTabChangedEventArgs(UltraTab previous, UltraTab tab) { PreviousSelectedTab = previous; Tab = tab; }
        public UltraTab PreviousSelectedTab { get; private set; }
        public UltraTab Tab { get; private set; }
    }

    public class SelectedTabChangingEventArgs : CancelEventArgs
    {
        public SelectedTabChangingEventArgs(UltraTab tab) { Tab = tab; }
        public UltraTab Tab { get; private set; }
    }

    public class ActiveTabChangedEventArgs : EventArgs
    {
        public ActiveTabChangedEventArgs(UltraTab previous, UltraTab tab) { PreviousActiveTab = previous; Tab = tab; }
        public UltraTab PreviousActiveTab { get; private set; }
        public UltraTab Tab { get; private set; }
    }

    public delegate void SelectedTabChangedEventHandler(object sender, SelectedTabChangedEventArgs e);
    public delegate void SelectedTabChangingEventHandler(object sender, SelectedTabChangingEventArgs e);
    public delegate void ActiveTabChangedEventHandler(object sender, ActiveTabChangedEventArgs e);

    /// <summary>One tab: its header text and its page.</summary>
    public class UltraTab
    {
        private string text = "";
        private bool visible = true;
        private bool enabled = true;
        private UltraTabPageControl tabPage;
        internal UltraTabControlBase control;

        public UltraTab() { }
        public UltraTab(string key, string text) { Key = key; this.text = text ?? ""; }

        public string Key { get; set; }
        public object Tag { get; set; }
        public string ToolTipText { get; set; }
        /// <summary>
        /// These appearances and FixedWidth are stored but never read in this stub, so they change
        /// nothing on screen; the library's control uses them when it draws the tab.
        /// </summary>
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance ClientAreaAppearance { get; set; }
        public Infragistics.Win.Appearance SelectedAppearance { get; set; }
        public Infragistics.Win.Appearance ActiveAppearance { get; set; }
        public Infragistics.Win.Appearance HotTrackAppearance { get; set; }
        public int FixedWidth { get; set; }

        public string Text
        {
            get { return text; }
            set { text = value ?? ""; control?.UpdateHeaders(); }
        }

        public bool Visible
        {
            get { return visible; }
            set
            {
                if (visible == value) return;
                visible = value;
                control?.TabVisibilityChanged(this);
            }
        }

        public bool Enabled
        {
            get { return enabled; }
            set { enabled = value; control?.UpdateHeaders(); }
        }

        public UltraTabPageControl TabPage
        {
            get { return tabPage; }
            set { tabPage = value; if (value != null) value.Tab = this; }
        }

        public UltraTabControlBase TabControl { get { return control; } }

        public int Index { get { return control == null ? -1 : control.Tabs.IndexOf(this); } }
        public int VisibleIndex
        {
            get
            {
                if (control == null || !visible) return -1;
                int i = 0;
                foreach (var t in control.Tabs) { if (t == this) return i; if (t.Visible) i++; }
                return -1;
            }
        }

        public bool Selected
        {
            get { return control != null && control.SelectedTab == this; }
            set { if (value && control != null) control.SelectedTab = this; }
        }

        /// <summary>
        /// Active is only another name for Selected in this stub, while the library keeps the
        /// active tab (the one with the focus) apart from the selected one.
        /// </summary>
        public bool Active
        {
            get { return Selected; }
            set { Selected = value; }
        }

        /// <summary>
        /// This does nothing in this stub; the library scrolls the tab's header into view when the
        /// tabs don't all fit.
        /// </summary>
        public void EnsureTabInView() { }
        public override string ToString() { return text; }
    }

    public class UltraTabsCollection : IEnumerable<UltraTab>, IEnumerable
    {
        private readonly List<UltraTab> list = new List<UltraTab>();
        private readonly UltraTabControlBase owner;
        internal UltraTabsCollection(UltraTabControlBase o) { owner = o; }

        public int Count { get { return list.Count; } }
        public UltraTab this[int index] { get { return list[index]; } }
        public UltraTab this[string key]
        {
            get
            {
                var t = list.Find(x => x.Key == key) ?? list.Find(x => string.Equals(x.Key, key, StringComparison.OrdinalIgnoreCase));
                if (t == null) throw new ArgumentException("Key not found: " + key, "key");
                return t;
            }
        }
        public UltraTab this[object keyOrIndex]
        {
            get
            {
                if (keyOrIndex is string s) return this[s];
                if (keyOrIndex is UltraTab t) return t;
                return this[Convert.ToInt32(keyOrIndex)];
            }
        }

        public bool Exists(string key) { return list.Exists(x => x.Key == key); }
        public int IndexOf(UltraTab tab) { return list.IndexOf(tab); }
        public int IndexOf(string key) { return list.FindIndex(x => x.Key == key); }
        public bool Contains(UltraTab tab) { return list.Contains(tab); }

        public void AddRange(UltraTab[] tabs)
        {
            foreach (var t in tabs) { t.control = owner; list.Add(t); }
            owner.TabsChanged();
        }

        public UltraTab Add(UltraTab tab) { tab.control = owner; list.Add(tab); owner.TabsChanged(); return tab; }

        public UltraTab Add(string key, string text)
        {
            var t = new UltraTab(key, text);
            var page = new UltraTabPageControl();
            t.TabPage = page;
            owner.Controls.Add(page);
            return Add(t);
        }

        public UltraTab Add(string key) { return Add(key, key); }
        public UltraTab Add() { return Add(null, ""); }

        public void Remove(UltraTab tab)
        {
            if (!list.Remove(tab)) return;
            tab.control = null;
            owner.TabsChanged();
        }

        public void RemoveAt(int index) { Remove(list[index]); }
        public void Clear() { foreach (var t in list) t.control = null; list.Clear(); owner.TabsChanged(); }

        public IEnumerator<UltraTab> GetEnumerator() { return new List<UltraTab>(list).GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    public class SharedControlsCollection : IEnumerable<Control>
    {
        private readonly List<Control> list = new List<Control>();
        private readonly UltraTabControl owner;
        internal SharedControlsCollection(UltraTabControl o) { owner = o; }
        public int Count { get { return list.Count; } }
        public Control this[int index] { get { return list[index]; } }
        public void AddRange(Control[] controls) { list.AddRange(controls); owner.PlaceSharedControls(); }
        public void Add(Control c) { list.Add(c); owner.PlaceSharedControls(); }
        public void Remove(Control c) { list.Remove(c); }
        public bool Contains(Control c) { return list.Contains(c); }
        public IEnumerator<Control> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>The page of one tab.</summary>
    [ToolboxItem(false)]
    public class UltraTabPageControl : Panel
    {
        public UltraTabPageControl() { }
        public UltraTab Tab { get; internal set; }
    }

    /// <summary>The page that holds the controls shown on every tab.</summary>
    [ToolboxItem(false)]
    public class UltraTabSharedControlsPage : UltraTabPageControl
    {
        public UltraTabSharedControlsPage() { }
    }

    /// <summary>Common base: tabs, selection, actions and the header strip.</summary>
    public abstract class UltraTabControlBase : Control, ISupportInitialize
    {
        private UltraTab selectedTab;
        private bool initializing;
        private UltraTabControlStyle style;
        /// <summary>
        /// The headers are ordinary ToolStripButtons on this strip, so their look, sizing and
        /// overflow come from WinForms, not from the library's own tab drawing.
        /// </summary>
        internal readonly ToolStrip Header;
        private bool rebuildingHeaders;
        // True once SelectedTabChanged has been raised; the first selection made silently (during
        // initialization) is announced when the control is created (shown), with no previous tab.
        private bool selectionAnnounced;

        protected UltraTabControlBase()
        {
            Tabs = new UltraTabsCollection(this);
            Header = new ToolStrip
            {
                GripStyle = ToolStripGripStyle.Hidden,
                Dock = DockStyle.None,
                CanOverflow = true,
                RenderMode = ToolStripRenderMode.System,
                Name = "tabHeader",
            };
            Controls.Add(Header);
        }

        public UltraTabsCollection Tabs { get; private set; }
        public Infragistics.Win.Appearance Appearance { get; set; }

        public UltraTabControlStyle Style
        {
            get { return style; }
            set { style = value; UpdateHeaders(); PerformLayout(); }
        }

        public event SelectedTabChangedEventHandler SelectedTabChanged;
        public event SelectedTabChangingEventHandler SelectedTabChanging;
        public event ActiveTabChangedEventHandler ActiveTabChanged;

        /// <summary>
        /// ActiveTab reads and writes the selection here, so setting it raises the selection
        /// events. In the library, the active tab can differ from the selected one.
        /// </summary>
        public UltraTab ActiveTab
        {
            get { return SelectedTab; }
            set { SelectedTab = value; }
        }

        public UltraTab SelectedTab
        {
            get { return selectedTab; }
            set { SelectTab(value, true); }
        }

        /// <summary>Selects a tab; SelectedTabChanging may cancel, SelectedTabChanged follows.</summary>
        internal bool SelectTab(UltraTab tab, bool raise)
        {
            if (tab == selectedTab) return true;
            if (tab != null && tab.control != this) return false;
            if (raise && !initializing)
            {
                var ce = new SelectedTabChangingEventArgs(tab);
                OnSelectedTabChanging(ce);
                if (ce.Cancel) return false;
            }
            var prev = selectedTab;
            selectedTab = tab;
            ShowSelectedPage();
            UpdateHeaders();
            if (raise && !initializing)
            {
                selectionAnnounced = true;
                OnSelectedTabChanged(new SelectedTabChangedEventArgs(prev, tab));
                ActiveTabChanged?.Invoke(this, new ActiveTabChangedEventArgs(prev, tab));
            }
            return true;
        }

        protected override void OnCreateControl()
        {
            base.OnCreateControl();
            if (selectionAnnounced || initializing || selectedTab == null) return;
            var tab = selectedTab;
            var ce = new SelectedTabChangingEventArgs(tab);
            OnSelectedTabChanging(ce);
            if (ce.Cancel || selectedTab != tab || selectionAnnounced) return;
            selectionAnnounced = true;
            OnSelectedTabChanged(new SelectedTabChangedEventArgs(null, tab));
            ActiveTabChanged?.Invoke(this, new ActiveTabChangedEventArgs(null, tab));
        }

        protected virtual void OnSelectedTabChanging(SelectedTabChangingEventArgs e) { SelectedTabChanging?.Invoke(this, e); }
        protected virtual void OnSelectedTabChanged(SelectedTabChangedEventArgs e) { SelectedTabChanged?.Invoke(this, e); }

        public bool PerformAction(UltraTabControlAction action)
        {
            var visible = new List<UltraTab>();
            foreach (var t in Tabs) if (t.Visible) visible.Add(t);
            int vi = selectedTab == null ? -1 : visible.IndexOf(selectedTab);
            UltraTab target = null;
            switch (action)
            {
                case UltraTabControlAction.SelectFirstTab:
                case UltraTabControlAction.FirstTab:
                case UltraTabControlAction.SelectFirstVisibleTab:
                case UltraTabControlAction.ActivateFirstTab:
                    target = visible.Count > 0 ? visible[0] : null; break;
                case UltraTabControlAction.SelectLastTab:
                case UltraTabControlAction.LastTab:
                case UltraTabControlAction.SelectLastVisibleTab:
                case UltraTabControlAction.ActivateLastTab:
                    target = visible.Count > 0 ? visible[visible.Count - 1] : null; break;
                case UltraTabControlAction.SelectNextTab:
                case UltraTabControlAction.SelectNextTabItemVisible:
                case UltraTabControlAction.ActivateNextTab:
                    if (vi + 1 < visible.Count) target = visible[vi + 1]; break;
                case UltraTabControlAction.SelectPreviousTab:
                case UltraTabControlAction.SelectPreviousTabItemVisible:
                case UltraTabControlAction.ActivatePreviousTab:
                    if (vi - 1 >= 0) target = visible[vi - 1]; break;
                case UltraTabControlAction.SelectNextTabWithWrap:
                    if (visible.Count > 0) target = visible[(vi + 1) % visible.Count]; break;
                case UltraTabControlAction.SelectPreviousTabWithWrap:
                    if (visible.Count > 0) target = visible[(vi - 1 + visible.Count) % visible.Count]; break;
                case UltraTabControlAction.CloseActiveTab:
                    if (selectedTab != null) selectedTab.Visible = false; return true;
                default:
                    return false;
            }
            if (target == null) return false;
            return SelectTab(target, true);
        }

        public void BeginInit() { initializing = true; }

        public void EndInit()
        {
            initializing = false;
            if (selectedTab == null || !selectedTab.Visible)
            {
                foreach (var t in Tabs) if (t.Visible) { SelectTab(t, false); break; }
            }
            ShowSelectedPage();
            UpdateHeaders();
            PerformLayout();
        }

        public void BeginUpdate() { SuspendLayout(); }
        public void EndUpdate() { ResumeLayout(true); }

        internal void TabsChanged()
        {
            if (!initializing && (selectedTab == null || selectedTab.control != this))
            {
                selectedTab = null;
                foreach (var t in Tabs) if (t.Visible) { SelectTab(t, true); break; }
            }
            ShowSelectedPage();
            UpdateHeaders();
        }

        internal void TabVisibilityChanged(UltraTab tab)
        {
            if (!tab.Visible && tab == selectedTab && !initializing)
            {
                UltraTab next = null;
                foreach (var t in Tabs) if (t.Visible) { next = t; break; }
                if (next != null) SelectTab(next, true);
            }
            else if (tab.Visible && selectedTab == null && !initializing) SelectTab(tab, true);
            UpdateHeaders();
        }

        protected virtual bool HeaderShown { get { return style != UltraTabControlStyle.Wizard; } }

        internal void UpdateHeaders()
        {
            if (rebuildingHeaders) return;
            rebuildingHeaders = true;
            try
            {
                Header.SuspendLayout();
                var old = new List<ToolStripItem>();
                foreach (ToolStripItem i in Header.Items) old.Add(i);
                Header.Items.Clear();
                foreach (var i in old) i.Dispose();
                foreach (var t in Tabs)
                {
                    var tab = t;
                    var b = new ToolStripButton(string.IsNullOrEmpty(t.Text) ? (t.Key ?? "") : t.Text)
                    {
                        Checked = t == selectedTab,
                        Enabled = t.Enabled,
                        Available = t.Visible,
                        ToolTipText = t.ToolTipText,
                        Tag = t,
                        Name = "tab_" + t.Key,
                    };
                    b.Click += (s, e) => SelectTab(tab, true);
                    Header.Items.Add(b);
                }
                Header.ResumeLayout();
                Header.Visible = HeaderShown;
                SetStyle(ControlStyles.Selectable, HeaderShown); // no headers (Wizard): nothing to show the focus on, Tab passes it by
            }
            finally { rebuildingHeaders = false; }
            PerformLayout();
        }

        internal virtual void ShowSelectedPage()
        {
            foreach (var t in Tabs)
            {
                var p = t.TabPage;
                if (p == null || p.IsDisposed) continue;
                if (p.Parent != this) continue;
                p.Visible = t == selectedTab;
            }
            if (selectedTab?.TabPage != null && selectedTab.TabPage.Parent == this) selectedTab.TabPage.BringToFront();
            PerformLayout();
        }

        protected Rectangle PageArea
        {
            get
            {
                var r = ClientRectangle;
                if (Header != null && Header.Visible)
                {
                    int h = HeaderHeight;
                    r = new Rectangle(r.X, r.Y + h, r.Width, Math.Max(0, r.Height - h));
                }
                return r;
            }
        }

        /// <summary>The strip's height: Mono's ToolStrip takes one line's, a caption of two lines (vbNewLine) needs its own.</summary>
        private int HeaderHeight
        {
            get
            {
                int h = Header.PreferredSize.Height;
                foreach (ToolStripItem i in Header.Items)
                    if (i.Available) h = Math.Max(h, i.GetPreferredSize(Size.Empty).Height + i.Margin.Vertical + Header.Padding.Vertical);
                return h;
            }
        }

        protected override void OnLayout(LayoutEventArgs levent)
        {
            base.OnLayout(levent);
            if (Header == null) return;
            if (Header.Visible) Header.SetBounds(0, 0, ClientSize.Width, HeaderHeight);
            var area = PageArea;
            foreach (Control c in Controls)
            {
                if (c is UltraTabPageControl p && !(p is UltraTabSharedControlsPage))
                {
                    p.Dock = DockStyle.None;
                    p.Bounds = area;
                }
                else if (c is UltraTabSharedControlsPage sp)
                {
                    sp.Visible = false;
                }
            }
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (e.Control is UltraTabPageControl p && !(p is UltraTabSharedControlsPage))
            {
                var tab = p.Tab;
                p.Visible = tab != null && tab == selectedTab;
            }
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); PerformLayout(); }
    }

    [ToolboxItem(true)]
    public class UltraTabControl : UltraTabControlBase
    {
        private UltraTabSharedControlsPage sharedControlsPage;

        public UltraTabControl()
        {
            SharedControls = new SharedControlsCollection(this);
        }

        public UltraTabSharedControlsPage SharedControlsPage
        {
            get { return sharedControlsPage; }
            set { sharedControlsPage = value; }
        }

        public SharedControlsCollection SharedControls { get; private set; }
        public Margins TabPageMargins { get; } = new Margins();

        // Settings the code only sets.
        public object UseOsThemes { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public ViewStyle ViewStyle { get; set; }
        public int MinTabWidth { get; set; }
        public int MaxTabWidth { get; set; }
        public Color BackColorInternal { get; set; }
        public Size TabPadding { get; set; }
        public int SpaceBeforeTabs { get; set; }
        public int SpaceAfterTabs { get; set; }
        public Infragistics.Win.Appearance SelectedTabAppearance { get; set; }
        public Infragistics.Win.Appearance ActiveTabAppearance { get; set; }
        public Infragistics.Win.Appearance ClientAreaAppearance { get; set; }
        public Infragistics.Win.Appearance TabHeaderAreaAppearance { get; set; }
        public Infragistics.Win.Appearance HotTrackAppearance { get; set; }
        public Infragistics.Win.UltraWinTabs.TabLayoutStyle TabLayoutStyle { get; set; }
        public Infragistics.Win.UltraWinTabs.TabOrientation TabOrientation { get; set; }
        public Infragistics.Win.UltraWinTabs.TextOrientation TextOrientation { get; set; }
        public Size ImageSize { get; set; }
        public object ImageList { get; set; }
        public object AutoSelect { get; set; }
        public object UseHotTracking { get; set; }
        public int InterRowSpacing { get; set; }
        public int InterTabSpacing { get; set; }
        public int MaxVisibleTabRows { get; set; }
        public object ShowButtonSeparators { get; set; }
        public object ShowTabListButton { get; set; }
        public object UseFlatMode { get; set; }
        public object UseMnemonics { get; set; }
        public object ShowCloseButton { get; set; }
        public object CloseButtonLocation { get; set; }

        /// <summary>The shared controls go onto the page shown.</summary>
        internal void PlaceSharedControls()
        {
            var page = SelectedTab?.TabPage;
            if (page == null || SharedControls == null) return;
            foreach (var c in SharedControls)
            {
                if (c.Parent != page) page.Controls.Add(c);
            }
        }

        internal override void ShowSelectedPage()
        {
            base.ShowSelectedPage();
            PlaceSharedControls();
        }
    }
}
