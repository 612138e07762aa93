// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinToolbars): tools, their shared and
// instance properties and the tool collections. Written from the callers in ElroVio, on System.Windows.Forms.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Drawing;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinToolbars
{
    /// <summary>Appearance holder of a tool (small/large images).</summary>
    public class AppearancesHolder
    {
        private Infragistics.Win.Appearance appearance;
        internal Action Changed;
        public Infragistics.Win.Appearance Appearance { get { return appearance ?? (appearance = new Infragistics.Win.Appearance()); } set { appearance = value; Changed?.Invoke(); } }
        public object HotTrackAppearanceOnRibbonGroup { get; set; }
    }

    /// <summary>Properties shared by every instance of a tool with the same key.</summary>
    public class SharedProps
    {
        private string caption = "";
        private bool enabled = true;
        private bool visible = true;
        private string toolTipText;
        internal readonly List<ToolStripItem> Items = new List<ToolStripItem>();
        internal ToolBase Owner;

        public SharedProps()
        {
            AppearancesSmall.Changed = ApplyAll;
            AppearancesLarge.Changed = ApplyAll;
        }

        public string Caption { get { return caption; } set { caption = value ?? ""; ApplyAll(); } }
        public bool Enabled { get { return enabled; } set { enabled = value; ApplyAll(); } }
        public bool Visible { get { return visible; } set { visible = value; ApplyAll(); } }
        public string Category { get; set; } = "";
        public object Tag { get; set; }
        public string ToolTipText { get { return toolTipText; } set { toolTipText = value; ApplyAll(); } }
        public string ToolTipTitle { get; set; }
        public string ToolTipTextFormatted { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public int MergeOrder { get; set; }
        public bool Spring { get; set; }
        public int Width { get; set; }
        public MenuMergeType MergeType { get; set; }
        public bool AllowMultipleInstances { get; set; } = true;
        public Shortcut Shortcut { get; set; }
        public AppearancesHolder AppearancesSmall { get; } = new AppearancesHolder();
        public AppearancesHolder AppearancesLarge { get; } = new AppearancesHolder();

        internal Image SmallImage
        {
            get { return ImageOf(AppearancesSmall.Appearance) ?? ImageOf(AppearancesLarge.Appearance); }
        }

        internal static Image ImageOf(object appearance)
        {
            if (appearance == null) return null;
            try
            {
                var p = appearance.GetType().GetProperty("Image");
                return p?.GetValue(appearance, null) as Image;
            }
            catch { return null; }
        }

        internal void ApplyAll()
        {
            Items.RemoveAll(i => i.IsDisposed);
            foreach (var item in Items.ToArray()) Apply(item);
        }

        /// <summary>
        /// Pushes the caption, enabled and visible state, tooltip, small image, display style and
        /// checked state onto a System.Windows.Forms ToolStripItem. In this stub every shown tool
        /// is a ToolStrip item whose Tag is a ToolItemInfo, whereas Infragistics draws its toolbars
        /// and menus itself rather than through ToolStrip items.
        /// </summary>
        internal void Apply(ToolStripItem item)
        {
            var info = item.Tag as ToolItemInfo;
            string text = caption;
            if (info != null && info.Tool != null && !string.IsNullOrEmpty(info.Tool.InstanceProps.Caption)) text = info.Tool.InstanceProps.Caption;
            if (!(item is ToolStripControlHost)) item.Text = text;
            item.Enabled = enabled;
            item.Available = visible && (info == null || info.Tool == null || info.Tool.InstanceProps.Visible);
            item.Owner?.PerformLayout();
            if (!string.IsNullOrEmpty(toolTipText)) item.ToolTipText = toolTipText;
            var img = SmallImage;
            if (img != null && !(item is ToolStripControlHost))
            {
                item.Image = img;
                if (info != null && info.OnBar && !(item is ToolStripMenuItem))
                {
                    var ds = DisplayStyle;
                    if (info.Tool != null && info.Tool.InstanceProps.DisplayStyle != ToolDisplayStyle.DefaultForToolType) ds = info.Tool.InstanceProps.DisplayStyle;
                    item.DisplayStyle = ds == ToolDisplayStyle.ImageOnlyOnToolbars ? ToolStripItemDisplayStyle.Image
                        : ds == ToolDisplayStyle.TextOnlyAlways ? ToolStripItemDisplayStyle.Text : ToolStripItemDisplayStyle.ImageAndText;
                }
            }
            if (Owner is StateButtonTool sb)
            {
                bool c = sb.Checked;
                if (item is ToolStripMenuItem mi) mi.Checked = c;
                else if (item is ToolStripButton b) b.Checked = c;
            }
        }
    }

    /// <summary>Properties of one instance of a tool (in one toolbar, menu or ribbon group).</summary>
    public class InstanceProps
    {
        private string caption;
        private bool visible = true;
        internal ToolBase Tool;
        public string Caption { get { return caption; } set { caption = value; Tool?.SharedProps.ApplyAll(); } }
        public bool Visible { get { return visible; } set { visible = value; Tool?.SharedProps.ApplyAll(); } }
        public bool IsFirstInGroup { get; set; }
        public string ButtonGroup { get; set; }
        public RibbonToolSize PreferredSizeOnRibbon { get; set; }
        public bool Spring { get; set; }
        public int Width { get; set; }
        public ToolDisplayStyle DisplayStyle { get; set; }
        public AppearancesHolder AppearancesSmall { get; } = new AppearancesHolder();
        public AppearancesHolder AppearancesLarge { get; } = new AppearancesHolder();
    }

    /// <summary>Something that owns a tools collection and knows its manager.</summary>
    internal interface IToolsOwner
    {
        UltraToolbarsManager Manager { get; }
    }

    /// <summary>Base of every tool. A tool in the manager's Tools is the root tool; tools in toolbars, menus and
    /// ribbon groups are instances that share the root's SharedProps by key.</summary>
    public class ToolBase : IToolsOwner
    {
        private readonly SharedProps sharedPropsInternal = new SharedProps();
        internal ToolsCollectionBase ParentCollection;

        public ToolBase(string key)
        {
            Key = key ?? "";
            sharedPropsInternal.Owner = this;
            InstanceProps = new InstanceProps { Tool = this };
        }

        public string Key { get; private set; }
        public object Tag { get; set; }
        public SharedProps SharedPropsInternal { get { return sharedPropsInternal; } }
        public InstanceProps InstanceProps { get; private set; }

        /// <summary>The shared properties (those of the root tool with this key once the tool belongs to a manager).</summary>
        public SharedProps SharedProps { get { return Root.sharedPropsInternal; } }

        /// <summary>The popup menu that holds this instance, if any.</summary>
        public PopupMenuTool OwningMenu { get { return ParentCollection?.Owner as PopupMenuTool; } }

        public UltraToolbarsManager ToolbarsManager { get { return Manager; } }

        UltraToolbarsManager IToolsOwner.Manager { get { return Manager; } }

        internal UltraToolbarsManager Manager
        {
            get
            {
                var o = ParentCollection?.Owner;
                return o?.Manager;
            }
        }

        /// <summary>The root tool with the same key (itself when it is the root or has no manager).</summary>
        internal ToolBase Root
        {
            get
            {
                var m = Manager;
                if (m == null) return this;
                var r = m.Tools.Find(Key);
                return r ?? this;
            }
        }

        public bool IsRootTool { get { return ParentCollection is RootToolsCollection; } }

        public override string ToString() { return GetType().Name + " " + Key; }
    }

    public class ButtonTool : ToolBase { public ButtonTool(string key) : base(key) { } }

    public class LabelTool : ToolBase { public LabelTool(string key) : base(key) { } }

    public class TaskPaneTool : ToolBase
    {
        public TaskPaneTool(string key) : base(key) { }
        public string ControlName { get; set; }
    }

    public class MdiWindowListTool : ToolBase
    {
        public MdiWindowListTool(string key) : base(key) { }
        public MdiWindowListCommandDisplayStyle DisplayCloseWindowsCommand { get; set; }
        public MdiWindowListCommandDisplayStyle DisplayArrangeIconsCommand { get; set; }
        public MdiWindowListCommandDisplayStyle DisplayCascadeCommand { get; set; }
        public MdiWindowListCommandDisplayStyle DisplayMinimizeCommand { get; set; }
        public MdiWindowListCommandDisplayStyle DisplayTileHorizontalCommand { get; set; }
        public MdiWindowListCommandDisplayStyle DisplayTileVerticalCommand { get; set; }
    }

    /// <summary>A tool that shows a control of the form (by ControlName) inside the toolbar.</summary>
    public class ControlContainerTool : ToolBase
    {
        private Control control;
        public ControlContainerTool(string key) : base(key) { }
        public string ControlName { get; set; }
        public Control Control
        {
            get
            {
                var r = Root as ControlContainerTool;
                if (r != null && r != this) return r.Control;
                if (control == null && !string.IsNullOrEmpty(ControlName)) control = Manager?.FindControl(ControlName);
                return control;
            }
            set { control = value; }
        }
    }

    public class StateButtonTool : ToolBase
    {
        private bool isChecked;

        public StateButtonTool(string key) : base(key) { }
        public StateButtonTool(string key, string optionSetKey) : base(key) { OptionSetKey = optionSetKey; }

        public string OptionSetKey { get; set; }
        public StateButtonToolbarDisplayStyle ToolbarDisplayStyle { get; set; }
        public StateButtonMenuDisplayStyle MenuDisplayStyle { get; set; }

        /// <summary>Checked is shared by every instance. A change raises ToolClick (as the library does) and keeps
        /// the option set exclusive.</summary>
        public bool Checked
        {
            get
            {
                var r = Root as StateButtonTool;
                return r != null && r != this ? r.Checked : isChecked;
            }
            set
            {
                var r = Root as StateButtonTool;
                if (r != null && r != this) { r.SetChecked(value, this, true); return; }
                SetChecked(value, this, true);
            }
        }

        internal void SetChecked(bool value, ToolBase clicked, bool raise)
        {
            if (isChecked == value) return;
            var m = Manager;
            if (!value && !string.IsNullOrEmpty(OptionSetKey) && m != null)
            {
                var os = m.OptionSets.Find(OptionSetKey);
                if (os != null && !os.AllowAllUp) return;
            }
            isChecked = value;
            if (value && !string.IsNullOrEmpty(OptionSetKey) && m != null)
            {
                foreach (ToolBase t in m.Tools)
                {
                    var sb = t as StateButtonTool;
                    if (sb != null && sb != this && sb.OptionSetKey == OptionSetKey && sb.isChecked)
                    {
                        sb.isChecked = false;
                        sb.SharedPropsInternal.ApplyAll();
                    }
                }
            }
            SharedPropsInternal.ApplyAll();
            if (raise && m != null) m.RaiseToolClick(clicked ?? this);
        }
    }

    public enum StateButtonMenuDisplayStyle { Default = 0, DisplayCheckmark = 1, DisplayToolImage = 2 }

    public class PopupMenuSettings
    {
        public object UseLargeImages { get; set; }
        public object IsSideStripVisible { get; set; }
        public PopupStyle PopupStyle { get; set; }
        public ToolDisplayStyle ToolDisplayStyle { get; set; }
    }

    /// <summary>Base of the tools that drop something down.</summary>
    public class PopupToolBase : ToolBase
    {
        internal readonly List<ToolStripDropDown> OpenDropDowns = new List<ToolStripDropDown>();
        public PopupToolBase(string key) : base(key) { }
        public PopupMenuSettings Settings { get; } = new PopupMenuSettings();
        public DropDownArrowStyle DropDownArrowStyle { get; set; }

        public void ClosePopup()
        {
            var r = Root as PopupToolBase ?? this;
            foreach (var d in r.OpenDropDowns.ToArray()) { try { d.Close(); } catch { } }
            if (r != this) foreach (var d in OpenDropDowns.ToArray()) { try { d.Close(); } catch { } }
        }

        public void ShowPopup()
        {
            Manager?.ShowPopup(Key);
        }

        public void ShowPopup(Point location)
        {
            Manager?.ShowPopup(Key, location);
        }

        public bool IsOpen { get { var r = Root as PopupToolBase ?? this; return r.OpenDropDowns.Count > 0; } }
    }

    public class PopupMenuTool : PopupToolBase
    {
        private readonly ToolsCollection tools;
        public PopupMenuTool(string key) : base(key) { tools = new ToolsCollection(this); }
        /// <summary>The tools of this menu (for an instance: as declared on it; the shown menu uses the root's).</summary>
        public ToolsCollection Tools { get { return tools; } }
        internal ToolsCollection EffectiveTools
        {
            get
            {
                var r = Root as PopupMenuTool;
                if (r != null && r != this && r.tools.Count > 0) return r.tools;
                return tools;
            }
        }
    }

    public class PopupControlContainerTool : PopupToolBase
    {
        private Control control;
        public PopupControlContainerTool(string key) : base(key) { }
        public string ControlName { get; set; }
        public Control Control
        {
            get
            {
                var r = Root as PopupControlContainerTool;
                if (r != null && r != this) return r.Control;
                if (control == null && !string.IsNullOrEmpty(ControlName)) control = Manager?.FindControl(ControlName);
                return control;
            }
            set { control = value; }
        }
    }

    public class PopupColorPickerTool : PopupToolBase
    {
        private Color selectedColor = Color.Black;
        public PopupColorPickerTool(string key) : base(key) { }
        public Color SelectedColor
        {
            get { var r = Root as PopupColorPickerTool; return r != null && r != this ? r.SelectedColor : selectedColor; }
            set
            {
                var r = Root as PopupColorPickerTool;
                if (r != null && r != this) { r.SelectedColor = value; return; }
                if (selectedColor == value) return;
                selectedColor = value;
                Manager?.RaiseToolValueChanged(this);
            }
        }
        internal void PickFromUser(ToolBase instance)
        {
            // Asks for the colour through the standard Windows ColorDialog, whereas the
            // Infragistics PopupColorPickerTool drops down its own colour palette. The chosen
            // colour is written to the root tool's field, and ToolValueChanged is raised only when
            // the dialog returns OK.
            using (var dlg = new ColorDialog { Color = SelectedColor, FullOpen = true })
            {
                if (dlg.ShowDialog() == DialogResult.OK)
                {
                    var r = Root as PopupColorPickerTool ?? this;
                    r.selectedColor = dlg.Color;
                    Manager?.RaiseToolValueChanged(instance ?? this);
                }
            }
        }
    }

    public class GalleryToolItem
    {
        public GalleryToolItem(string key) : this(key, key) { }
        public GalleryToolItem(string key, string title) { Key = key; Title = title; }
        public string Key { get; set; }
        public string Title { get; set; }
        public string Description { get; set; }
        public object Tag { get; set; }
        public AppearancesHolder Settings { get; } = new AppearancesHolder();
    }

    public class GalleryToolItemCollection : IEnumerable<GalleryToolItem>
    {
        private readonly List<GalleryToolItem> list = new List<GalleryToolItem>();
        public int Count { get { return list.Count; } }
        public GalleryToolItem this[int index] { get { return list[index]; } }
        public GalleryToolItem this[string key] { get { return list.Find(i => i.Key == key); } }
        public GalleryToolItem Add(GalleryToolItem item) { list.Add(item); return item; }
        public GalleryToolItem Add(string key, string title) { return Add(new GalleryToolItem(key, title)); }
        public void AddRange(GalleryToolItem[] items) { list.AddRange(items); }
        public void Clear() { list.Clear(); }
        public void Remove(GalleryToolItem item) { list.Remove(item); }
        public bool Exists(string key) { return this[key] != null; }
        public IEnumerator<GalleryToolItem> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    public class PopupGalleryTool : PopupToolBase
    {
        private readonly GalleryToolItemCollection items = new GalleryToolItemCollection();
        public PopupGalleryTool(string key) : base(key) { }
        public GalleryToolItemCollection Items
        {
            get { var r = Root as PopupGalleryTool; return r != null && r != this ? r.items : items; }
        }
    }

    public class FontListTool : ToolBase
    {
        private string text = "";
        public FontListTool(string key) : base(key) { }
        public string Text
        {
            get { var r = Root as FontListTool; return r != null && r != this ? r.Text : text; }
            set
            {
                var r = Root as FontListTool;
                if (r != null && r != this) { r.Text = value; return; }
                value = value ?? "";
                if (text == value) return;
                text = value;
                foreach (var item in SharedPropsInternal.Items.ToArray())
                    if (item is ToolStripComboBox cb && cb.Text != value) cb.Text = value;
                Manager?.RaiseToolValueChanged(this);
            }
        }
        internal void SetTextFromUser(string value, ToolBase instance)
        {
            var r = Root as FontListTool ?? this;
            if (r.text == value) return;
            r.text = value;
            Manager?.RaiseToolValueChanged(instance ?? this);
        }
    }

    // ---------------------------------------------------------------- collections

    /// <summary>Common base of the tool collections.</summary>
    public abstract class ToolsCollectionBase : IEnumerable<ToolBase>, IEnumerable
    {
        protected readonly List<ToolBase> list = new List<ToolBase>();
        internal readonly IToolsOwner Owner;

        internal ToolsCollectionBase(IToolsOwner owner) { Owner = owner; }

        public int Count { get { return list.Count; } }

        public ToolBase this[int index] { get { return list[index]; } }

        public ToolBase this[string key]
        {
            get
            {
                var t = Find(key);
                if (t == null) throw new ArgumentException("Key not found: " + key, "key");
                return t;
            }
        }

        public ToolBase this[object keyOrIndex]
        {
            get
            {
                if (keyOrIndex is string s) return this[s];
                return this[Convert.ToInt32(keyOrIndex)];
            }
        }

        internal ToolBase Find(string key)
        {
            if (key == null) return null;
            foreach (var t in list) if (t.Key == key) return t;
            foreach (var t in list) if (string.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase)) return t;
            return null;
        }

        public bool Exists(string key) { return Find(key) != null; }
        public bool Contains(ToolBase tool) { return list.Contains(tool); }
        public int IndexOf(ToolBase tool) { return list.IndexOf(tool); }
        public int IndexOf(string key) { var t = Find(key); return t == null ? -1 : list.IndexOf(t); }

        public void AddRange(ToolBase[] tools)
        {
            if (tools == null) return;
            foreach (var t in tools) AddCore(t);
            Changed();
        }

        public ToolBase Add(ToolBase tool) { AddCore(tool); Changed(); return tool; }

        public void Remove(ToolBase tool) { if (list.Remove(tool)) { tool.ParentCollection = null; Changed(); } }
        public void Remove(string key) { var t = Find(key); if (t != null) Remove(t); }
        public void RemoveAt(int index) { Remove(list[index]); }
        public void Clear() { foreach (var t in list) t.ParentCollection = null; list.Clear(); Changed(); }

        protected virtual void AddCore(ToolBase tool)
        {
            if (tool == null) return;
            tool.ParentCollection = this;
            list.Add(tool);
        }

        /// <summary>A menu's tools change that menu only; a root tool is shown only through its instances.</summary>
        internal void Changed()
        {
            if (Owner is PopupMenuTool pm) pm.Manager?.MenuToolsChanged(pm);
            else if (!(this is RootToolsCollection)) Owner?.Manager?.StructureChanged();
        }

        public IEnumerator<ToolBase> GetEnumerator() { return list.ToList().GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return GetEnumerator(); }
    }

    internal static class ListExt
    {
        public static List<T> ToList<T>(this List<T> l) { return new List<T>(l); }
    }

    /// <summary>The tools of a toolbar, menu, ribbon group or menu area (instances).</summary>
    public class ToolsCollection : ToolsCollectionBase
    {
        internal ToolsCollection(IToolsOwner owner) : base(owner) { }

        /// <summary>Adds an instance of the root tool with this key.</summary>
        public ToolBase AddTool(string key)
        {
            var m = Owner?.Manager;
            var root = m?.Tools.Find(key);
            if (root == null) throw new ArgumentException("No tool with key " + key);
            var inst = CloneInstance(root);
            return Add(inst);
        }

        public void AddToolRange(string[] keys) { foreach (var k in keys) AddTool(k); }

        public ToolBase InsertTool(int index, string key)
        {
            var t = AddTool(key);
            list.Remove(t);
            list.Insert(Math.Max(0, Math.Min(index, list.Count)), t);
            Changed();
            return t;
        }

        internal static ToolBase CloneInstance(ToolBase root)
        {
            ToolBase t;
            if (root is StateButtonTool sb) t = new StateButtonTool(root.Key, sb.OptionSetKey);
            else
            {
                try { t = (ToolBase)Activator.CreateInstance(root.GetType(), root.Key); }
                catch { t = new ButtonTool(root.Key); }
            }
            return t;
        }
    }

    /// <summary>The manager's root tools.</summary>
    public class RootToolsCollection : ToolsCollectionBase
    {
        internal RootToolsCollection(UltraToolbarsManager owner) : base(owner) { }
    }

    public class OptionSet
    {
        public OptionSet(string key) { Key = key; }
        public string Key { get; private set; }
        public bool AllowAllUp { get; set; } = true;
        internal UltraToolbarsManager Manager;

        /// <summary>The state button tools of this option set (root tools).</summary>
        public ToolBase[] Tools
        {
            get
            {
                var l = new List<ToolBase>();
                if (Manager != null)
                    foreach (ToolBase t in Manager.Tools)
                        if (t is StateButtonTool sb && sb.OptionSetKey == Key) l.Add(t);
                return l.ToArray();
            }
        }

        public StateButtonTool SelectedTool
        {
            get
            {
                foreach (var t in Tools) if (((StateButtonTool)t).Checked) return (StateButtonTool)t;
                return null;
            }
        }
    }

    public class OptionSetsCollection : IEnumerable<OptionSet>
    {
        private readonly List<OptionSet> list = new List<OptionSet>();
        private readonly UltraToolbarsManager manager;
        internal OptionSetsCollection(UltraToolbarsManager m) { manager = m; }
        public int Count { get { return list.Count; } }
        public OptionSet this[int index] { get { return list[index]; } }
        public OptionSet this[string key]
        {
            get
            {
                var o = Find(key);
                if (o == null) throw new ArgumentException("Key not found: " + key, "key");
                return o;
            }
        }
        internal OptionSet Find(string key)
        {
            return list.Find(o => o.Key == key) ?? list.Find(o => string.Equals(o.Key, key, StringComparison.OrdinalIgnoreCase));
        }
        public OptionSet Add(OptionSet os) { os.Manager = manager; list.Add(os); return os; }
        public OptionSet Add(string key) { return Add(new OptionSet(key)); }
        public void AddRange(OptionSet[] sets) { foreach (var o in sets) Add(o); }
        public bool Exists(string key) { return Find(key) != null; }
        public IEnumerator<OptionSet> GetEnumerator() { return list.GetEnumerator(); }
        IEnumerator IEnumerable.GetEnumerator() { return list.GetEnumerator(); }
    }

    /// <summary>Tag of a shown item: which tool instance it stands for.</summary>
    internal class ToolItemInfo
    {
        public ToolBase Tool;
        public bool OnBar;
    }
}
