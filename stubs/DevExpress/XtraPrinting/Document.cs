// Stand-in for DevExpress printing (not served here): the laid-out pages of a report or a printed control,
// drawn on screen (a plain preview window), on a printer, into a PDF (PDFsharp) or into a sheet (NPOI).
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Drawing2D;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using PdfSharp.Drawing;
using PdfSharp.Fonts;
using PdfSharp.Pdf;

namespace DevExpress.XtraPrinting
{
    // One thing drawn on a page, in points from the page's top left corner.
    internal class Brick
    {
        public RectangleF Rect;
        public string Text;
        public object Value;
        public Func<int, int, string> PageText;  // text that needs the page number and the page count
        public Font Font;
        public Color ForeColor = Color.Black, BackColor = Color.Transparent, BorderColor = Color.Black;
        public BorderSide Borders;
        public float BorderWidth = 1;
        public BorderDashStyle BorderDashStyle;
        public TextAlignment Alignment;
        public float PadLeft, PadRight, PadTop, PadBottom;
        public bool WordWrap = true;
        public Image Image;
        public ImageSizeMode Sizing;
        public bool IsLine;
        public float LineWidth = 1;
        public DashStyle LineStyle;
        public CheckBoxState? Check;
    }

    internal class Page { public List<Brick> Bricks = new List<Brick>(); }

    internal class Document
    {
        public List<Page> Pages = new List<Page>();
        public SizeF PageSize = new SizeF(595, 842);
        public float MarginLeft = 36, MarginRight = 36, MarginTop = 36, MarginBottom = 36;
        public bool Landscape;
        public Watermark Watermark;

        public RectangleF ContentArea => new RectangleF(MarginLeft, MarginTop, PageSize.Width - MarginLeft - MarginRight, PageSize.Height - MarginTop - MarginBottom);
        public Page AddPage() { var p = new Page(); Pages.Add(p); return p; }

        // Paper size and margins given in units of 1/dpi inch, turned into points.
        public static Document ForPaper(PaperKind kind, bool landscape, Margins margins, float dpi, float width = 0, float height = 0)
        {
            var d = new Document { Landscape = landscape };
            SizeF size = PaperSize(kind);
            if (width > 0 && height > 0) size = new SizeF(width * 72f / dpi, height * 72f / dpi);
            if (landscape && size.Height > size.Width) size = new SizeF(size.Height, size.Width);
            d.PageSize = size;
            if (margins != null)
            {
                d.MarginLeft = margins.Left * 72f / dpi; d.MarginRight = margins.Right * 72f / dpi;
                d.MarginTop = margins.Top * 72f / dpi; d.MarginBottom = margins.Bottom * 72f / dpi;
            }
            return d;
        }

        static SizeF PaperSize(PaperKind kind)
        {
            switch (kind)
            {
                case PaperKind.Letter: return new SizeF(612, 792);
                case PaperKind.Legal: return new SizeF(612, 1008);
                case PaperKind.A3: return new SizeF(842, 1191);
                case PaperKind.A5: return new SizeF(420, 595);
                case PaperKind.B5: return new SizeF(499, 709);
                default: return new SizeF(595, 842);
            }
        }

        // ---- drawing, shared by the screen, the printer and the PDF ----

        internal interface ICanvas
        {
            float Width(string text, Font font);
            float LineHeight(Font font);
            void Text(string text, Font font, Color color, float x, float y);
            void Fill(Color color, RectangleF r);
            void Line(Color color, float width, DashStyle style, float x1, float y1, float x2, float y2);
            void Picture(Image image, RectangleF r);
        }

        public void Draw(ICanvas c, int pageIndex)
        {
            var page = Pages[pageIndex];
            if (Watermark != null && Watermark.ShowBehind) DrawWatermark(c);
            foreach (var b in page.Bricks) DrawBrick(c, b, pageIndex + 1, Pages.Count);
            if (Watermark != null && !Watermark.ShowBehind) DrawWatermark(c);
        }

        void DrawWatermark(ICanvas c)
        {
            if (Watermark.Image != null) c.Picture(Watermark.Image, Watermark.ImageViewMode == Drawing.ImageViewMode.Stretch ? new RectangleF(PointF.Empty, PageSize) : Fit(Watermark.Image, ContentArea));
            if (!string.IsNullOrEmpty(Watermark.Text))
            {
                float w = c.Width(Watermark.Text, Watermark.Font);
                c.Text(Watermark.Text, Watermark.Font, Color.FromArgb(Math.Max(0, 255 - Watermark.TextTransparency), Watermark.ForeColor), (PageSize.Width - w) / 2, (PageSize.Height - c.LineHeight(Watermark.Font)) / 2);
            }
        }

