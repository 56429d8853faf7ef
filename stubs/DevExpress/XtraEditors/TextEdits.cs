// Stand-in for DevExpress (not served here): the text editors (TextEdit, ButtonEdit, MemoEdit, SpinEdit, DateEdit,
// TimeEdit, CalcEdit, ColorEdit, HyperLinkEdit, MemoExEdit), a TextBox with buttons and a drop-down.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Mask;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemTextEdit : RepositoryItem
    {
        int maxLength; char passwordChar; bool useSystemPasswordChar; CharacterCasing casing;
        public RepositoryItemTextEdit() { Mask.Changed += (s, e) => OnPropertiesChanged(); MaskSettings = new MaskSettings(Mask); }
        public MaskProperties Mask { get; } = new MaskProperties();
        public MaskSettings MaskSettings { get; }
        public int MaxLength { get { return maxLength; } set { maxLength = value; OnPropertiesChanged(); } }
        public char PasswordChar { get { return passwordChar; } set { passwordChar = value; OnPropertiesChanged(); } }
        public bool UseSystemPasswordChar { get { return useSystemPasswordChar; } set { useSystemPasswordChar = value; OnPropertiesChanged(); } }
        public CharacterCasing CharacterCasing { get { return casing; } set { casing = value; OnPropertiesChanged(); } }
        public bool BeepOnError { get { return Mask.BeepOnError; } set { Mask.BeepOnError = value; } }
        /// <summary>
        /// NullValuePrompt and NullValuePromptShowForEmptyValue are only stored in this stub and
        /// never drawn, while DevExpress shows the prompt text in an empty editor.
        /// </summary>
        public string NullValuePrompt { get; set; }
        public bool NullValuePromptShowForEmptyValue { get; set; }

        public override string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull) return NullText;
            if (Mask.IsActive && (Mask.UseMaskAsDisplayFormat || DisplayFormat.FormatType == FormatType.None)) return Mask.Format(editValue);
            return base.GetDisplayText(editValue);
        }
    }

    public class RepositoryItemButtonEdit : RepositoryItemTextEdit
    {
        TextEditStyles textEditStyle;
        public RepositoryItemButtonEdit() { Buttons.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public EditorButtonCollection Buttons { get; } = new EditorButtonCollection();
        public TextEditStyles TextEditStyle { get { return textEditStyle; } set { textEditStyle = value; OnPropertiesChanged(); } }
    }

    public class RepositoryItemPopupBase : RepositoryItemButtonEdit
    {
        public bool PopupSizeable { get; set; }
        public bool AllowDropDownWhenReadOnly { get; set; }
        public int PopupFormWidth { get; set; }
        public event CloseUpEventHandler CloseUp;
        public event EventHandler Popup;
        internal void RaiseCloseUp(object sender, CloseUpEventArgs e) { CloseUp?.Invoke(sender, e); }
        internal void RaisePopup(object sender) { Popup?.Invoke(sender, EventArgs.Empty); }
    }

    public class RepositoryItemMemoEdit : RepositoryItemTextEdit
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool WordWrap { get; set; } = true;
        public bool AcceptsReturn { get; set; } = true;
        public bool AcceptsTab { get; set; }
    }

    public class RepositoryItemMemoExEdit : RepositoryItemPopupBase
    {
        public ScrollBars ScrollBars { get; set; } = ScrollBars.Vertical;
        public bool ShowIcon { get; set; } = true;
        public bool WordWrap { get; set; } = true;
    }

    public class RepositoryItemSpinEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemSpinEdit() { Mask.MaskType = MaskType.Numeric; Mask.EditMask = "N00"; }
        public decimal MinValue { get; set; }
        public decimal MaxValue { get; set; }
        public decimal Increment { get; set; } = 1m;

        public decimal Clamp(decimal v)
        {
            if (MaxValue > MinValue || MaxValue != 0 || MinValue != 0) { if (v < MinValue) v = MinValue; if (MaxValue > MinValue && v > MaxValue) v = MaxValue; }
            return v;
        }
    }

    public class RepositoryItemCalcEdit : RepositoryItemPopupBase
    {
        public RepositoryItemCalcEdit() { Mask.MaskType = MaskType.Numeric; Mask.EditMask = "G"; }
        /// <summary>
        /// Precision is stored but never read in this stub, while in DevExpress it sets the number
        /// of decimals the calculator keeps in its result.
        /// </summary>
        public int Precision { get; set; } = 6;
        public bool ShowCloseButton { get; set; }
    }

    public class RepositoryItemTimeEdit : RepositoryItemButtonEdit
    {
        public RepositoryItemTimeEdit() { Mask.MaskType = MaskType.DateTime; Mask.EditMask = "T"; }
    }

    public class RepositoryItemDateEdit : RepositoryItemPopupBase
    {
        public RepositoryItemDateEdit() { Mask.MaskType = MaskType.DateTime; Mask.EditMask = "d"; }
        public string EditMask { get { return Mask.EditMask; } set { Mask.EditMask = value; } }
        public RepositoryItemTimeEdit VistaTimeProperties { get; } = new RepositoryItemTimeEdit();
        public RepositoryItemTimeEdit CalendarTimeProperties { get; } = new RepositoryItemTimeEdit();
        public bool ShowWeekNumbers { get; set; }
        public DefaultBoolean CalendarTimeEditing { get; set; }
        public DefaultBoolean VistaDisplayMode { get; set; }
        public DefaultBoolean VistaEditTime { get; set; }
        /// <summary>
        /// MinValue and MaxValue are stored but limit neither the typed value nor the calendar in
        /// this stub, while DevExpress keeps the date within them when they are set.
        /// </summary>
        public DateTime MinValue { get; set; } = DateTime.MinValue;
        public DateTime MaxValue { get; set; } = DateTime.MinValue;
        public DateTime NullDate { get; set; } = DateTime.MinValue;
    }

    public class RepositoryItemColorEdit : RepositoryItemPopupBase
    {
        public bool ShowCustomColors { get; set; } = true;
        public bool StoreColorAsInteger { get; set; }
    }

    public class RepositoryItemHyperLinkEdit : RepositoryItemButtonEdit
    {
        /// <summary>
        /// Caption is stored but never shown in this stub, while in DevExpress a caption is
        /// displayed in place of the link text.
        /// </summary>
        public string Caption { get; set; }
    }

}

