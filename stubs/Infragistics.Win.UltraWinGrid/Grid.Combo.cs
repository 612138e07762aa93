// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinGrid): UltraCombo, UltraDropDown, the row edit
// template, the column chooser, the cell proxy and the grid print document. Written from the callers in ElroVio.
// A combo binds like the grid; its Value comes from ValueMember and its Text from DisplayMember of the selected row,
// shown in a drop-down list of the rows.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Drawing.Printing;
using System.Linq;
using System.Windows.Forms;
using Infragistics.Win;
using Infragistics.Win.UltraWinEditors;

namespace Infragistics.Win.UltraWinGrid
{
    public class UltraDropDownBase : UltraGridBase, IValueList
    {
        private string _displayMember = "";
        private string _valueMember = "";
        internal UltraGridRow selectedRow;

        public string DisplayMember { get => _displayMember; set { _displayMember = value ?? ""; OnMembersChanged(); } }
        public string ValueMember { get => _valueMember; set { _valueMember = value ?? ""; OnMembersChanged(); } }
        /// <summary>
        /// DropDownWidth is stored but never applied to the list, whereas in Infragistics it sets
        /// the width of the drop-down portion.
        /// </summary>
        public int DropDownWidth { get; set; }
        public Size PreferredDropDownSize { get; set; }
        /// <summary>
        /// Never passed to the inner ComboBox, which always shows up to 12 items; in Infragistics
        /// this count limits the rows visible in the open list.
        /// </summary>
        public int MaxDropDownItems { get; set; } = 8;
        /// <summary>
        /// LimitToList is stored but never read, and ItemNotInList below is never raised; in
        /// Infragistics the combo raises ItemNotInList when the entered text matches no item in the
        /// list.
        /// </summary>
        public bool LimitToList { get; set; }

        internal virtual void OnMembersChanged() { RequestViewRefresh(); }

        internal UltraGridColumn ValueColumn
        {
            get
            {
                if (DisplayLayout.Bands.Count == 0) return null;
                var cols = DisplayLayout.Bands[0].Columns;
                if (!string.IsNullOrEmpty(_valueMember) && cols.Exists(_valueMember)) return cols[_valueMember];
                return cols.Count > 0 ? cols[0] : null;
            }
        }

        internal UltraGridColumn DisplayColumn
        {
            get
            {
                if (DisplayLayout.Bands.Count == 0) return null;
                var cols = DisplayLayout.Bands[0].Columns;
                if (!string.IsNullOrEmpty(_displayMember) && cols.Exists(_displayMember)) return cols[_displayMember];
                return ValueColumn;
            }
        }

        internal string DisplayTextOf(UltraGridRow row)
        {
            var c = DisplayColumn;
            if (row == null || c == null) return "";
            return FormatCellText(c, row.GetCellValue(c));
        }

        internal object ValueOf(UltraGridRow row)
        {
            var c = ValueColumn;
            if (row == null || c == null) return null;
            return row.GetCellValue(c);
        }

        internal UltraGridRow FindRowByValue(object value)
        {
            if (value == null || value is DBNull) return null;
            var c = ValueColumn;
            if (c == null) return null;
            foreach (var r in Rows.Rows)
            {
                var v = r.GetCellValue(c);
                if (v == null || v is DBNull) continue;
                if (FilterCondition.Compare(v, value) == 0) return r;
            }
            return null;
        }

        internal UltraGridRow FindRowByText(string text)
        {
            if (string.IsNullOrEmpty(text)) return null;
            return Rows.Rows.FirstOrDefault(r => string.Equals(DisplayTextOf(r), text, StringComparison.CurrentCultureIgnoreCase));
        }

        public virtual UltraGridRow SelectedRow
        {
            get { if (selectedRow != null && selectedRow.removed) selectedRow = null; return selectedRow; }
            set { selectedRow = value; if (value != null) ActiveRow = value; }
        }

