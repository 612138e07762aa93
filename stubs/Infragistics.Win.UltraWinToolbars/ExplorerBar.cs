// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinExplorerBar). A WinForms control that stacks
// its groups (a header button each, then the group's container control or its items as link buttons), scrolls them
// vertically when they don't fit, and raises ItemClick and ItemCheckStateChanged. Written from the callers in ElroVio.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinExplorerBar
{
    public enum GroupStyle { Default = 0, LargeImages = 1, SmallImages = 2, LargeImagesWithText = 3, SmallImagesWithText = 4, ListView = 5, ControlContainer = 6 }
    public enum UltraExplorerBarStyle { ExplorerBar = 0, Listbar = 1, Toolbox = 2, OutlookNavigationPane = 3, VisualStudio2005Toolbox = 4 }
    public enum UltraExplorerBarViewStyle { Default = 0, Standard = 1, XP = 2, Office2003 = 3, VisualStudio2005 = 4, Office2007 = 5, XPExplorerBar = 6 }

    public class ItemEventArgs : EventArgs
    {
        public ItemEventArgs(UltraExplorerBarItem item) { Item = item; }
        public UltraExplorerBarItem Item { get; private set; }
    }

    public class GroupEventArgs : EventArgs
    {
        public GroupEventArgs(UltraExplorerBarGroup group) { Group = group; }
        public UltraExplorerBarGroup Group { get; private set; }
    }

    public delegate void ItemEventHandler(object sender, ItemEventArgs e);
    public delegate void GroupEventHandler(object sender, GroupEventArgs e);

    /// <summary>
    /// The stub keeps these appearances but never applies them to the buttons it generates.
    /// Infragistics uses them to colour and style groups and items.
    /// </summary>
    public class AppearancesHolder
    {
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance HeaderAppearance { get; set; }
        public Infragistics.Win.Appearance ItemAppearance { get; set; }
        public Infragistics.Win.Appearance HotTrackAppearance { get; set; }
    }

    public class GroupSettings
    {
        public int ContainerHeight { get; set; } = -1;
        /// <summary>
        /// Only stored. Every group here shows its items as a column of flat toggle buttons,
        /// whatever style is set. Infragistics arranges and draws the items according to this
        /// style, for example as large or small images.
        /// </summary>
        public GroupStyle Style { get; set; }
        public AppearancesHolder AppearancesSmall { get; } = new AppearancesHolder();
        public AppearancesHolder AppearancesLarge { get; } = new AppearancesHolder();
        public object ShowToolTips { get; set; }
        public object Enabled { get; set; }
    }

    public class ItemSettings
    {
        public AppearancesHolder AppearancesSmall { get; } = new AppearancesHolder();
        public AppearancesHolder AppearancesLarge { get; } = new AppearancesHolder();
        public object Style { get; set; }
        public object ShowToolTips { get; set; }
    }

    public class Margins
    {
        public int Left { get; set; }
        public int Right { get; set; }
        public int Top { get; set; }
        public int Bottom { get; set; }
    }

    public class UltraExplorerBarItem
    {
        private bool isChecked;
        internal UltraExplorerBarGroup group;
        public UltraExplorerBarItem() { }
        public UltraExplorerBarItem(string key) { Key = key; }
        public string Key { get; set; }
        public string Text { get; set; } = "";
        public object Tag { get; set; }
        /// <summary>
        /// The stub never shows this text. Infragistics shows it as a tooltip when the pointer
        /// rests on the item.
        /// </summary>
        public string ToolTipText { get; set; }
        public bool Visible { get; set; } = true;
        public ItemSettings Settings { get; } = new ItemSettings();
        public UltraExplorerBarGroup Group { get { return group; } }
        public int Index { get { return group == null ? -1 : group.Items.IndexOf(this); } }
        public bool Active { get { return group?.bar?.ActiveItem == this; } set { if (value && group?.bar != null) group.bar.ActiveItem = this; } }

        public bool Checked
        {
            get { return isChecked; }
            set
            {
                if (isChecked == value) return;
                isChecked = value;
                group?.bar?.RaiseItemCheckStateChanged(this);
            }
        }
    }

    public class ItemsCollection : IEnumerable<UltraExplorerBarItem>
    {
        private readonly List<UltraExplorerBarItem> list = new List<UltraExplorerBarItem>();
        private readonly UltraExplorerBarGroup group;
        internal ItemsCollection(UltraExplorerBarGroup g) { group = g; }
        public int Count { get { return list.Count; } }
        public UltraExplorerBarItem this[int index] { get { return list[index]; } }
        public UltraExplorerBarItem this[string key] { get { return list.Find(i => i.Key == key); } }
        public int IndexOf(UltraExplorerBarItem i) { return list.IndexOf(i); }
        public UltraExplorerBarItem Add(UltraExplorerBarItem item) { item.group = group; list.Add(item); group.bar?.RebuildLater(); return item; }
        public UltraExplorerBarItem Add(string key, string text) { return Add(new UltraExplorerBarItem(key) { Text = text }); }
        public UltraExplorerBarItem Add(string key) { return Add(key, key); }
        public void AddRange(UltraExplorerBarItem[] items) { foreach (var i in items) Add(i); }
        public void Clear() { list.Clear(); group.bar?.RebuildLater(); }
        public void Remove(UltraExplorerBarItem i) { list.Remove(i); group.bar?.RebuildLater(); }
        public bool Exists(string key) { return this[key] != null; }
        public IEnumerator<UltraExplorerBarItem> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class UltraExplorerBarGroup
    {
        private bool expanded = true;
        private bool selected;
        internal UltraExplorerBar bar;
        public UltraExplorerBarGroup() { Items = new ItemsCollection(this); }
        public UltraExplorerBarGroup(string key) : this() { Key = key; }
        public string Key { get; set; }
        public string Text { get; set; } = "";
        public object Tag { get; set; }
        public bool Visible { get; set; } = true;
        public UltraExplorerBarContainerControl Container { get; set; }
        public ItemsCollection Items { get; private set; }
        public GroupSettings Settings { get; } = new GroupSettings();
        public ItemSettings ItemSettings { get; } = new ItemSettings();
        public int Index { get { return bar == null ? -1 : bar.Groups.IndexOf(this); } }

        public bool Expanded
        {
            get { return expanded; }
            set { expanded = value; bar?.RebuildLater(); }
        }

        public bool Selected
        {
            get { return selected; }
            set
            {
                selected = value;
                if (value && bar != null) { foreach (var g in bar.Groups) if (g != this) g.selected = false; bar.RaiseGroupSelected(this); }
                bar?.RebuildLater();
            }
        }
    }

    public class GroupsCollection : IEnumerable<UltraExplorerBarGroup>
    {
        private readonly List<UltraExplorerBarGroup> list = new List<UltraExplorerBarGroup>();
        private readonly UltraExplorerBar bar;
        internal GroupsCollection(UltraExplorerBar b) { bar = b; }
        public int Count { get { return list.Count; } }
        public UltraExplorerBarGroup this[int index] { get { return list[index]; } }
        public UltraExplorerBarGroup this[string key] { get { return list.Find(g => g.Key == key); } }
        public int IndexOf(UltraExplorerBarGroup g) { return list.IndexOf(g); }
        public void AddRange(UltraExplorerBarGroup[] groups) { foreach (var g in groups) { g.bar = bar; list.Add(g); } bar.RebuildLater(); }
        public UltraExplorerBarGroup Add(UltraExplorerBarGroup g) { g.bar = bar; list.Add(g); bar.RebuildLater(); return g; }
        public UltraExplorerBarGroup Add(string key, string text) { return Add(new UltraExplorerBarGroup(key) { Text = text }); }
        public UltraExplorerBarGroup Add(string key) { return Add(key, key); }
        public void Clear() { list.Clear(); bar.RebuildLater(); }
        public bool Exists(string key) { return this[key] != null; }
        public IEnumerator<UltraExplorerBarGroup> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    [ToolboxItem(false)]
    public class UltraExplorerBarContainerControl : Panel
    {
        internal int designedHeight;
    }

    public class UltraExplorerBar : ScrollableControl, ISupportInitialize
    {
        private bool initializing;
        private UltraExplorerBarItem activeItem;
        private readonly List<Control> generated = new List<Control>();

        public UltraExplorerBar()
        {
            Groups = new GroupsCollection(this);
            AutoScroll = true;
        }

        public GroupsCollection Groups { get; private set; }
        public GroupSettings GroupSettings { get; } = new GroupSettings();
        public ItemSettings ItemSettings { get; } = new ItemSettings();
        /// <summary>
        /// The stub never reads these margins, so headers and items start at the control's edge.
        /// Infragistics insets its groups by them.
        /// </summary>
        public Margins Margins { get; } = new Margins();
        public UltraExplorerBarStyle Style { get; set; }
        /// <summary>
        /// Only stored. The bar looks the same under every view style here, while Infragistics
        /// paints its groups and items in the look this value names.
        /// </summary>
        public UltraExplorerBarViewStyle ViewStyle { get; set; }
        public object UseOsThemes { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public object BorderStyle { get; set; }
        public object ScrollBarLook { get; set; }
        public bool UseAppStyling { get; set; } = true;
        public object ShowDefaultContextMenu { get; set; }

        public event ItemEventHandler ItemClick;
        public event ItemEventHandler ItemCheckStateChanged;
        public event ItemEventHandler ActiveItemChanged;
        public event GroupEventHandler SelectedGroupChanged;

        public UltraExplorerBarItem ActiveItem
        {
            get { return activeItem; }
            set { if (activeItem == value) return; activeItem = value; if (value != null) ActiveItemChanged?.Invoke(this, new ItemEventArgs(value)); }
        }

        public UltraExplorerBarGroup SelectedGroup
        {
            get { foreach (var g in Groups) if (g.Selected) return g; return Groups.Count > 0 ? Groups[0] : null; }
            set { if (value != null) value.Selected = true; }
        }

        internal void RaiseItemCheckStateChanged(UltraExplorerBarItem item)
        {
            ItemCheckStateChanged?.Invoke(this, new ItemEventArgs(item));
            RebuildLater();
        }

        // Listbar, Toolbox and OutlookNavigationPane show one group expanded, the selected one; the other styles each expanded group.
        private bool OneGroup { get { return Style == UltraExplorerBarStyle.Listbar || Style == UltraExplorerBarStyle.Toolbox || Style == UltraExplorerBarStyle.OutlookNavigationPane; } }
        private bool Shows(UltraExplorerBarGroup g) { return OneGroup ? g == SelectedGroup : g.Expanded; }

        internal void RaiseGroupSelected(UltraExplorerBarGroup g) { SelectedGroupChanged?.Invoke(this, new GroupEventArgs(g)); }

        public void BeginInit() { initializing = true; }
        public void EndInit() { initializing = false; Rebuild(); }

        internal void RebuildLater()
        {
            if (initializing) return;
            Rebuild();
        }

        private void Rebuild()
        {
            SuspendLayout();
            // The focus stays on the header or item that held it, then on its replacement (disposed, it left the form without focus)
            var focused = generated.Find(c => c.Focused)?.Tag;
            foreach (var c in generated) { Controls.Remove(c); c.Dispose(); }
            generated.Clear();
            foreach (var g in Groups)
            {
                var grp = g;
                var header = new Button
                {
                    Text = (Shows(g) ? "▾ " : "▸ ") + g.Text,
                    TextAlign = ContentAlignment.MiddleLeft,
                    FlatStyle = FlatStyle.Flat,
                    Height = 24,
                    Tag = g,
                    Name = "group_" + g.Key,
                };
                header.Click += (s, e) => { grp.Selected = true; if (!OneGroup) grp.Expanded = !grp.Expanded; };
                generated.Add(header);
                Controls.Add(header);
                if (g.Container == null)
                {
                    foreach (var it in g.Items)
                    {
                        var item = it;
                        var b = new CheckBox
                        {
                            Appearance = System.Windows.Forms.Appearance.Button,
                            FlatStyle = FlatStyle.Flat,
                            Text = it.Text,
                            Checked = it.Checked,
                            Height = 22,
                            Tag = it,
                            TextAlign = ContentAlignment.MiddleLeft,
                            AutoCheck = false,
                            Name = "item_" + it.Key,
                        };
                        b.FlatAppearance.BorderSize = 0;
                        b.Click += (s, e) =>
                        {
                            ActiveItem = item;
                            ItemClick?.Invoke(this, new ItemEventArgs(item));
                            foreach (var g in Groups) foreach (var o in g.Items) if (o != item) o.Checked = false;
                            item.Checked = true;
                        };
                        generated.Add(b);
                        Controls.Add(b);
                    }
                }
            }
            ResumeLayout(false);
            PerformLayout();
            if (focused != null) generated.Find(c => c.Tag == focused)?.Focus();
        }

        // Groups that don't fit scroll vertically: the stack is placed at the scroll offset before the base layout takes the
        // scroll range from it, narrowed by the bar when it is taller than the client area (Mono keeps the bar inside
        // ClientSize). The width follows from the heights alone, so the layout settles at once. With one group expanded it
        // takes the height the other headers leave (at least its designed height), so the later headers sit at the foot.
        protected override void OnLayout(LayoutEventArgs levent)
        {
            if (Place(ClientSize.Width) > ClientSize.Height) Place(ClientSize.Width - SystemInformation.VerticalScrollBarWidth);
            base.OnLayout(levent);
        }

        private int Place(int w)
        {
            int y = AutoScrollPosition.Y, rest = ClientSize.Height;
            foreach (var c in generated) if (c is Button && OneGroup && ((UltraExplorerBarGroup)c.Tag).Visible) rest -= c.Height;
            foreach (var g in Groups)
            {
                if (!g.Visible) continue;
                bool shown = Shows(g);
                Control header = null;
                foreach (var c in generated) if (c is Button && c.Tag == g) header = c;
                if (header != null) { header.SetBounds(0, y, w, header.Height); y += header.Height; }
                int top = y;
                if (g.Container != null)
                {
                    g.Container.Visible = shown;
                    if (shown)
                    {
                        if (g.Container.designedHeight == 0) g.Container.designedHeight = g.Settings.ContainerHeight > 0 ? g.Settings.ContainerHeight : g.Container.Height;
                        int h = OneGroup ? Math.Max(rest, g.Container.designedHeight) : g.Container.designedHeight;
                        g.Container.SetBounds(0, y, w, h);
                        y += h;
                    }
                }
                else
                {
                    foreach (var c in generated)
                        if (c is CheckBox cb && cb.Tag is UltraExplorerBarItem it && it.group == g)
                        {
                            cb.Visible = shown && it.Visible;
                            if (cb.Visible) { cb.SetBounds(8, y, Math.Max(0, w - 8), cb.Height); y += cb.Height; }
                        }
                }
                if (shown && OneGroup) y = Math.Max(y, top + rest);
            }
            return y - AutoScrollPosition.Y;
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); PerformLayout(); }
    }
}