namespace DevExpress.XtraEditors
{
    // A TextBox: the typed text becomes the value (through the mask when there is one).
    public class TextEdit : BaseEdit
    {
        protected readonly TextBox Box = new TextBox();
        bool updatingBox, typing, showingNull;

        public TextEdit()
        {
            Box.AutoSize = false;
            Box.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            Box.Dock = DockStyle.Fill;
            Box.KeyPress += OnBoxKeyPress;
            HostInner(Box);
            Box.TextChanged += OnBoxTextChanged;
            Box.GotFocus += (s, e) => { if (showingNull) SetBoxText(""); else if (!IsNull(EditValue)) SetBoxText(FormatValue(EditValue, true)); };
            Box.Leave += (s, e) => DoValidate();
            OnPropertiesChanged(Properties, EventArgs.Empty);
        }

        protected override Size DefaultSize { get { return new Size(100, 20); } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTextEdit(); }
        public new RepositoryItemTextEdit Properties { get { return (RepositoryItemTextEdit)base.Properties; } }

        public override string Text
        {
            get { return Box == null || showingNull ? "" : Box.Text; }
            set { if (Box == null) base.Text = value; else { showingNull = false; Box.Text = value ?? ""; } }
        }

        public override Color BackColor { get { return base.BackColor; } set { base.BackColor = value; if (Box != null) Box.BackColor = value.IsEmpty ? SystemColors.Window : value; } }
        public override Color ForeColor { get { return base.ForeColor; } set { base.ForeColor = value; if (Box != null) Box.ForeColor = value; } }

        public int SelectionStart { get { return Box.SelectionStart; } set { Box.SelectionStart = value; } }
        public int SelectionLength { get { return Box.SelectionLength; } set { Box.SelectionLength = value; } }
        public string SelectedText { get { return Box.SelectedText; } set { Box.SelectedText = value; } }
        public override void SelectAll() { Box.SelectAll(); }
        public void Select(int start, int length) { Box.Select(start, length); }
        public void DeselectAll() { Box.DeselectAll(); }
        public void Copy() { Box.Copy(); }
        public void Paste() { Box.Paste(); }
        public void Cut() { Box.Cut(); }
        public void Undo() { Box.Undo(); }
        public void ScrollToCaret() { Box.ScrollToCaret(); }
        public bool CanUndo { get { return Box.CanUndo; } }

