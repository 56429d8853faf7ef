// Stand-in for DevExpress rich text (not served here): an editor on a RichTextBox and a document server that
// hold the document's text, read and write it as plain text, RTF or simple HTML, and write it to a PDF.
using System;
using System.ComponentModel;
using System.Drawing;
using System.IO;
using System.Net;
using System.Text;
using System.Text.RegularExpressions;
using System.Windows.Forms;
using DevExpress.XtraRichEdit.API.Native;

namespace DevExpress.XtraRichEdit
{
    public enum DocumentFormat { Undefined, PlainText, Rtf, Html, OpenXml, Mht, Doc }
    public enum RichEditRulerVisibility { Auto, Visible, Hidden }
    public enum RichEditScrollbarVisibility { Auto, Visible, Hidden }

    /// <summary>
    /// Visibility is only stored: the RichTextBox shows no rulers and its scrollbars do not follow
    /// it, while DevExpress shows or hides them by this value.
    /// </summary>
    public class RichEditRulerOptions { public RichEditRulerVisibility Visibility { get; set; } }
    public class RichEditScrollbarOptions { public RichEditScrollbarVisibility Visibility { get; set; } }
    public class RichEditControlOptions
    {
        public RichEditRulerOptions HorizontalRuler { get; } = new RichEditRulerOptions();
        public RichEditRulerOptions VerticalRuler { get; } = new RichEditRulerOptions();
        public RichEditScrollbarOptions HorizontalScrollbar { get; } = new RichEditScrollbarOptions();
    }

    public class RichEditControl : UserControl
    {
        readonly RichTextBox box = new RichTextBox { Dock = DockStyle.Fill, BorderStyle = BorderStyle.None };
        public RichEditControl()
        {
            Controls.Add(box);
            // Keys typed into the text reach the editor's own KeyUp, as they do in the editor it stands in for.
            box.KeyUp += (s, e) => OnKeyUp(e);
            Document = new Document(() => box.Text, t => box.Text = t, () => box.Rtf, r => box.Rtf = r, () => box.Font);
        }
        public Document Document { get; }
        public RichEditControlOptions Options { get; } = new RichEditControlOptions();
        public object MenuManager { get; set; }
        public void LoadDocument(string path, DocumentFormat format) => Document.Load(File.ReadAllBytes(path), format);
        public void LoadDocument(Stream stream, DocumentFormat format) => Document.Load(ReadAll(stream), format);
        /// <summary>
        /// Only Rtf and Html are written as such; any other format, Doc and OpenXml too, gives the
        /// plain text as UTF-8 bytes, where DevExpress writes a file of that format.
        /// </summary>
        public void SaveDocument(string path, DocumentFormat format) => File.WriteAllBytes(path, Document.Save(format));
        public void ExportToPdf(string path) => Document.ExportToPdf(path);
        internal static byte[] ReadAll(Stream s) { using (var ms = new MemoryStream()) { s.CopyTo(ms); return ms.ToArray(); } }
    }

    // A document without a control: the program loads HTML into it and writes a PDF.
    public class RichEditDocumentServer : IDisposable
    {
        string text = "", rtf;
        public RichEditDocumentServer() { Document = new Document(() => text, t => { text = t; rtf = null; }, () => rtf, r => { rtf = r; text = RtfToText(r); }, () => new Font("Arial", 11)); }
        public Document Document { get; }
        public void LoadDocument(string path, DocumentFormat format) => Document.Load(File.ReadAllBytes(path), format);
        public void LoadDocument(Stream stream, DocumentFormat format) => Document.Load(RichEditControl.ReadAll(stream), format);
        public void SaveDocument(string path, DocumentFormat format) => File.WriteAllBytes(path, Document.Save(format));
        public void ExportToPdf(string path) => Document.ExportToPdf(path);
        public void Dispose() { }
        static string RtfToText(string r) { using (var box = new RichTextBox()) { box.Rtf = r; return box.Text; } }
    }
}

namespace DevExpress.XtraRichEdit.API.Native
{
    public class DocumentRange { }

    public class Document
    {
        readonly Func<string> getText; readonly Action<string> setText; readonly Func<string> getRtf; readonly Action<string> setRtf; readonly Func<Font> font;
        internal Document(Func<string> getText, Action<string> setText, Func<string> getRtf, Action<string> setRtf, Func<Font> font)
        { this.getText = getText; this.setText = setText; this.getRtf = getRtf; this.setRtf = setRtf; this.font = font; }