        static RectangleF Fit(Image img, RectangleF r)
        {
            float s = Math.Min(r.Width / img.Width, r.Height / img.Height);
            float w = img.Width * s, h = img.Height * s;
            return new RectangleF(r.X + (r.Width - w) / 2, r.Y + (r.Height - h) / 2, w, h);
        }

        static void DrawBrick(ICanvas c, Brick b, int pageNumber, int pageCount)
        {
            var r = b.Rect;
            if (b.IsLine)
            {
                c.Line(b.ForeColor, b.LineWidth * 0.75f, b.LineStyle, r.Left, r.Y + r.Height / 2, r.Right, r.Y + r.Height / 2);
                return;
            }
            if (b.BackColor.A > 0) c.Fill(b.BackColor, r);
            var inner = new RectangleF(r.X + b.PadLeft, r.Y + b.PadTop, Math.Max(0, r.Width - b.PadLeft - b.PadRight), Math.Max(0, r.Height - b.PadTop - b.PadBottom));
            if (b.Image != null)
                c.Picture(b.Image, b.Sizing == ImageSizeMode.StretchImage ? inner : b.Sizing == ImageSizeMode.Normal ? new RectangleF(inner.Location, new SizeF(b.Image.Width * 0.75f, b.Image.Height * 0.75f)) : Fit(b.Image, inner));
            string text = b.PageText != null ? b.PageText(pageNumber, pageCount) : b.Text;
            if (b.Check.HasValue)
            {
                float s = Math.Min(9, inner.Height);
                var box = new RectangleF(inner.X, inner.Y + (inner.Height - s) / 2, s, s);
                Frame(c, box, Color.Black, 0.75f);
                if (b.Check == CheckBoxState.Checked) { c.Line(Color.Black, 1, DashStyle.Solid, box.Left + 2, box.Top + s / 2, box.Left + s / 2.5f, box.Bottom - 2); c.Line(Color.Black, 1, DashStyle.Solid, box.Left + s / 2.5f, box.Bottom - 2, box.Right - 1.5f, box.Top + 1.5f); }
                inner = new RectangleF(inner.X + s + 3, inner.Y, Math.Max(0, inner.Width - s - 3), inner.Height);
            }
            if (!string.IsNullOrEmpty(text) && b.Font != null) DrawText(c, text, b.Font, b.ForeColor, inner, b.Alignment, b.WordWrap);
            if (b.Borders != BorderSide.None)
            {
                float w = b.BorderWidth * 0.75f;
                if ((b.Borders & BorderSide.Top) != 0) c.Line(b.BorderColor, w, Dash(b.BorderDashStyle), r.Left, r.Top, r.Right, r.Top);
                if ((b.Borders & BorderSide.Bottom) != 0) c.Line(b.BorderColor, w, Dash(b.BorderDashStyle), r.Left, r.Bottom, r.Right, r.Bottom);
                if ((b.Borders & BorderSide.Left) != 0) c.Line(b.BorderColor, w, Dash(b.BorderDashStyle), r.Left, r.Top, r.Left, r.Bottom);
                if ((b.Borders & BorderSide.Right) != 0) c.Line(b.BorderColor, w, Dash(b.BorderDashStyle), r.Right, r.Top, r.Right, r.Bottom);
            }
        }

        static void Frame(ICanvas c, RectangleF r, Color color, float w)
        {
            c.Line(color, w, DashStyle.Solid, r.Left, r.Top, r.Right, r.Top); c.Line(color, w, DashStyle.Solid, r.Left, r.Bottom, r.Right, r.Bottom);
            c.Line(color, w, DashStyle.Solid, r.Left, r.Top, r.Left, r.Bottom); c.Line(color, w, DashStyle.Solid, r.Right, r.Top, r.Right, r.Bottom);
        }

        static DashStyle Dash(BorderDashStyle s) => s == BorderDashStyle.Dash ? DashStyle.Dash : s == BorderDashStyle.Dot ? DashStyle.Dot : s == BorderDashStyle.DashDot ? DashStyle.DashDot : s == BorderDashStyle.DashDotDot ? DashStyle.DashDotDot : DashStyle.Solid;

