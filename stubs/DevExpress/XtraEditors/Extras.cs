// Stand-in for DevExpress (not served here): the less used editors (font, gallery, rich text and page number
// edits as bar and grid items) and the bar code control, drawn by the printing family's bar code generators.
using System;
using System.Drawing;
using System.Drawing.Text;
using System.Linq;
using System.Text;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Repository
{
    // A combo box of the installed font names.
    public class RepositoryItemFontEdit : RepositoryItemComboBox
    {
        public RepositoryItemFontEdit()
        {
            using (var fonts = new InstalledFontCollection()) Items.AddRange(fonts.Families.Select(f => (object)f.Name));
        }
    }

    public class RepositoryItemPopupGalleryEdit : RepositoryItemComboBox { }

    public class RepositoryItemRichTextEdit : RepositoryItemMemoEdit
    {
        /// <summary>
        /// Hosted as a plain memo, so formatted text is not rendered, and DocumentFormat and
        /// Encoding are only stored; DevExpress renders the formatted document.
        /// </summary>
        public override string EditorTypeName { get { return "MemoEdit"; } }
        public object DocumentFormat { get; set; }
        public Encoding Encoding { get; set; }
    }

    public class RepositoryItemPageNumberEdit : RepositoryItemSpinEdit { public override string EditorTypeName { get { return "SpinEdit"; } } }
}

namespace DevExpress.XtraEditors
{
    // Draws the code of Text (or BinaryData) in the symbology set, centred in the control.
    public class BarCodeControl : BaseControl
    {
        byte[] binaryData;
        public BarCodeControl() { SetStyle(ControlStyles.ResizeRedraw | ControlStyles.OptimizedDoubleBuffer, true); BackColor = Color.White; }
        public DevExpress.XtraPrinting.BarCode.BarCodeGeneratorBase Symbology { get; set; }
        public bool AutoModule { get; set; }
        /// <summary>
        /// Only stored: no text is drawn under the bars, unlike DevExpress, which prints the text
        /// when ShowText is true.
        /// </summary>
        public bool ShowText { get; set; }
        public HorzAlignment HorizontalAlignment { get; set; }
        public VertAlignment VerticalAlignment { get; set; }
        public HorzAlignment HorizontalTextAlignment { get; set; }
        public VertAlignment VerticalTextAlignment { get; set; }
        public byte[] BinaryData { get { return binaryData; } set { binaryData = value; Invalidate(); } }
        public override string Text { get { return base.Text; } set { base.Text = value; Invalidate(); } }

        string Content { get { return binaryData != null && binaryData.Length > 0 ? Encoding.UTF8.GetString(binaryData) : Text; } }

        public Image ExportToImage()
        {
            if (Symbology == null || string.IsNullOrEmpty(Content)) return new Bitmap(Math.Max(Width, 1), Math.Max(Height, 1));
            return Symbology.Draw(Content);
        }

        protected override void OnPaint(PaintEventArgs e)
        {
            base.OnPaint(e);
            if (Symbology == null || string.IsNullOrEmpty(Content)) return;
            using (var img = Symbology.Draw(Content))
            {
                var r = Rectangle.FromLTRB(Padding.Left, Padding.Top, Width - Padding.Right, Height - Padding.Bottom);
                float scale = Math.Min((float)r.Width / img.Width, (float)r.Height / img.Height);
                var size = new Size((int)(img.Width * scale), (int)(img.Height * scale));
                e.Graphics.InterpolationMode = System.Drawing.Drawing2D.InterpolationMode.NearestNeighbor;
                e.Graphics.DrawImage(img, new Rectangle(r.Left + (r.Width - size.Width) / 2, r.Top + (r.Height - size.Height) / 2, size.Width, size.Height));
            }
        }
    }
}
