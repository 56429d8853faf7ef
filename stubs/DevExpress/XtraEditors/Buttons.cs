// Stand-in for DevExpress (not served here): buttons (SimpleButton, CheckButton, DropDownButton), check editors
// (CheckEdit, ToggleSwitch, RadioGroup) and the message box, on WinForms painting, CheckBox and RadioButton.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    /// <summary>
    /// Buttons and check editors built on plain WinForms, plus a message box. BaseButton paints
    /// itself and acts as the form's IButtonControl. CheckButton, DropDownButton and SimpleButton
    /// build on it. CheckEdit and ToggleSwitch wrap a WinForms CheckBox, and RadioGroup wraps
    /// RadioButtons in a table. Both keep the inner controls and EditValue in step through
    /// OnEditValueChanged and UpdateDisplayText. XtraMessageBox forwards to MessageBox.
    /// </summary>
    public class BaseStyleControl : BaseControl
    {
        BorderStyles borderStyle;
        public BaseStyleControl() { SetStyle(ControlStyles.AllPaintingInWmPaint | ControlStyles.OptimizedDoubleBuffer | ControlStyles.ResizeRedraw | ControlStyles.SupportsTransparentBackColor, true); }
        public BorderStyles BorderStyle { get { return borderStyle; } set { borderStyle = value; Invalidate(); } }
        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }
    }

    public class SimpleButtonImageOptions
    {
        readonly Control owner;
        Image image; ImageLocation location;
        public SimpleButtonImageOptions(Control owner) { this.owner = owner; }
        public Image Image { get { return image ?? ImageCollection.GetImageListImage(ImageList, ImageIndex); } set { image = value; owner.Invalidate(); } }
        public ImageLocation Location { get { return location; } set { location = value; owner.Invalidate(); } }
        public object ImageList { get; set; }
        public int ImageIndex { get; set; } = -1;
        public int ImageToTextIndent { get; set; } = 4;
        public Size SvgImageSize { get; set; }
    }

    // A painted push button; it is the form's IButtonControl and sets the form's DialogResult when clicked.
    public class BaseButton : BaseStyleControl, IButtonControl
    {
        bool pressed, hot, isDefault;

        public BaseButton() { ImageOptions = new SimpleButtonImageOptions(this); SetStyle(ControlStyles.StandardDoubleClick, false); }
        protected override Size DefaultSize { get { return new Size(75, 23); } }

        public SimpleButtonImageOptions ImageOptions { get; }
        public Image Image { get { return ImageOptions.Image; } set { ImageOptions.Image = value; } }
        public ImageLocation ImageLocation { get { return ImageOptions.Location; } set { ImageOptions.Location = value; } }
        public object ImageList { get { return ImageOptions.ImageList; } set { ImageOptions.ImageList = value; } }
        public int ImageIndex { get { return ImageOptions.ImageIndex; } set { ImageOptions.ImageIndex = value; } }
        public BorderStyles ButtonStyle { get { return BorderStyle; } set { BorderStyle = value; } }
        public DialogResult DialogResult { get; set; }
        public bool AllowFocus { get; set; } = true;
        protected virtual bool ShowsPressed { get { return pressed; } }

        public void NotifyDefault(bool value) { isDefault = value; Invalidate(); }
        public void PerformClick() { if (CanSelect || Enabled && Visible) OnClick(EventArgs.Empty); }

        protected override void OnClick(EventArgs e)
        {
            var form = FindForm();
            if (DialogResult != DialogResult.None && form != null) form.DialogResult = DialogResult;
            base.OnClick(e);
        }

        protected override void OnMouseDown(MouseEventArgs e) { if (e.Button == MouseButtons.Left) { pressed = true; if (AllowFocus) Focus(); Invalidate(); } base.OnMouseDown(e); }
        protected override void OnMouseUp(MouseEventArgs e) { pressed = false; Invalidate(); base.OnMouseUp(e); }
        protected override void OnMouseEnter(EventArgs e) { hot = true; Invalidate(); base.OnMouseEnter(e); }
        protected override void OnMouseLeave(EventArgs e) { hot = false; pressed = false; Invalidate(); base.OnMouseLeave(e); }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Invalidate(); }
        protected override void OnLostFocus(EventArgs e) { base.OnLostFocus(e); Invalidate(); }
        protected override void OnEnabledChanged(EventArgs e) { base.OnEnabledChanged(e); Invalidate(); }

        protected override bool IsInputKey(Keys keyData) { return keyData == Keys.Enter || base.IsInputKey(keyData); }
        protected override void OnKeyUp(KeyEventArgs e)
        {
            base.OnKeyUp(e);
            if (!e.Handled && (e.KeyCode == Keys.Space || e.KeyCode == Keys.Enter)) PerformClick();
        }

        protected override bool ProcessMnemonic(char charCode)
        {
            if (Enabled && Visible && IsMnemonic(charCode, Text)) { PerformClick(); return true; }
            return base.ProcessMnemonic(charCode);
        }

        /// <summary>
        /// Drawing uses ControlPaint's system button, border and focus rectangle, with the
        /// Appearance colors as a flat or gradient fill. DevExpress SimpleButton draws through its
        /// skins and look-and-feel settings instead, so the look differs from the real control.
        /// </summary>
        protected override void OnPaint(PaintEventArgs e)
        {
            var r = ClientRectangle;
            var a = Appearance;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty)
            {
                using (var b = a.BackColor2.IsEmpty ? (Brush)new SolidBrush(a.BackColor) : new System.Drawing.Drawing2D.LinearGradientBrush(r, a.BackColor, a.BackColor2, a.GradientMode)) e.Graphics.FillRectangle(b, r);
                ControlPaint.DrawBorder(e.Graphics, r, ShowsPressed ? SystemColors.ControlDarkDark : SystemColors.ControlDark, ShowsPressed ? ButtonBorderStyle.Inset : ButtonBorderStyle.Solid);
            }
            else if (r.Width > 0 && r.Height > 0)
                ControlPaint.DrawButton(e.Graphics, r, !Enabled ? ButtonState.Inactive : ShowsPressed ? ButtonState.Pushed : hot ? ButtonState.Normal : ButtonState.Normal);
            if (isDefault || Focused) ControlPaint.DrawFocusRectangle(e.Graphics, Rectangle.Inflate(r, -3, -3));

            var img = Image;
            var inner = Rectangle.Inflate(r, -4, -2);
            Rectangle textRect = inner;
            if (img != null)
            {
                var loc = ImageLocation;
                Size s = img.Size;
                Point p;
                switch (loc)
                {
                    case ImageLocation.TopCenter: p = new Point(inner.Left + (inner.Width - s.Width) / 2, inner.Top); textRect = Rectangle.FromLTRB(inner.Left, inner.Top + s.Height, inner.Right, inner.Bottom); break;
                    case ImageLocation.TopLeft: p = new Point(inner.Left, inner.Top); textRect = Rectangle.FromLTRB(inner.Left + s.Width + 2, inner.Top, inner.Right, inner.Bottom); break;
                    case ImageLocation.TopRight: p = new Point(inner.Right - s.Width, inner.Top); textRect = Rectangle.FromLTRB(inner.Left, inner.Top, inner.Right - s.Width - 2, inner.Bottom); break;
                    case ImageLocation.MiddleCenter: p = new Point(inner.Left + (inner.Width - s.Width) / 2, inner.Top + (inner.Height - s.Height) / 2); break;
                    case ImageLocation.MiddleRight: p = new Point(inner.Right - s.Width, inner.Top + (inner.Height - s.Height) / 2); textRect = Rectangle.FromLTRB(inner.Left, inner.Top, inner.Right - s.Width - 2, inner.Bottom); break;
                    case ImageLocation.BottomCenter: p = new Point(inner.Left + (inner.Width - s.Width) / 2, inner.Bottom - s.Height); textRect = Rectangle.FromLTRB(inner.Left, inner.Top, inner.Right, inner.Bottom - s.Height); break;
                    default: p = new Point(inner.Left, inner.Top + (inner.Height - s.Height) / 2); textRect = Rectangle.FromLTRB(inner.Left + s.Width + ImageOptions.ImageToTextIndent, inner.Top, inner.Right, inner.Bottom); break;
                }
                if (Enabled) e.Graphics.DrawImage(img, new Rectangle(p, s)); else ControlPaint.DrawImageDisabled(e.Graphics, img, p.X, p.Y, BackColor);
            }
            if (img == null || ImageLocation != ImageLocation.MiddleCenter)
            {
                var flags = TextFormatFlags.VerticalCenter | TextFormatFlags.WordBreak | TextFormatFlags.EndEllipsis;
                var h = a.Options.UseTextOptions ? a.TextOptions.HAlignment : HorzAlignment.Center;
                flags |= h == HorzAlignment.Near ? TextFormatFlags.Left : h == HorzAlignment.Far ? TextFormatFlags.Right : TextFormatFlags.HorizontalCenter;
                var color = !Enabled ? SystemColors.GrayText : a.Options.UseForeColor && !a.ForeColor.IsEmpty ? a.ForeColor : ForeColor;
                TextRenderer.DrawText(e.Graphics, Text, Font, textRect, color, flags);
            }
        }
    }

    public class SimpleButton : BaseButton { }

    // A button that stays down while Checked.
    public class CheckButton : SimpleButton
    {
        bool isChecked;
        public event EventHandler CheckedChanged;
        public bool Checked { get { return isChecked; } set { if (isChecked == value) return; isChecked = value; Invalidate(); CheckedChanged?.Invoke(this, EventArgs.Empty); UncheckGroup(); } }
        public int GroupIndex { get; set; } = -1;
        public bool AllowAllUnchecked { get; set; }
        protected override bool ShowsPressed { get { return isChecked || base.ShowsPressed; } }

        protected override void OnClick(EventArgs e)
        {
            if (GroupIndex < 0 || !Checked || AllowAllUnchecked) Checked = !Checked;
            base.OnClick(e);
        }

        void UncheckGroup()
        {
            if (!isChecked || GroupIndex < 0 || Parent == null) return;
            foreach (Control c in Parent.Controls) if (c is CheckButton b && b != this && b.GroupIndex == GroupIndex) b.Checked = false;
        }
    }

    // A button with a menu: the menu (a ContextMenuStrip, or any menu with ShowPopup(Point)) opens under it.
    public class DropDownButton : SimpleButton
    {
        public object DropDownControl { get; set; }
        public object MenuManager { get; set; }
        public event EventHandler ShowDropDownControl;

        public void ShowDropDown()
        {
            ShowDropDownControl?.Invoke(this, EventArgs.Empty);
            var at = PointToScreen(new Point(0, Height));
            if (DropDownControl is ContextMenuStrip cms) cms.Show(at);
            else DropDownControl?.GetType().GetMethod("ShowPopup", new[] { typeof(Point) })?.Invoke(DropDownControl, new object[] { at });
        }

        protected override void OnClick(EventArgs e) { base.OnClick(e); if (DropDownControl != null) ShowDropDown(); }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public class CheckBoxOptions { public CheckStyles Style { get; set; } public Size SvgImageSize { get; set; } }
    public class CheckEditImageOptions { public Image ImageChecked { get; set; } public Image ImageUnchecked { get; set; } public Image ImageGrayed { get; set; } }

    public class RepositoryItemCheckEdit : RepositoryItem
    {
        string caption = "";
        public string Caption { get { return caption; } set { caption = value ?? ""; OnPropertiesChanged(); } }
        public object ValueChecked { get; set; } = true;
        public object ValueUnchecked { get; set; } = false;
        public object ValueGrayed { get; set; }
        public bool AllowGrayed { get; set; }
        public bool AutoWidth { get; set; }
        public CheckStyles CheckStyle { get; set; }
        public int RadioGroupIndex { get; set; } = -1;
        public CheckBoxOptions CheckBoxOptions { get; } = new CheckBoxOptions();
        public CheckEditImageOptions ImageOptions { get; } = new CheckEditImageOptions();

        // The check state a value stands for.
        public CheckState GetStateByValue(object value)
        {
            if (ListData.ValuesEqual(value, ValueChecked)) return CheckState.Checked;
            if (ListData.ValuesEqual(value, ValueUnchecked)) return CheckState.Unchecked;
            if (value == null || value is DBNull) return AllowGrayed ? CheckState.Indeterminate : CheckState.Unchecked;
            if (ValueChecked is bool && (value is string || value is IConvertible))
                try { return Convert.ToBoolean(value is string s && int.TryParse(s, out int n) ? n : value) ? CheckState.Checked : CheckState.Unchecked; }
                catch (FormatException) { }
            return AllowGrayed ? CheckState.Indeterminate : CheckState.Unchecked;
        }

        public object GetValueByState(CheckState state) { return state == CheckState.Checked ? ValueChecked : state == CheckState.Unchecked ? ValueUnchecked : ValueGrayed; }

        public override string GetDisplayText(object editValue) { return GetStateByValue(editValue) == CheckState.Checked ? "Checked" : "Unchecked"; }
    }

    public class RepositoryItemToggleSwitch : RepositoryItemCheckEdit
    {
        public string OnText { get; set; } = "On";
        public string OffText { get; set; } = "Off";
        public bool ShowText { get; set; } = true;
    }

    public class RepositoryItemRadioGroup : RepositoryItem
    {
        public RepositoryItemRadioGroup() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public RadioGroupItemCollection Items { get; } = new RadioGroupItemCollection();
        public int Columns { get; set; }
        public override string GetDisplayText(object editValue) { int i = Items.GetItemIndexByValue(editValue); return i < 0 ? "" : Items[i].Description; }
    }
}