        static void DrawText(ICanvas c, string text, Font font, Color color, RectangleF r, TextAlignment a, bool wrap)
        {
            var lines = BreakLines(text, r.Width, s => c.Width(s, font), wrap);
            float lh = c.LineHeight(font), total = lh * lines.Count;
            string n = a.ToString();
            float y = n.StartsWith("Top") ? r.Top : n.StartsWith("Middle") ? r.Top + (r.Height - total) / 2 : r.Bottom - total;
            if (total > r.Height) y = r.Top;
            foreach (var line in lines)
            {
                if (y + lh > r.Bottom + lh * 0.3f && y > r.Top) break;  // a box that cannot grow clips its text
                float w = c.Width(line, font);
                float x = n.EndsWith("Center") ? r.Left + (r.Width - w) / 2 : n.EndsWith("Right") ? r.Right - w : r.Left;
                c.Text(line, font, color, x, y);
                y += lh;
            }
        }

        internal static List<string> BreakLines(string text, float width, Func<string, float> measure, bool wrap)
        {
            var lines = new List<string>();
            foreach (var para in text.Replace("\r\n", "\n").Replace('\r', '\n').Split('\n'))
            {
                if (!wrap || width <= 0 || measure(para) <= width) { lines.Add(para); continue; }
                string cur = "";
                foreach (var word in para.Split(' '))
                {
                    string next = cur.Length == 0 ? word : cur + " " + word;
                    if (measure(next) <= width || cur.Length == 0) cur = next;
                    else { lines.Add(cur); cur = word; }
                    while (measure(cur) > width && cur.Length > 1)  // a word wider than the box is cut
                    {
                        int k = cur.Length - 1;
                        while (k > 1 && measure(cur.Substring(0, k)) > width) k--;
                        lines.Add(cur.Substring(0, k)); cur = cur.Substring(k);
                    }
                }
                lines.Add(cur);
            }
            return lines;
        }

        // ---- screen and printer (GDI+) ----

        // Draws in points: the world transform turns points into the device's pixels, and fonts are sized in
        // world units, which draws text at the same scale as lines on Mono's GDI+ as well.
        internal class GdiCanvas : ICanvas
        {
            readonly Graphics g;
            readonly Dictionary<Font, Font> fonts = new Dictionary<Font, Font>();
            public GdiCanvas(Graphics g, float zoom = 1, float offsetX = 0, float offsetY = 0)
            {
                this.g = g;
                g.PageUnit = GraphicsUnit.Pixel;
                g.ScaleTransform(zoom * g.DpiX / 72f, zoom * g.DpiY / 72f);
                g.TranslateTransform(offsetX, offsetY);
                g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias;
            }
            static readonly StringFormat Fmt = StringFormat.GenericTypographic;
            Font W(Font f) { if (!fonts.TryGetValue(f, out var w)) fonts[f] = w = new Font(f.FontFamily, f.SizeInPoints, f.Style, GraphicsUnit.Pixel); return w; }
            public float Width(string text, Font font) => g.MeasureString(text, W(font), PointF.Empty, Fmt).Width;
            public float LineHeight(Font font) => W(font).GetHeight(g);
            public void Text(string text, Font font, Color color, float x, float y) { using (var br = new SolidBrush(color)) g.DrawString(text, W(font), br, x, y, Fmt); }
            public void Fill(Color color, RectangleF r) { using (var br = new SolidBrush(color)) g.FillRectangle(br, r); }
            public void Line(Color color, float width, DashStyle style, float x1, float y1, float x2, float y2) { using (var p = new Pen(color, width) { DashStyle = style }) g.DrawLine(p, x1, y1, x2, y2); }
            public void Picture(Image image, RectangleF r) => g.DrawImage(image, r);
        }

        static GdiCanvas measure;
        internal static SizeF Measure(string text, Font font, float width, bool wrap)
        {
            var c = measure ?? (measure = new GdiCanvas(Graphics.FromImage(new Bitmap(1, 1))));
            var lines = BreakLines(text ?? "", width, s => c.Width(s, font), wrap);
            return new SizeF(lines.Max(l => c.Width(l, font)), lines.Count * c.LineHeight(font));
        }

        public Bitmap RenderPage(int index, float zoom)
        {
            var bmp = new Bitmap(Math.Max(1, (int)(PageSize.Width * zoom * 96 / 72)), Math.Max(1, (int)(PageSize.Height * zoom * 96 / 72)));
            using (var g = Graphics.FromImage(bmp))
            {
                g.Clear(Color.White);
                Draw(new GdiCanvas(g, zoom), index);
            }
            return bmp;
        }

        public void ExportToImage(string path)
        {
            using (var bmp = RenderPage(0, 1)) bmp.Save(path);
        }