        // IValueList: a column whose ValueList is a drop-down shows the DisplayMember of the row with the cell's value.
        public string GetText(object dataValue, ref int index)
        {
            var r = FindRowByValue(dataValue);
            index = r == null ? -1 : Rows.IndexOf(r);
            return r == null ? null : DisplayTextOf(r);
        }

        public object GetValue(string text, ref int index)
        {
            var r = FindRowByText(text);
            index = r == null ? -1 : Rows.IndexOf(r);
            return r == null ? null : ValueOf(r);
        }

        public int ItemCount => Rows.Count;
    }

    public class UltraDropDown : UltraDropDownBase
    {
        public UltraDropDown() { Visible = false; Size = new Size(200, 150); }
    }

    public class CheckedListSettings
    {
        public string CheckStateMember { get; set; }
        public object EditorValueSource { get; set; }
        public object ItemCheckArea { get; set; }
        public string ListSeparator { get; set; }
        public object CheckBoxStyle { get; set; }
    }

    public class UltraCombo : UltraDropDownBase
    {
        private readonly ComboHost _host;
        private UltraComboStyle _style = UltraComboStyle.Default;
        private List<UltraGridRow> _items = new List<UltraGridRow>();
        private object _pendingValue;
        private bool _syncing;
        private string _freeText = "";

        public UltraCombo()
        {
            _host = new ComboHost(this) { Dock = DockStyle.Fill };
            Controls.Add(_host);
            _host.EditorButtonClick += (s, e) => EditorButtonClick?.Invoke(this, e);
            Size = new Size(120, 21);
            CheckedListSettings = new CheckedListSettings();
            Appearance = new Infragistics.Win.Appearance();
            ButtonAppearance = new Infragistics.Win.Appearance();
        }

        public event EventHandler ValueChanged;
        public event EditorButtonEventHandler EditorButtonClick;
        public event CancelEventHandler BeforeDropDown;
        public event EventHandler AfterDropDown;
        public event EventHandler AfterCloseUp;
        public event RowSelectedEventHandler RowSelected;
        public event CancelEventHandler ItemNotInList;

