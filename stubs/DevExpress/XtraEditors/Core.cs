// Stand-in for DevExpress (not served here): the editor base types that every family shares.
// The other families derive from these names as they stand.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class FormIconOptions
    {
        readonly Form form;
        Image image;
        public FormIconOptions(Form form) { this.form = form; }
        public Icon Icon { get { return form.Icon; } set { if (value != null) form.Icon = value; } }
        public Image Image
        {
            get { return image; }
            set { image = value; if (value is Bitmap b) try { form.Icon = Icon.FromHandle(b.GetHicon()); } catch (Exception) { } }
        }
        public bool ShowIcon { get { return form.ShowIcon; } set { form.ShowIcon = value; } }
    }

    public partial class XtraForm : Form
    {
        public XtraForm()
        {
            IconOptions = new FormIconOptions(this);
            Appearance.Changed += (s, e) => BaseControl.ApplyAppearance(this, Appearance);
        }
        public FormIconOptions IconOptions { get; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);
        /// <summary>
        /// Only sets Text, so any formatting tags show as typed; in DevExpress, HtmlText formats
        /// the caption with HTML-like tags.
        /// </summary>
        public string HtmlText { get { return Text; } set { Text = value; } }
        // The designer measured its sizes at its own font, and the code sets sizes in the same pixels;
        // the font that stands in for it here measures otherwise, so the layout keeps the designer's pixels.
        public new AutoScaleMode AutoScaleMode { get { return base.AutoScaleMode; } set { } }
    }

    public partial class XtraUserControl : UserControl
    {
        public XtraUserControl() { Appearance.Changed += (s, e) => BaseControl.ApplyAppearance(this, Appearance); }
        // Keeps the designer's pixels, as XtraForm does.
        public new AutoScaleMode AutoScaleMode { get { return base.AutoScaleMode; } set { } }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);
    }

    // A control with an appearance, a look and feel and tool tips.
    public partial class BaseControl : Control, ISupportInitialize
    {
        SuperToolTip superTip; string toolTip, toolTipTitle; ToolTipController toolTipController;

        public BaseControl() { Appearance.Changed += (s, e) => OnAppearanceChanged(); }

        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);
        public SuperToolTip SuperTip { get { return superTip; } set { superTip = value; UpdateToolTip(); } }
        public string ToolTip { get { return toolTip; } set { toolTip = value; UpdateToolTip(); } }
        public string ToolTipTitle { get { return toolTipTitle; } set { toolTipTitle = value; UpdateToolTip(); } }
        /// <summary>
        /// Only stored here, so no icon appears on the tip; in DevExpress it picks the icon drawn
        /// in the tooltip.
        /// </summary>
        public ToolTipIconType ToolTipIconType { get; set; }
        public ToolTipController ToolTipController { get { return toolTipController; } set { toolTipController = value; UpdateToolTip(); } }

        public virtual void BeginInit() { }
        public virtual void EndInit() { }

        protected virtual void OnAppearanceChanged() { ApplyAppearance(this, Appearance); Invalidate(); }

        // Puts the used values of an appearance on a control.
        internal static void ApplyAppearance(Control control, AppearanceObject a)
        {
            if (a.Options.UseFont) control.Font = a.Font;
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) control.ForeColor = a.ForeColor;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) control.BackColor = a.BackColor;
        }

        protected void UpdateToolTip()
        {
            // A SuperTip reaches the plain tooltip only as its text, and the title is left out
            // once a SuperTip is set; DevExpress draws a SuperToolTip with its own title, items
            // and layout.
            string text = superTip != null ? superTip.GetText() : toolTip;
            if (!string.IsNullOrEmpty(toolTipTitle) && superTip == null) text = string.IsNullOrEmpty(text) ? toolTipTitle : toolTipTitle + Environment.NewLine + text;
            (toolTipController ?? ToolTipController.DefaultController).SetToolTip(this, text);
        }

        protected override void OnControlAdded(ControlEventArgs e)
        {
            base.OnControlAdded(e);
            if (superTip != null || toolTip != null || toolTipTitle != null) UpdateToolTip();
        }
    }

    // An editor: holds EditValue (converted by the editor's kind) and raises EditValueChanging/EditValueChanged.
    public partial class BaseEdit : BaseControl
    {
        RepositoryItem properties;
        object editValue;
        bool validating;

        public BaseEdit()
        {
            SetProperties(CreateRepositoryItem());
            SetStyle(ControlStyles.Selectable, true);
        }

        protected virtual RepositoryItem CreateRepositoryItem() { return new RepositoryItem(); }
        public RepositoryItem Properties { get { return properties; } }

        // Used when a repository item makes its own editor (grids, bars): the editor then shares the item.
        protected internal virtual void SetProperties(RepositoryItem item)
        {
            if (properties != null) properties.PropertiesChanged -= OnPropertiesChanged;
            properties = item;
            properties.OwnerEdit = properties.OwnerEdit ?? this;
            properties.PropertiesChanged += OnPropertiesChanged;
            OnPropertiesChanged(properties, EventArgs.Empty);
        }

        protected virtual void OnPropertiesChanged(object sender, EventArgs e)
        {
            if (properties.Appearance.Options.UseFont || properties.Appearance.Options.UseForeColor || properties.Appearance.Options.UseBackColor)
                ApplyAppearance(this, properties.Appearance);
            UpdateDisplayText();
        }

        public event EventHandler EditValueChanged;
        public event ChangingEventHandler EditValueChanging;
        public event EventHandler Modified;

        public object OldEditValue { get; private set; }
        public bool IsModified { get; set; }
        public object MenuManager { get; set; }
        public bool EnterMoveNextControl { get; set; }
        /// <summary>
        /// Only stored here, so no mark appears in the editor; in DevExpress, a non-empty ErrorText
        /// shows an error icon inside the editor.
        /// </summary>
        public string ErrorText { get; set; }
        public ErrorIconAlignment ErrorIconAlignment { get; set; }
        public virtual string EditorTypeName { get { return GetType().Name; } }
        public virtual bool ReadOnly { get { return properties.ReadOnly; } set { properties.ReadOnly = value; } }

        public virtual object EditValue
        {
            get { return editValue; }
            set { SetEditValue(value); }
        }

        // The value as the editor keeps it (numbers for spin edits, dates for date edits...).
        protected virtual object ConvertEditValue(object value) { return value; }

        protected bool SetEditValue(object value)
        {
            object v = ConvertEditValue(value);
            if (Equals(v, editValue)) return true;
            var args = new ChangingEventArgs(editValue, v);
            OnEditValueChanging(args);
            if (args.Cancel) { UpdateDisplayText(); return false; }
            OldEditValue = editValue;
            editValue = args.NewValue;
            IsModified = true;
            UpdateDisplayText();
            OnEditValueChanged();
            return true;
        }

        protected static bool IsNull(object v) { return v == null || v is DBNull; }

        // While the designer code initializes the properties (BeginInit..EndInit) the value is set without events.
        protected virtual void OnEditValueChanging(ChangingEventArgs e)
        {
            if (properties.IsLoading) return;
            EditValueChanging?.Invoke(this, e);
            properties.RaiseEditValueChanging(this, e);
        }

        protected virtual void OnEditValueChanged()
        {
            if (properties.IsLoading) return;
            EditValueChanged?.Invoke(this, EventArgs.Empty);
            properties.RaiseEditValueChanged(this, EventArgs.Empty);
            Modified?.Invoke(this, EventArgs.Empty);
        }

        // Shows the value; editors with their own inner control override it.
        protected virtual void UpdateDisplayText() { Invalidate(); }

        public virtual string GetDisplayText() { return properties.GetDisplayText(editValue); }

        // Takes what the user typed into the value; false when the editor refuses it.
        protected virtual bool CommitText() { return true; }

        public virtual bool DoValidate()
        {
            if (validating) return true;
            validating = true;
            try { return CommitText(); }
            finally { validating = false; }
        }

        public virtual void SelectAll() { }
        public virtual void Reset() { EditValue = null; }

        // A refused text is put back to the value, so leaving the editor is never blocked.
        protected override void OnValidating(CancelEventArgs e)
        {
            DoValidate();
            base.OnValidating(e);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            base.OnKeyDown(e);
            properties.RaiseKeyDown(this, e);
            if (e.Handled) return;
            if (e.KeyCode == Keys.Enter && !e.Control && !e.Alt && (EnterMoveNextControl || properties.ValidateOnEnterKey))
            {
                DoValidate();
                if (EnterMoveNextControl) { e.Handled = true; Parent?.SelectNextControl(this, !e.Shift, true, true, true); }
            }
        }

        protected override void OnKeyPress(KeyPressEventArgs e)
        {
            base.OnKeyPress(e);
            properties.RaiseKeyPress(this, e);
        }

        // Wires an inner WinForms control so that its input events are raised by the editor.
        protected void HostInner(Control inner)
        {
            inner.KeyDown += (s, e) => OnKeyDown(e);
            inner.KeyUp += (s, e) => OnKeyUp(e);
            inner.KeyPress += (s, e) => OnKeyPress(e);
            inner.Click += (s, e) => OnClick(e);
            inner.DoubleClick += (s, e) => OnDoubleClick(e);
            inner.MouseDown += (s, e) => OnMouseDown(e);
            inner.MouseUp += (s, e) => OnMouseUp(e);
            inner.MouseClick += (s, e) => OnMouseClick(e);
            inner.MouseDoubleClick += (s, e) => OnMouseDoubleClick(e);
            inner.MouseEnter += (s, e) => OnMouseEnter(e);
            inner.MouseLeave += (s, e) => OnMouseLeave(e);
            inner.MouseMove += (s, e) => OnMouseMove(e);
            inner.DragEnter += (s, e) => OnDragEnter(e);
            inner.DragDrop += (s, e) => OnDragDrop(e);
            inner.DragOver += (s, e) => OnDragOver(e);
            inner.AllowDrop = AllowDrop;
            Controls.Add(inner);
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    // The settings of an editor; a grid or bar can hold one and make editors from it.
    public partial class RepositoryItem : Component, ISupportInitialize
    {
        bool readOnly; string nullText = "";
        int initCount;

        public RepositoryItem()
        {
            Appearance.Changed += (s, e) => OnPropertiesChanged();
            DisplayFormat = new FormatInfo();
            EditFormat = new FormatInfo();
        }

        public virtual void BeginInit() { initCount++; }
        public virtual void EndInit() { if (initCount > 0) initCount--; if (initCount == 0) OnPropertiesChanged(); }
        public bool IsLoading { get { return initCount > 0; } }

        public event EventHandler PropertiesChanged;
        protected internal void OnPropertiesChanged() { if (initCount == 0) PropertiesChanged?.Invoke(this, EventArgs.Empty); }

        public BaseEdit OwnerEdit { get; internal set; }
        public string Name { get; set; }
        public object Tag { get; set; }
        public virtual string EditorTypeName { get { return GetType().Name.Replace("RepositoryItem", ""); } }
        public bool ReadOnly { get { return readOnly; } set { readOnly = value; OnPropertiesChanged(); } }
        public string NullText { get { return nullText; } set { nullText = value ?? ""; OnPropertiesChanged(); } }
        public bool AutoHeight { get; set; } = true;
        public bool AllowMouseWheel { get; set; } = true;
        public bool ValidateOnEnterKey { get; set; }
        public DefaultBoolean AllowNullInput { get; set; } = DefaultBoolean.Default;
        public BorderStyles BorderStyle { get; set; }
        /// <summary>
        /// Only stored: SetEditValue raises EditValueChanged as soon as the value changes, while in
        /// DevExpress the Buffered mode holds the event back for a delay.
        /// </summary>
        public EditValueChangedFiringMode EditValueChangedFiringMode { get; set; }
        public FormatInfo DisplayFormat { get; set; }
        public FormatInfo EditFormat { get; set; }
        public AppearanceObject Appearance { get; } = new AppearanceObject();
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);

        public event ChangingEventHandler EditValueChanging;
        public event EventHandler EditValueChanged;
        public event KeyEventHandler KeyDown;
        public event KeyPressEventHandler KeyPress;
        internal void RaiseEditValueChanging(object sender, ChangingEventArgs e) { EditValueChanging?.Invoke(sender, e); }
        internal void RaiseEditValueChanged(object sender, EventArgs e) { EditValueChanged?.Invoke(sender, e); }
        internal void RaiseKeyDown(object sender, KeyEventArgs e) { KeyDown?.Invoke(sender, e); }
        internal void RaiseKeyPress(object sender, KeyPressEventArgs e) { KeyPress?.Invoke(sender, e); }

        public virtual string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull) return NullText;
            return DisplayFormat.GetDisplayText(editValue);
        }
        public string GetDisplayText(FormatInfo format, object editValue) { return (format ?? DisplayFormat).GetDisplayText(editValue); }

        // The editor of this kind that uses this item as its Properties (grids and bars host it).
        public virtual BaseEdit CreateEditor()
        {
            // The editor class is found by name in this assembly, and TextEdit is used for a name
            // that is not found; DevExpress looks the editor up in its own editor registration
            // list.
            string name = GetType().Namespace.Replace(".Repository", "") + "." + EditorTypeName;
            var type = GetType().Assembly.GetType(name) ?? typeof(TextEdit);
            var edit = (BaseEdit)Activator.CreateInstance(type);
            edit.SetProperties(this);
            return edit;
        }

        public virtual void Assign(RepositoryItem item)
        {
            if (item == null) return;
            // Copies only these settings, while the DevExpress Assign copies all of an item's
            // settings.
            ReadOnly = item.ReadOnly; NullText = item.NullText; AutoHeight = item.AutoHeight; AllowNullInput = item.AllowNullInput;
            DisplayFormat.FormatType = item.DisplayFormat.FormatType; DisplayFormat.FormatString = item.DisplayFormat.FormatString;
            EditFormat.FormatType = item.EditFormat.FormatType; EditFormat.FormatString = item.EditFormat.FormatString;
            Appearance.Assign(item.Appearance);
        }
    }
}

namespace DevExpress.XtraWaitForm
{
    // The base of the program's own wait form (passed to SplashScreenManager.ShowForm): a progress panel
    // whose caption and description SplashScreenManager.Default.SetWaitFormCaption/Description set.
    public partial class WaitForm : DevExpress.XtraEditors.XtraForm
    {
        readonly ProgressPanel panel = new ProgressPanel { Dock = DockStyle.Fill };
        public WaitForm()
        {
            FormBorderStyle = FormBorderStyle.FixedSingle;
            StartPosition = FormStartPosition.CenterParent;
            ShowInTaskbar = false;
            ControlBox = false;
            ClientSize = new Size(246, 66);
            Controls.Add(panel);
        }
        public virtual void SetCaption(string caption) { panel.Caption = caption; }
        public virtual void SetDescription(string description) { panel.Description = description; }
        public virtual void ProcessCommand(Enum cmd, object arg) { }
    }
}
