// Stands in for Infragistics WinForms 11.1 (Infragistics.Win.UltraWinEditors and .UltraWinEditors.UltraWinCalc).
// Editors built on System.Windows.Forms: each hosts a real WinForms child (TextBox, ComboBox, CheckBox, RadioButtons,
// TrackBar), holds Value and Text and raises ValueChanged, the editor button events and the key/mouse events.
// Written from the callers in ElroVio.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Text.RegularExpressions;
using System.Windows.Forms;

namespace Infragistics.Win.UltraWinEditors
{
    /// <summary>
    /// Imitates the library's editor controls on WinForms. Most editors wrap a standard child
    /// control, such as a TextBox or ComboBox, and pass its key, mouse and focus events on as their
    /// own. They keep Value and Text in step with that child and raise ValueChanged, the edit-mode
    /// events and the editor button events through the shared base class. Edge buttons are plain
    /// WinForms buttons docked in side panels. Drop-downs and the date calendar open in a
    /// ToolStripDropDown.
    /// </summary>
    public enum NumericType { Integer = 0, Double = 1, Decimal = 2, Single = 3 }
    public enum SpinButtonItem { NextItem = 0, PreviousItem = 1, First = 2, Last = 3, NextPage = 4, PreviousPage = 5 }
    public enum TrackBarViewStyle { Default = 0, Standard = 1, Office2007 = 2, Office2010 = 3, OfficeToolbar = 4, OutlookTaskPane = 5, WindowsVista = 6 }
    public enum StateButtonDisplayStyle { Default = 0, Glyph = 1, StateButton = 2, CheckBox = 3, OptionButton = 4 }

    // ---------------- Editor buttons ----------------

    public class EditorButtonEventArgs : EventArgs
    {
        public EditorButtonEventArgs(EditorButtonBase button, object context) { Button = button; Context = context; }
        public EditorButtonBase Button { get; }
        public object Context { get; }
    }
    public delegate void EditorButtonEventHandler(object sender, EditorButtonEventArgs e);

    public class BeforeEditorButtonDropDownEventArgs : CancelEventArgs
    {
        public BeforeEditorButtonDropDownEventArgs(DropDownEditorButton button, object context) { Button = button; Context = context; }
        public DropDownEditorButton Button { get; }
        public object Context { get; }
    }
    public delegate void BeforeEditorButtonDropDownEventHandler(object sender, BeforeEditorButtonDropDownEventArgs e);

    public class SpinButtonClickEventArgs : EventArgs
    {
        public SpinButtonClickEventArgs(SpinButtonItem buttonType, object context) { ButtonType = buttonType; Context = context; }
        public SpinButtonItem ButtonType { get; }
        public object Context { get; }
        public bool Handled { get; set; }
    }
    public delegate void SpinButtonClickEventHandler(object sender, SpinButtonClickEventArgs e);

    /// <summary>A button shown at the edge of an editor.</summary>
    public abstract class EditorButtonBase
    {
        protected EditorButtonBase() { }
        protected EditorButtonBase(string key) { Key = key; }
        private bool visible = true; private string text;
        public string Key { get; set; }
        public object Tag { get; set; }
        public string Text { get => text; set { text = value; ui?.Invalidate(); } }
        public bool Visible { get => visible; set { visible = value; if (ui != null) ui.Visible = value; } }
        /// <summary>
        /// Enabled is only stored in this stub, so the button it builds stays clickable; the
        /// library's disabled editor button does not respond to clicks.
        /// </summary>
        public bool Enabled { get; set; } = true;
        public int Width { get; set; }
        /// <summary>
        /// Appearance, ButtonAppearance, ButtonStyle and ToolTipText are only stored in this stub,
        /// while the library draws the button with them and shows the tool tip.
        /// </summary>
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance ButtonAppearance { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public string ToolTipText { get; set; }
        public EditorButtonControlBase Owner { get; internal set; }
        /// <summary>The editor of the control that owns the button (Editor.Value is the control's value).</summary>
        public EmbeddableEditorBase Editor => Owner?.Editor;
        internal Button ui;
        internal virtual Button CreateUI()
        {
            var b = new DropArrowButton { Glyph = () => string.IsNullOrEmpty(Text) ? DefaultGlyph : Text, Width = Width > 0 ? Width : 22, Dock = DockStyle.Right, TabStop = false, Visible = Visible, FlatStyle = FlatStyle.System };
            ui = b;
            return b;
        }
        protected virtual string DefaultGlyph => "...";
        internal virtual void OnUIClick() => Owner?.RaiseEditorButtonClick(this);
    }

    public class EditorButton : EditorButtonBase
    {
        public EditorButton() { }
        public EditorButton(string key) : base(key) { }
    }

    public class AutoRepeatEditorButton : EditorButtonBase
    {
        public AutoRepeatEditorButton() { }
        public AutoRepeatEditorButton(string key) : base(key) { }
        /// <summary>
        /// Interval and InitialDelay are only stored in this stub: a press raises EditorButtonClick
        /// once, whereas the library's auto-repeat button keeps raising it while it is held down.
        /// </summary>
        public int Interval { get; set; } = 100;
        public int InitialDelay { get; set; } = 500;
    }

    public class StateEditorButton : EditorButtonBase
    {
        public StateEditorButton() { }
        public StateEditorButton(string key) : base(key) { }
        private CheckState state;
        public bool Checked { get => state == CheckState.Checked; set => CheckState = value ? CheckState.Checked : CheckState.Unchecked; }
        public CheckState CheckState { get => state; set { state = value; if (ui != null) ui.BackColor = state == CheckState.Checked ? SystemColors.Highlight : SystemColors.Control; } }
        /// <summary>
        /// ThreeState is ignored in this stub, and a click only toggles between Checked and
        /// Unchecked; the library's three-state button also passes through Indeterminate.
        /// </summary>
        public bool ThreeState { get; set; }
        public StateButtonDisplayStyle DisplayStyle { get; set; }
        internal override void OnUIClick()
        {
            Checked = !Checked;
            base.OnUIClick();
        }
    }

    /// <summary>A button that drops down a control under the editor.</summary>
    public class DropDownEditorButton : EditorButtonBase
    {
        public DropDownEditorButton() { }
        public DropDownEditorButton(string key) : base(key) { }
        protected override string DefaultGlyph => "▼";
        public Control Control { get; set; }
        /// <summary>
        /// DropDownResizeHandleStyle and RightAlignDropDown are only stored in this stub. The
        /// drop-down has no resize handle and lines up with the editor's left edge unless the
        /// screen edge pushes it, while the library's honours both settings.
        /// </summary>
        public DropDownResizeHandleStyle DropDownResizeHandleStyle { get; set; }
        public bool RightAlignDropDown { get; set; }
        private ToolStripDropDown popup;
        public bool IsDroppedDown => popup != null && popup.Visible;
        public void DropDown()
        {
            if (Owner == null || Control == null || IsDroppedDown) return;
            var be = new BeforeEditorButtonDropDownEventArgs(this, null);
            Owner.RaiseBeforeEditorButtonDropDown(be);
            if (be.Cancel) return;
            if (popup == null)
            {
                popup = new ToolStripDropDown { AutoSize = true, Padding = Padding.Empty };
                popup.Closed += (s, e) => { Infragistics.Win.Misc.UltraPopupControlContainer.GiveKeyboardBack(popup); if (Owner?.IsHandleCreated == true) Owner.BeginInvoke((MethodInvoker)(() => { if (popup.ContainsFocus || Owner.ContainsFocus) Owner.Focus(); })); Owner?.RaiseAfterEditorButtonCloseUp(this); }; // Mono's Close kept the keyboard, the focus the picked button (keys after a pick were lost); once handled: a focus moved away by the program closed it
                Owner.Leave += (s, e) => CloseUp(); // the focus gone to a control outside it and its editor (left open, the editor stayed in edit mode)
            }
            Infragistics.Win.Misc.UltraPopupControlContainer.ShowHosted(popup, Control, () => popup.Show(Owner, new Point(0, Owner.Height)));
            PlaceOnScreen(popup, Owner);
        }
        /// <summary>Lays a shown drop-down on its box's screen as Windows does: under the box, above it where there is no room
        /// below, moved left or up where it would still reach past the screen's edge (Mono only moves it up, over its box).</summary>
        internal static void PlaceOnScreen(ToolStripDropDown popup, Control box)
        {
            var area = Screen.FromControl(box).WorkingArea; var r = box.RectangleToScreen(new Rectangle(Point.Empty, box.Size)); var s = popup.Size;
            int y = r.Bottom + s.Height > area.Bottom && r.Top - s.Height >= area.Top ? r.Top - s.Height : r.Bottom;
            popup.Location = new Point(Math.Max(area.Left, Math.Min(r.Left, area.Right - s.Width)), Math.Max(area.Top, Math.Min(y, area.Bottom - s.Height)));
        }
        public void CloseUp() { if (popup != null && popup.Visible) popup.Close(); }
        internal override void OnUIClick()
        {
            if (IsDroppedDown) { CloseUp(); return; }
            if (Control != null) DropDown();
            if (Control == null || IsDroppedDown) base.OnUIClick(); // as the library's, once shown (dlgZVOP's Skonto puts the cursor in it)
        }
    }