        public bool Print(string printerName, bool dialog)
        {
            using (var pd = new PrintDocument())
            {
                if (!string.IsNullOrEmpty(printerName)) pd.PrinterSettings.PrinterName = printerName;
                pd.DefaultPageSettings.Landscape = Landscape;
                if (dialog) using (var dlg = new PrintDialog { Document = pd, UseEXDialog = true }) if (dlg.ShowDialog() != DialogResult.OK) return false;
                int i = 0;
                pd.PrintPage += (s, e) => { Draw(new GdiCanvas(e.Graphics, 1, -e.PageSettings.HardMarginX * 0.72f, -e.PageSettings.HardMarginY * 0.72f), i++); e.HasMorePages = i < Pages.Count; };
                pd.Print();
                return true;
            }
        }

        public void ShowPreview(IWin32Window owner, bool modal)
        {
            var f = new PreviewForm(this);
            if (modal) f.ShowDialog(owner); else f.Show(owner);
        }

        // A plain preview window: one page at a time, with buttons to page, zoom, print and export.
        class PreviewForm : Form
        {
            readonly Document doc; readonly PictureBox box = new PictureBox { SizeMode = PictureBoxSizeMode.AutoSize };
            readonly ToolStripLabel pageLabel = new ToolStripLabel();
            int index; float zoom = 1;
            public PreviewForm(Document doc)
            {
                this.doc = doc; Text = "Preview"; Width = 900; Height = 700; StartPosition = FormStartPosition.CenterScreen;
                var panel = new Panel { Dock = DockStyle.Fill, AutoScroll = true, BackColor = Color.DarkGray };
                panel.Controls.Add(box);
                var bar = new ToolStrip();
                bar.Items.Add("Print", null, (s, e) => doc.Print(null, true));
                bar.Items.Add("PDF...", null, (s, e) => Save("PDF|*.pdf", doc.ExportToPdf));
                bar.Items.Add("XLSX...", null, (s, e) => Save("Excel|*.xlsx", p => doc.ExportToSheet(p, true)));
                bar.Items.Add(new ToolStripSeparator());
                bar.Items.Add("<", null, (s, e) => Show(index - 1));
                bar.Items.Add(pageLabel);
                bar.Items.Add(">", null, (s, e) => Show(index + 1));
                bar.Items.Add("Zoom -", null, (s, e) => { zoom = Math.Max(0.25f, zoom - 0.25f); Show(index); });
                bar.Items.Add("Zoom +", null, (s, e) => { zoom += 0.25f; Show(index); });
                Controls.Add(panel); Controls.Add(bar);
                Show(0);
            }
            void Save(string filter, Action<string> write)
            {
                using (var dlg = new SaveFileDialog { Filter = filter }) if (dlg.ShowDialog(this) == DialogResult.OK) write(dlg.FileName);
            }
            void Show(int i)
            {
                if (doc.Pages.Count == 0) { pageLabel.Text = "0 / 0"; return; }
                index = Math.Max(0, Math.Min(doc.Pages.Count - 1, i));
                box.Image?.Dispose();
                box.Image = doc.RenderPage(index, zoom);
                pageLabel.Text = (index + 1) + " / " + doc.Pages.Count;
            }
        }

        // ---- PDF (PDFsharp) ----

        class PdfCanvas : ICanvas
        {
            readonly XGraphics g;
            readonly Dictionary<Font, XFont> fonts = new Dictionary<Font, XFont>();
            public PdfCanvas(XGraphics g) { this.g = g; }
            XFont X(Font f)
            {
                if (!fonts.TryGetValue(f, out var x))
                    fonts[f] = x = new XFont(f.FontFamily.Name, f.SizeInPoints, (f.Bold ? XFontStyleEx.Bold : 0) | (f.Italic ? XFontStyleEx.Italic : 0) | (f.Underline ? XFontStyleEx.Underline : 0) | (f.Strikeout ? XFontStyleEx.Strikeout : 0));
                return x;
            }
            public float Width(string text, Font font) => (float)g.MeasureString(text, X(font)).Width;
            public float LineHeight(Font font) => (float)X(font).GetHeight();
            public void Text(string text, Font font, Color color, float x, float y) => g.DrawString(text, X(font), new XSolidBrush(XColor.FromArgb(color.ToArgb())), new XRect(x, y, 10000, LineHeight(font)), XStringFormats.TopLeft);
            public void Fill(Color color, RectangleF r) => g.DrawRectangle(new XSolidBrush(XColor.FromArgb(color.ToArgb())), r.X, r.Y, r.Width, r.Height);
            public void Line(Color color, float width, DashStyle style, float x1, float y1, float x2, float y2)
                => g.DrawLine(new XPen(XColor.FromArgb(color.ToArgb()), width) { DashStyle = (XDashStyle)(int)style }, x1, y1, x2, y2);
            public void Picture(Image image, RectangleF r)
            {
                var ms = new MemoryStream();
                image.Save(ms, System.Drawing.Imaging.ImageFormat.Png);
                ms.Position = 0;
                g.DrawImage(XImage.FromStream(ms), r.X, r.Y, r.Width, r.Height);
            }
        }

