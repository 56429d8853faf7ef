// Stand-in for DevExpress (not served here): labels and containers (LabelControl, PanelControl, GroupControl,
// SplitContainerControl, SeparatorControl, XtraScrollableControl), painted with System.Drawing.
using System;
using System.ComponentModel;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;

namespace DevExpress.XtraEditors
{
    // Text painted with the appearance's font, colour and alignment; AutoSizeMode fits the size to the text.
    public class LabelControl : BaseStyleControl
    {
        LabelAutoSizeMode autoSizeMode;
        public event EventHandler<HyperlinkClickEventArgs> HyperlinkClick;

        public LabelControl() { SetStyle(ControlStyles.Selectable, false); TabStop = false; }
        protected override Size DefaultSize { get { return new Size(63, 13); } }

        public LabelAutoSizeMode AutoSizeMode { get { return autoSizeMode; } set { autoSizeMode = value; FitSize(); } }
        public bool AllowHtmlString { get; set; }
        public bool UseMnemonic { get; set; } = true;

        protected override void OnTextChanged(EventArgs e) { base.OnTextChanged(e); FitSize(); }
        protected override void OnFontChanged(EventArgs e) { base.OnFontChanged(e); FitSize(); }
        protected override void OnAppearanceChanged() { base.OnAppearanceChanged(); FitSize(); }
        protected override void OnParentChanged(EventArgs e) { base.OnParentChanged(e); FitSize(); }

        Font TextFont { get { return Appearance.Options.UseFont ? Appearance.Font : Font; } }

        void FitSize()
        {
            // Default keeps the size the designer saved (it was measured there); Horizontal and Vertical fit the text.
            if (autoSizeMode == LabelAutoSizeMode.None || autoSizeMode == LabelAutoSizeMode.Default || Dock == DockStyle.Fill) return;
            var flags = TextFormatFlags.NoPadding | (UseMnemonic ? 0 : TextFormatFlags.NoPrefix);
            if (autoSizeMode == LabelAutoSizeMode.Vertical)
            {
                var s = TextRenderer.MeasureText(Text ?? "", TextFont, new Size(Math.Max(Width, 1), int.MaxValue), flags | TextFormatFlags.WordBreak);
                Height = Math.Max(s.Height, TextFont.Height);
            }
            else Size = TextRenderer.MeasureText(string.IsNullOrEmpty(Text) ? " " : Text, TextFont, Size.Empty, flags);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            var a = Appearance;
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) using (var b = new SolidBrush(a.BackColor)) e.Graphics.FillRectangle(b, ClientRectangle);
            var flags = TextFormatFlags.NoPadding | (UseMnemonic ? 0 : TextFormatFlags.NoPrefix);
            var t = a.TextOptions;
            flags |= t.HAlignment == HorzAlignment.Center ? TextFormatFlags.HorizontalCenter : t.HAlignment == HorzAlignment.Far ? TextFormatFlags.Right : TextFormatFlags.Left;
            flags |= t.VAlignment == VertAlignment.Center ? TextFormatFlags.VerticalCenter : t.VAlignment == VertAlignment.Bottom ? TextFormatFlags.Bottom : TextFormatFlags.Top;
            if (t.WordWrap == WordWrap.Wrap || autoSizeMode == LabelAutoSizeMode.Vertical) flags |= TextFormatFlags.WordBreak;
            if (t.Trimming == Trimming.EllipsisCharacter || t.Trimming == Trimming.Character) flags |= TextFormatFlags.EndEllipsis;
            var color = !Enabled ? SystemColors.GrayText : a.Options.UseForeColor && !a.ForeColor.IsEmpty ? a.ForeColor : ForeColor;
            // Text is drawn as plain text with TextRenderer, so with AllowHtmlString set, HTML
            // tags show as written, unlike DevExpress, which renders them as formatting.
            TextRenderer.DrawText(e.Graphics, Text, TextFont, ClientRectangle, color, flags);
            if (BorderStyle != BorderStyles.NoBorder && BorderStyle != BorderStyles.Default) ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
        }