    public class EditorButtonsCollection : IEnumerable<EditorButtonBase>
    {
        private readonly List<EditorButtonBase> list = new List<EditorButtonBase>();
        private readonly EditorButtonControlBase owner; private readonly bool left;
        internal EditorButtonsCollection(EditorButtonControlBase owner, bool left) { this.owner = owner; this.left = left; }
        public int Count => list.Count;
        public EditorButtonBase this[int index] => list[index];
        public EditorButtonBase this[string key]
        {
            get { foreach (var b in list) if (string.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase)) return b; throw new ArgumentException("Key not found: " + key); }
        }
        public EditorButtonBase Add(EditorButtonBase button) { list.Add(button); button.Owner = owner; owner?.AttachButton(button, left); return button; }
        public EditorButton Add(string key) { var b = new EditorButton(key); Add(b); return b; }
        public void AddRange(EditorButtonBase[] buttons) { foreach (var b in buttons) Add(b); }
        public bool Exists(string key) { foreach (var b in list) if (string.Equals(b.Key, key, StringComparison.OrdinalIgnoreCase)) return true; return false; }
        public void Remove(EditorButtonBase b) { if (list.Remove(b)) owner?.DetachButton(b); }
        public void Clear() { foreach (var b in list.ToArray()) Remove(b); }
        public IEnumerator<EditorButtonBase> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    // ---------------- Editor control base ----------------

    /// <summary>Editor seen from outside (control.Editor, button.Editor): reads and writes the control's value.</summary>
    public class ControlEditor : EditorWithText
    {
        private readonly EditorButtonControlBase owner;
        internal ControlEditor(EditorButtonControlBase owner) { this.owner = owner; }
        public override object Value { get => owner.Value; set => owner.Value = value; }
        public override string CurrentEditText { get => owner.Text; set => owner.Text = value; }
        public override bool IsInEditMode { get => owner.IsInEditMode; set { } }
        public override int TextLength => owner.TextBox?.TextLength ?? (owner.Text ?? "").Length;
        public override int SelectionStart { get => owner.TextBox?.SelectionStart ?? 0; set { if (owner.TextBox != null) owner.TextBox.SelectionStart = value; } }
        public override int SelectionLength { get => owner.TextBox?.SelectionLength ?? 0; set { if (owner.TextBox != null) owner.TextBox.SelectionLength = value; } }
        public override string SelectedText { get => owner.TextBox?.SelectedText ?? ""; set { if (owner.TextBox != null) owner.TextBox.SelectedText = value; } }
        /// <summary>
        /// forceExit and applyChanges are ignored in this stub: the typed text is always committed
        /// and true is returned, whereas the library's editor discards the changes when
        /// applyChanges is false.
        /// </summary>
        public override bool ExitEditMode(bool forceExit, bool applyChanges)
        {
            owner.CommitText();
            var f = owner.FindForm();
            if (owner.ContainsFocus && f != null) f.ActiveControl = null;
            return true;
        }
        public override bool EnterEditMode() { owner.Focus(); return true; }
        public override void SelectAll() => owner.SelectAll();
    }