        // Finds a TrueType font of this machine for every family that a report names.
        class FontResolver : IFontResolver
        {
            static readonly string[] Dirs = { Environment.GetFolderPath(Environment.SpecialFolder.Fonts), "/usr/share/fonts", "/usr/local/share/fonts" };
            static readonly Dictionary<string, string[]> Files = new Dictionary<string, string[]>
            {
                ["R"] = new[] { "arial.ttf", "DejaVuSans.ttf", "LiberationSans-Regular.ttf" },
                ["B"] = new[] { "arialbd.ttf", "DejaVuSans-Bold.ttf", "LiberationSans-Bold.ttf" },
                ["I"] = new[] { "ariali.ttf", "DejaVuSans-Oblique.ttf", "LiberationSans-Italic.ttf" },
                ["BI"] = new[] { "arialbi.ttf", "DejaVuSans-BoldOblique.ttf", "LiberationSans-BoldItalic.ttf" },
            };
            public FontResolverInfo ResolveTypeface(string familyName, bool bold, bool italic) => new FontResolverInfo((bold ? "B" : "") + (italic ? "I" : "") is var k && k.Length > 0 ? k : "R");
            public byte[] GetFont(string faceName)
            {
                foreach (var name in Files[faceName])
                    foreach (var dir in Dirs.Where(d => !string.IsNullOrEmpty(d) && Directory.Exists(d)))
                    {
                        var path = Directory.EnumerateFiles(dir, name, SearchOption.AllDirectories).FirstOrDefault();
                        if (path != null) return File.ReadAllBytes(path);
                    }
                throw new FileNotFoundException("No TrueType font (Arial, DejaVu Sans or Liberation Sans) was found to write the PDF with.");
            }
        }

        public void ExportToPdf(string path) { using (var fs = File.Create(path)) ExportToPdf(fs); }
        public void ExportToPdf(Stream stream)
        {
            if (GlobalFontSettings.FontResolver == null) GlobalFontSettings.FontResolver = new FontResolver();
            var pdf = new PdfDocument();
            pdf.Options.CompressContentStreams = false;  // PDFsharp writes a broken compressed stream for a page with nothing on it
            if (Pages.Count == 0) AddPage();
            for (int i = 0; i < Pages.Count; i++)
            {
                var p = pdf.AddPage();
                p.Width = XUnit.FromPoint(PageSize.Width); p.Height = XUnit.FromPoint(PageSize.Height);
                using (var g = XGraphics.FromPdfPage(p)) Draw(new PdfCanvas(g), i);
            }
            pdf.Save(stream, false);
        }

        // ---- sheet (NPOI): the text of the pages, a row for each line of text and a column for each left edge ----

        public void ExportToSheet(string path, bool xlsx)
        {
            NPOI.SS.UserModel.IWorkbook book = xlsx ? new NPOI.XSSF.UserModel.XSSFWorkbook() : (NPOI.SS.UserModel.IWorkbook)new NPOI.HSSF.UserModel.HSSFWorkbook();
            var sheet = book.CreateSheet("Sheet1");
            var texts = Pages.SelectMany((p, i) => p.Bricks.Where(b => !b.IsLine && (b.Text != null || b.PageText != null)).Select(b => (b, i))).ToList();
            var columns = texts.Select(t => (int)Math.Round(t.b.Rect.Left)).Distinct().OrderBy(x => x).ToList();
            int rowIndex = 0;
            foreach (var line in texts.GroupBy(t => (t.i, (int)Math.Round(t.b.Rect.Top))).OrderBy(g => g.Key.i).ThenBy(g => g.Key.Item2))
            {
                var row = sheet.CreateRow(rowIndex++);
                foreach (var (b, i) in line)
                {
                    var cell = row.GetCell(columns.IndexOf((int)Math.Round(b.Rect.Left))) ?? row.CreateCell(columns.IndexOf((int)Math.Round(b.Rect.Left)));
                    var v = b.Value;
                    if (v is IConvertible && !(v is string) && !(v is bool) && !(v is DateTime) && !(v is char)) cell.SetCellValue(Convert.ToDouble(v));
                    else cell.SetCellValue(b.PageText != null ? b.PageText(i + 1, Pages.Count) : b.Text);
                }
            }
            using (var fs = File.Create(path)) book.Write(fs);
        }
    }
}