        protected override void OnClick(EventArgs e)
        {
            base.OnClick(e);
            // Any click on the label raises HyperlinkClick, with the whole Text as both Text and
            // Link. In DevExpress it fires only for a click on an href tag in HTML text, and Link
            // holds that tag's target.
            if (AllowHtmlString && HyperlinkClick != null) HyperlinkClick(this, new HyperlinkClickEventArgs { Text = Text, Link = Text });
        }
    }

    // A panel with a border and an optionally graded background.
    public class PanelControl : BaseStyleControl
    {
        public PanelControl() { SetStyle(ControlStyles.ContainerControl, true); BorderStyle = BorderStyles.Default; }
        protected override Size DefaultSize { get { return new Size(200, 100); } }
        public Image ContentImage { get; set; }
        public bool AutoScroll { get; set; }

        protected virtual int BorderWidth { get { return BorderStyle == BorderStyles.NoBorder ? 0 : 1; } }

        public override Rectangle DisplayRectangle { get { var r = base.DisplayRectangle; int b = BorderWidth; return Rectangle.FromLTRB(r.Left + b, r.Top + b, r.Right - b, r.Bottom - b); } }

        protected override void OnPaintBackground(PaintEventArgs e)
        {
            var a = Appearance;
            if (a.Options.UseBackColor && !a.BackColor2.IsEmpty && ClientRectangle.Width > 0 && ClientRectangle.Height > 0)
                using (var b = new System.Drawing.Drawing2D.LinearGradientBrush(ClientRectangle, a.BackColor, a.BackColor2, a.GradientMode)) e.Graphics.FillRectangle(b, ClientRectangle);
            else base.OnPaintBackground(e);
            if (ContentImage != null) e.Graphics.DrawImage(ContentImage, new Rectangle(new Point((Width - ContentImage.Width) / 2, (Height - ContentImage.Height) / 2), ContentImage.Size));
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (BorderWidth > 0)
            {
                var color = Appearance.Options.UseBorderColor && !Appearance.BorderColor.IsEmpty ? Appearance.BorderColor : SystemColors.ControlDark;
                ControlPaint.DrawBorder(e.Graphics, ClientRectangle, color, ButtonBorderStyle.Solid);
            }
        }
    }

    public class GroupCaptionImageOptions { public Image Image { get; set; } public ImageLocation Location { get; set; } }

    // A panel with a caption bar (Text) at its top.
    public class GroupControl : PanelControl
    {
        bool showCaption = true;
        public GroupControl() { AppearanceCaption.Changed += (s, e) => { PerformLayout(); Invalidate(); }; }
        public AppearanceObject AppearanceCaption { get; } = new AppearanceObject();
        public GroupCaptionImageOptions CaptionImageOptions { get; } = new GroupCaptionImageOptions();
        public Image CaptionImage { get { return CaptionImageOptions.Image; } set { CaptionImageOptions.Image = value; Invalidate(); } }
        public bool ShowCaption { get { return showCaption; } set { showCaption = value; PerformLayout(); Invalidate(); } }
        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }

        Font CaptionFont { get { return AppearanceCaption.Options.UseFont ? AppearanceCaption.Font : Font; } }
        int CaptionHeight { get { return showCaption ? Math.Max(CaptionFont.Height, CaptionImage?.Height ?? 0) + 8 : 0; } }

        public override Rectangle DisplayRectangle { get { var r = base.DisplayRectangle; return Rectangle.FromLTRB(r.Left + 1, r.Top + CaptionHeight, r.Right - 1, r.Bottom - 1); } }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (!showCaption) return;
            var bar = new Rectangle(0, 0, Width, CaptionHeight);
            var back = AppearanceCaption.Options.UseBackColor && !AppearanceCaption.BackColor.IsEmpty ? AppearanceCaption.BackColor : SystemColors.ControlLight;
            using (var b = new SolidBrush(back)) e.Graphics.FillRectangle(b, bar);
            ControlPaint.DrawBorder(e.Graphics, ClientRectangle, SystemColors.ControlDark, ButtonBorderStyle.Solid);
            int x = 6;
            // CaptionImageOptions.Location is ignored in this stub: the image always sits at the
            // left of the caption, before the text. In DevExpress, Location places the image.
            if (CaptionImage != null) { e.Graphics.DrawImage(CaptionImage, x, (bar.Height - CaptionImage.Height) / 2, CaptionImage.Width, CaptionImage.Height); x += CaptionImage.Width + 4; }
            var color = AppearanceCaption.Options.UseForeColor && !AppearanceCaption.ForeColor.IsEmpty ? AppearanceCaption.ForeColor : ForeColor;
            TextRenderer.DrawText(e.Graphics, Text, CaptionFont, Rectangle.FromLTRB(x, 0, Width - 4, bar.Height), color, TextFormatFlags.VerticalCenter | TextFormatFlags.EndEllipsis | TextFormatFlags.Left);
        }
    }

    public class SplitGroupPanel : GroupControl
    {
        public SplitGroupPanel() { ShowCaption = false; BorderStyle = BorderStyles.NoBorder; Dock = DockStyle.Fill; }
    }

    // Two panels with a splitter between them (a WinForms SplitContainer inside).
    public class SplitContainerControl : BaseControl
    {
        readonly SplitContainer split = new SplitContainer { Dock = DockStyle.Fill, Orientation = Orientation.Vertical };
        SplitPanelVisibility visibility;
        SplitFixedPanel fixedPanel = SplitFixedPanel.Panel1;
        int pendingPosition = -1;

        public SplitContainerControl()
        {
            Panel1 = new SplitGroupPanel { Name = "Panel1" };
            Panel2 = new SplitGroupPanel { Name = "Panel2" };
            split.Panel1.Controls.Add(Panel1);
            split.Panel2.Controls.Add(Panel2);
            split.SplitterMoved += (s, e) => SplitterPositionChanged?.Invoke(this, EventArgs.Empty);
            Controls.Add(split);
        }

        protected override Size DefaultSize { get { return new Size(400, 200); } }
        public event EventHandler SplitterPositionChanged;
        public SplitGroupPanel Panel1 { get; }
        public SplitGroupPanel Panel2 { get; }
        public bool Horizontal { get { return split.Orientation == Orientation.Vertical; } set { split.Orientation = value ? Orientation.Vertical : Orientation.Horizontal; } }
        public bool IsSplitterFixed { get { return split.IsSplitterFixed; } set { split.IsSplitterFixed = value; } }

        // The size of the fixed panel (Panel2 counts from the far side).
        public int SplitterPosition
        {
            get { return fixedPanel == SplitFixedPanel.Panel2 ? Length - split.SplitterDistance - split.SplitterWidth : split.SplitterDistance; }
            set
            {
                int d = fixedPanel == SplitFixedPanel.Panel2 ? Length - value - split.SplitterWidth : value;
                if (d > 0 && d < Length) split.SplitterDistance = d; else pendingPosition = value;
            }
        }

        int Length { get { return split.Orientation == Orientation.Vertical ? split.Width : split.Height; } }

        public SplitFixedPanel FixedPanel
        {
            get { return fixedPanel; }
            set { fixedPanel = value; split.FixedPanel = value == SplitFixedPanel.Panel1 ? System.Windows.Forms.FixedPanel.Panel1 : value == SplitFixedPanel.Panel2 ? System.Windows.Forms.FixedPanel.Panel2 : System.Windows.Forms.FixedPanel.None; }
        }

        public SplitPanelVisibility PanelVisibility
        {
            get { return visibility; }
            set { visibility = value; split.Panel1Collapsed = value == SplitPanelVisibility.Panel2; split.Panel2Collapsed = value == SplitPanelVisibility.Panel1; }
        }

        protected override void OnLayout(LayoutEventArgs e)
        {
            base.OnLayout(e);
            if (pendingPosition >= 0 && Length > pendingPosition) { int p = pendingPosition; pendingPosition = -1; SplitterPosition = p; }
        }
    }

    public class SeparatorControl : BaseControl
    {
        public int LineThickness { get; set; } = 1;
        public Orientation LineOrientation { get; set; } = Orientation.Horizontal;
        public Color LineColor { get; set; } = SystemColors.ControlDark;
        protected override void OnPaint(PaintEventArgs e)
        {
            using (var p = new Pen(LineColor, LineThickness))
                if (LineOrientation == Orientation.Horizontal) e.Graphics.DrawLine(p, 0, Height / 2, Width, Height / 2);
                else e.Graphics.DrawLine(p, Width / 2, 0, Width / 2, Height);
        }
    }
}