    /// <summary>Base of the editor controls: hosts the inner WinForms control and the edge buttons.</summary>
    public class EditorButtonControlBase : UltraControlBase
    {
        protected Control inner;
        private Panel leftPanel, rightPanel;
        internal bool suppressEvents;
        public EditorButtonControlBase()
        {
            ButtonsLeft = new EditorButtonsCollection(this, true);
            ButtonsRight = new EditorButtonsCollection(this, false);
            Editor = new ControlEditor(this);
            BackColor = SystemColors.Window;
            Size = new Size(100, 21);
        }
        protected void SetInner(Control c)
        {
            inner = c;
            c.Dock = DockStyle.Fill;
            c.KeyDown += (s, e) => OnKeyDown(e);
            c.KeyUp += (s, e) => OnKeyUp(e);
            c.KeyPress += (s, e) => OnKeyPress(e);
            c.MouseDown += (s, e) => OnMouseDown(e);
            c.MouseUp += (s, e) => OnMouseUp(e);
            // no MouseWheel here: Mono passes the inner box's wheel on to this editor itself (one notch, one event)
            c.MouseEnter += (s, e) => OnMouseEnter(e);
            c.MouseLeave += (s, e) => OnMouseLeave(e);
            c.Click += (s, e) => OnClick(e);
            c.DoubleClick += (s, e) => OnDoubleClick(e);
            c.GotFocus += (s, e) => { if (!inEdit) { inEdit = true; OnAfterEnterEditMode(EventArgs.Empty); } };
            // edit mode lasts while the focus is in a popup opened from it, as the library's, until a control of its window takes the focus
            // (its return raised AfterEnterEditMode again: FChild's express popup opened again at once)
            EventHandler exit = (s, e) => { if (inEdit && !ContainsFocus && !(FocusNow()?.TopLevelControl is ToolStripDropDown)) { inEdit = false; CommitText(); OnAfterExitEditMode(EventArgs.Empty); } };
            c.LostFocus += exit;
            c.Leave += (s, e) => { if (!c.Focused) exit(s, e); }; // the focus from such a popup into the window
            MouseDown += (s, e) => { if (!c.ContainsFocus && c.CanFocus) c.Focus(); }; // a click on the editor's own area (below a one-line box) puts the caret into it
            if (c is ComboBox cb) cb.DropDown += (s, e) => { listOpenedAt = cb.SelectedIndex; textAtOpen = cb.Text; };
            Controls.Add(c);
            c.BringToFront();
        }
        private bool inEdit;
        /// <summary>The focus called back to the editor closes its drop-downs, as the library's (a day picked in sdsDateEditor's calendar;
        /// Mono leaves the focus in the box while a drop-down is shown).</summary>
        public new bool Focus() { CloseEditorButtonDropDowns(); return base.Focus(); }
        private int listOpenedAt; private string textAtOpen;
        /// <summary>Escape in a combo box's open list closes it and puts back the item (or text) it had as the list opened, with the
        /// change events the moves raised, as Windows does (Mono kept the item moved to and passed Escape on to the form).</summary>
        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (keyData != Keys.Escape || !(inner is ComboBox cb) || !cb.DroppedDown) return base.ProcessCmdKey(ref msg, keyData);
            if (cb.SelectedIndex != listOpenedAt) cb.SelectedIndex = listOpenedAt;
            if (listOpenedAt < 0 && cb.Text != textAtOpen) cb.Text = textAtOpen;
            cb.DroppedDown = false;
            return true;
        }
        /// <summary>The control that has the focus (on LostFocus: the one taking it).</summary>
        private static Control FocusNow() => Control.FromHandle((IntPtr)(getFocus?.Invoke(null, null) ?? IntPtr.Zero));
        private static readonly System.Reflection.MethodInfo getFocus = typeof(Control).Assembly.GetType("System.Windows.Forms.XplatUI")?.GetMethod("GetFocus", System.Reflection.BindingFlags.Static | System.Reflection.BindingFlags.NonPublic);
        internal TextBox TextBox => inner as TextBox;
        public Control InnerControl => inner;
        public EditorButtonsCollection ButtonsLeft { get; }
        public EditorButtonsCollection ButtonsRight { get; }
        public EmbeddableEditorBase Editor { get; }
        /// <summary>
        /// Appearance is read only once, at the end of initialization, and only for back color,
        /// fore color and font in this stub, so later changes do not reach the inner control; the
        /// library draws with the appearance as it currently stands.
        /// </summary>
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance ButtonAppearance { get; set; } = new Appearance();
        public UIElementButtonStyle ButtonStyle { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public EmbeddableElementDisplayStyle DisplayStyle { get; set; }
        /// <summary>
        /// ButtonsDisplayStyle is only stored in this stub, so the edge buttons are shown at all
        /// times, while the library can show them only on hover or in edit mode.
        /// </summary>
        public Infragistics.Win.ButtonDisplayStyle ButtonsDisplayStyle { get; set; }
        public object ImageList { get; set; }
        public Color ImageTransparentColor { get; set; }
        public string NullText { get; set; }
        public virtual bool Nullable { get; set; }
        public virtual bool ReadOnly { get; set; }
        /// <summary>
        /// AlwaysInEditMode is only stored in this stub: edit mode still follows the focus, unlike
        /// the library, which keeps such an editor in edit mode without it.
        /// </summary>
        public bool AlwaysInEditMode { get; set; }
        public virtual bool IsInEditMode => ContainsFocus;
        public virtual object Value { get => Text; set => Text = value == null || value is DBNull ? "" : Convert.ToString(value); }
        public override string Text { get => inner != null ? inner.Text : base.Text; set { if (inner != null) inner.Text = value ?? ""; else base.Text = value; } }

        public event EventHandler ValueChanged;
        public event EditorButtonEventHandler EditorButtonClick;
        public event BeforeEditorButtonDropDownEventHandler BeforeEditorButtonDropDown;
        public event EditorButtonEventHandler AfterEditorButtonCloseUp;
        public event SpinButtonClickEventHandler EditorSpinButtonClick;
        public event EventHandler AfterEnterEditMode;
        public event EventHandler AfterExitEditMode;
        /// <summary>
        /// BeforeEnterEditMode and BeforeExitEditMode are never raised in this stub, so cancelling
        /// them has no effect; the library raises them before each change of edit mode.
        /// </summary>
        public event CancelEventHandler BeforeEnterEditMode;
        public event CancelEventHandler BeforeExitEditMode;
        protected virtual void OnValueChanged(EventArgs e) { if (!suppressEvents) ValueChanged?.Invoke(this, e); }
        internal void RaiseValueChanged() => OnValueChanged(EventArgs.Empty);
        protected virtual void OnAfterEnterEditMode(EventArgs e) => AfterEnterEditMode?.Invoke(this, e);
        protected virtual void OnAfterExitEditMode(EventArgs e) => AfterExitEditMode?.Invoke(this, e);
        internal void RaiseEditorButtonClick(EditorButtonBase b) => EditorButtonClick?.Invoke(this, new EditorButtonEventArgs(b, null));
        internal void RaiseBeforeEditorButtonDropDown(BeforeEditorButtonDropDownEventArgs e) => BeforeEditorButtonDropDown?.Invoke(this, e);
        internal void RaiseAfterEditorButtonCloseUp(EditorButtonBase b) => AfterEditorButtonCloseUp?.Invoke(this, new EditorButtonEventArgs(b, null));
        protected void RaiseSpin(SpinButtonItem item) => EditorSpinButtonClick?.Invoke(this, new SpinButtonClickEventArgs(item, null));

        /// <summary>Takes the typed text into the value (on leaving the editor).</summary>
        internal virtual void CommitText() { }
        public virtual void SelectAll() { if (TextBox != null) TextBox.SelectAll(); }
        /// <summary>Runs a mask edit action (select all, copy, paste...) on the text part.</summary>
        public bool PerformAction(Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction action, bool shift, bool control)
        {
            var box = TextBox; if (box == null) return false;
            switch (action)
            {
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.SelectAll: SelectAll(); return true;
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.UnselectAll: box.SelectionLength = 0; return true;
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.Copy: box.Copy(); return true;
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.Cut: box.Cut(); return true;
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.Paste: box.Paste(); return true;
                case Infragistics.Win.UltraWinMaskedEdit.MaskedEditAction.Undo: box.Undo(); return true;
                default: return false;
            }
        }
        public void CloseEditorButtonDropDowns()
        {
            foreach (var b in ButtonsLeft) (b as DropDownEditorButton)?.CloseUp();
            foreach (var b in ButtonsRight) (b as DropDownEditorButton)?.CloseUp();
        }
        internal void AttachButton(EditorButtonBase b, bool left)
        {
            Panel p;
            if (left) { if (leftPanel == null) { leftPanel = new Panel { Dock = DockStyle.Left, Width = 0 }; Controls.Add(leftPanel); } p = leftPanel; }
            else { if (rightPanel == null) { rightPanel = new Panel { Dock = DockStyle.Right, Width = 0 }; Controls.Add(rightPanel); } p = rightPanel; }
            var ui = b.CreateUI();
            ui.Dock = left ? DockStyle.Left : DockStyle.Right;
            ui.Click += (s, e) => b.OnUIClick();
            p.Controls.Add(ui);
            p.Width += ui.Width;
            inner?.BringToFront();
        }
        internal void DetachButton(EditorButtonBase b)
        {
            if (b.ui == null) return;
            var p = b.ui.Parent; p?.Controls.Remove(b.ui);
            if (p != null) p.Width = Math.Max(0, p.Width - b.ui.Width);
            b.ui = null;
        }
        protected override Control FocusTarget => inner;
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (inner != null && inner.CanFocus) inner.Focus(); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); }
        protected override void OnBackColorChanged(EventArgs e) { base.OnBackColorChanged(e); if (inner != null) try { inner.BackColor = BackColor; } catch { } }
        protected override void OnForeColorChanged(EventArgs e) { base.OnForeColorChanged(e); if (inner != null) inner.ForeColor = ForeColor; }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); if (inner != null) inner.Font = Font; }
        protected override void OnEndInit()
        {
            if (inner != null && Appearance != null)
            {
                if (!Appearance.BackColor.IsEmpty) try { inner.BackColor = Appearance.BackColor; } catch { }
                if (!Appearance.ForeColor.IsEmpty) inner.ForeColor = Appearance.ForeColor;
                var f = Appearance.FontData.ApplyTo(Font); if (f != Font) inner.Font = f;
            }
        }
    }

    /// <summary>Base of the text-like editors (text editor, combo editor).</summary>
    public class TextEditorControlBase : EditorButtonControlBase
    {
    }

    // ---------------- UltraTextEditor ----------------

    public class UltraTextEditor : TextEditorControlBase
    {
        private readonly TextBox box = new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
        public UltraTextEditor()
        {
            SetInner(box);
            box.TextChanged += (s, e) => { OnTextChanged(e); OnValueChanged(EventArgs.Empty); };
        }
        public override object Value { get => box.Text; set => box.Text = value == null || value is DBNull ? "" : Convert.ToString(value); }
        public int MaxLength { get => box.MaxLength; set => box.MaxLength = value <= 0 ? 32767 : value; }
        public bool Multiline { get => box.Multiline; set => box.Multiline = value; }
        public bool AcceptsReturn { get => box.AcceptsReturn; set => box.AcceptsReturn = value; }
        public bool AcceptsTab { get => box.AcceptsTab; set => box.AcceptsTab = value; }
        public bool WordWrap { get => box.WordWrap; set => box.WordWrap = value; }
        public char PasswordChar { get => box.PasswordChar; set => box.PasswordChar = value; }
        public ScrollBars Scrollbars { get => box.ScrollBars; set => box.ScrollBars = value; }
        public CharacterCasing CharacterCasing { get => box.CharacterCasing; set => box.CharacterCasing = value; }
        public override bool ReadOnly { get => box.ReadOnly; set => box.ReadOnly = value; }
        public int TextLength => box.TextLength;
        public string SelectedText { get => box.SelectedText; set => box.SelectedText = value; }
        public int SelectionStart { get => box.SelectionStart; set => box.SelectionStart = value; }
        public int SelectionLength { get => box.SelectionLength; set => box.SelectionLength = value; }
        public HorizontalAlignment TextAlign { get => box.TextAlign; set => box.TextAlign = value; }
        public bool HideSelection { get => box.HideSelection; set => box.HideSelection = value; }
        public void Clear() => box.Clear();
        public void Select(int start, int length) => box.Select(start, length);
        public void ScrollToCaret() => box.ScrollToCaret();
        public void AppendText(string text) => box.AppendText(text);
        public void Copy() => box.Copy();
        public void Paste() => box.Paste();
        public void Cut() => box.Cut();
        public void Undo() => box.Undo();
        protected override void OnEndInit()
        {
            base.OnEndInit();
            if (Appearance != null && Appearance.TextHAlign == HAlign.Right) box.TextAlign = HorizontalAlignment.Right;
            else if (Appearance != null && Appearance.TextHAlign == HAlign.Center) box.TextAlign = HorizontalAlignment.Center;
        }
        protected override void OnSizeChanged(EventArgs e) { base.OnSizeChanged(e); }
    }

    // ---------------- UltraNumericEditor ----------------

    public class UltraNumericEditor : EditorButtonControlBase
    {
        private readonly TextBox box = new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle, TextAlign = HorizontalAlignment.Right };
        private object value = 0;
        private bool updating;
        private NumericType numericType = NumericType.Integer;
        public UltraNumericEditor()
        {
            SetInner(box);
            box.TextChanged += (s, e) => { OnTextChanged(e); if (!updating) TakeText(false, true); };
            box.Leave += (s, e) => TakeText(true);
            box.KeyDown += (s, e) =>
            {
                if (SpinButtonDisplayStyle == Infragistics.Win.ButtonDisplayStyle.Never || ReadOnly) return;
                if (e.KeyCode == Keys.Up) { Spin(1); e.Handled = true; }
                else if (e.KeyCode == Keys.Down) { Spin(-1); e.Handled = true; }
            };
            ShowValue();
        }
        public NumericType NumericType { get => numericType; set { numericType = value; this.value = Coerce(this.value); ShowValue(); } }
        public object MinValue { get; set; }
        public object MaxValue { get; set; }
        /// <summary>
        /// MaskInput does not restrict typing in this stub: any text can be typed and only a
        /// parsable number is taken, and the mask only sets how many decimals are shown. The
        /// library's masked input admits only the characters the mask allows.
        /// </summary>
        public string MaskInput { get; set; }
        public string FormatString { get; set; }
        public char PromptChar { get; set; } = '_';
        public object MaskClipMode { get; set; }
        public object MaskDisplayMode { get; set; }
        public object TabNavigation { get; set; }
        // the library's numeric editor takes a ButtonDisplayStyle here (Always is 0, None of SpinButtonDisplayStyle)
        public Infragistics.Win.ButtonDisplayStyle SpinButtonDisplayStyle { get; set; } = Infragistics.Win.ButtonDisplayStyle.Never;
        public double SpinIncrement { get; set; } = 1;
        public bool SpinWrap { get; set; }
        public override bool ReadOnly { get => box.ReadOnly; set => box.ReadOnly = value; }
        // as the library's: also while its drop-down (a list of values) is open, so a value picked there counts as the user's
        public override bool IsInEditMode => box.Focused || ButtonsRight.Any(b => (b as DropDownEditorButton)?.IsDroppedDown == true);
        public double ValueDouble => value == null ? 0 : Convert.ToDouble(value);
        public int ValueInt => value == null ? 0 : Convert.ToInt32(value);
        public decimal ValueDecimal => value == null ? 0 : Convert.ToDecimal(value);

        public override object Value
        {
            // a Nullable editor without a value gives DBNull, as the library does (callers test IsDBNull); a box emptied while
            // focused keeps its value until it is left (no ValueChanged mid-typing), but reads as its empty-box value (dlgZVOP reads it on Enter)
            get => box.Focused && !Nullable && EmptyText ? Coerce(0) : value ?? (Nullable ? (object)DBNull.Value : null);
            set
            {
                var v = Coerce(value);
                if (v == null && !Nullable) v = Coerce(0);
                bool changed = !ValueListItem.ValuesEqual(v, this.value);
                this.value = v;
                ShowValue();
                if (changed) OnValueChanged(EventArgs.Empty);
            }
        }
        public override string Text { get => box.Text; set { box.Text = value ?? ""; TakeText(true); } }

        private object Coerce(object v, bool clamp = true)
        {
            if (v == null || v is DBNull) return null;
            if (v is string s)
            {
                if (s.Trim().Length == 0) return null;
                if (!TryParse(s, out decimal d)) return this.value;
                v = d;
            }
            try
            {
                decimal d = Convert.ToDecimal(v);
                if (clamp && MinValue != null && !(MinValue is DBNull)) try { d = Math.Max(d, Convert.ToDecimal(MinValue)); } catch { }
                if (clamp && MaxValue != null && !(MaxValue is DBNull)) try { d = Math.Min(d, Convert.ToDecimal(MaxValue)); } catch { }
                switch (numericType)
                {
                    case NumericType.Integer: return (int)Math.Round(d);
                    case NumericType.Decimal: return d;
                    case NumericType.Single: return (float)d;
                    default: return (double)d;
                }
            }
            catch { return this.value; }
        }
        private static bool TryParse(string s, out decimal d)
        {
            s = s.Trim();
            var cul = CultureInfo.CurrentCulture;
            return decimal.TryParse(s, NumberStyles.Number | NumberStyles.AllowCurrencySymbol, cul, out d)
                || decimal.TryParse(s, NumberStyles.Number, CultureInfo.InvariantCulture, out d);
        }
        private int Decimals()
        {
            var m = MaskInput ?? "";
            int dot = m.LastIndexOfAny(new[] { '.', ',' });
            if (m.StartsWith("{double:") || m.StartsWith("{currency:"))
            {
                int p = m.IndexOf('.'); int e = m.IndexOf('}');
                if (p > 0 && e > p && int.TryParse(m.Substring(p + 1, e - p - 1), out int n)) return n;
            }
            if (dot >= 0) { int n = 0; for (int i = dot + 1; i < m.Length && (m[i] == 'n' || m[i] == '#' || m[i] == '9'); i++) n++; return n; }
            return numericType == NumericType.Integer ? 0 : -1;
        }
        private string Format(object v)
        {
            if (v == null) return NullText ?? "";
            if (!string.IsNullOrEmpty(FormatString) && !box.Focused)
                try { return ((IFormattable)v).ToString(FormatString, CultureInfo.CurrentCulture); } catch { }
            int dec = Decimals();
            if (dec >= 0) return Convert.ToDecimal(v).ToString("F" + dec, CultureInfo.CurrentCulture);
            return Convert.ToString(v, CultureInfo.CurrentCulture);
        }
        private void ShowValue()
        {
            updating = true;
            try { box.Text = Format(value); } finally { updating = false; }
        }
        private bool EmptyText => box.Text.Trim().Length == 0 || box.Text == NullText;
        /// <summary>While typing (as the library) a number outside MinValue..MaxValue is no value yet: the last valid one stays, without
        /// ValueChanged ("1" on the way to "14" in a box from 6); leaving the box brings it into the range.</summary>
        private void TakeText(bool show, bool typing = false)
        {
            object v;
            if (EmptyText) v = Nullable ? null : (box.Focused && !show ? value : Coerce(0));
            else if (TryParse(box.Text, out decimal d)) { v = Coerce(d); if (typing && !ValueListItem.ValuesEqual(v, Coerce(d, false))) return; }
            else { if (show) ShowValue(); return; } // text that is no number: leaving shows the value again
            bool changed = !ValueListItem.ValuesEqual(v, value);
            value = v;
            if (show) ShowValue();
            if (changed) OnValueChanged(EventArgs.Empty);
        }
        internal override void CommitText() { TakeText(false); ShowValue(); }
        private void Spin(int dir)
        {
            RaiseSpin(dir > 0 ? SpinButtonItem.NextItem : SpinButtonItem.PreviousItem);
            decimal d = value == null ? 0 : Convert.ToDecimal(value);
            Value = d + dir * (decimal)SpinIncrement;
        }
        public override void SelectAll() => box.SelectAll();
    }

    // ---------------- UltraCurrencyEditor ----------------

    public class UltraCurrencyEditor : UltraNumericEditor
    {
        public UltraCurrencyEditor() { NumericType = NumericType.Decimal; MaskInput = "nnn,nnn,nnn.nn"; }
    }

    // ---------------- UltraDateTimeEditor ----------------

    /// <summary>Mono's MonthCalendar leaves out each day, weekday and week number whose text line is taller than its cell
    /// (Font.Height), as DejaVu Sans is at most sizes: the month shows no days. The nearest size up whose line fits.</summary>
    internal static class CalendarFont
    {
        internal static Font Fitting(Font f)
        {
            for (float s = f.Size; s < f.Size + 4; s += 0.25f)
            {
                var t = new Font(f.FontFamily, s, f.Style, f.Unit);
                if (LineFits(t)) return t;
                t.Dispose();
            }
            return f;
        }
        /// <summary>The nearest size down whose line fits and whose month (all weekdays, both arrows) fits room; else Fitting(f).</summary>
        internal static Font Fitting(Font f, Size room, bool weekNumbers)
        {
            using (var probe = new MonthCalendar { ShowWeekNumbers = weekNumbers })
                for (float s = f.Size; s >= 6; s -= 0.25f)
                {
                    var t = new Font(f.FontFamily, s, f.Style, f.Unit);
                    probe.Font = t;
                    var m = probe.SingleMonthSize;
                    if (LineFits(t) && m.Width <= room.Width && m.Height <= room.Height) return t;
                }
            return Fitting(f);
        }
        private static bool LineFits(Font t) => TextRenderer.MeasureText("0", t).Height <= t.Height;
    }

    /// <summary>A drop-down or editor button that draws its glyph (▼ as an arrow, else as text): Mono leaves out a text taller than the button's text area.</summary>
    internal class DropArrowButton : Button
    {
        internal Func<string> Glyph = () => "▼";
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            int x = ClientSize.Width / 2, y = ClientSize.Height / 2;
            using (var b = new SolidBrush(Enabled ? ForeColor : SystemColors.GrayText))
                if (Glyph() == "▼") e.Graphics.FillPolygon(b, new[] { new Point(x - 4, y - 2), new Point(x + 5, y - 2), new Point(x, y + 3) });
                else TextRenderer.DrawText(e.Graphics, Glyph(), Font, ClientRectangle, b.Color, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }

    public class UltraDateTimeEditor : EditorButtonControlBase
    {
        private readonly TextBox box = new TextBox { BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
        private readonly Button dropButton = new DropArrowButton { Dock = DockStyle.Right, Width = 20, TabStop = false, FlatStyle = FlatStyle.System };
        private object value;
        private bool updating;
        private ToolStripDropDown popup;
        public UltraDateTimeEditor()
        {
            SetInner(box);
            Controls.Add(dropButton);
            box.BringToFront();
            dropButton.Click += (s, e) => ToggleCalendar();
            box.TextChanged += (s, e) => { OnTextChanged(e); if (!updating) TakeText(false); };
            box.LostFocus += (s, e) => ShowValue(); // not Leave: Mono raises none as the focus moves inside a drop-down (Tab or a click in the express popup's Details)
            value = DateTime.Today;
            ShowValue();
        }
        public override bool Nullable { get; set; } = true;
        /// <summary>
        /// MaskInput neither restricts typing nor defines the date layout in this stub; it only
        /// decides whether a time is shown and parsed. The library's mask controls what can be
        /// typed.
        /// </summary>
        public string MaskInput { get; set; }
        public string FormatString { get; set; }
        public char PromptChar { get; set; } = '_';
        public object AutoFillDate { get; set; }
        public object TabNavigation { get; set; }
        private Infragistics.Win.ButtonDisplayStyle dropDownButtonDisplayStyle;
        public Infragistics.Win.ButtonDisplayStyle DropDownButtonDisplayStyle { get => dropDownButtonDisplayStyle; set { dropDownButtonDisplayStyle = value; dropButton.Visible = value != Infragistics.Win.ButtonDisplayStyle.Never; } }
        /// <summary>
        /// SpinButtonDisplayStyle is only stored in this stub, and no spin buttons are drawn for
        /// the date.
        /// </summary>
        public SpinButtonDisplayStyle SpinButtonDisplayStyle { get; set; }
        /// <summary>
        /// MinDate and MaxDate are only stored in this stub: neither typed dates nor days picked in
        /// the calendar are kept within them, unlike the library's editor.
        /// </summary>
        public object MinDate { get; set; }
        public object MaxDate { get; set; }
        public override bool ReadOnly { get => box.ReadOnly; set { box.ReadOnly = value; dropButton.Enabled = !value; } }
        public override bool IsInEditMode => box.Focused || popup?.Visible == true || ButtonsRight.Any(b => (b as DropDownEditorButton)?.IsDroppedDown == true); // a day picked in its calendar or its drop-down's sets the value in edit mode
        public bool IsDateValid
        {
            get
            {
                var s = box.Text.Trim();
                if (s.Length == 0) return Nullable;
                return TryParse(s, out DateTime _);
            }
        }
        public DateTime DateTime { get => value is DateTime d ? d : DateTime.MinValue; set => Value = value; }
        public override object Value
        {
            get => value;
            set
            {
                object v = value;
                if (v is string s) v = s.Trim().Length == 0 ? null : TryParse(s, out DateTime d) ? (object)d : this.value;
                if (v is DBNull) v = null;
                if (v != null && !(v is DateTime)) try { v = Convert.ToDateTime(v); } catch { v = this.value; }
                if (v == null && !Nullable) v = DateTime.Today;
                bool changed = !Equals(v, this.value);
                this.value = v;
                ShowValue();
                if (changed) OnValueChanged(EventArgs.Empty);
            }
        }
        public override string Text { get => box.Text; set { box.Text = value ?? ""; TakeText(true); } }
        private bool UsesTime => (MaskInput ?? "").Contains("hh") || (MaskInput ?? "").Contains("mm:") || (MaskInput ?? "").Contains("{time}") || (MaskInput ?? "").Contains("{LOC}hh");
        private string Format(object v)
        {
            if (!(v is DateTime d)) return NullText ?? "";
            if (!string.IsNullOrEmpty(FormatString) && !box.Focused) try { return d.ToString(FormatString, CultureInfo.CurrentCulture); } catch { }
            return UsesTime ? d.ToString("g", CultureInfo.CurrentCulture) : d.ToString("d", CultureInfo.CurrentCulture);
        }
        /// <summary>Text the library's date mask takes: day, month and year in digits with the date separator (and a time where the mask has one); TryParse alone read "2,50" as 2 May.</summary>
        private bool TryParse(string s, out DateTime d)
        {
            d = default(DateTime);
            foreach (var c in new[] { CultureInfo.CurrentCulture, CultureInfo.GetCultureInfo("de-DE") })
                if (Regex.IsMatch(s.Trim(), string.Format(@"^\d{{1,2}}{0}\d{{1,2}}{0}(\d\d|\d{{4}})({1})?$", Regex.Escape(c.DateTimeFormat.DateSeparator), UsesTime ? @" \d{1,2}:\d\d(:\d\d)?" : ""))
                    && DateTime.TryParse(s, c, DateTimeStyles.None, out d)) return true;
            return false;
        }
        private void ShowValue() { updating = true; try { box.Text = Format(value); } finally { updating = false; } }
        private void TakeText(bool show)
        {
            var s = box.Text.Trim();
            object v;
            if (s.Length == 0) { if (!Nullable) return; v = null; }
            else if (TryParse(s, out DateTime d)) v = d;
            else return;
            bool changed = !Equals(v, value);
            value = v;
            if (show) ShowValue();
            if (changed) OnValueChanged(EventArgs.Empty);
        }
        internal override void CommitText() { TakeText(false); ShowValue(); }
        public override void SelectAll() => box.SelectAll();
        private void ToggleCalendar()
        {
            if (popup != null && popup.Visible) { popup.Close(); return; }
            var be = new BeforeEditorButtonDropDownEventArgs(null, null);
            RaiseBeforeEditorButtonDropDown(be);
            if (be.Cancel) return;
            var cal = new MonthCalendar { MaxSelectionCount = 1, Font = CalendarFont.Fitting(Font) };
            if (value is DateTime d) cal.SetDate(d);
            cal.DateSelected += (s, e) => { Value = UsesTime && value is DateTime old ? e.Start.Date + old.TimeOfDay : e.Start; popup.Close(); };
            popup = new ToolStripDropDown { Padding = Padding.Empty };
            var calHost = new ToolStripControlHost(cal) { Margin = Padding.Empty, Padding = Padding.Empty };
            GC.SuppressFinalize(calHost); // Mono's finalizer would dispose the hosted control off the UI thread
            popup.Items.Add(calHost);
            var held = Infragistics.Win.Misc.UltraPopupControlContainer.KeyboardHolder; // a drop-down it opens in (the express popup's Details)
            popup.Closed += (s, e) => { Infragistics.Win.Misc.UltraPopupControlContainer.GiveKeyboardBack((ToolStripDropDown)s, held); if ((FindForm() ?? TopLevelControl)?.ContainsFocus == true) box.Focus(); RaiseAfterEditorButtonCloseUp(null); }; // Mono's Close kept the keyboard, its ▼ the focus (keys after a picked day were lost)
            popup.Show(this, new Point(0, Height));
            DropDownEditorButton.PlaceOnScreen(popup, this);
        }
    }

    // ---------------- UltraComboEditor ----------------

    public class UltraComboEditor : TextEditorControlBase
    {
        private readonly ComboBox combo = new ComboBox { DropDownStyle = ComboBoxStyle.DropDown, IntegralHeight = false };
        private readonly ValueList valueList = new ValueList();
        private object dataSource; private string dataMember, valueMember, displayMember;
        private DropDownStyle dropDownStyle = DropDownStyle.DropDown;
        private bool syncing;
        private object pendingValue;
        public UltraComboEditor()
        {
            SetInner(combo);
            valueList.ValueListItems.Changed += (s, e) => SyncItems();
            combo.SelectedIndexChanged += (s, e) =>
            {
                if (syncing) return;
                SelectionChanged?.Invoke(this, EventArgs.Empty);
                OnValueChanged(EventArgs.Empty);
            };
            combo.TextChanged += (s, e) => { OnTextChanged(e); if (!syncing && combo.SelectedIndex < 0) OnValueChanged(EventArgs.Empty); };
        }
        public event EventHandler SelectionChanged;
        /// <summary>
        /// BeforeDropDown and AfterCloseUp are never raised in this stub, whereas the library
        /// raises them as its list opens and closes.
        /// </summary>
        public event EventHandler BeforeDropDown;
        public event EventHandler AfterCloseUp;
        public ValueListItemsCollection Items => valueList.ValueListItems;
        public ValueList ValueList => valueList;
        public Infragistics.Win.AutoCompleteMode AutoCompleteMode { get; set; }
        public int DropDownListWidth { get => combo.DropDownWidth; set { if (value > 0) combo.DropDownWidth = value; } }
        public Appearance ItemAppearance { get; set; } = new Appearance();
        public int MaxDropDownItems { get => combo.MaxDropDownItems; set => combo.MaxDropDownItems = Math.Max(1, value); }
        public int MaxLength { get => combo.MaxLength; set => combo.MaxLength = value; }
        /// <summary>
        /// SortStyle, AutoCompleteMode and HasMruList are only stored in this stub. Items keep the
        /// order they were added in, and typing neither completes text nor records recent entries.
        /// The library sorts, auto-completes and keeps a recently-used list.
        /// </summary>
        public ValueListSortStyle SortStyle { get; set; }
        public bool HasMruList { get; set; }
        public DropDownStyle DropDownStyle
        {
            get => dropDownStyle;
            set { dropDownStyle = value; combo.DropDownStyle = value == DropDownStyle.DropDownList ? ComboBoxStyle.DropDownList : ComboBoxStyle.DropDown; }
        }
        /// <summary>
        /// ReadOnly is only stored in this stub, so the combo box still accepts typing and
        /// selection, unlike the library's read-only editor.
        /// </summary>
        public override bool ReadOnly { get; set; }
        public override bool IsInEditMode => combo.Focused;
        public bool IsDroppedDown => combo.DroppedDown;
        public void DropDown() => combo.DroppedDown = true;
        public void CloseUp() => combo.DroppedDown = false;

        public object DataSource { get => dataSource; set { dataSource = value; Rebind(); } }
        public string DataMember { get => dataMember; set { dataMember = value; Rebind(); } }
        public string ValueMember { get => valueMember; set { valueMember = value; Rebind(); } }
        public string DisplayMember { get => displayMember; set { displayMember = value; Rebind(); } }
        public void SetDataBinding(object dataSource, string dataMember) { this.dataSource = dataSource; this.dataMember = dataMember; Rebind(); }

        private void Rebind()
        {
            if (dataSource == null) return;
            IList list = null;
            if (dataSource is DataSet ds) { var t = !string.IsNullOrEmpty(dataMember) && ds.Tables.Contains(dataMember) ? ds.Tables[dataMember] : ds.Tables.Count > 0 ? ds.Tables[0] : null; list = t == null ? null : ((IListSource)t).GetList(); }
            else if (dataSource is IListSource ls) list = ls.GetList();
            else if (dataSource is IList l) list = l;
            else if (dataSource is IEnumerable en) { var tmp = new ArrayList(); foreach (var o in en) tmp.Add(o); list = tmp; }
            if (list == null) return;
            var items = new List<ValueListItem>();
            PropertyDescriptorCollection props = null;
            if (list is ITypedList tl) props = tl.GetItemProperties(null);
            foreach (var o in list)
            {
                var p = props ?? TypeDescriptor.GetProperties(o);
                object val = Field(o, p, valueMember) ?? Field(o, p, displayMember) ?? o;
                object disp = Field(o, p, displayMember) ?? Field(o, p, valueMember) ?? o;
                items.Add(new ValueListItem(val, Convert.ToString(disp)) { Tag = o });
            }
            valueList.ValueListItems.Clear();
            valueList.ValueListItems.AddRange(items.ToArray());
        }
        private static object Field(object o, PropertyDescriptorCollection p, string name)
        {
            if (string.IsNullOrEmpty(name) || o == null) return null;
            if (o is DataRowView rv) return rv.Row.Table.Columns.Contains(name) ? rv[name] : null;
            var pd = p?.Find(name, true);
            return pd?.GetValue(o);
        }
        private void SyncItems()
        {
            var keep = pendingValue ?? Value;
            pendingValue = null;
            syncing = true;
            try
            {
                combo.BeginUpdate();
                combo.Items.Clear();
                foreach (var i in valueList.ValueListItems) combo.Items.Add(i);
                combo.EndUpdate();
                SelectByValue(keep);
            }
            finally { syncing = false; }
        }
        private bool SelectByValue(object v)
        {
            for (int i = 0; i < combo.Items.Count; i++)
                if (ValueListItem.ValuesEqual(((ValueListItem)combo.Items[i]).DataValue, v)) { combo.SelectedIndex = i; return true; }
            return false;
        }
        public int SelectedIndex
        {
            get => combo.SelectedIndex;
            set { if (value != combo.SelectedIndex) combo.SelectedIndex = value < combo.Items.Count ? value : -1; }
        }
        public ValueListItem SelectedItem
        {
            get => combo.SelectedItem as ValueListItem;
            set
            {
                if (value == null) { combo.SelectedIndex = -1; return; }
                int i = combo.Items.IndexOf(value);
                if (i < 0) { var f = valueList.FindByDataValue(value.DataValue); i = f == null ? -1 : combo.Items.IndexOf(f); }
                combo.SelectedIndex = i;
            }
        }
        public override object Value
        {
            get
            {
                if (combo.SelectedItem is ValueListItem it) return it.DataValue;
                var t = combo.Text;
                if (t.Length == 0) return null;
                var f = valueList.FindStringExact(t);
                return f != null ? f.DataValue : t;
            }
            set
            {
                if (value == null || value is DBNull) { combo.SelectedIndex = -1; if (combo.DropDownStyle != ComboBoxStyle.DropDownList) combo.Text = ""; return; }
                if (!SelectByValue(value))
                {
                    if (combo.Items.Count == 0) pendingValue = value;
                    combo.SelectedIndex = -1;
                    if (combo.DropDownStyle != ComboBoxStyle.DropDownList) combo.Text = Convert.ToString(value);
                }
            }
        }
        public override string Text
        {
            get => combo.Text;
            set
            {
                var f = valueList.FindStringExact(value ?? "");
                if (f != null) SelectedItem = f;
                else { combo.SelectedIndex = -1; if (combo.DropDownStyle != ComboBoxStyle.DropDownList) combo.Text = value ?? ""; }
            }
        }
        public override void SelectAll() { if (combo.DropDownStyle != ComboBoxStyle.DropDownList) combo.SelectAll(); }
        protected override void OnVisibleChanged(EventArgs e) { base.OnVisibleChanged(e); }
    }

    public class UltraFontNameEditor : UltraComboEditor
    {
        public UltraFontNameEditor()
        {
            try { foreach (var f in FontFamily.Families) Items.Add(f.Name, f.Name); } catch { }
        }
    }

    public class UltraColorPicker : EditorButtonControlBase
    {
        private Color color = Color.Black;
        private readonly TextBox box = new TextBox { ReadOnly = true, BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle };
        public UltraColorPicker()
        {
            SetInner(box);
            var b = new Button { Text = "...", Dock = DockStyle.Right, Width = 22, TabStop = false };
            // The stub opens a modal ColorDialog, whereas the library's color picker drops down a
            // color palette under the editor.
            b.Click += (s, e) => { using (var d = new ColorDialog { Color = color }) if (d.ShowDialog(this) == DialogResult.OK) Color = d.Color; };
            Controls.Add(b); box.BringToFront();
        }
        public Color Color { get => color; set { var ch = color != value; color = value; box.BackColor = value; if (ch) OnValueChanged(EventArgs.Empty); } }
        public override object Value { get => color; set { if (value is Color c) Color = c; } }
    }

    // ---------------- UltraCheckEditor ----------------

    public class UltraCheckEditor : UltraControlBase
    {
        private readonly CheckBox box = new CheckBox { Dock = DockStyle.Fill, UseMnemonic = true, AutoCheck = true };
        public UltraCheckEditor()
        {
            box.BackColor = Color.Transparent;
            Controls.Add(box);
            box.CheckedChanged += (s, e) => { OnCheckedChanged(e); };
            box.CheckStateChanged += (s, e) => { CheckStateChanged?.Invoke(this, e); };
            box.Click += (s, e) => OnClick(e);
            box.MouseUp += (s, e) => OnMouseUp(e);
            box.MouseDown += (s, e) => OnMouseDown(e);
            box.KeyDown += (s, e) => OnKeyDown(e);
            box.KeyUp += (s, e) => OnKeyUp(e);
            box.Enter += (s, e) => OnEnter(e);
            box.Leave += (s, e) => OnLeave(e);
            Size = new Size(120, 20);
        }
        public event EventHandler CheckedChanged;
        public event EventHandler CheckStateChanged;
        public event EventHandler CheckedValueChanged;
        protected virtual void OnCheckedChanged(EventArgs e) { CheckedChanged?.Invoke(this, e); CheckedValueChanged?.Invoke(this, e); }
        public bool Checked { get => box.Checked; set => box.CheckState = value ? CheckState.Checked : CheckState.Unchecked; } // Mono's CheckBox.Checked raises no CheckStateChanged
        public CheckState CheckState { get => box.CheckState; set => box.CheckState = value; }
        public bool ThreeState { get => box.ThreeState; set => box.ThreeState = value; }
        public object CheckedValue { get => box.ThreeState && box.CheckState == CheckState.Indeterminate ? (object)DBNull.Value : box.Checked; set { if (value == null || value is DBNull) CheckState = CheckState.Indeterminate; else Checked = Convert.ToBoolean(value); } }
        public override string Text { get => box.Text; set { box.Text = value ?? ""; base.Text = value; } }
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance CheckedAppearance { get; set; } = new Appearance();
        public Appearance HotTrackingAppearance { get; set; } = new Appearance();
        /// <summary>
        /// GlyphInfo, Style, ButtonStyle, CheckedAppearance and HotTrackingAppearance are only
        /// stored in this stub. The control is always a standard WinForms check box, whereas the
        /// library draws it in the chosen style and appearance.
        /// </summary>
        public GlyphInfoBase GlyphInfo { get; set; }
        public ContentAlignment CheckAlign { get => box.CheckAlign; set => box.CheckAlign = value; }
        public EditCheckStyle Style { get; set; }
        public UIElementButtonStyle ButtonStyle { get; set; }
        public bool AutoCheck { get => box.AutoCheck; set => box.AutoCheck = value; }
        protected override Control FocusTarget => box;
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); box.Focus(); }
        protected override void OnForeColorChanged(EventArgs e) { base.OnForeColorChanged(e); box.ForeColor = ForeColor; }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); box.Font = Font; }
        protected override void OnEndInit()
        {
            if (Appearance != null)
            {
                if (!Appearance.ForeColor.IsEmpty) box.ForeColor = Appearance.ForeColor;
                var f = Appearance.FontData.ApplyTo(Font); if (f != Font) box.Font = f;
                if (Appearance.TextHAlign == HAlign.Right) box.TextAlign = ContentAlignment.MiddleRight;
                else if (Appearance.TextHAlign == HAlign.Center) box.TextAlign = ContentAlignment.MiddleCenter;
            }
        }
    }

    // ---------------- UltraOptionSet ----------------

    public class UltraOptionSet : UltraControlBase
    {
        private readonly ValueList list = new ValueList();
        private readonly List<RadioButton> radios = new List<RadioButton>();
        private int checkedIndex = -1, pendingIndex = -1;
        private bool syncing;
        public UltraOptionSet()
        {
            list.ValueListItems.Changed += (s, e) => Rebuild();
            Size = new Size(120, 60);
        }
        public event EventHandler ValueChanged;
        public event EventHandler CheckedIndexChanged;
        public ValueListItemsCollection Items => list.ValueListItems;
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance ItemAppearance { get; set; } = new Appearance();
        public Appearance CheckedAppearance { get; set; } = new Appearance();
        public GlyphInfoBase GlyphInfo { get; set; }
        public UIElementBorderStyle BorderStyle { get; set; }
        public int ItemSpacingVertical { get; set; }
        public int ItemSpacingHorizontal { get; set; }
        public Point ItemOrigin { get; set; }
        public int TextIndentation { get; set; }
        public bool ReadOnly { get; set; }
        /// <summary>
        /// DataSource is only stored in this stub and fills no items; the library builds its items
        /// from the bound list.
        /// </summary>
        public object DataSource { get; set; }
        public int CheckedIndex
        {
            get => checkedIndex;
            set
            {
                if (value >= Items.Count && (Initializing || Items.Count == 0)) { pendingIndex = value; return; }
                if (value < -1 || value >= Items.Count) value = -1;
                if (value == checkedIndex) return;
                checkedIndex = value;
                syncing = true;
                try { for (int i = 0; i < radios.Count; i++) radios[i].Checked = i == value; } finally { syncing = false; }
                CheckedIndexChanged?.Invoke(this, EventArgs.Empty);
                ValueChanged?.Invoke(this, EventArgs.Empty);
            }
        }
        public ValueListItem CheckedItem
        {
            get => checkedIndex >= 0 && checkedIndex < Items.Count ? Items[checkedIndex] : null;
            set => CheckedIndex = value == null ? -1 : Items.IndexOf(value);
        }
        public object Value
        {
            get => CheckedItem?.DataValue;
            set
            {
                if (value == null || value is DBNull) { CheckedIndex = -1; return; }
                for (int i = 0; i < Items.Count; i++) if (ValueListItem.ValuesEqual(Items[i].DataValue, value)) { CheckedIndex = i; return; }
                CheckedIndex = -1;
            }
        }
        public override string Text { get => CheckedItem?.DisplayText ?? ""; set { var f = list.FindStringExact(value ?? ""); if (f != null) CheckedItem = f; } }
        private void Rebuild()
        {
            SuspendLayout();
            foreach (var r in radios) { Controls.Remove(r); r.Dispose(); }
            radios.Clear();
            for (int i = 0; i < Items.Count; i++)
            {
                int idx = i;
                var r = new RadioButton { Text = Items[i].DisplayText, AutoSize = true, Checked = i == checkedIndex, BackColor = Color.Transparent, Enabled = Items[i].Visible };
                r.CheckedChanged += (s, e) => { if (!syncing && r.Checked && !ReadOnly) CheckedIndex = idx; };
                r.KeyDown += (s, e) => OnKeyDown(e);
                r.Click += (s, e) => OnClick(e);
                radios.Add(r);
                Controls.Add(r);
            }
            if (checkedIndex >= Items.Count) checkedIndex = -1;
            if (pendingIndex >= 0 && pendingIndex < Items.Count)
            {
                checkedIndex = pendingIndex; pendingIndex = -1;
                syncing = true;
                try { for (int i = 0; i < radios.Count; i++) radios[i].Checked = i == checkedIndex; } finally { syncing = false; }
            }
            ResumeLayout(false);
            LayoutItems();
        }
        private void LayoutItems()
        {
            int x = ItemOrigin.X, y = ItemOrigin.Y, colW = 0;
            foreach (var r in radios)
            {
                var sz = r.GetPreferredSize(Size.Empty);
                sz.Height -= 2; // Mono pads a radio's text more than the library pads an item's
                if (y + sz.Height > ClientSize.Height && y > ItemOrigin.Y) { x += colW + Math.Max(8, ItemSpacingHorizontal); y = ItemOrigin.Y; colW = 0; }
                r.Bounds = new Rectangle(new Point(x, y), sz); // Mono leaves an AutoSize radio at its (scaled) default size
                y += sz.Height + ItemSpacingVertical;
                colW = Math.Max(colW, sz.Width);
            }
        }
        protected override void OnLayout(LayoutEventArgs e) { base.OnLayout(e); LayoutItems(); }
        protected override Control FocusTarget => checkedIndex >= 0 && checkedIndex < radios.Count ? radios[checkedIndex] : radios.Count > 0 ? radios[0] : null;
        protected override void OnGotFocus(EventArgs e)
        {
            base.OnGotFocus(e);
            var r = checkedIndex >= 0 && checkedIndex < radios.Count ? radios[checkedIndex] : radios.Count > 0 ? radios[0] : null;
            r?.Focus();
        }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); foreach (var r in radios) r.Font = Font; LayoutItems(); }
        protected override void OnEndInit() { if (Appearance != null && !Appearance.ForeColor.IsEmpty) foreach (var r in radios) r.ForeColor = Appearance.ForeColor; }
    }

    // ---------------- UltraPictureBox ----------------

    public class UltraPictureBox : UltraControlBase
    {
        private object image;
        public UltraPictureBox() { Size = new Size(100, 50); }
        public object Image { get => image; set { image = value; Invalidate(); } }
        public object DefaultImage { get; set; }
        public ScaleImage ScaleImage { get; set; }
        public new Size Padding { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public UIElementBorderStyle BorderStyle { get; set; }
        public Color BorderShadowColor { get; set; }
        public object ImageList { get; set; }
        /// <summary>
        /// MaintainAspectRatio is ignored in this stub, so a scaled image always keeps its
        /// proportions; the library's stretches it to fill the control when this is false.
        /// </summary>
        public bool MaintainAspectRatio { get; set; } = true;
        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            FillAppearanceBack(e.Graphics, Appearance, ClientRectangle);
            var img = (image as Image) ?? (DefaultImage as Image);
            if (img != null)
            {
                var r = new Rectangle(Padding.Width, Padding.Height, Math.Max(1, Width - 2 * Padding.Width), Math.Max(1, Height - 2 * Padding.Height));
                var s = img.Size;
                if (s.Width > r.Width || s.Height > r.Height || ScaleImage == ScaleImage.Always)
                {
                    double f = Math.Min((double)r.Width / s.Width, (double)r.Height / s.Height);
                    s = new Size(Math.Max(1, (int)(s.Width * f)), Math.Max(1, (int)(s.Height * f)));
                }
                int x = r.X + (r.Width - s.Width) / 2, y = r.Y + (r.Height - s.Height) / 2;
                try { e.Graphics.DrawImage(img, new Rectangle(x, y, s.Width, s.Height)); } catch { }
            }
            DrawBorder(e.Graphics, BorderStyle, Appearance?.BorderColor ?? Color.Empty, ClientRectangle);
        }
    }

    // ---------------- UltraTrackBar ----------------

    public class UltraTrackBar : UltraControlBase
    {
        private readonly TrackBar bar = new TrackBar { Dock = DockStyle.Fill, TickStyle = TickStyle.BottomRight };
        public UltraTrackBar()
        {
            Controls.Add(bar);
            bar.ValueChanged += (s, e) => ValueChanged?.Invoke(this, e);
            bar.MouseUp += (s, e) => OnMouseUp(e);
            bar.DoubleClick += (s, e) => OnDoubleClick(e);
            Size = new Size(150, 30);
        }
        protected override Control FocusTarget => bar;
        public event EventHandler ValueChanged;
        public int Value { get => bar.Value; set => bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, value)); }
        public object ValueObject { get => bar.Value; set { if (value != null && !(value is DBNull)) Value = Convert.ToInt32(value); } }
        public int MinValue { get => bar.Minimum; set => bar.Minimum = value; }
        public int MaxValue { get => bar.Maximum; set => bar.Maximum = value; }
        public int SmallChange { get => bar.SmallChange; set => bar.SmallChange = value; }
        public int LargeChange { get => bar.LargeChange; set => bar.LargeChange = value; }
        /// <summary>
        /// ViewStyle and Appearance are only stored in this stub, and the bar is always drawn as a
        /// standard WinForms TrackBar.
        /// </summary>
        public TrackBarViewStyle ViewStyle { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public System.Windows.Forms.Orientation Orientation { get => bar.Orientation; set => bar.Orientation = value; }
    }
}

