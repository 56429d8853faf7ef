// Stand-in for DevExpress (not served here): list boxes, progress bars, the picture editor and the error provider,
// on WinForms ListBox, ProgressBar, PictureBox and ErrorProvider.
using System;
using System.Collections;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.Utils.Drawing;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors
{
    public class ListBoxDrawItemEventArgs : EventArgs
    {
        public ListBoxDrawItemEventArgs(GraphicsCache cache, AppearanceObject appearance, Rectangle bounds, object item, int index, DrawItemState state)
        { Cache = cache; Appearance = appearance; Bounds = bounds; Item = item; Index = index; State = state; }
        public GraphicsCache Cache { get; }
        public Graphics Graphics { get { return Cache.Graphics; } }
        public AppearanceObject Appearance { get; }
        public Rectangle Bounds { get; }
        public object Item { get; }
        public int Index { get; }
        public DrawItemState State { get; }
        public bool Handled { get; set; }
    }
    public delegate void ListBoxDrawItemEventHandler(object sender, ListBoxDrawItemEventArgs e);

    // A WinForms ListBox inside; items come from Items or from DataSource with DisplayMember/ValueMember.
    public class BaseListBoxControl : BaseControl
    {
        protected readonly ListBox List;
        ListBoxDrawItemEventHandler drawItem;
        MeasureItemEventHandler measureItem;
        bool itemAutoHeight;

        public BaseListBoxControl()
        {
            List = CreateListBox();
            List.Dock = DockStyle.Fill;
            List.IntegralHeight = false;
            List.SelectedIndexChanged += (s, e) => { SelectedIndexChanged?.Invoke(this, EventArgs.Empty); SelectedValueChanged?.Invoke(this, EventArgs.Empty); };
            List.DrawItem += OnListDrawItem;
            List.MeasureItem += (s, e) => measureItem?.Invoke(this, e);
            List.KeyDown += (s, e) => OnKeyDown(e);
            List.KeyPress += (s, e) => OnKeyPress(e);
            List.Click += (s, e) => OnClick(e);
            List.DoubleClick += (s, e) => OnDoubleClick(e);
            List.MouseDown += (s, e) => OnMouseDown(e);
            List.MouseUp += (s, e) => OnMouseUp(e);
            Controls.Add(List);
        }

        protected virtual ListBox CreateListBox() { return new ListBox(); }
        protected override Size DefaultSize { get { return new Size(120, 95); } }

        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;
        public event ListBoxDrawItemEventHandler DrawItem { add { drawItem += value; UpdateDrawMode(); } remove { drawItem -= value; UpdateDrawMode(); } }
        public event MeasureItemEventHandler MeasureItem { add { measureItem += value; UpdateDrawMode(); } remove { measureItem -= value; UpdateDrawMode(); } }

        public bool ItemAutoHeight { get { return itemAutoHeight; } set { itemAutoHeight = value; UpdateDrawMode(); } }
        public int ItemHeight { get { return List.ItemHeight; } set { List.ItemHeight = value; } }
        public SelectionMode SelectionMode { get { return List.SelectionMode; } set { List.SelectionMode = value; } }
        public bool MultiColumn { get { return List.MultiColumn; } set { List.MultiColumn = value; } }
        public SortOrder SortOrder { get { return List.Sorted ? SortOrder.Ascending : SortOrder.None; } set { List.Sorted = value != SortOrder.None; } }
        public object DataSource { get { return List.DataSource; } set { List.DataSource = value is IListSource || value is IList ? value : ListData.GetList(value); } }
        public string DisplayMember { get { return List.DisplayMember; } set { List.DisplayMember = value; } }
        public string ValueMember { get { return List.ValueMember; } set { List.ValueMember = value; } }
        public int SelectedIndex { get { return List.SelectedIndex; } set { List.SelectedIndex = value; } }
        public object SelectedItem { get { return List.SelectedItem; } set { List.SelectedItem = value; } }
        public object SelectedValue { get { return List.SelectedValue; } set { List.SelectedValue = value; } }
        public ListBox.SelectedObjectCollection SelectedItems { get { return List.SelectedItems; } }
        public ListBox.SelectedIndexCollection SelectedIndices { get { return List.SelectedIndices; } }
        public int ItemCount { get { return List.Items.Count; } }
        public int TopIndex { get { return List.TopIndex; } set { List.TopIndex = value; } }

        public void SetItemValue(object value, int index) { if (index >= 0 && index < List.Items.Count) List.Items[index] = value; }
        public string GetItemText(int index) { return index >= 0 && index < List.Items.Count ? List.GetItemText(List.Items[index]) : ""; }
        public object GetItem(int index) { return index >= 0 && index < List.Items.Count ? List.Items[index] : null; }
        public object GetItemValue(int index) { var item = GetItem(index); return string.IsNullOrEmpty(ValueMember) ? item : ListData.GetValue(item, ValueMember); }
        public int IndexFromPoint(Point p) { return List.IndexFromPoint(p); }
        public Rectangle GetItemRectangle(int index) { return List.GetItemRectangle(index); }
        public void SetSelected(int index, bool value) { List.SetSelected(index, value); }
        public void SelectAll() { for (int i = 0; i < List.Items.Count; i++) List.SetSelected(i, true); }
        public void UnSelectAll() { List.ClearSelected(); }
        public void BeginUpdate() { List.BeginUpdate(); }
        public void EndUpdate() { List.EndUpdate(); }
        public override void Refresh() { List.Refresh(); base.Refresh(); }

        protected override void OnAppearanceChanged() { base.OnAppearanceChanged(); List.Invalidate(); }

        void UpdateDrawMode()
        {
            List.DrawMode = measureItem != null || itemAutoHeight ? DrawMode.OwnerDrawVariable : drawItem != null ? DrawMode.OwnerDrawFixed : DrawMode.Normal;
            if (itemAutoHeight && measureItem == null) measureItem = MeasureWrapped;
        }

        void MeasureWrapped(object sender, MeasureItemEventArgs e)
        {
            var s = TextRenderer.MeasureText(GetItemText(e.Index), List.Font, new Size(Math.Max(List.ClientSize.Width, 1), int.MaxValue), TextFormatFlags.WordBreak);
            e.ItemHeight = Math.Min(255, Math.Max(s.Height + 2, List.Font.Height));
        }

        void OnListDrawItem(object sender, DrawItemEventArgs e)
        {
            if (e.Index < 0) return;
            var a = new AppearanceObject();
            a.Assign(Appearance);
            bool selected = (e.State & DrawItemState.Selected) != 0;
            a.BackColor = selected ? SystemColors.Highlight : List.BackColor;
            if (selected) a.ForeColor = SystemColors.HighlightText;
            using (var cache = new GraphicsCache(e.Graphics))
            {
                var args = new ListBoxDrawItemEventArgs(cache, a, e.Bounds, List.Items[e.Index], e.Index, e.State);
                drawItem?.Invoke(this, args);
                if (args.Handled) return;
                e.DrawBackground();
                TextRenderer.DrawText(e.Graphics, GetItemText(e.Index), List.Font, e.Bounds, selected ? SystemColors.HighlightText : List.ForeColor, TextFormatFlags.Left | TextFormatFlags.WordBreak);
            }
        }
    }

    public class ListBoxControl : BaseListBoxControl
    {
        public ListBoxControl() { Items = new ListBoxItemCollection(List.Items); }
        public ListBoxItemCollection Items { get; }
    }

    public class ImageListBoxItem
    {
        public ImageListBoxItem() { }
        public ImageListBoxItem(object value) { Value = value; }
        public ImageListBoxItem(object value, int imageIndex) : this(value) { ImageIndex = imageIndex; }
        public ImageListBoxItem(object value, string description, int imageIndex) : this(value, imageIndex) { Description = description; }
        public object Value { get; set; }
        public string Description { get; set; }
        public int ImageIndex { get; set; } = -1;
        public override string ToString() { return string.IsNullOrEmpty(Description) ? Convert.ToString(Value) : Description; }
    }

    public class ImageListBoxItemCollection : ListBoxItemCollection
    {
        public ImageListBoxItemCollection(ListBox.ObjectCollection items) : base(items) { }
        public int Add(object value, int imageIndex) { return Add(new ImageListBoxItem(value, imageIndex)); }
        public int Add(object value, string description, int imageIndex) { return Add(new ImageListBoxItem(value, description, imageIndex)); }
    }

    // Items drawn with their image from ImageList before the text.
    public class ImageListBoxControl : BaseListBoxControl
    {
        public ImageListBoxControl()
        {
            Items = new ImageListBoxItemCollection(List.Items);
            List.DrawMode = DrawMode.OwnerDrawFixed;
            List.ItemHeight = 18;
            List.DrawItem += (s, e) =>
            {
                if (e.Index < 0) return;
                e.DrawBackground();
                var item = List.Items[e.Index] as ImageListBoxItem;
                int x = e.Bounds.Left + 2;
                var img = item == null ? null : ImageCollection.GetImageListImage(ImageList, item.ImageIndex);
                if (img != null) { e.Graphics.DrawImage(img, x, e.Bounds.Top + 1, 16, 16); x += 18; }
                TextRenderer.DrawText(e.Graphics, Convert.ToString(List.Items[e.Index]), List.Font, Rectangle.FromLTRB(x, e.Bounds.Top, e.Bounds.Right, e.Bounds.Bottom), e.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
            };
        }
        public ImageListBoxItemCollection Items { get; }
        public object ImageList { get; set; }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemBaseProgressBar : RepositoryItem
    {
        public override string EditorTypeName { get { return "ProgressBarControl"; } }
        /// <summary>
        /// Only stored, so no text is drawn on the bar; DevExpress draws the value or percentage
        /// over the bar when ShowTitle is true.
        /// </summary>
        public bool ShowTitle { get; set; }
        public bool PercentView { get; set; } = true;
    }

    public class RepositoryItemProgressBar : RepositoryItemBaseProgressBar
    {
        int minimum, maximum = 100;
        public int Minimum { get { return minimum; } set { minimum = value; OnPropertiesChanged(); } }
        public int Maximum { get { return maximum; } set { maximum = value; OnPropertiesChanged(); } }
        public int Step { get; set; } = 10;
        public override string GetDisplayText(object editValue)
        {
            if (!PercentView || Maximum == Minimum) return Convert.ToString(editValue);
            try { return (Convert.ToDecimal(editValue) - Minimum) * 100 / (Maximum - Minimum) + "%"; } catch (FormatException) { return ""; } catch (InvalidCastException) { return ""; }
        }
    }

    public class RepositoryItemPictureEdit : RepositoryItem
    {
        PictureSizeMode sizeMode;
        public PictureSizeMode SizeMode { get { return sizeMode; } set { sizeMode = value; OnPropertiesChanged(); } }
        public Image InitialImage { get; set; }
        /// <summary>
        /// Both menu settings are only stored and no context menu is offered, while DevExpress
        /// opens a menu for cutting, copying, pasting, loading and saving the image.
        /// </summary>
        public DefaultBoolean ShowCameraMenuItem { get; set; }
        public bool ShowMenu { get; set; } = true;
    }
}

namespace DevExpress.XtraEditors
{
    // The value (EditValue) is the bar's position, kept between Minimum and Maximum.
    public class ProgressBarControl : BaseEdit
    {
        readonly ProgressBar bar = new ProgressBar { Dock = DockStyle.Fill };
        public ProgressBarControl() { Controls.Add(bar); EditValue = 0; }
        protected override Size DefaultSize { get { return new Size(100, 18); } }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemProgressBar(); }
        public new RepositoryItemProgressBar Properties { get { return (RepositoryItemProgressBar)base.Properties; } }

        public int Position { get { return IsNull(EditValue) ? Properties.Minimum : Convert.ToInt32(EditValue); } set { EditValue = value; } }
        public void PerformStep() { Position += Properties.Step; }
        public void Increment(int value) { Position += value; }
        public override void Reset() { Position = Properties.Minimum; }

        protected override object ConvertEditValue(object value)
        {
            int v;
            try { v = IsNull(value) ? Properties.Minimum : Convert.ToInt32(value); }
            catch (FormatException) { return EditValue; }
            return Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, v));
        }

        protected override void UpdateDisplayText()
        {
            if (bar == null || !(base.Properties is RepositoryItemProgressBar p)) return;
            bar.Minimum = Math.Min(p.Minimum, p.Maximum);
            bar.Maximum = Math.Max(p.Minimum, p.Maximum);
            bar.Value = Math.Max(bar.Minimum, Math.Min(bar.Maximum, Position));
        }
    }

    // An image; EditValue takes an Image or the bytes of one.
    public class PictureEdit : BaseEdit
    {
        readonly PictureBox box = new PictureBox { Dock = DockStyle.Fill, SizeMode = PictureBoxSizeMode.Normal };
        public PictureEdit() { HostInner(box); }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemPictureEdit(); }
        public new RepositoryItemPictureEdit Properties { get { return (RepositoryItemPictureEdit)base.Properties; } }

        public Image Image { get { return EditValue as Image; } set { EditValue = value; } }

        protected override object ConvertEditValue(object value)
        {
            if (value is byte[] bytes && bytes.Length > 0)
                try { return Image.FromStream(new MemoryStream(bytes)); }
                catch (ArgumentException) { return null; }
            return value is Image ? value : null;
        }

        public void LoadImage()
        {
            using (var d = new OpenFileDialog { Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|All files|*.*" })
                if (d.ShowDialog(FindForm()) == DialogResult.OK) Image = Image.FromFile(d.FileName);
        }

        protected override void UpdateDisplayText()
        {
            if (box == null) return;
            box.Image = Image ?? Properties.InitialImage;
            switch (Properties.SizeMode)
            {
                // One-way stretching is mapped to stretching both ways, so the aspect ratio is
                // lost; in DevExpress, StretchHorizontal and StretchVertical stretch along one
                // side only.
                case PictureSizeMode.Stretch: case PictureSizeMode.StretchHorizontal: case PictureSizeMode.StretchVertical: box.SizeMode = PictureBoxSizeMode.StretchImage; break;
                // Squeeze becomes Zoom, which also enlarges small images; in DevExpress, Squeeze
                // shows an image that fits at its own size and only shrinks larger ones.
                case PictureSizeMode.Zoom: case PictureSizeMode.Squeeze: box.SizeMode = PictureBoxSizeMode.Zoom; break;
                default: box.SizeMode = PictureBoxSizeMode.Normal; break;
            }
        }
    }
}

namespace DevExpress.XtraEditors.DXErrorProvider
{
    // Error marks beside editors, through a WinForms ErrorProvider.
    public class DXErrorProvider : Component, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        readonly ErrorProvider provider = new ErrorProvider { BlinkStyle = ErrorBlinkStyle.NeverBlink };
        public DXErrorProvider() { }
        public DXErrorProvider(IContainer container) : this() { container?.Add(this); }
        public ContainerControl ContainerControl { get { return provider.ContainerControl; } set { provider.ContainerControl = value; } }
        public object DataSource { get { return provider.DataSource; } set { provider.DataSource = value; } }
        public string DataMember { get { return provider.DataMember; } set { provider.DataMember = value; } }
        public bool HasErrors { get; private set; }

        public void SetError(Control control, string errorText)
        {
            provider.SetError(control, errorText ?? "");
            if (!string.IsNullOrEmpty(errorText)) HasErrors = true;
            if (control is BaseEdit edit) edit.ErrorText = errorText;
        }
        public string GetError(Control control) { return provider.GetError(control); }
        protected override void Dispose(bool disposing) { if (disposing) provider.Dispose(); base.Dispose(disposing); }
    }
}