namespace DevExpress.XtraEditors
{
    // A check box whose Checked/CheckState and EditValue (ValueChecked/ValueUnchecked) always agree.
    public class CheckEdit : BaseEdit
    {
        protected readonly CheckBox Box = new CheckBox { Dock = DockStyle.Fill, AutoSize = false };
        bool updating;
        public event EventHandler CheckedChanged;
        public event EventHandler CheckStateChanged;

        public CheckEdit()
        {
            HostInner(Box);
            Box.CheckStateChanged += (s, e) => { if (!updating) EditValue = Properties.GetValueByState(Box.CheckState); };
            EditValue = Properties.ValueUnchecked;
        }

        protected override Size DefaultSize { get { return new Size(75, 19); } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckEdit(); }
        public new RepositoryItemCheckEdit Properties { get { return (RepositoryItemCheckEdit)base.Properties; } }

        public bool Checked { get { return CheckState == CheckState.Checked; } set { CheckState = value ? CheckState.Checked : CheckState.Unchecked; } }
        public CheckState CheckState { get { return Properties.GetStateByValue(EditValue); } set { EditValue = Properties.GetValueByState(value); } }
        // Control's constructor reads Text before the editor has its properties.
        public override string Text { get { return Properties == null ? base.Text : Properties.Caption; } set { Properties.Caption = value; } }