namespace DevExpress.XtraEditors.Camera
{
    // No camera device is reached here: the control shows an empty area and Start/Stop do nothing.
    public class CameraControl : BaseControl
    {
        public bool ShowSettingsButton { get; set; }
        public bool IsRunning { get; private set; }
        public void Start() { IsRunning = true; }
        public void Stop() { IsRunning = false; }
    }
}

namespace DevExpress.XtraEditors.Container
{
    // The editor containers (grids, bar managers) hold repository items for their cells and items.
    public class EditorContainer : UserControl
    {
        public DevExpress.XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; } = new DevExpress.XtraEditors.Repository.RepositoryItemCollection();
    }

    public class ComponentEditorContainer : Component
    {
        public DevExpress.XtraEditors.Repository.RepositoryItemCollection RepositoryItems { get; } = new DevExpress.XtraEditors.Repository.RepositoryItemCollection();
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemCollection : System.Collections.Generic.List<RepositoryItem>
    {
        public void AddRange(RepositoryItem[] items) { base.AddRange(items); }
        // Creates and adds the item of the editor named (e.g. "CheckEdit" gives a RepositoryItemCheckEdit).
        public RepositoryItem Add(string editorName)
        {
            var item = (RepositoryItem)Activator.CreateInstance(typeof(RepositoryItem).Assembly.GetType(typeof(RepositoryItem).Namespace + ".RepositoryItem" + editorName, true));
            Add(item);
            return item;
        }
    }
}