        public DocumentRange Range { get; } = new DocumentRange();
        public string Text { get => getText(); set => setText(value ?? ""); }
        public string RtfText { get => getRtf() ?? TextToRtf(Text); set => setRtf(value); }
        public string HtmlText { get => GetHtmlText(Range, null); set => Text = HtmlToText(value ?? ""); }
        /// <summary>
        /// The range is ignored and the whole text comes back, while DevExpress gives only the text
        /// in the range.
        /// </summary>
        public string GetText(DocumentRange range) => Text;
        /// <summary>
        /// Range and uriProvider are ignored: each line of the whole text becomes one encoded
        /// paragraph with no formatting, where DevExpress exports the range with its formatting.
        /// </summary>
        public string GetHtmlText(DocumentRange range, object uriProvider)
        {
            var sb = new StringBuilder("<html><body>");
            foreach (var p in Text.Replace("\r\n", "\n").Split('\n')) sb.Append("<p>").Append(WebUtility.HtmlEncode(p)).Append("</p>");
            return sb.Append("</body></html>").ToString();
        }

        // What the HTML says, as text: block ends become line breaks and cells tabs.
        static string HtmlToText(string html)
        {
            string s = Regex.Replace(html, @"<(script|style)[^>]*>.*?</\1>", "", RegexOptions.Singleline | RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"\s+", " ");
            s = Regex.Replace(s, @"<br\s*/?>|</(p|div|li|tr|h[1-6]|table)>", "\n", RegexOptions.IgnoreCase);
            s = Regex.Replace(s, @"</t[dh]>", "\t", RegexOptions.IgnoreCase);
            s = WebUtility.HtmlDecode(Regex.Replace(s, "<[^>]+>", ""));
            s = Regex.Replace(s, @"[ \t]*\n[ \t]*", "\n");
            return Regex.Replace(s, @"\n{3,}", "\n\n").Trim();
        }

        static string TextToRtf(string text)
        {
            var sb = new StringBuilder(@"{\rtf1\ansi ");
            foreach (char c in text)
                if (c == '\n') sb.Append(@"\par ");
                else if (c == '\\' || c == '{' || c == '}') sb.Append('\\').Append(c);
                else if (c > 127) sb.Append(@"\u").Append((int)c).Append('?');
                else if (c != '\r') sb.Append(c);
            return sb.Append('}').ToString();
        }

        internal void Load(byte[] bytes, DocumentFormat format)
        {
            string s = Encoding.UTF8.GetString(bytes);
            if (format == DocumentFormat.Rtf || s.StartsWith(@"{\rtf")) RtfText = s;
            else if (format == DocumentFormat.Html || format == DocumentFormat.Mht) HtmlText = s;
            else Text = s;
        }

        internal byte[] Save(DocumentFormat format) => Encoding.UTF8.GetBytes(format == DocumentFormat.Rtf ? RtfText : format == DocumentFormat.Html ? HtmlText : Text);

        // The text on A4 pages, line after line.
        internal void ExportToPdf(string path)
        {
            // Paper and margins are fixed and only plain text is written, not the document's own
            // layout as DevExpress writes it.
            var doc = DevExpress.XtraPrinting.Document.ForPaper(System.Drawing.Printing.PaperKind.A4, false, new System.Drawing.Printing.Margins(72, 72, 72, 72), 72f);
            var f = font();
            var area = doc.ContentArea;
            float lh = DevExpress.XtraPrinting.Document.Measure("X", f, area.Width, false).Height, y = area.Bottom;
            DevExpress.XtraPrinting.Page page = null;
            foreach (var para in Text.Replace("\r\n", "\n").Split('\n'))
                foreach (var line in DevExpress.XtraPrinting.Document.BreakLines(para, area.Width, t => DevExpress.XtraPrinting.Document.Measure(t, f, 0, false).Width, true))
                {
                    if (page == null || y + lh > area.Bottom) { page = doc.AddPage(); y = area.Top; }
                    page.Bricks.Add(new DevExpress.XtraPrinting.Brick { Rect = new RectangleF(area.Left, y, area.Width, lh), Text = line, Font = f, WordWrap = false });
                    y += lh;
                }
            doc.ExportToPdf(path);
        }
    }
}