        protected override void Select(bool directed, bool forward) { Box.Select(); }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Box.Focus(); }
        public override bool Focused { get { return Box.Focused || base.Focused; } }

        protected override void OnPropertiesChanged(object sender, EventArgs e)
        {
            if (Box != null && Properties is RepositoryItemTextEdit p)
            {
                Box.ReadOnly = p.ReadOnly || (p is RepositoryItemButtonEdit b && b.TextEditStyle != TextEditStyles.Standard);
                Box.MaxLength = p.MaxLength > 0 ? p.MaxLength : 32767;
                Box.PasswordChar = p.PasswordChar;
                Box.UseSystemPasswordChar = p.UseSystemPasswordChar;
                Box.CharacterCasing = p.CharacterCasing;
                Box.BorderStyle = p.BorderStyle == BorderStyles.NoBorder ? System.Windows.Forms.BorderStyle.None : System.Windows.Forms.BorderStyle.FixedSingle;
                var a = p.Appearance;
                if (a.Options.UseBackColor && !a.BackColor.IsEmpty) Box.BackColor = a.BackColor;
                if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) Box.ForeColor = a.ForeColor;
                if (a.Options.UseTextOptions || a.TextOptions.HAlignment != HorzAlignment.Default)
                    Box.TextAlign = a.TextOptions.HAlignment == HorzAlignment.Far ? HorizontalAlignment.Right : a.TextOptions.HAlignment == HorzAlignment.Center ? HorizontalAlignment.Center : HorizontalAlignment.Left;
            }
            base.OnPropertiesChanged(sender, e);
        }

        protected void SetBoxText(string text)
        {
            updatingBox = true;
            try { Box.Text = text ?? ""; if (!Box.Focused && Box.IsHandleCreated) { Box.Select(0, 0); Box.ScrollToCaret(); } }
            finally { updatingBox = false; }
        }

        void OnBoxKeyPress(object sender, KeyPressEventArgs e)
        {
            var m = Properties.Mask;
            if (!m.IsActive || Box.ReadOnly) return;
            string after = Box.Text.Substring(0, Box.SelectionStart) + e.KeyChar + Box.Text.Substring(Box.SelectionStart + Box.SelectionLength);
            if (!m.AcceptsChar(e.KeyChar, after))
            {
                e.Handled = true;
                if (m.BeepOnError) System.Media.SystemSounds.Beep.Play();
            }
        }

        void OnBoxTextChanged(object sender, EventArgs e)
        {
            if (!updatingBox)
            {
                showingNull = false;
                typing = true;
                try { OnTextTyped(Box.Text); }
                finally { typing = false; }
            }
            OnTextChanged(EventArgs.Empty);
        }

        // What the user typed becomes the value at once where it can be read; the rest waits for validation.
        protected virtual void OnTextTyped(string text)
        {
            var m = Properties.Mask;
            if (!m.IsActive) { SetEditValue(text); return; }
            if (m.MaskType == MaskType.Numeric || m.MaskType == MaskType.DateTime)
                if (m.TryParse(text, out object v)) SetEditValue(NullValue(v));
        }

        protected object NullValue(object v)
        {
            if (v == null && Properties.AllowNullInput == DefaultBoolean.False && Properties.Mask.MaskType == MaskType.Numeric) return 0m;
            return v;
        }

        protected override object ConvertEditValue(object value)
        {
            var m = Properties.Mask;
            if (value is string s && m.IsActive && m.MaskType != MaskType.RegEx && m.MaskType != MaskType.Regular && m.MaskType != MaskType.Simple)
                return m.TryParse(s, out object v) ? NullValue(v) : value;
            return value;
        }

        protected override bool CommitText()
        {
            var m = Properties.Mask;
            bool ok = true;
            // Text that is the value's own text (nothing typed) leaves the value as it is.
            if (m.IsActive && !showingNull && Box.Text != FormatValue(EditValue, true) && Box.Text != FormatValue(EditValue, false))
            {
                if (m.TryParse(Box.Text, out object v)) SetEditValue(NullValue(v));
                else { ok = false; if (m.BeepOnError) System.Media.SystemSounds.Beep.Play(); }
            }
            UpdateDisplayText();
            return ok;
        }

        // The text of a value: the edit format while focused, the display format (or mask) otherwise.
        protected virtual string FormatValue(object v, bool editing)
        {
            if (IsNull(v)) return "";
            var p = Properties;
            if (p.Mask.IsActive && (editing || p.Mask.UseMaskAsDisplayFormat || p.DisplayFormat.FormatType == FormatType.None)) return p.Mask.Format(v);
            var f = editing ? p.EditFormat : p.DisplayFormat;
            if (f.FormatType != FormatType.None && !string.IsNullOrEmpty(f.FormatString)) return f.GetDisplayText(v);
            return Convert.ToString(v, CultureInfo.CurrentCulture);
        }

        public override string GetDisplayText() { return FormatValue(EditValue, false); }

        protected override void UpdateDisplayText()
        {
            if (typing || Box == null) return;
            bool editing = Box.Focused;
            showingNull = IsNull(EditValue) && !editing && !string.IsNullOrEmpty(Properties.NullText) && ShowsNullText;
            SetBoxText(showingNull ? Properties.NullText : FormatValue(EditValue, editing));
        }

        protected virtual bool ShowsNullText { get { return false; } }
    }

    public class ButtonEdit : TextEdit
    {
        readonly FlowLayoutPanel buttonPanel = new FlowLayoutPanel { Dock = DockStyle.Right, AutoSize = true, AutoSizeMode = AutoSizeMode.GrowAndShrink, WrapContents = false, Margin = Padding.Empty, Padding = Padding.Empty };

        public ButtonEdit() { Controls.Add(buttonPanel); BuildButtons(); }

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemButtonEdit(); }
        public new RepositoryItemButtonEdit Properties { get { return (RepositoryItemButtonEdit)base.Properties; } }

        protected override void OnPropertiesChanged(object sender, EventArgs e)
        {
            base.OnPropertiesChanged(sender, e);
            BuildButtons();
        }

        protected virtual string ButtonText(EditorButton b)
        {
            switch (b.Kind)
            {
                case ButtonPredefines.Clear: case ButtonPredefines.Delete: case ButtonPredefines.Close: return "\u00D7";
                case ButtonPredefines.Plus: return "+";
                case ButtonPredefines.Minus: return "\u2212";
                case ButtonPredefines.Glyph: return b.Caption;
                case ButtonPredefines.OK: return "OK";
                default: return "\u2026";
            }
        }

        // The buttons shown: the editor's own, or its kind's default when it has none.
        protected virtual System.Collections.Generic.IList<EditorButton> ShownButtons { get { return Properties.Buttons.Count > 0 ? Properties.Buttons : (System.Collections.Generic.IList<EditorButton>)new[] { new EditorButton(DefaultButtonKind) }; } }
        protected virtual ButtonPredefines DefaultButtonKind { get { return ButtonPredefines.Ellipsis; } }
        // Spin editors put their two buttons one above the other.
        protected virtual bool StackButtons { get { return false; } }

        int builtFor = -1;
        void BuildButtons()
        {
            if (buttonPanel == null || !(base.Properties is RepositoryItemButtonEdit p)) return;
            var buttons = ShownButtons;
            int key = buttons.Count * 31 + (p.ReadOnly ? 1 : 0);
            foreach (var b in buttons) key = key * 17 + (b.Visible ? (int)b.Kind + 2 : 1);
            if (key == builtFor) return;
            builtFor = key;
            buttonPanel.Controls.Clear();
            buttonPanel.FlowDirection = StackButtons ? FlowDirection.TopDown : FlowDirection.LeftToRight;
            foreach (var eb in buttons)
            {
                if (!eb.Visible) continue;
                var btn = new EditButtonControl { Kind = eb.Kind, Text = ButtonText(eb), Image = eb.Image, Width = eb.Width > 0 ? eb.Width : StackButtons ? 16 : 18, Margin = Padding.Empty, Enabled = eb.Enabled };
                var captured = eb;
                btn.Click += (s, e) => PerformClick(captured);
                buttonPanel.Controls.Add(btn);
            }
            SizeButtons();
        }

        void SizeButtons()
        {
            int n = buttonPanel.Controls.Count;
            foreach (Control c in buttonPanel.Controls) c.Height = StackButtons && n > 0 ? Math.Max(Height / n, 6) : Math.Max(Height, 18);
        }

        protected override void OnSizeChanged(EventArgs e)
        {
            base.OnSizeChanged(e);
            if (buttonPanel != null) SizeButtons();
        }

        // Does what the button's kind asks.
        public void PerformClick(EditorButton button)
        {
            if (button != null && Enabled) OnButtonPressed(button);
        }

        protected virtual void OnButtonPressed(EditorButton button)
        {
            if ((button.Kind == ButtonPredefines.Clear || button.Kind == ButtonPredefines.Delete) && !ReadOnly) EditValue = null;
        }
    }

    // A painted editor button: arrows for drop-down and spin kinds, its text otherwise.
    internal class EditButtonControl : Control
    {
        bool pressed;
        public EditButtonControl() { SetStyle(ControlStyles.Selectable, false); SetStyle(ControlStyles.OptimizedDoubleBuffer | ControlStyles.AllPaintingInWmPaint | ControlStyles.ResizeRedraw, true); }
        public ButtonPredefines Kind { get; set; }
        public Image Image { get; set; }
        protected override void OnMouseDown(MouseEventArgs e) { pressed = true; Invalidate(); base.OnMouseDown(e); }
        protected override void OnMouseUp(MouseEventArgs e) { pressed = false; Invalidate(); base.OnMouseUp(e); }
        protected override void OnPaint(PaintEventArgs e)
        {
            var r = ClientRectangle;
            if (r.Width <= 0 || r.Height <= 0) return;
            var state = !Enabled ? ButtonState.Inactive : pressed ? ButtonState.Pushed : ButtonState.Normal;
            switch (Kind)
            {
                case ButtonPredefines.Combo: case ButtonPredefines.DropDown: case ButtonPredefines.Down: ControlPaint.DrawComboButton(e.Graphics, r, state); return;
                case ButtonPredefines.SpinUp: case ButtonPredefines.Up: ControlPaint.DrawScrollButton(e.Graphics, r, ScrollButton.Up, state); return;
                case ButtonPredefines.SpinDown: ControlPaint.DrawScrollButton(e.Graphics, r, ScrollButton.Down, state); return;
            }
            ControlPaint.DrawButton(e.Graphics, r, state);
            if (Image != null) e.Graphics.DrawImage(Image, r.Left + (r.Width - Image.Width) / 2, r.Top + (r.Height - Image.Height) / 2, Image.Width, Image.Height);
            else TextRenderer.DrawText(e.Graphics, Text, Font, r, Enabled ? ForeColor : SystemColors.GrayText, TextFormatFlags.HorizontalCenter | TextFormatFlags.VerticalCenter);
        }
    }

    // A button edit with a drop-down; the editors below say what the drop-down holds.
    public class PopupBaseEdit : ButtonEdit
    {
        ToolStripDropDown dropDown;
        bool closing;

        public event EventHandler Popup;
        public event CloseUpEventHandler CloseUp;
        // Raised before the drop-down opens; setting Cancel keeps it closed.
        public event CancelEventHandler QueryPopUp;

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPopupBase(); }
        public new RepositoryItemPopupBase Properties { get { return (RepositoryItemPopupBase)base.Properties; } }
        public bool IsPopupOpen { get { return dropDown != null && dropDown.Visible; } }
        protected override bool ShowsNullText { get { return true; } }
        protected override ButtonPredefines DefaultButtonKind { get { return ButtonPredefines.Combo; } }

        // The control shown in the drop-down, or null when there is none.
        protected virtual Control CreatePopupControl() { return null; }
        // The value the drop-down holds when it closes.
        protected virtual object GetPopupValue() { return EditValue; }
        protected virtual bool AcceptOnOutsideClose { get { return false; } }
        // Frees the drop-down's control when the drop-down closes.
        protected virtual void ReleasePopupControl(Control content) { content.Dispose(); }

        public virtual void ShowPopup()
        {
            if (IsPopupOpen || !Enabled || (ReadOnly && !Properties.AllowDropDownWhenReadOnly)) return;
            var query = new CancelEventArgs();
            QueryPopUp?.Invoke(this, query);
            if (query.Cancel) return;
            var content = CreatePopupControl();
            if (content == null) return;
            if (Properties.PopupFormWidth > 0) content.Width = Properties.PopupFormWidth;
            else if (content.Width < Width) content.Width = Width;
            var host = new ToolStripControlHost(content) { Margin = Padding.Empty, Padding = Padding.Empty, AutoSize = false, Size = content.Size };
            dropDown = new ToolStripDropDown { Padding = Padding.Empty, AutoSize = true };
            dropDown.Items.Add(host);
            dropDown.Closed += (s, e) => { if (!closing) FinishPopup(AcceptOnOutsideClose); };
            Popup?.Invoke(this, EventArgs.Empty);
            Properties.RaisePopup(this);
            dropDown.Show(this, new Point(0, Height));
            content.Focus();
        }

        public void ClosePopup() { ClosePopup(true); }
        public void CancelPopup() { ClosePopup(false); }

        protected void ClosePopup(bool accept)
        {
            if (!IsPopupOpen) return;
            closing = true;
            try { dropDown.Close(); }
            finally { closing = false; }
            FinishPopup(accept);
        }

        void FinishPopup(bool accept)
        {
            var dd = dropDown;
            if (dd == null) return;
            dropDown = null;
            var e = new CloseUpEventArgs(GetPopupValue(), accept);
            CloseUp?.Invoke(this, e);
            Properties.RaiseCloseUp(this, e);
            if (e.AcceptValue && !ReadOnly) EditValue = e.Value;
            var host = dd.Items.Count > 0 ? dd.Items[0] as ToolStripControlHost : null;
            dd.Items.Clear();
            if (host?.Control != null) ReleasePopupControl(host.Control);
            dd.Dispose();
            if (CanFocus) Box.Focus();
        }

        protected override void OnButtonPressed(EditorButton button)
        {
            if (button.Kind == ButtonPredefines.Combo || button.Kind == ButtonPredefines.DropDown || button.Kind == ButtonPredefines.Down || button.Kind == ButtonPredefines.Ellipsis && CreatesPopupOnEllipsis)
            {
                if (IsPopupOpen) CancelPopup(); else ShowPopup();
            }
            else base.OnButtonPressed(button);
        }

        protected virtual bool CreatesPopupOnEllipsis { get { return false; } }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if ((e.KeyCode == Keys.F4 || e.Alt && e.KeyCode == Keys.Down) && !IsPopupOpen) { ShowPopup(); e.Handled = true; return; }
            base.OnKeyDown(e);
        }

        protected override void OnMouseClick(MouseEventArgs e)
        {
            base.OnMouseClick(e);
            if (Properties.TextEditStyle == TextEditStyles.DisableTextEditor && !IsPopupOpen) ShowPopup();
        }
    }

    public class MemoEdit : TextEdit
    {
        public MemoEdit() { Box.Multiline = true; Box.AcceptsReturn = true; OnPropertiesChanged(Properties, EventArgs.Empty); }
        protected override Size DefaultSize { get { return new Size(100, 96); } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoEdit(); }
        public new RepositoryItemMemoEdit Properties { get { return (RepositoryItemMemoEdit)base.Properties; } }
        public string[] Lines { get { return Box.Lines; } set { Box.Lines = value; } }
        protected override void OnPropertiesChanged(object sender, EventArgs e)
        {
            base.OnPropertiesChanged(sender, e);
            if (Box != null && base.Properties is RepositoryItemMemoEdit p)
            {
                Box.ScrollBars = p.ScrollBars; Box.WordWrap = p.WordWrap; Box.AcceptsReturn = p.AcceptsReturn; Box.AcceptsTab = p.AcceptsTab;
            }
        }
    }

    public class MemoExEdit : PopupBaseEdit
    {
        TextBox memo;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemMemoExEdit(); }
        public new RepositoryItemMemoExEdit Properties { get { return (RepositoryItemMemoExEdit)base.Properties; } }
        protected override bool CreatesPopupOnEllipsis { get { return true; } }
        protected override bool AcceptOnOutsideClose { get { return true; } }
        protected override Control CreatePopupControl()
        {
            memo = new TextBox { Multiline = true, AcceptsReturn = true, ScrollBars = Properties.ScrollBars, WordWrap = Properties.WordWrap, Size = new Size(Math.Max(Width, 200), 120), Text = Text, ReadOnly = ReadOnly };
            return memo;
        }
        protected override object GetPopupValue() { return memo != null ? memo.Text : EditValue; }
    }

    // A number edit with up/down buttons; the value is a decimal kept between MinValue and MaxValue.
    public class SpinEdit : ButtonEdit
    {
        public SpinEdit() { EditValue = 0m; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemSpinEdit(); }
        public new RepositoryItemSpinEdit Properties { get { return (RepositoryItemSpinEdit)base.Properties; } }

        public decimal Value { get { return IsNull(EditValue) ? 0m : Convert.ToDecimal(EditValue); } set { EditValue = value; } }

        protected override object ConvertEditValue(object value)
        {
            if (IsNull(value)) return Properties.AllowNullInput == DefaultBoolean.True ? value : (object)Properties.Clamp(0m);
            if (value is string s)
            {
                value = base.ConvertEditValue(s);
                if (value is string)
                {
                    if (!decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, out decimal d) && !decimal.TryParse(s, NumberStyles.Number, CultureInfo.InvariantCulture, out d)) return EditValue;
                    value = d;
                }
            }
            try { return Properties.Clamp(Convert.ToDecimal(value, CultureInfo.CurrentCulture)); }
            catch (FormatException) { return EditValue; }
            catch (InvalidCastException) { return EditValue; }
        }


        protected override void OnButtonPressed(EditorButton button)
        {
            if (ReadOnly) return;
            bool down = button.Kind == ButtonPredefines.SpinDown || button.Kind == ButtonPredefines.Down || button.Kind == ButtonPredefines.Minus;
            Value = Value + (down ? -Properties.Increment : Properties.Increment);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (!ReadOnly && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)) { Value = Value + (e.KeyCode == Keys.Up ? Properties.Increment : -Properties.Increment); e.Handled = true; return; }
            base.OnKeyDown(e);
        }

        protected override void OnMouseWheel(MouseEventArgs e)
        {
            base.OnMouseWheel(e);
            if (!ReadOnly && Properties.AllowMouseWheel) Value = Value + Math.Sign(e.Delta) * Properties.Increment;
        }

        // A spin edit shows an up and a down button, whatever button the designer gave it.
        protected override System.Collections.Generic.IList<EditorButton> ShownButtons { get { return new[] { new EditorButton(ButtonPredefines.SpinUp), new EditorButton(ButtonPredefines.SpinDown) }; } }
        protected override bool StackButtons { get { return true; } }
    }

    public class CalcEdit : PopupBaseEdit
    {
        /// <summary>
        /// CalcEdit gives no popup control, so its drop-down button opens nothing in this stub,
        /// while DevExpress shows a calculator in the drop-down.
        /// </summary>
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCalcEdit(); }
        public new RepositoryItemCalcEdit Properties { get { return (RepositoryItemCalcEdit)base.Properties; } }
        public decimal Value { get { return IsNull(EditValue) ? 0m : Convert.ToDecimal(EditValue); } set { EditValue = value; } }
        protected override object ConvertEditValue(object value)
        {
            if (IsNull(value)) return value;
            if (value is string) return base.ConvertEditValue(value);
            try { return Convert.ToDecimal(value); } catch (InvalidCastException) { return value; }
        }
    }

    // A date: typed through the date mask or picked from a month calendar.
    public class DateEdit : PopupBaseEdit
    {
        MonthCalendar calendar;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemDateEdit(); }
        public new RepositoryItemDateEdit Properties { get { return (RepositoryItemDateEdit)base.Properties; } }

        public DateTime DateTime { get { return EditValue is DateTime d ? d : DateTime.MinValue; } set { EditValue = value; } }

        protected override object ConvertEditValue(object value)
        {
            if (IsNull(value)) return value;
            if (value is DateTime d) return d == Properties.NullDate && d == DateTime.MinValue ? null : (object)d;
            if (value is string s) { if (s.Trim().Length == 0) return null; value = base.ConvertEditValue(s); return value is DateTime ? value : EditValue; }
            try { return Convert.ToDateTime(value, CultureInfo.CurrentCulture); }
            catch (InvalidCastException) { return EditValue; }
            catch (FormatException) { return EditValue; }
        }

        protected override Control CreatePopupControl()
        {
            calendar = new MonthCalendar { MaxSelectionCount = 1, ShowWeekNumbers = Properties.ShowWeekNumbers };
            if (EditValue is DateTime d && d > calendar.MinDate && d < calendar.MaxDate) calendar.SetDate(d);
            calendar.DateSelected += (s, e) => ClosePopup(true);
            return calendar;
        }

        protected override object GetPopupValue()
        {
            if (calendar == null) return EditValue;
            var date = calendar.SelectionStart.Date;
            return EditValue is DateTime old ? date + old.TimeOfDay : date;
        }
    }

    public class TimeEdit : ButtonEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemTimeEdit(); }
        public new RepositoryItemTimeEdit Properties { get { return (RepositoryItemTimeEdit)base.Properties; } }
        public DateTime Time { get { return EditValue is DateTime d ? d : EditValue is TimeSpan t ? DateTime.Today + t : DateTime.MinValue; } set { EditValue = value; } }
        protected override object ConvertEditValue(object value)
        {
            if (value is TimeSpan t) return DateTime.Today + t;
            if (value is string s) { value = base.ConvertEditValue(s); return value is string ? EditValue : value; }
            return value;
        }

        // Up and down change the time by a minute.
        protected override System.Collections.Generic.IList<EditorButton> ShownButtons { get { return new[] { new EditorButton(ButtonPredefines.SpinUp), new EditorButton(ButtonPredefines.SpinDown) }; } }
        protected override bool StackButtons { get { return true; } }
        /// <summary>
        /// Here every spin press moves the time by one minute, whatever the caret position, while
        /// DevExpress spins the part of the time (hour, minute, second) at the caret.
        /// </summary>
        protected override void OnButtonPressed(EditorButton button)
        {
            if (ReadOnly) return;
            var t = EditValue is DateTime d ? d : DateTime.Today;
            Time = t.AddMinutes(button.Kind == ButtonPredefines.SpinDown ? -1 : 1);
        }
    }

    public class ColorEdit : PopupBaseEdit
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemColorEdit(); }
        public new RepositoryItemColorEdit Properties { get { return (RepositoryItemColorEdit)base.Properties; } }
        public Color Color { get { return EditValue is Color c ? c : EditValue is int i ? Color.FromArgb(i) : Color.Empty; } set { EditValue = Properties.StoreColorAsInteger ? (object)value.ToArgb() : value; } }
        protected override string FormatValue(object v, bool editing)
        {
            if (v is Color c) return c.IsNamedColor ? c.Name : c.R + ", " + c.G + ", " + c.B;
            return base.FormatValue(v, editing);
        }
        protected override object ConvertEditValue(object value)
        {
            if (value is string s && s.Length > 0)
            {
                var parts = s.Split(',');
                int r, g, b;
                if (parts.Length == 3 && int.TryParse(parts[0], out r) && int.TryParse(parts[1], out g) && int.TryParse(parts[2], out b)) return Color.FromArgb(r, g, b);
                var named = Color.FromName(s.Trim());
                return named.IsKnownColor ? named : EditValue;
            }
            return value;
        }
        // The colour is picked in the WinForms colour dialog.
        public override void ShowPopup()
        {
            // This override does not go through ShowPopup of the base, so QueryPopUp, Popup and
            // CloseUp are never raised and a read-only editor never opens. In DevExpress the
            // colour edit opens a drop-down and raises these events.
            if (ReadOnly) return;
            using (var d = new ColorDialog { Color = Color, FullOpen = Properties.ShowCustomColors })
                if (d.ShowDialog(FindForm()) == DialogResult.OK) Color = d.Color;
        }
    }

    // A link: shown underlined, opened with the shell on a click.
    public class HyperLinkEdit : ButtonEdit
    {
        public HyperLinkEdit()
        {
            Box.Font = new Font(Box.Font, FontStyle.Underline);
            Box.ForeColor = Color.Blue;
            Box.Cursor = Cursors.Hand;
            Box.Click += (s, e) => { if (Box.SelectionLength == 0) ShowBrowser(); };
        }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemHyperLinkEdit(); }
        public new RepositoryItemHyperLinkEdit Properties { get { return (RepositoryItemHyperLinkEdit)base.Properties; } }
        public void ShowBrowser()
        {
            string link = Convert.ToString(EditValue);
            if (string.IsNullOrEmpty(link)) return;
            try { System.Diagnostics.Process.Start(link); }
            catch (Exception ex) when (ex is Win32Exception || ex is InvalidOperationException || ex is System.IO.FileNotFoundException) { }
        }
    }
}