        public EditorButtonsCollection ButtonsRight => _host.ButtonsRight;
        public EditorButtonsCollection ButtonsLeft => _host.ButtonsLeft;
        /// <summary>
        /// These settings are kept but never read, so no check boxes appear in the list, unlike
        /// Infragistics, which turns the drop-down into a checked list.
        /// </summary>
        public CheckedListSettings CheckedListSettings { get; private set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public Infragistics.Win.Appearance ButtonAppearance { get; set; }
        public bool AllowNull { get; set; } = true;
        public string NullText { get; set; }
        public object DropDownResizeHandleStyle { get; set; }
        public object BorderStyle { get; set; }
        public object DisplayStyle { get; set; }
        /// <summary>
        /// AutoCompleteMode and CharacterCasing are stored but never applied to the inner box, so
        /// typing neither completes items nor changes case as it does in Infragistics.
        /// </summary>
        public object AutoCompleteMode { get; set; }
        public object DropDownButtonDisplayStyle { get; set; }
        public object DropDownButtonAlignment { get; set; }
        public CharacterCasing CharacterCasing { get; set; }
        /// <summary>
        /// The setter ignores its value and the getter only reports whether the inner box is
        /// disabled, whereas in Infragistics setting ReadOnly stops edits while the combo stays
        /// enabled.
        /// </summary>
        public bool ReadOnly { get => !_host.Box.Enabled; set { } }
        public int MaxLength { get => _host.Box.MaxLength; set => _host.Box.MaxLength = value; }
        public bool IsDroppedDown => _host.Box.DroppedDown;
        public object Editor => _host.Editor;
        public ComboBox InnerComboBox => _host.Box;

        public UltraComboStyle DropDownStyle
        {
            get => _style;
            set
            {
                _style = value;
                _host.Box.DropDownStyle = value == UltraComboStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown;
                SyncBox();
            }
        }

        public object Value
        {
            get
            {
                var r = SelectedRow;
                if (r != null) return ValueOf(r);
                if (_pendingValue != null) return _pendingValue;
                if (_style != UltraComboStyle.DropDownList && !string.IsNullOrEmpty(_freeText)) return _freeText;
                return null;
            }
            set
            {
                var r = FindRowByValue(value);
                object old = Value;
                _pendingValue = r == null && value != null && !(value is DBNull) && (DisplayLayout.Bands.Count == 0 || Rows.Count == 0) ? value : null;
                if (r == null && _style != UltraComboStyle.DropDownList && value != null && !(value is DBNull)) _freeText = Convert.ToString(value);
                else _freeText = "";
                SetSelected(r, false);
                if (!Equals(old, Value)) OnValueChanged(EventArgs.Empty);
            }
        }

        public override string Text
        {
            get
            {
                var r = SelectedRow;
                if (r != null) return DisplayTextOf(r);
                return _style == UltraComboStyle.DropDownList ? "" : _freeText ?? "";
            }
            set
            {
                var r = FindRowByText(value);
                object old = Value;
                _freeText = r == null ? value ?? "" : "";
                SetSelected(r, false);
                if (r == null) SyncBox();
                if (!Equals(old, Value)) OnValueChanged(EventArgs.Empty);
                OnTextChanged(EventArgs.Empty);
            }
        }

        public override UltraGridRow SelectedRow
        {
            get => base.SelectedRow;
            set
            {
                object old = Value;
                _freeText = "";
                _pendingValue = null;
                SetSelected(value, false);
                if (!Equals(old, Value)) OnValueChanged(EventArgs.Empty);
            }
        }

        private void SetSelected(UltraGridRow row, bool fromUser)
        {
            bool changed = selectedRow != row;
            selectedRow = row;
            if (row != null && ActiveRow != row) ActiveRow = row;
            SyncBox();
            if (changed) RowSelected?.Invoke(this, new RowSelectedEventArgs(row));
        }

        protected virtual void OnValueChanged(EventArgs e) { ValueChanged?.Invoke(this, e); }

        public override bool PerformAction(UltraComboAction action)
        {
            var rows = Rows.Rows.Where(r => !r.HiddenResolved).ToList();
            int i = SelectedRow != null ? rows.IndexOf(SelectedRow) : -1;
            switch (action)
            {
                case UltraComboAction.FirstRow:
                case UltraComboAction.FirstRowInList:
                    if (rows.Count == 0) return false; SelectedRow = rows[0]; return true;
                case UltraComboAction.LastRow:
                    if (rows.Count == 0) return false; SelectedRow = rows[rows.Count - 1]; return true;
                case UltraComboAction.NextRow:
                    if (i + 1 >= rows.Count) return false; SelectedRow = rows[i + 1]; return true;
                case UltraComboAction.PrevRow:
                    if (i <= 0) return false; SelectedRow = rows[i - 1]; return true;
                case UltraComboAction.Dropdown:
                    ToggleDropdown(true); return true;
                case UltraComboAction.CloseDropdown:
                    ToggleDropdown(false); return true;
            }
            return false;
        }

        public void ToggleDropdown() { ToggleDropdown(!IsDroppedDown); }
        private void ToggleDropdown(bool open)
        {
            try { if (IsHandleCreated) _host.Box.DroppedDown = open; } catch { }
        }

        public void SelectAll() { try { _host.Box.SelectAll(); } catch { } }
        public bool IsItemInList() => SelectedRow != null;
        public bool IsItemInList(string text) => FindRowByText(text) != null;

        protected override void OnRowsBound()
        {
            if (_pendingValue != null)
            {
                var r = FindRowByValue(_pendingValue);
                if (r != null) { _pendingValue = null; selectedRow = r; }
                else if (Rows.Count > 0) { if (_style != UltraComboStyle.DropDownList) _freeText = Convert.ToString(_pendingValue); _pendingValue = null; } // unmatched in the list: as the setter takes it
            }
            else if (selectedRow != null && (selectedRow.removed || !Rows.Contains(selectedRow)))
            {
                var v = selectedRow.removed ? null : ValueOf(selectedRow);
                selectedRow = FindRowByValue(v);
            }
            SyncBox();
        }

        internal override void OnMembersChanged() { SyncBox(); }
        internal override void RefreshView() { SyncBox(); }

        private void SyncBox()
        {
            if (_syncing) return;
            _syncing = true;
            try
            {
                var box = _host.Box;
                var rows = Rows.Rows.Where(r => !r.HiddenResolved).ToList();
                var texts = rows.Select(DisplayTextOf).ToArray();
                bool same = rows.SequenceEqual(_items) && box.Items.Count == texts.Length &&
                            texts.Select((t, i) => Equals(box.Items[i], t)).All(x => x);
                if (!same)
                {
                    box.BeginUpdate();
                    box.Items.Clear();
                    box.Items.AddRange(texts);
                    box.EndUpdate();
                    _items = rows;
                }
                int idx = selectedRow != null ? _items.IndexOf(selectedRow) : -1;
                if (box.SelectedIndex != idx) box.SelectedIndex = idx;
                if (idx < 0 && box.DropDownStyle != ComboBoxStyle.DropDownList && box.Text != (_freeText ?? "")) box.Text = _freeText ?? "";
            }
            catch { }
            finally { _syncing = false; }
        }

        internal void BoxSelectionChangedByUser()
        {
            if (_syncing) return;
            int i = _host.Box.SelectedIndex;
            var row = i >= 0 && i < _items.Count ? _items[i] : null;
            if (row == selectedRow) return;
            object old = Value;
            _freeText = "";
            _pendingValue = null;
            SetSelected(row, true);
            if (!Equals(old, Value)) OnValueChanged(EventArgs.Empty);
        }

        internal void BoxTextChangedByUser()
        {
            if (_syncing || _host.Box.DropDownStyle == ComboBoxStyle.DropDownList) return;
            var t = _host.Box.Text;
            if (selectedRow != null && DisplayTextOf(selectedRow) == t) return;
            object old = Value;
            var r = FindRowByText(t);
            _freeText = r == null ? t : "";
            _syncing = true;
            try { selectedRow = r; if (r != null) ActiveRow = r; } finally { _syncing = false; }
            if (!Equals(old, Value)) OnValueChanged(EventArgs.Empty);
            OnTextChanged(EventArgs.Empty);
        }

        internal bool BoxDropDown()
        {
            var e = new CancelEventArgs();
            BeforeDropDown?.Invoke(this, e);
            if (e.Cancel) return false;
            SyncBox();
            AfterDropDown?.Invoke(this, EventArgs.Empty);
            return true;
        }

        internal void BoxCloseUp() { AfterCloseUp?.Invoke(this, EventArgs.Empty); }

        internal void ForwardKeyDown(KeyEventArgs e) { OnKeyDown(e); }
        internal void ForwardKeyUp(KeyEventArgs e) { OnKeyUp(e); }
        internal void ForwardKeyPress(KeyPressEventArgs e) { OnKeyPress(e); }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); _host.Box.Focus(); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); _host.Enabled = Enabled; }

        /// <summary>The visible part of the combo: a ComboBox with the edge buttons of an editor.</summary>
        internal sealed class ComboHost : EditorButtonControlBase
        {
            private readonly UltraCombo _owner;
            public readonly ComboBox Box;
            public ComboHost(UltraCombo owner)
            {
                _owner = owner;
                Box = new ComboBox { DropDownStyle = ComboBoxStyle.DropDown, IntegralHeight = false, MaxDropDownItems = 12 };
                Box.DropDown += (s, e) => { if (!_owner.BoxDropDown()) BeginInvoke((MethodInvoker)(() => Box.DroppedDown = false)); };
                SetInner(Box);
                Box.SelectionChangeCommitted += (s, e) => _owner.BoxSelectionChangedByUser();
                Box.SelectedIndexChanged += (s, e) => { if (Box.Focused) _owner.BoxSelectionChangedByUser(); };
                Box.TextUpdate += (s, e) => _owner.BoxTextChangedByUser();
                // BackSpace, Delete and Ctrl+X raise no TextUpdate on Mono: after a key, text that differs from the combo's is taken as typed
                Box.KeyUp += (s, e) => { if (Box.Text != _owner.Text) _owner.BoxTextChangedByUser(); };
                Box.DropDownClosed += (s, e) => _owner.BoxCloseUp();
                // A drop-down list with no row and a null value shows the combo's NullText in its edit area (display only; Text and Value stay empty)
                Box.Paint += (s, e) => { if (Box.DropDownStyle == ComboBoxStyle.DropDownList && Box.SelectedIndex < 0 && _owner.Value == null && !string.IsNullOrEmpty(_owner.NullText)) TextRenderer.DrawText(e.Graphics, _owner.NullText, Box.Font, new Rectangle(3, 2, Box.Width - 22, Box.Height - 4), Box.Focused ? SystemColors.HighlightText : Box.ForeColor, TextFormatFlags.Left | TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis); };
                // A click on the box gives it the focus, as a click on a control does (Mono's opens the list without it when the form holds none)
                Box.MouseDown += (s, e) => { if (!Box.Focused) Box.Focus(); };
                // Tab on the open list closes it and goes on to the next control, as on Windows (Mono keeps the list open and the focus)
                Box.KeyDown += (s, e) => { if (e.KeyCode == Keys.Tab && Box.DroppedDown) { Box.DroppedDown = false; bool fw = !e.Shift; BeginInvoke((MethodInvoker)(() => _owner.FindForm()?.SelectNextControl(fw ? (Control)Box : _owner, fw, true, true, true))); e.Handled = true; } };
            }
            protected override void OnKeyDown(KeyEventArgs e) { _owner.ForwardKeyDown(e); base.OnKeyDown(e); }
            protected override void OnKeyUp(KeyEventArgs e) { _owner.ForwardKeyUp(e); base.OnKeyUp(e); }
            protected override void OnKeyPress(KeyPressEventArgs e) { _owner.ForwardKeyPress(e); base.OnKeyPress(e); }
        }
    }

    public class RowSelectedEventArgs : EventArgs
    {
        public RowSelectedEventArgs(UltraGridRow row) { Row = row; }
        public UltraGridRow Row { get; private set; }
    }
    public delegate void RowSelectedEventHandler(object sender, RowSelectedEventArgs e);

    // ------------------------------------------------------------------ row edit template

    public class RowEditTemplateDialogSettings
    {
        public FormBorderStyle FormBorderStyle { get; set; } = FormBorderStyle.FixedDialog;
        public bool ControlBox { get; set; } = true;
        public string Caption { get; set; }
        public FormStartPosition StartPosition { get; set; } = FormStartPosition.CenterParent;
        public bool ShowInTaskbar { get; set; }
        public bool MaximizeBox { get; set; }
        public bool MinimizeBox { get; set; }
    }

    /// <summary>A panel of editors for one row; the grid shows it in a modal dialog (ShowEditTemplate).</summary>
    public class UltraGridRowEditTemplate : UltraControlBase, ICustomTypeDescriptor
    {
        private UltraGridRow _row;
        private Form _dialog;

        public UltraGridRowEditTemplate()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, false);
            DialogSettings = new RowEditTemplateDialogSettings();
            Appearance = new Infragistics.Win.Appearance();
            Size = new Size(300, 200);
        }

        public event RowEditTemplateRowChangedEventHandler RowChanged;

        public RowEditTemplateDialogSettings DialogSettings { get; private set; }
        public Infragistics.Win.Appearance Appearance { get; set; }
        public bool AutoScroll { get; set; }
        public UltraGridBase Grid { get; private set; }
        public bool IsShown => _dialog != null && _dialog.Visible;

        public UltraGridRow Row
        {
            get => _row;
            internal set
            {
                if (_row == value) return;
                var old = _row;
                _row = value;
                OnRowChanged(new RowEditTemplateRowChangedEventArgs(old, value));
                foreach (var d in _cellProps.Values) d.Changed(this);
            }
        }

        protected virtual void OnRowChanged(RowEditTemplateRowChangedEventArgs e) { RowChanged?.Invoke(this, e); }

        internal void ShowFor(UltraGridRow row, UltraGridBase grid)
        {
            if (_dialog != null) return;
            Grid = grid;
            Row = row;
            var oldParent = Parent;
            var oldLoc = Location;
            var oldDock = Dock;
            var oldVisible = Visible;
            var size = Size;
            using (var f = new Form())
            {
                _dialog = f;
                f.Text = DialogSettings.Caption ?? grid.FindForm()?.Text ?? "";
                f.FormBorderStyle = DialogSettings.FormBorderStyle;
                f.ControlBox = DialogSettings.ControlBox;
                f.MaximizeBox = DialogSettings.MaximizeBox;
                f.MinimizeBox = DialogSettings.MinimizeBox;
                // ShowInTaskbar and StartPosition from DialogSettings are ignored: the dialog is
                // always kept out of the taskbar and centred on its parent, while Infragistics
                // applies both settings to the template dialog.
                f.ShowInTaskbar = false;
                f.StartPosition = FormStartPosition.CenterParent;
                // a user control within has scaled its children from the designer's font (6 x 13 a character) to the one here: so does the dialog
                var scaled = Controls.OfType<ContainerControl>().FirstOrDefault(c => c.AutoScaleMode == AutoScaleMode.Font)?.CurrentAutoScaleDimensions ?? new SizeF(6, 13);
                f.ClientSize = Size.Round(new SizeF(size.Width * scaled.Width / 6, size.Height * scaled.Height / 13));
                oldParent?.Controls.Remove(this);
                Dock = DockStyle.Fill;
                Visible = true;
                f.Controls.Add(this);
                f.FormClosing += (s, e) =>
                {
                    if (f.DialogResult != DialogResult.OK && f.DialogResult != DialogResult.Abort && _row != null && _row.DataChanged)
                        _row.Update();
                };
                try { f.ShowDialog(grid.FindForm()); }
                finally
                {
                    f.Controls.Remove(this);
                    Dock = oldDock;
                    Location = oldLoc;
                    Size = size;
                    Visible = oldVisible;
                    oldParent?.Controls.Add(this);
                    _dialog = null;
                    Row = null;
                }
            }
        }

        public void Close() { Close(true); }
        public void Close(bool saveChanges)
        {
            var f = _dialog;
            if (_row != null)
            {
                if (saveChanges) { if (_row.DataChanged) _row.Update(); }
                else _row.CancelUpdate();
            }
            if (f != null) { f.DialogResult = saveChanges ? DialogResult.OK : DialogResult.Abort; f.Close(); }
        }

        public new void Show() { if (_row != null && Grid != null) ShowFor(_row, Grid); }

        // Data binding: the template offers the cells of its row as properties (a control's Text bound to "Kopf").
        private readonly Dictionary<string, CellProperty> _cellProps = new Dictionary<string, CellProperty>(StringComparer.OrdinalIgnoreCase);
        private CellProperty CellPropertyOf(string key)
        {
            CellProperty d;
            if (!_cellProps.TryGetValue(key, out d)) _cellProps[key] = d = new CellProperty(key);
            return d;
        }
        AttributeCollection ICustomTypeDescriptor.GetAttributes() => TypeDescriptor.GetAttributes(this, true);
        string ICustomTypeDescriptor.GetClassName() => TypeDescriptor.GetClassName(this, true);
        string ICustomTypeDescriptor.GetComponentName() => TypeDescriptor.GetComponentName(this, true);
        TypeConverter ICustomTypeDescriptor.GetConverter() => TypeDescriptor.GetConverter(this, true);
        EventDescriptor ICustomTypeDescriptor.GetDefaultEvent() => TypeDescriptor.GetDefaultEvent(this, true);
        PropertyDescriptor ICustomTypeDescriptor.GetDefaultProperty() => TypeDescriptor.GetDefaultProperty(this, true);
        object ICustomTypeDescriptor.GetEditor(Type editorBaseType) => TypeDescriptor.GetEditor(this, editorBaseType, true);
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents() => TypeDescriptor.GetEvents(this, true);
        EventDescriptorCollection ICustomTypeDescriptor.GetEvents(Attribute[] attributes) => TypeDescriptor.GetEvents(this, attributes, true);
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties() => new CellProperties(this, TypeDescriptor.GetProperties(this, true));
        PropertyDescriptorCollection ICustomTypeDescriptor.GetProperties(Attribute[] attributes) => new CellProperties(this, TypeDescriptor.GetProperties(this, attributes, true));
        object ICustomTypeDescriptor.GetPropertyOwner(PropertyDescriptor pd) => this;

        private class CellProperties : PropertyDescriptorCollection
        {
            private readonly UltraGridRowEditTemplate _t;
            public CellProperties(UltraGridRowEditTemplate t, PropertyDescriptorCollection own) : base(own.Cast<PropertyDescriptor>().ToArray()) { _t = t; }
            // (not the "<name>IsNull" flag that Mono's binding looks for)
            public override PropertyDescriptor Find(string name, bool ignoreCase) => base.Find(name, ignoreCase) ?? (name.EndsWith("IsNull") ? null : _t.CellPropertyOf(name));
        }

        private class CellProperty : PropertyDescriptor
        {
            public CellProperty(string key) : base(key, null) { }
            private UltraGridCell Cell(object c) { var r = (c as UltraGridRowEditTemplate)?.Row; return r != null && r.Cells.Exists(Name) ? r.Cells[Name] : null; }
            public override Type ComponentType => typeof(UltraGridRowEditTemplate);
            public override bool IsReadOnly => false;
            public override Type PropertyType => typeof(string);
            public override bool CanResetValue(object component) => false;
            public override void ResetValue(object component) { }
            public override bool ShouldSerializeValue(object component) => false;
            public override object GetValue(object component) { var v = Cell(component)?.Value; return v == null || v is DBNull ? "" : v.ToString(); }
            public override void SetValue(object component, object value) { var c = Cell(component); if (c != null) { c.Value = value; OnValueChanged(component, EventArgs.Empty); } }
            internal void Changed(object component) => OnValueChanged(component, EventArgs.Empty);
        }
    }

    /// <summary>An editor inside a row edit template showing one cell of the template's row.</summary>
    public class UltraGridCellProxy : UltraControlBase
    {
        /// <summary>
        /// A plain TextBox stands in for every column, writing its text to the cell only on
        /// Validated and dropping any conversion error, whereas the Infragistics proxy hosts the
        /// column's own editor, such as a check box or combo.
        /// </summary>
        private readonly TextBox _box = new TextBox { Dock = DockStyle.Fill, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
        public UltraGridCellProxy()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, false);
            Controls.Add(_box);
            Size = new Size(100, 21);
            _box.Validated += (s, e) => { var c = Cell; if (c != null && c.Text != _box.Text) try { c.Text = _box.Text; } catch { } };
        }
        public string ColumnKey { get; set; }
        public Infragistics.Win.Appearance Appearance { get; set; } = new Infragistics.Win.Appearance();
        public object BorderStyle { get; set; }
        private UltraGridRowEditTemplate Template { get { for (var p = Parent; p != null; p = p.Parent) if (p is UltraGridRowEditTemplate t) return t; return null; } }
        private UltraGridCell Cell { get { var r = Template?.Row; return r != null && !string.IsNullOrEmpty(ColumnKey) && r.Cells.Exists(ColumnKey) ? r.Cells[ColumnKey] : null; } }
        public override string Text { get => _box.Text; set => _box.Text = value ?? ""; }
        public object Value { get => Cell?.Value; set { var c = Cell; if (c != null) c.Value = value; } }
        protected override void OnVisibleChanged(EventArgs e)
        {
            base.OnVisibleChanged(e);
            var c = Cell;
            if (Visible && c != null) _box.Text = c.Text;
        }
    }

    // ------------------------------------------------------------------ column chooser

    public class UltraGridColumnChooser : UltraControlBase
    {
        private readonly CheckedListBox _list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true, IntegralHeight = false };
        private UltraGrid _source;
        private List<UltraGridColumn> _cols = new List<UltraGridColumn>();
        private bool _filling;

        public UltraGridColumnChooser()
        {
            SetStyle(ControlStyles.UserPaint | ControlStyles.AllPaintingInWmPaint, false);
            DisplayLayout = new UltraGridLayout();
            Controls.Add(_list);
            Size = new Size(150, 200);
            _list.ItemCheck += (s, e) =>
            {
                if (_filling || e.Index < 0 || e.Index >= _cols.Count) return;
                _cols[e.Index].Hidden = e.NewValue != CheckState.Checked;
            };
        }

        public UltraGridLayout DisplayLayout { get; private set; }
        /// <summary>
        /// MultipleBandSupport, SyncLookWithSourceGrid and CurrentBand are stored but never read:
        /// the list shows the columns of every band in one flat list, while in Infragistics
        /// CurrentBand selects which band's columns appear.
        /// </summary>
        public object MultipleBandSupport { get; set; }
        public bool SyncLookWithSourceGrid { get; set; }
        public UltraGrid SourceGrid
        {
            get => _source;
            set { _source = value; Fill(); }
        }
        public UltraGridBand CurrentBand { get; set; }

        protected override void OnVisibleChanged(EventArgs e) { base.OnVisibleChanged(e); if (Visible) Fill(); }

        private void Fill()
        {
            _filling = true;
            try
            {
                _list.Items.Clear();
                _cols = new List<UltraGridColumn>();
                if (_source == null || _source.DisplayLayout.Bands.Count == 0) return;
                foreach (var b in _source.DisplayLayout.Bands)
                    foreach (var c in b.Columns.List)
                    {
                        if (c.ExcludeFromColumnChooser != null && c.ExcludeFromColumnChooser.ToString() == "True") continue;
                        _cols.Add(c);
                        _list.Items.Add(c.Header.Caption, !c.Hidden);
                    }
            }
            finally { _filling = false; }
        }
    }

    // ------------------------------------------------------------------ print document

    public class UltraGridPrintDocument : PrintDocument
    {
        private int _next;
        public UltraGridPrintDocument() { }
        public UltraGridPrintDocument(IContainer container) { container?.Add(this); }
        public UltraGridBase Grid { get; set; }
        /// <summary>
        /// Header, Footer and Page are stored but never printed; each page is drawn from the grid
        /// alone, while Infragistics prints the configured header and footer and applies the page
        /// settings.
        /// </summary>
        public object Header { get; set; }
        public object Footer { get; set; }
        public object Page { get; set; }
        protected override void OnBeginPrint(PrintEventArgs e) { _next = 0; base.OnBeginPrint(e); }
        protected override void OnPrintPage(PrintPageEventArgs e)
        {
            base.OnPrintPage(e);
            if (Grid is UltraGrid g) _next = GridPrinter.PrintPage(g, e, _next);
        }
    }
}