        protected override object ConvertEditValue(object value)
        {
            var state = Properties.GetStateByValue(value);
            return state == CheckState.Indeterminate && !(value == null || value is DBNull) ? Properties.ValueGrayed : Properties.GetValueByState(state);
        }

        CheckState lastState = CheckState.Unchecked;
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            var state = CheckState;
            if (state == lastState) return;
            lastState = state;
            // As EditValueChanged: the designer's values (BeginInit..EndInit) raise no events.
            if (!Properties.IsLoading)
            {
                CheckStateChanged?.Invoke(this, EventArgs.Empty);
                CheckedChanged?.Invoke(this, EventArgs.Empty);
            }
            UncheckRadioGroup();
        }

        void UncheckRadioGroup()
        {
            if (!Checked || Properties.RadioGroupIndex < 0 || Parent == null) return;
            foreach (Control c in Parent.Controls) if (c is CheckEdit o && o != this && o.Properties.RadioGroupIndex == Properties.RadioGroupIndex) o.Checked = false;
        }

        protected override void UpdateDisplayText()
        {
            if (Box == null) return;
            updating = true;
            try
            {
                Box.ThreeState = Properties.AllowGrayed;
                Box.CheckState = CheckState;
                Box.Text = Properties.Caption;
                Box.AutoCheck = !Properties.ReadOnly;
            }
            finally { updating = false; }
        }

        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); Box.Focus(); }
        protected override void Select(bool directed, bool forward) { Box.Select(); }
    }

    public class ToggleSwitch : CheckEdit
    {
        public event EventHandler Toggled;
        /// <summary>
        /// The switch is the inner CheckBox shown as a push button, with On or Off text in front of
        /// the caption. DevExpress ToggleSwitch draws a sliding switch with the text beside it.
        /// </summary>
        public ToggleSwitch() { Box.Appearance = System.Windows.Forms.Appearance.Button; Box.TextAlign = ContentAlignment.MiddleCenter; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemToggleSwitch(); }
        public new RepositoryItemToggleSwitch Properties { get { return (RepositoryItemToggleSwitch)base.Properties; } }
        public bool IsOn { get { return Checked; } set { Checked = value; } }
        protected override void OnEditValueChanged() { base.OnEditValueChanged(); Toggled?.Invoke(this, EventArgs.Empty); }
        protected override void UpdateDisplayText()
        {
            base.UpdateDisplayText();
            if (Box != null && base.Properties is RepositoryItemToggleSwitch p && p.ShowText) Box.Text = (Checked ? p.OnText : p.OffText) + (string.IsNullOrEmpty(p.Caption) ? "" : "  " + p.Caption);
        }
    }

    // Radio buttons, one per item; the value is the checked item's Value.
    public class RadioGroup : BaseEdit
    {
        readonly TableLayoutPanel panel = new TableLayoutPanel { Dock = DockStyle.Fill };
        bool updating;
        public event EventHandler SelectedIndexChanged;

        public RadioGroup() { Controls.Add(panel); BuildButtons(); }
        protected override Size DefaultSize { get { return new Size(100, 96); } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemRadioGroup(); }
        public new RepositoryItemRadioGroup Properties { get { return (RepositoryItemRadioGroup)base.Properties; } }

        public int SelectedIndex { get { return Properties.Items.GetItemIndexByValue(EditValue); } set { EditValue = value >= 0 && value < Properties.Items.Count ? Properties.Items[value].Value : null; } }

        protected override void OnPropertiesChanged(object sender, EventArgs e) { BuildButtons(); base.OnPropertiesChanged(sender, e); }

        int lastIndex = -1;
        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            int i = SelectedIndex;
            if (i != lastIndex) { lastIndex = i; SelectedIndexChanged?.Invoke(this, EventArgs.Empty); }
        }

        protected override void OnResize(EventArgs e) { base.OnResize(e); BuildButtons(); }

        /// <summary>
        /// Each item becomes a WinForms RadioButton in a TableLayoutPanel. The buttons are rebuilt
        /// on every resize and on every change to the properties. DevExpress RadioGroup paints its
        /// items itself rather than hosting child controls.
        /// </summary>
        void BuildButtons()
        {
            if (panel == null || !(base.Properties is RepositoryItemRadioGroup p)) return;
            var items = p.Items;
            int n = Math.Max(items.Count, 1);
            int cols = p.Columns > 0 ? p.Columns : Width >= n * 60 && Height < n * 20 ? n : 1;
            int rows = (n + cols - 1) / cols;
            panel.SuspendLayout();
            panel.Controls.Clear();
            panel.ColumnStyles.Clear();
            panel.RowStyles.Clear();
            panel.ColumnCount = cols;
            panel.RowCount = rows;
            for (int c = 0; c < cols; c++) panel.ColumnStyles.Add(new ColumnStyle(SizeType.Percent, 100f / cols));
            for (int r = 0; r < rows; r++) panel.RowStyles.Add(new RowStyle(SizeType.Percent, 100f / rows));
            for (int i = 0; i < items.Count; i++)
            {
                var rb = new RadioButton { Text = items[i].Description, Enabled = items[i].Enabled, Dock = DockStyle.Fill, AutoCheck = false, Checked = i == SelectedIndex };
                int index = i;
                rb.Click += (s, e) => { if (!ReadOnly) SelectedIndex = index; };
                panel.Controls.Add(rb, i % cols, i / cols);
            }
            panel.ResumeLayout();
        }

        protected override void UpdateDisplayText()
        {
            if (panel == null || updating) return;
            updating = true;
            int sel = SelectedIndex;
            for (int i = 0; i < panel.Controls.Count; i++) ((RadioButton)panel.Controls[i]).Checked = i == sel;
            updating = false;
        }
    }

    // Message boxes: the WinForms MessageBox, returning the button pressed.
    public static class XtraMessageBox
    {

        /// <summary>
        /// Every overload forwards to the WinForms MessageBox, turning a null text or caption into
        /// an empty string. DevExpress XtraMessageBox shows its own skinned dialog form instead of
        /// the system one.
        /// </summary>
        public static DialogResult Show(string text) { return MessageBox.Show(text ?? ""); }
        public static DialogResult Show(string text, string caption) { return MessageBox.Show(text ?? "", caption ?? ""); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(text ?? "", caption ?? "", buttons); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(text ?? "", caption ?? "", buttons, icon); }
        public static DialogResult Show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton) { return MessageBox.Show(text ?? "", caption ?? "", buttons, icon, defaultButton); }
        public static DialogResult Show(IWin32Window owner, string text) { return MessageBox.Show(owner, text ?? ""); }
        public static DialogResult Show(IWin32Window owner, string text, string caption) { return MessageBox.Show(owner, text ?? "", caption ?? ""); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons) { return MessageBox.Show(owner, text ?? "", caption ?? "", buttons); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon) { return MessageBox.Show(owner, text ?? "", caption ?? "", buttons, icon); }
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton) { return MessageBox.Show(owner, text ?? "", caption ?? "", buttons, icon, defaultButton); }
    }
}