namespace Infragistics.Win.UltraWinEditors.UltraWinCalc
{
    public class CalculatorButton
    {
        public CalculatorButton() { }
        public CalculatorButton(int buttonType) { ButtonType = buttonType; }
        public int ButtonType { get; }
        public string Key { get; set; }
        public string Text { get; set; }
        public object KeyCodeValue { get; set; }
        public object KeyCodeAlternateValue { get; set; }
        public Appearance Appearance { get; set; } = new Appearance();
        public Appearance HotTrackingAppearance { get; set; } = new Appearance();
    }

    public class CalculatorButtonsCollection : IEnumerable<CalculatorButton>
    {
        private readonly List<CalculatorButton> list = new List<CalculatorButton>();
        public int Count => list.Count;
        public CalculatorButton this[int i] => list[i];
        public CalculatorButton this[string key] { get { foreach (var b in list) if (b.Key == key) return b; return null; } }
        public void Add(CalculatorButton b) => list.Add(b);
        public void AddRange(CalculatorButton[] b) => list.AddRange(b);
        public IEnumerator<CalculatorButton> GetEnumerator() => list.GetEnumerator();
        IEnumerator IEnumerable.GetEnumerator() => list.GetEnumerator();
    }

    /// <summary>A small calculator: digit and operator buttons over a display; DisplayValue is the display's text.</summary>
    public class UltraCalculator : UltraControlBase
    {
        private readonly TextBox display = new TextBox { Dock = DockStyle.Top, TextAlign = HorizontalAlignment.Right, ReadOnly = true, Text = "0" };
        private readonly TableLayoutPanel pad = new TableLayoutPanel { Dock = DockStyle.Fill, ColumnCount = 4, RowCount = 5 };
        private decimal acc; private char op; private bool fresh = true;
        public UltraCalculator()
        {
            string[] keys = { "C", "/", "*", "-", "7", "8", "9", "+", "4", "5", "6", "=", "1", "2", "3", ",", "0", "±", "←", "" };
            for (int i = 0; i < 4; i++) pad.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 25));
            for (int i = 0; i < 5; i++) pad.RowStyles.Add(new RowStyle(SizeType.Percent, 20));
            foreach (var k in keys)
            {
                var b = new Button { Text = k, Dock = DockStyle.Fill, Margin = new Padding(1), Visible = k.Length > 0 };
                b.Click += (s, e) => Press(((Button)s).Text);
                pad.Controls.Add(b);
            }
            Controls.Add(pad); Controls.Add(display);
            display.KeyPress += (s, e) => { var c = e.KeyChar.ToString(); if (c == "\r") c = "="; if (c == ".") c = ","; Press(c); e.Handled = true; };
            Size = new Size(200, 200);
        }
        public CalculatorButtonsCollection Buttons { get; } = new CalculatorButtonsCollection();
        public Appearance EditAppearance { get; set; } = new Appearance();
        public UIElementBorderStyle BorderStyle { get; set; }
        public string DisplayValue => display.Text;
        public object Value { get => Current; set { acc = 0; op = '\0'; display.Text = Convert.ToString(value); fresh = true; } }
        private decimal Current { get { decimal.TryParse(display.Text, NumberStyles.Any, CultureInfo.CurrentCulture, out decimal d); return d; } }
        public void Clear() { acc = 0; op = '\0'; display.Text = "0"; fresh = true; }
        private void Press(string k)
        {
            var sep = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
            if (k.Length == 1 && char.IsDigit(k[0])) { display.Text = fresh || display.Text == "0" ? k : display.Text + k; fresh = false; return; }
            switch (k)
            {
                case ",": if (fresh) { display.Text = "0" + sep; fresh = false; } else if (!display.Text.Contains(sep)) display.Text += sep; return;
                case "C": Clear(); return;
                case "±": display.Text = (-Current).ToString(CultureInfo.CurrentCulture); return;
                case "←": if (!fresh && display.Text.Length > 1) display.Text = display.Text.Substring(0, display.Text.Length - 1); else { display.Text = "0"; fresh = true; } return;
                case "+": case "-": case "*": case "/": case "=":
                    var cur = Current;
                    if (op != '\0' && !fresh)
                        try { cur = op == '+' ? acc + cur : op == '-' ? acc - cur : op == '*' ? acc * cur : cur == 0 ? 0 : acc / cur; } catch { cur = 0; }
                    acc = cur; display.Text = cur.ToString(CultureInfo.CurrentCulture);
                    op = k == "=" ? '\0' : k[0]; fresh = true;
                    return;
            }
        }
    }
}
