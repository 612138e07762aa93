// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinToolbars.UltraToolbarsManager).
// Shows the tools as real WinForms items (MenuStrip/ToolStrip rows for ribbon tabs, groups and toolbars,
// ContextMenuStrip for popup menus) on its DockWithinContainer and raises ToolClick with the clicked tool.
// Written from the callers in ElroVio.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    [ProvideProperty("ContextMenuUltra", typeof(Control))]
    public class UltraToolbarsManager : Component, ISupportInitialize, IToolsOwner
    {
        private bool initializing;
        private bool built;
        private bool rebuildPending;
        private bool visible = true;
        private Control dockWithinContainer;
        private readonly List<UltraToolbarsDockArea> dockAreas = new List<UltraToolbarsDockArea>();
        private UltraToolbarsDockArea hostArea;
        private BindScope mainScope = new BindScope();
        private ToolStrip ribbonGroupStrip;
        private BindScope ribbonGroupScope = new BindScope();
        private ToolStrip ribbonTabStrip;
        internal ToolStripDropDownButton appMenuItem;
        private readonly Dictionary<Control, ContextMenuStrip> contextMenus = new Dictionary<Control, ContextMenuStrip>();
        private readonly Dictionary<Control, string> contextMenuKeys = new Dictionary<Control, string>();
        private readonly Dictionary<ToolBase, ToolStripControlHost> hosts = new Dictionary<ToolBase, ToolStripControlHost>();
        private readonly Dictionary<ToolBase, ToolStripDropDown> popups = new Dictionary<ToolBase, ToolStripDropDown>();

        public UltraToolbarsManager()
        {
            Tools = new RootToolsCollection(this);
            Toolbars = new UltraToolbarsCollection(this);
            OptionSets = new OptionSetsCollection(this);
            Ribbon = new Ribbon(this);
            MiniToolbar = new MiniToolbar(this);
        }

        public UltraToolbarsManager(IContainer container) : this()
        {
            container?.Add(this);
        }

        UltraToolbarsManager IToolsOwner.Manager { get { return this; } }

        // ------------------------------------------------------------ properties

        public RootToolsCollection Tools { get; private set; }
        public UltraToolbarsCollection Toolbars { get; private set; }
        public OptionSetsCollection OptionSets { get; private set; }
        public Ribbon Ribbon { get; private set; }
        public MiniToolbar MiniToolbar { get; private set; }
        public ToolbarSettings ToolbarSettings { get; } = new ToolbarSettings();
        public MenuSettings MenuSettings { get; } = new MenuSettings();

        public Control DockWithinContainer
        {
            get { return dockWithinContainer; }
            set { dockWithinContainer = value; StructureChanged(); }
        }

        public Type DockWithinContainerBaseType { get; set; }
        public int DesignerFlags { get; set; }
        public int ShowFullMenusDelay { get; set; }
        public object UseOsThemes { get; set; }
        public FormDisplayStyle FormDisplayStyle { get; set; }
        public object Office2007UICompatibility { get; set; }
        public RuntimeCustomizationOptions RuntimeCustomizationOptions { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public Size ImageSizeLarge { get; set; } = new Size(32, 32);
        public Size ImageSizeSmall { get; set; } = new Size(16, 16);
        public object ImageListSmall { get; set; }
        public object ImageListLarge { get; set; }
        public bool ShowQuickCustomizeButton { get; set; } = true;
        public Infragistics.Win.Appearance Appearance { get; set; }
        public object UseLargeImagesOnToolbar { get; set; }
        public ToolbarStyle Style { get; set; }
        public bool MdiMergeable { get; set; } = true;
        public bool ShowShortcutsInToolTips { get; set; }
        public bool LockToolbars { get; set; }
        public bool AlwaysShowMenusExpanded { get; set; } = true;
        public object MenuAnimationStyle { get; set; }
        public bool ShowMenuShadows { get; set; }

        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                if (hostArea != null && !hostArea.IsDisposed) { hostArea.Visible = value; }
            }
        }

        // ------------------------------------------------------------ events

        public event ToolClickEventHandler ToolClick;
        public event BeforeDisplayCustomizeDialogEventHandler BeforeDisplayCustomizeDialog;
        public event BeforeToolDropdownEventHandler BeforeToolDropdown;
        public event ToolDropdownEventHandler AfterToolCloseup;
        public event RibbonTabEventHandler AfterRibbonTabSelected;
        public event ToolEventHandler ToolValueChanged;
        public event GalleryToolItemEventHandler GalleryToolItemClick;

        internal void RaiseToolClick(ToolBase tool)
        {
            ToolClick?.Invoke(this, new ToolClickEventArgs(tool, null));
        }

        internal void RaiseToolValueChanged(ToolBase tool)
        {
            ToolValueChanged?.Invoke(this, new ToolEventArgs(tool));
        }

        internal bool RaiseBeforeToolDropdown(ToolBase tool)
        {
            var e = new BeforeToolDropdownEventArgs(tool);
            BeforeToolDropdown?.Invoke(this, e);
            return !e.Cancel;
        }

        protected virtual void OnBeforeDisplayCustomizeDialog(BeforeDisplayCustomizeDialogEventArgs e)
        {
            BeforeDisplayCustomizeDialog?.Invoke(this, e);
        }

        // ------------------------------------------------------------ methods

        public ToolBase[] GetCategoryTools(string category)
        {
            var l = new List<ToolBase>();
            foreach (ToolBase t in Tools) if (t.SharedPropsInternal.Category == category) l.Add(t);
            return l.ToArray();
        }

        public string[] GetCategories()
        {
            var l = new List<string>();
            foreach (ToolBase t in Tools)
            {
                var c = t.SharedPropsInternal.Category;
                if (!string.IsNullOrEmpty(c) && !l.Contains(c)) l.Add(c);
            }
            return l.ToArray();
        }

        // by the pointer, not under it: a list it opened over lost the mouse to it (FMDI's popInfo closes as the mouse leaves the row);
        // a container a cursor's height below it, as the grid's tooltip, so the mouse moving on along the row stays off it
        public void ShowPopup(string key) { ShowPopup(key, Cursor.Position + (Tools.Find(key) is PopupMenuTool ? new Size(1, 1) : new Size(0, SystemInformation.CursorSize.Height))); }

        public void ShowPopup(string key, Control owner)
        {
            ShowPopup(key, Cursor.Position);
        }

        /// <summary>Shows the popup menu (or popup container) with this key at a point in screen coordinates.</summary>
        public void ShowPopup(string key, Point screenLocation)
        {
            var tool = Tools.Find(key) as PopupToolBase;
            if (tool == null) throw new ArgumentException("No popup tool with key " + key);
            if (tool is PopupMenuTool pm)
            {
                var cms = CreateContextMenu(pm);
                cms.Closed += (s, e) => { var c = (ContextMenuStrip)s; if (c.SourceControl == null) { } };
                cms.Show(screenLocation);
            }
            else if (tool is PopupControlContainerTool pc)
            {
                var dd = PopupOf(pc);
                if (dd == null) return;
                if (dd.Visible) { dd.Location = screenLocation; return; }
                // placed as laid out, before Mono shows it (over the pointer even for a moment, the list under it lost the mouse): within the screen,
                // and where the screen's edge moves it back over the pointer, on the pointer's other side (above it 4 px off, off a small move up)
                CancelEventHandler place = (s, e) =>
                {
                    dd.Location = screenLocation; Infragistics.Win.Misc.UltraPopupControlContainer.WithinScreen(dd);
                    var p = Cursor.Position;
                    if (dd.Bounds.Contains(p)) dd.Location = new Point(dd.Left < screenLocation.X ? p.X - dd.Width : dd.Left, dd.Top < screenLocation.Y ? p.Y - dd.Height - 4 : dd.Top);
                };
                dd.Opening += place;
                try { dd.Show(screenLocation); } finally { dd.Opening -= place; }
            }
        }

        /// <summary>
        /// The one drop-down of a popup container tool, its toolbar buttons' and ShowPopup's alike. It takes the tool's
        /// control when the tool first has it (from then on the control is seen only in it). Open, it holds the focus;
        /// the focus moving to a control outside it, a mouse press outside it and Escape close it, as the library's popups do;
        /// closed otherwise, it hands the focus back (holding it, to its window when no control there had it; a popup's group too). It
        /// opens within the screen.
        /// </summary>
        private ToolStripDropDown PopupOf(PopupControlContainerTool pc)
        {
            var host = GetHost(pc, pc.Control);
            if (host == null) return null;
            if (!popups.TryGetValue(pc, out var d) || d.IsDisposed)
            {
                d = popups[pc] = new Infragistics.Win.Misc.ControlDropDown();
                Control back = null;
                ClosesAsPopups(d);
                d.Opening += (s, e) => { if (!RaiseBeforeToolDropdown(pc)) e.Cancel = true; else { pc.Control.Visible = true; pc.Control.PerformLayout(); } }; // laid out afresh: hidden till now, it may never have docked its children
                d.Opened += (s, e) =>
                {
                    pc.OpenDropDowns.Add(d); back = Infragistics.Win.Misc.UltraPopupControlContainer.FocusedControl(dockWithinContainer?.FindForm() ?? dockWithinContainer?.TopLevelControl); d.Focus();
                    Infragistics.Win.Misc.UltraPopupControlContainer.WithinScreen(d); // Mono placed it by its size before this layout (20 px past the right edge at first)
                };
                d.LostFocus += (s, e) => d.BeginInvoke((MethodInvoker)(() => { if (d.Visible && !d.ContainsFocus) d.Close(); }));
                d.Closed += (s, e) =>
                {
                    pc.OpenDropDowns.Remove(d);
                    (d.OwnerItem?.GetCurrentParent() as ToolStripDropDown)?.Close(); // the menu or overflow it was opened from
                    Infragistics.Win.Misc.UltraPopupControlContainer.FocusBack(d, back, dockWithinContainer?.FindForm() ?? dockWithinContainer?.TopLevelControl);
                    AfterToolCloseup?.Invoke(this, new ToolDropdownEventArgs(pc));
                };
            }
            if (host.Owner != d) d.Items.Add(host);
            return d;
        }

        /// <summary>Gives a control the popup menu with this key as its context menu.</summary>
        public void SetContextMenuUltra(Control control, string key)
        {
            if (control == null) return;
            if (contextMenus.TryGetValue(control, out var old))
            {
                if (control.ContextMenuStrip == old) control.ContextMenuStrip = null;
                contextMenus.Remove(control);
                contextMenuKeys.Remove(control);
            }
            if (string.IsNullOrEmpty(key)) return;
            contextMenuKeys[control] = key;
            var cms = new ContextMenuStrip();
            cms.Items.Add(new ToolStripMenuItem(" "));
            cms.Opening += (s, e) =>
            {
                var pm = Tools.Find(key) as PopupMenuTool;
                if (pm == null) { e.Cancel = true; return; }
                if (!RaiseBeforeToolDropdown(pm)) { e.Cancel = true; return; }
                FillContextMenu(cms, pm);
                if (cms.Items.Count == 0) e.Cancel = true;
            };
            cms.Opened += (s, e) => { var pm = Tools.Find(key) as PopupToolBase; pm?.OpenDropDowns.Add(cms); };
            cms.Closed += (s, e) => { var pm = Tools.Find(key) as PopupToolBase; pm?.OpenDropDowns.Remove(cms); };
            ClosesAsPopups(cms);
            contextMenus[control] = cms;
            control.ContextMenuStrip = cms;
        }

        public string GetContextMenuUltra(Control control)
        {
            return control != null && contextMenuKeys.TryGetValue(control, out var k) ? k : null;
        }

        public void BeginInit() { initializing = true; }

        public void EndInit()
        {
            initializing = false;
            Build();
            // The ribbon starts on its first visible tab and reports it (AfterRibbonTabSelected), as a tab click does.
            if (Ribbon != null && Ribbon.Visible) Ribbon.SelectFirstTab();
        }

        public void Refresh() { Build(); }

        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                foreach (var c in contextMenus.Values) { try { c.Dispose(); } catch { } }
                contextMenus.Clear();
            }
            base.Dispose(disposing);
        }

        // ------------------------------------------------------------ internals

        internal void DockAreaAttached(UltraToolbarsDockArea area)
        {
            if (!dockAreas.Contains(area)) dockAreas.Add(area);
            if (built && !initializing) StructureChanged();
        }

        internal Control FindControl(string name)
        {
            if (string.IsNullOrEmpty(name)) return null;
            var root = dockWithinContainer;
            if (root == null) return null;
            var top = root.FindForm() as Control ?? root;
            while (!(top is Form) && top.Parent != null) top = top.Parent; // no form (a template in a popup): its outermost container
            foreach (var r in new[] { root, top })
            {
                var found = r.Controls.Find(name, true);
                if (found.Length > 0) return found[0];
            }
            foreach (var r in new[] { root, top })
            {
                var t = r.GetType();
                const BindingFlags bf = BindingFlags.Instance | BindingFlags.Public | BindingFlags.NonPublic | BindingFlags.IgnoreCase;
                while (t != null && t != typeof(Control))
                {
                    try
                    {
                        var p = t.GetProperty(name, bf | BindingFlags.DeclaredOnly);
                        if (p != null && typeof(Control).IsAssignableFrom(p.PropertyType) && p.GetIndexParameters().Length == 0)
                        { var v = p.GetValue(r, null) as Control; if (v != null) return v; }
                        var f = t.GetField(name, bf | BindingFlags.DeclaredOnly) ?? t.GetField("_" + name, bf | BindingFlags.DeclaredOnly);
                        if (f != null) { var v = f.GetValue(r) as Control; if (v != null) return v; }
                    }
                    catch (AmbiguousMatchException) { }
                    t = t.BaseType;
                }
            }
            return null;
        }

        internal void StructureChanged()
        {
            if (initializing || !built) return;
            if (rebuildPending) return;
            var c = dockWithinContainer;
            if (c != null && c.IsHandleCreated && !c.IsDisposed)
            {
                rebuildPending = true;
                try
                {
                    c.BeginInvoke((MethodInvoker)(() => { rebuildPending = false; Build(); }));
                }
                catch { rebuildPending = false; Build(); }
            }
            else Build();
        }

        internal void RelayoutHost()
        {
            if (hostArea != null && !hostArea.IsDisposed) hostArea.Relayout();
        }

        internal void OnRibbonTabSelected(RibbonTab tab)
        {
            if (built && ribbonGroupStrip != null && !ribbonGroupStrip.IsDisposed)
            {
                FillRibbonGroups();
                ribbonGroupStrip.PerformLayout(); // Mono lays out an added item only in a Created strip: a form shown before it got its MDI parent keeps Created false
                UpdateRibbonTabButtons();
                RelayoutHost();
            }
            AfterRibbonTabSelected?.Invoke(this, new RibbonTabEventArgs(tab));
        }

        private UltraToolbarsDockArea FindHostArea()
        {
            dockAreas.RemoveAll(a => a.IsDisposed);
            foreach (var a in dockAreas) if (a.DockedPosition == DockedPosition.Top && a.ToolbarsManager == this) return a;
            if (dockWithinContainer != null)
                foreach (Control c in dockWithinContainer.Controls)
                    if (c is UltraToolbarsDockArea a && a.ToolbarsManager == this && a.DockedPosition == DockedPosition.Top) return a;
            return null;
        }

        private bool HasAnythingToShow()
        {
            if (Toolbars.Count > 0) return true;
            if (Ribbon.Visible && Ribbon.NonInheritedRibbonTabs.Count > 0) return true;
            return false;
        }

        /// <summary>Builds the shown strips from the toolbars and the ribbon.</summary>
        internal void Build()
        {
            built = true;
            if (dockWithinContainer == null || dockWithinContainer.IsDisposed) return;
            foreach (ToolBase t in Tools) if (t is PopupControlContainerTool pc) PopupOf(pc);
            var area = FindHostArea();
            if (area == null)
            {
                if (!HasAnythingToShow()) return;
                area = new UltraToolbarsDockArea { DockedPosition = DockedPosition.Top, Name = "_" + dockWithinContainer.Name + "_Toolbars_Dock_Area_Top" };
                area.ToolbarsManager = this;
                dockWithinContainer.Controls.Add(area);
            }
            hostArea = area;
            area.SuspendLayout();
            try
            {
                mainScope.Unbind();
                ribbonGroupScope.Unbind();
                var old = new List<Control>();
                foreach (Control c in area.Controls) old.Add(c);
                area.Controls.Clear();
                foreach (var c in old) { try { DetachHosts(c as ToolStrip); c.Dispose(); } catch { } }
                ribbonTabStrip = null;
                ribbonGroupStrip = null;
                appMenuItem = null;

                if (Ribbon.Visible && Ribbon.NonInheritedRibbonTabs.Count > 0) BuildRibbon(area);

                var bars = new List<UltraToolbar>(Toolbars);
                bars.Sort((a, b) => a.DockedRow != b.DockedRow ? a.DockedRow.CompareTo(b.DockedRow) : a.DockedColumn.CompareTo(b.DockedColumn));
                foreach (var tb in bars)
                {
                    ToolStrip strip = tb.IsMainMenuBar ? new MenuStrip() : new ToolStrip();
                    strip.Tag = tb;
                    strip.Dock = DockStyle.None;
                    strip.GripStyle = ToolStripGripStyle.Hidden;
                    strip.ShowItemToolTips = true;
                    strip.CanOverflow = true;
                    strip.Name = "toolbar_" + tb.Key;
                    AddToolItems(strip.Items, tb.NonInheritedTools, true, tb.IsMainMenuBar, mainScope, 0);
                    tb.Strip = strip;
                    strip.Visible = tb.Visible;
                    area.Controls.Add(strip);
                }
            }
            finally
            {
                area.ResumeLayout(false);
            }
            area.Visible = visible;
            area.Relayout();
        }

        private void DetachHosts(ToolStrip strip)
        {
            if (strip == null) return;
            foreach (var h in hosts.Values)
                if (h.Owner == strip) strip.Items.Remove(h);
        }

        // ------------------------------------------------------------ ribbon

        private void BuildRibbon(UltraToolbarsDockArea area)
        {
            var tabStrip = new ToolStrip { Dock = DockStyle.None, GripStyle = ToolStripGripStyle.Hidden, Name = "ribbonTabs", ShowItemToolTips = true };
            tabStrip.Tag = "ribbon";
            var appTools = new List<ToolsCollection>
            {
                Ribbon.ApplicationMenu.ToolAreaLeft.NonInheritedTools,
                Ribbon.ApplicationMenu.ToolAreaRight.NonInheritedTools,
                Ribbon.ApplicationMenu2010.NavigationMenu.NonInheritedTools,
                Ribbon.ApplicationMenu.FooterToolbar.NonInheritedTools,
            };
            int n = 0;
            foreach (var tc in appTools) n += tc.Count;
            if (n > 0)
            {
                var caption = string.IsNullOrEmpty(Ribbon.FileMenuButtonCaption) ? "Datei" : Ribbon.FileMenuButtonCaption;
                appMenuItem = new ToolStripDropDownButton(caption) { Name = "ribbonApplicationMenu" };
                bool first = true;
                foreach (var tc in appTools)
                {
                    if (tc.Count == 0) continue;
                    if (!first) appMenuItem.DropDownItems.Add(new ToolStripSeparator());
                    first = false;
                    AddToolItems(appMenuItem.DropDownItems, tc, false, false, mainScope, 0);
                }
                tabStrip.Items.Add(appMenuItem);
                // MDI merging: an MDI child's application menu also holds its parent ribbon's application menu tools (its window list)
                var menu = appMenuItem;
                var merged = new List<ToolStripItem>();
                var mergeScope = new BindScope();
                menu.DropDownOpening += (s, e) =>
                {
                    foreach (var i in merged) { menu.DropDownItems.Remove(i); i.Dispose(); }
                    merged.Clear();
                    mergeScope.Unbind();
                    var parent = Ribbon.Of(dockWithinContainer?.FindForm()?.MdiParent);
                    if (parent == null || !MdiMergeable || !parent.manager.MdiMergeable) return;
                    var coll = new ToolStrip().Items;
                    parent.manager.AddToolItems(coll, parent.ApplicationMenu.ToolAreaLeft.NonInheritedTools, false, false, mergeScope, 0);
                    parent.manager.AddToolItems(coll, parent.ApplicationMenu.ToolAreaRight.NonInheritedTools, false, false, mergeScope, 0);
                    if (coll.Count == 0) return;
                    merged.Add(new ToolStripSeparator());
                    foreach (ToolStripItem i in coll) merged.Add(i);
                    foreach (var i in merged) menu.DropDownItems.Add(i);
                };
            }
            foreach (var tab in Ribbon.NonInheritedRibbonTabs)
            {
                var t = tab;
                var b = new ToolStripButton(string.IsNullOrEmpty(tab.Caption) ? tab.Key : tab.Caption) { Tag = tab, Name = "ribbonTab_" + tab.Key };
                b.Available = tab.Visible;
                b.Click += (s, e) => { Ribbon.SelectedTab = t; };
                tabStrip.Items.Add(b);
            }
            if (Ribbon.QuickAccessToolbar.Visible && Ribbon.QuickAccessToolbar.NonInheritedTools.Count > 0)
            {
                var tmp = new List<ToolStripItem>();
                var coll = new ToolStrip().Items;
                AddToolItems(coll, Ribbon.QuickAccessToolbar.NonInheritedTools, true, false, mainScope, 0);
                foreach (ToolStripItem i in coll) tmp.Add(i);
                foreach (var i in tmp) { i.Alignment = ToolStripItemAlignment.Right; tabStrip.Items.Add(i); }
            }
            if (Ribbon.TabItemToolbar.NonInheritedTools.Count > 0)
            {
                var tmp = new List<ToolStripItem>();
                var coll = new ToolStrip().Items;
                AddToolItems(coll, Ribbon.TabItemToolbar.NonInheritedTools, true, false, mainScope, 0);
                foreach (ToolStripItem i in coll) tmp.Add(i);
                tmp.Reverse();
                foreach (var i in tmp) { i.Alignment = ToolStripItemAlignment.Right; tabStrip.Items.Add(i); }
            }
            ribbonTabStrip = tabStrip;
            area.Controls.Add(tabStrip);

            ribbonGroupStrip = new ToolStrip { Dock = DockStyle.None, GripStyle = ToolStripGripStyle.Hidden, Name = "ribbonGroups", ShowItemToolTips = true };
            ribbonGroupStrip.Tag = "ribbon";
            area.Controls.Add(ribbonGroupStrip);
            FillRibbonGroups();
            UpdateRibbonTabButtons();
        }

        private void UpdateRibbonTabButtons()
        {
            if (ribbonTabStrip == null) return;
            var sel = Ribbon.SelectedTab;
            foreach (ToolStripItem i in ribbonTabStrip.Items)
                if (i is ToolStripButton b && b.Tag is RibbonTab t)
                {
                    b.Checked = t == sel;
                    b.Available = t.Visible;
                }
        }

        private void FillRibbonGroups()
        {
            if (ribbonGroupStrip == null) return;
            ribbonGroupScope.Unbind();
            DetachHosts(ribbonGroupStrip);
            var old = new List<ToolStripItem>();
            foreach (ToolStripItem i in ribbonGroupStrip.Items) old.Add(i);
            ribbonGroupStrip.Items.Clear();
            foreach (var i in old) { if (!(i is ToolStripControlHost)) i.Dispose(); }
            var tab = Ribbon.SelectedTab;
            if (tab == null) return;
            bool first = true;
            foreach (var g in tab.Groups)
            {
                if (!g.Visible) continue;
                if (!first) ribbonGroupStrip.Items.Add(new ToolStripSeparator());
                first = false;
                if (!string.IsNullOrEmpty(g.Caption))
                {
                    var lbl = new ToolStripLabel(g.Caption + ":") { ForeColor = SystemColors.GrayText, Name = "ribbonGroup_" + g.Key };
                    ribbonGroupStrip.Items.Add(lbl);
                }
                AddToolItems(ribbonGroupStrip.Items, g.Tools, true, false, ribbonGroupScope, 0);
            }
        }

        // ------------------------------------------------------------ items

        private void AddToolItems(ToolStripItemCollection items, ToolsCollection tools, bool onBar, bool inMenuStrip, BindScope scope, int depth)
        {
            bool first = true;
            foreach (ToolBase inst in tools)
            {
                if (inst.InstanceProps.IsFirstInGroup && !first) items.Add(new ToolStripSeparator());
                var item = CreateItem(inst, onBar, inMenuStrip, scope, depth);
                if (item == null) continue;
                items.Add(item);
                first = false;
            }
        }

        private ToolStripItem CreateItem(ToolBase inst, bool onBar, bool inMenuStrip, BindScope scope, int depth)
        {
            var root = inst.Root;
            var sp = inst.SharedProps;
            bool barButton = onBar && !inMenuStrip;
            ToolStripItem item;

            if (root is StateButtonTool sbt)
            {
                item = onBar ? (ToolStripItem)new ToolStripButton() : new ToolStripMenuItem(); // a button on a main menu bar too: Mono draws no check on a top-level menu item
                item.Click += (s, e) =>
                {
                    sbt.SetChecked(!sbt.Checked, inst, false);
                    RaiseToolClick(inst);
                };
            }
            else if (root is PopupMenuTool pm)
            {
                ToolStripDropDownItem dd = !barButton ? new ToolStripMenuItem()
                    : pm.DropDownArrowStyle == DropDownArrowStyle.Segmented ? new ToolStripSplitButton() : (ToolStripDropDownItem)new ToolStripDropDownButton();
                if (dd is ToolStripSplitButton split) split.ButtonClick += (s, e) => RaiseToolClick(inst); // a segmented tool's button part clicks the tool, its arrow drops the menu down
                if (depth < 8) AddToolItems(dd.DropDownItems, (inst as PopupMenuTool ?? pm).EffectiveTools, false, false, scope, depth + 1);
                if (dd.DropDownItems.Count == 0) dd.DropDownItems.Add(new ToolStripMenuItem(" ") { Enabled = false });
                dd.DropDown.Opening += (s, e) => { if (!RaiseBeforeToolDropdown(inst)) e.Cancel = true; };
                dd.DropDown.Opened += (s, e) => pm.OpenDropDowns.Add(dd.DropDown);
                dd.DropDown.Closed += (s, e) => { pm.OpenDropDowns.Remove(dd.DropDown); AfterToolCloseup?.Invoke(this, new ToolDropdownEventArgs(inst)); };
                if (onBar) ClosesAsPopups(dd.DropDown); // its submenus close with it
                item = dd;
            }
            else if (root is PopupControlContainerTool pc)
            {
                ToolStripDropDownItem dd = barButton ? (ToolStripDropDownItem)new ToolStripDropDownButton() : new ToolStripMenuItem();
                var drop = PopupOf(pc);
                if (drop != null) { dd.DropDown = drop; dd.DropDownOpening += (s, e) => drop.OwnerItem = dd; } // the item it opens from (shared by the tool's items)
                item = dd;
            }
            else if (root is PopupGalleryTool pg)
            {
                ToolStripDropDownItem dd = barButton ? (ToolStripDropDownItem)new ToolStripDropDownButton() : new ToolStripMenuItem();
                dd.DropDownItems.Add(new ToolStripMenuItem(" ") { Enabled = false });
                dd.DropDown.Opening += (s, e) =>
                {
                    if (!RaiseBeforeToolDropdown(inst)) { e.Cancel = true; return; }
                    dd.DropDownItems.Clear();
                    foreach (var gi in pg.Items)
                    {
                        var g = gi;
                        var mi = new ToolStripMenuItem(string.IsNullOrEmpty(g.Title) ? g.Key : g.Title);
                        mi.Click += (s2, e2) => GalleryToolItemClick?.Invoke(this, new GalleryToolItemEventArgs(pg, g));
                        dd.DropDownItems.Add(mi);
                    }
                    if (dd.DropDownItems.Count == 0) e.Cancel = true;
                };
                item = dd;
            }
            else if (root is PopupColorPickerTool pcp)
            {
                item = barButton ? (ToolStripItem)new ToolStripButton() : new ToolStripMenuItem();
                item.Click += (s, e) => pcp.PickFromUser(inst);
            }
            else if (root is FontListTool fl)
            {
                var cb = new ToolStripComboBox { DropDownStyle = ComboBoxStyle.DropDown, AutoSize = false, Width = 150 };
                try { foreach (var ff in FontFamily.Families) cb.Items.Add(ff.Name); } catch { }
                cb.Text = fl.Text;
                cb.SelectedIndexChanged += (s, e) => fl.SetTextFromUser(cb.Text, inst);
                cb.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) fl.SetTextFromUser(cb.Text, inst); };
                cb.Leave += (s, e) => fl.SetTextFromUser(cb.Text, inst);
                // in the ▾ overflow, which holds the keyboard while open (the box saw no Return): Return or a pick from its list applies
                // the font and closes the overflow; closed, it lets go of the keyboard and the focus goes back where it was
                Control back = null;
                var ret = new ReturnInBox(cb.ComboBox, () => { fl.SetTextFromUser(cb.Text, inst); cb.Owner?.OverflowButton.HideDropDown(); });
                cb.ComboBox.SelectionChangeCommitted += (s, e) => { if (cb.IsOnOverflow) cb.ComboBox.BeginInvoke((MethodInvoker)(() => cb.Owner?.OverflowButton.HideDropDown())); }; // once its list has closed
                EventHandler opened = (s, e) => { if (cb.IsOnOverflow) { back = Infragistics.Win.Misc.UltraPopupControlContainer.FocusedControl(dockWithinContainer?.FindForm()); Application.AddMessageFilter(ret); } };
                ToolStripDropDownClosedEventHandler closed = (s, e) =>
                {
                    Application.RemoveMessageFilter(ret);
                    var now = back == null || back.IsDisposed ? null : Infragistics.Win.Misc.UltraPopupControlContainer.FocusedControl(back.FindForm());
                    if (back != null && !back.IsDisposed && (now == null || now != back && now.Contains(back))) back.Focus(); // Mono left it in the box or gave it to a container (after a pick)
                    back = null;
                };
                cb.OwnerChanged += (s, e) =>
                {
                    var ovf = cb.Owner?.OverflowButton.DropDown;
                    if (ovf == null) return;
                    ovf.Opened -= opened; ovf.Opened += opened;
                    ovf.Closed -= closed; ovf.Closed += closed;
                };
                GC.SuppressFinalize(cb); // as GetHost's hosts: a ribbon tab change leaves it undisposed, and Mono's finalizer disposed its combo at exit (GDI+ InvalidParameter)
                item = cb;
            }
            else if (root is ControlContainerTool cct)
            {
                var host = GetHost(cct, cct.Control);
                if (host != null) item = host;
                else item = new ToolStripLabel();
            }
            else if (root is MdiWindowListTool)
            {
                var mi = new ToolStripMenuItem();
                mi.DropDownItems.Add(new ToolStripMenuItem(" ") { Enabled = false });
                mi.DropDownOpening += (s, e) =>
                {
                    mi.DropDownItems.Clear();
                    var f = dockWithinContainer?.FindForm();
                    if (f != null && f.IsMdiContainer)
                        foreach (var child in f.MdiChildren)
                        {
                            var ch = child;
                            var ci = new ToolStripMenuItem(ch.Text) { Checked = f.ActiveMdiChild == ch };
                            ci.Click += (s2, e2) => { ch.Activate(); };
                            mi.DropDownItems.Add(ci);
                        }
                    if (mi.DropDownItems.Count == 0) mi.DropDownItems.Add(new ToolStripMenuItem("-") { Enabled = false });
                };
                item = mi;
            }
            else if (root is LabelTool || root is TaskPaneTool)
            {
                item = new ToolStripLabel();
            }
            else
            {
                item = barButton ? (ToolStripItem)new ToolStripButton() : new ToolStripMenuItem();
                item.Click += (s, e) => RaiseToolClick(inst);
            }

            if (string.IsNullOrEmpty(item.Name)) item.Name = inst.Key;
            item.Tag = new ToolItemInfo { Tool = inst, OnBar = onBar };
            item.MouseDown += (s, e) => { if (item.Owner != null) closeToolTip?.Invoke(item.Owner, new object[] { null }); };
            item.MouseEnter += (s, e) => { if (item.Owner != null) LetClicksThrough(item.Owner); };
            scope.Bind(sp, item);
            return item;
        }

        /// <summary>Mono's ToolStrip keeps an item's tooltip timer running through a press on it (it stops it only when the pointer leaves
        /// the item): a tool that opens a modal dialog got its tooltip shown later under the pointer over that dialog, where it took the next click.</summary>
        private static readonly MethodInfo closeToolTip = typeof(ToolStrip).GetMethod("CloseToolTip", BindingFlags.Instance | BindingFlags.NonPublic);

        /// <summary>Mono shows a strip's tooltip as a window of its own just below the pointer, and that window took a press: FListe's main bar,
        /// two rows at 1400 px, lost the first click on "Daten aktualisieren" under the tooltip of "Projekte" above it (the strip closes the tooltip
        /// only once it sees the pointer leave its tool, after the press). As the pointer enters a tool, the tooltip's X window gets an empty input shape
        /// (X SHAPE extension), so a press where it lies reaches the window under it, as a Windows tooltip lets it through.</summary>
        private static void LetClicksThrough(ToolStrip strip)
        {
            if (toolTipWindow == null || tipWindow == null || hwndOf == null || xDisplay == null) return;
            var tip = (Control)tipWindow.GetValue(toolTipWindow.GetValue(strip, null));
            var hwnd = hwndOf.Invoke(null, new object[] { tip.Handle });
            XShapeCombineRectangles((IntPtr)xDisplay.GetValue(null), (IntPtr)hwnd.GetType().GetProperty("WholeWindow").GetValue(hwnd, null), 2, 0, 0, IntPtr.Zero, 0, 0, 0); // ShapeInput, no rectangles, ShapeSet
        }

        private static readonly PropertyInfo toolTipWindow = typeof(ToolStrip).GetProperty("ToolTipWindow", BindingFlags.Instance | BindingFlags.NonPublic);
        private static readonly FieldInfo tipWindow = typeof(ToolTip).GetField("tooltip_window", BindingFlags.Instance | BindingFlags.NonPublic);
        private static readonly MethodInfo hwndOf = typeof(Control).Assembly.GetType("System.Windows.Forms.Hwnd")?.GetMethod("ObjectFromHandle", BindingFlags.Static | BindingFlags.Public | BindingFlags.NonPublic);
        private static readonly FieldInfo xDisplay = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11")?.GetField("DisplayHandle", BindingFlags.Static | BindingFlags.NonPublic);

        [System.Runtime.InteropServices.DllImport("libXext.so.6")]
        private static extern void XShapeCombineRectangles(IntPtr display, IntPtr window, int kind, int x, int y, IntPtr rectangles, int count, int op, int ordering);

        private ToolStripControlHost GetHost(ToolBase root, Control control)
        {
            if (control == null) return null;
            if (hosts.TryGetValue(root, out var h) && !h.IsDisposed && h.Control == control) return h;
            var font = control.Font;
            if (control.Parent != null) control.Parent.Controls.Remove(control);
            // a control container keeps the font and size it has on its form: Mono's strip gave it the strip's larger font and
            // fitted it into the strip's height down to its designer MinimumSize, which Mono's AutoScale leaves unscaled
            // (frmDruckvorlagen's page size panel: 66 of its 71 px, "(mm)" and Quer cut, "Breite" over its editor)
            if (root is ControlContainerTool) { control.Font = font; control.MinimumSize = control.Size; }
            h = root is PopupControlContainerTool ? new PopupHost(control, font) : new ToolStripControlHost(control) { AutoSize = true };
            GC.SuppressFinalize(h); // Mono's finalizer disposes the hosted control off the UI thread (NullReference in XplatUIX11)
            hosts[root] = h;
            return h;
        }

        /// <summary>A popup shows its control at the control's own size (Mono's host takes the size of the control's
        /// layout: 56x0 for dlgFChildRates' help container, whose AutoScroll panel then threw in ScrollableControl.Recalculate)
        /// and in the font it had on its form (the drop-down's menu font scaled the invoice list's AutoScaleMode.Font copies
        /// dialog 1.5x, its Drucken button out of the popup); an AutoSize container at the size its children's layout asks for, as
        /// its parent's layout gives it (Adressen's column chooser panel, filled by the program: 2 of its 10 boxes at its designer
        /// size). A label sizes itself (Mono's PreferredSize of dlgFZR's wrapping help label was 33x629).</summary>
        private class PopupHost : ToolStripControlHost
        {
            public PopupHost(Control c, Font font) : base(c) { c.Font = font; }
            public override Size GetPreferredSize(Size constrainingSize) { if (Control.AutoSize && Control.HasChildren) Control.Size = Control.PreferredSize; return Control.Size; }
        }

        /// <summary>Closes an open popup on a mouse press outside it and on Escape pressed in it (in a menu, which holds the keyboard
        /// while open: anywhere; not while a list in it is open nor while a drop-down over it holds the keyboard: Escape closes that list or
        /// that drop-down, a date editor's calendar), under any message loop (Mono's drop-down sees
        /// presses only in Application.Run's loop, not under Application.DoEvents, and its Escape handed the keyboard to the overflow or
        /// menu it came from). A press in a window of no form (the popup, a submenu, a combo's list) leaves it open.</summary>
        private class PopupCloser : IMessageFilter
        {
            private readonly ToolStripDropDown d;
            public PopupCloser(ToolStripDropDown d) { this.d = d; }
            public bool PreFilterMessage(ref Message m)
            {
                bool esc = m.Msg == 0x100 && (Keys)(int)m.WParam == Keys.Escape; // WM_KEYDOWN
                if (!esc && m.Msg != 0x201 && m.Msg != 0x204 && m.Msg != 0x207) return false; // WM_L/R/MBUTTONDOWN
                var c = Control.FromChildHandle(m.HWnd);
                if (!d.Visible || (esc ? !(d is ToolStripDropDownMenu) && (c == null || (c != d && !d.Contains(c)) || Infragistics.Win.Misc.UltraPopupControlContainer.DropDownOver(d, c)) || Infragistics.Win.Misc.ControlDropDown.ListOpenIn(d) : c != null && c.FindForm() == null)) return false;
                d.Close(esc ? ToolStripDropDownCloseReason.Keyboard : ToolStripDropDownCloseReason.AppClicked);
                return esc;
            }
        }

        /// <summary>Return pressed in this box (Control.FromChildHandle gives Mono's text box inside a combo) runs the action and goes no further.</summary>
        private class ReturnInBox : IMessageFilter
        {
            private readonly Control box;
            private readonly Action action;
            public ReturnInBox(Control box, Action action) { this.box = box; this.action = action; }
            public bool PreFilterMessage(ref Message m)
            {
                if (m.Msg != 0x100 || (Keys)(int)m.WParam != Keys.Enter) return false; // WM_KEYDOWN
                var c = Control.FromChildHandle(m.HWnd);
                if (c == null || (c != box && c.Parent != box)) return false;
                action();
                return true;
            }
        }

        /// <summary>A popup (a container's, PopupOf, or a menu) closes by PopupCloser while open and lets go of Mono's keyboard capture
        /// when closed (Mono's Close kept it as the keyboard capture: Application.Run then dropped keys for other controls).</summary>
        private static void ClosesAsPopups(ToolStripDropDown d)
        {
            var closer = new PopupCloser(d);
            d.Opened += (s, e) => Application.AddMessageFilter(closer);
            d.Closed += (s, e) => { Application.RemoveMessageFilter(closer); Infragistics.Win.Misc.UltraPopupControlContainer.GiveKeyboardBack(d); };
        }

        private ContextMenuStrip CreateContextMenu(PopupMenuTool pm)
        {
            var cms = new ContextMenuStrip();
            cms.Items.Add(new ToolStripMenuItem(" "));
            cms.Opening += (s, e) =>
            {
                if (!RaiseBeforeToolDropdown(pm)) { e.Cancel = true; return; }
                FillContextMenu(cms, pm);
                if (cms.Items.Count == 0) e.Cancel = true;
            };
            cms.Opened += (s, e) => pm.OpenDropDowns.Add(cms);
            cms.Closed += (s, e) => { pm.OpenDropDowns.Remove(cms); AfterToolCloseup?.Invoke(this, new ToolDropdownEventArgs(pm)); };
            ClosesAsPopups(cms);
            return cms;
        }

        private readonly Dictionary<ToolStripDropDown, BindScope> contextScopes = new Dictionary<ToolStripDropDown, BindScope>();

        private void FillContextMenu(ToolStripDropDown cms, PopupMenuTool pm)
        {
            if (contextScopes.TryGetValue(cms, out var scope)) scope.Unbind();
            else { scope = new BindScope(); contextScopes[cms] = scope; }
            foreach (var h in hosts.Values) if (h.Owner == cms) cms.Items.Remove(h);
            cms.Items.Clear();
            AddToolItems(cms.Items, pm.EffectiveTools, false, false, scope, 0);
        }

        /// <summary>A popup menu's tools changed (dlgKontakt's Status menu takes its tools as it opens): its menus, shown or open, take
        /// them, as the library's do, and nothing else is rebuilt (a rebuild of the toolbars disposed the open menu's button, and Mono
        /// threw painting the menu).</summary>
        internal void MenuToolsChanged(PopupMenuTool pm)
        {
            foreach (var item in pm.SharedProps.Items.ToArray())
                if (item is ToolStripDropDownItem dd && !dd.IsDisposed && (dd.Tag as ToolItemInfo)?.Tool is PopupMenuTool inst)
                {
                    FillContextMenu(dd.DropDown, inst);
                    if (dd.DropDownItems.Count == 0) dd.DropDownItems.Add(new ToolStripMenuItem(" ") { Enabled = false });
                }
            var r = pm.Root as PopupMenuTool ?? pm;
            foreach (var d in r.OpenDropDowns.ToArray()) if (d is ContextMenuStrip) FillContextMenu(d, r);
        }

        /// <summary>Items bound to shared properties by one build, so a rebuild can let go of them.</summary>
        internal class BindScope
        {
            private readonly List<KeyValuePair<SharedProps, ToolStripItem>> bindings = new List<KeyValuePair<SharedProps, ToolStripItem>>();
            public void Bind(SharedProps sp, ToolStripItem item)
            {
                sp.Items.Add(item);
                bindings.Add(new KeyValuePair<SharedProps, ToolStripItem>(sp, item));
                sp.Apply(item);
            }
            public void Unbind()
            {
                foreach (var b in bindings) b.Key.Items.Remove(b.Value);
                bindings.Clear();
            }
        }
    }
}
