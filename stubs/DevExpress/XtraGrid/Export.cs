// Stand-in for DevExpress.XtraGrid (not served here): the view's print preview and exports. The rows of
// the visible columns go to a preview window (PrintDocument), to xls/xlsx (NPOI), PDF (PDFsharp) and text files.
using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Printing;
using System.IO;
using System.Linq;
using System.Net;
using System.Text;
using System.Windows.Forms;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView
    {
        List<GridColumn> ShownColumns()
        {
            return Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).ToList();
        }

        List<string[]> TextRows(List<GridColumn> columns)
        {
            var rows = new List<string[]>();
            for (int h = 0; h < DataRowCount; h++) rows.Add(columns.Select(c => DisplayText(h, c, GetRowCellValue(h, c))).ToArray());
            return rows;
        }

        public override void ShowPrintPreview()
        {
            using (var document = PrintDocument())
            using (var dialog = new PrintPreviewDialog { Document = document, Width = 900, Height = 700 })
                dialog.ShowDialog(GridControl == null ? null : GridControl.FindForm());
        }

        public override void Print()
        {
            using (var document = PrintDocument()) document.Print();
        }

        // Pages of the rows: a header line of captions, then one line a row, the columns sized to the page width.
        PrintDocument PrintDocument()
        {
            var columns = ShownColumns();
            var header = columns.Select(c => c.Caption).ToArray();
            var rows = TextRows(columns);
            var font = new Font(FontFamily.GenericSansSerif, 8f);
            var bold = new Font(font, FontStyle.Bold);
            int next = 0;
            var document = new PrintDocument { DocumentName = ViewCaption ?? Name ?? "Grid" };
            document.BeginPrint += (s, e) => next = 0;
            document.PrintPage += (s, e) =>
            {
                var area = e.MarginBounds;
                float total = Math.Max(1, columns.Sum(c => Math.Max(c.Width, 20)));
                var widths = columns.Select(c => area.Width * Math.Max(c.Width, 20) / total).ToArray();
                float lineHeight = font.GetHeight(e.Graphics) + 4, y = area.Top;
                Action<string[], Font> line = (cells, f) =>
                {
                    float x = area.Left;
                    for (int i = 0; i < cells.Length; i++)
                    {
                        e.Graphics.DrawString(cells[i], f, Brushes.Black, new RectangleF(x + 2, y + 2, widths[i] - 4, lineHeight - 2), new StringFormat(StringFormatFlags.NoWrap) { Trimming = StringTrimming.EllipsisCharacter });
                        e.Graphics.DrawRectangle(Pens.Gray, x, y, widths[i], lineHeight);
                        x += widths[i];
                    }
                    y += lineHeight;
                };
                line(header, bold);
                while (next < rows.Count && y + lineHeight <= area.Bottom) line(rows[next++], font);
                e.HasMorePages = next < rows.Count;
            };
            document.Disposed += (s, e) => { font.Dispose(); bold.Dispose(); };
            return document;
        }

        public override void ExportToXls(string filePath) { WriteWorkbook(new NPOI.HSSF.UserModel.HSSFWorkbook(), filePath); }
        public override void ExportToXlsx(string filePath) { WriteWorkbook(new NPOI.XSSF.UserModel.XSSFWorkbook(), filePath); }

        // One sheet: the captions in the first row, then the rows, numbers and dates as such.
        void WriteWorkbook(NPOI.SS.UserModel.IWorkbook book, string filePath)
        {
            var columns = ShownColumns();
            var sheet = book.CreateSheet(string.IsNullOrEmpty(ViewCaption) ? "Sheet1" : ViewCaption);
            var dates = book.CreateCellStyle();
            dates.DataFormat = book.CreateDataFormat().GetFormat("yyyy-mm-dd hh:mm");
            var top = sheet.CreateRow(0);
            for (int i = 0; i < columns.Count; i++) top.CreateCell(i).SetCellValue(columns[i].Caption);
            for (int h = 0; h < DataRowCount; h++)
            {
                var row = sheet.CreateRow(h + 1);
                for (int i = 0; i < columns.Count; i++)
                {
                    var value = GetRowCellValue(h, columns[i]);
                    var cell = row.CreateCell(i);
                    if (value is DateTime) { cell.SetCellValue((DateTime)value); cell.CellStyle = dates; }
                    else if (value is bool) cell.SetCellValue((bool)value);
                    else if (value is IConvertible && !(value is string) && !(value is char) && value != DBNull.Value && columns[i].ColumnEdit == null)
                        cell.SetCellValue(Convert.ToDouble(value));
                    else cell.SetCellValue(DisplayText(h, columns[i], value));
                }
            }
            using (var stream = File.Create(filePath)) book.Write(stream);
            book.Close();
        }

        public override void ExportToCsv(string filePath) { WriteText(filePath, ",", true); }
        public override void ExportToText(string filePath) { WriteText(filePath, "\t", false); }

        void WriteText(string filePath, string separator, bool quote)
        {
            var columns = ShownColumns();
            Func<string, string> cell = s => quote && (s.Contains(separator) || s.Contains("\"") || s.Contains("\n")) ? "\"" + s.Replace("\"", "\"\"") + "\"" : s;
            var text = new StringBuilder();
            text.AppendLine(string.Join(separator, columns.Select(c => cell(c.Caption))));
            foreach (var r in TextRows(columns)) text.AppendLine(string.Join(separator, r.Select(cell)));
            File.WriteAllText(filePath, text.ToString(), Encoding.UTF8);
        }

        public override void ExportToHtml(string filePath)
        {
            var columns = ShownColumns();
            var html = new StringBuilder("<html><head><meta charset=\"utf-8\"></head><body><table border=\"1\">\n<tr>");
            foreach (var c in columns) html.Append("<th>").Append(WebUtility.HtmlEncode(c.Caption)).Append("</th>");
            html.Append("</tr>\n");
            foreach (var r in TextRows(columns)) html.Append("<tr>").Append(string.Concat(r.Select(s => "<td>" + WebUtility.HtmlEncode(s) + "</td>"))).Append("</tr>\n");
            File.WriteAllText(filePath, html.Append("</table></body></html>").ToString(), Encoding.UTF8);
        }

        public override void ExportToRtf(string filePath)
        {
            var columns = ShownColumns();
            Func<string, string> esc = s => string.Concat(s.Select(ch => ch == '\\' || ch == '{' || ch == '}' ? "\\" + ch : ch > 127 ? "\\u" + (short)ch + "?" : ch.ToString()));
            var rtf = new StringBuilder("{\\rtf1\\ansi\\deff0{\\fonttbl{\\f0 Arial;}}\\fs18\n");
            int step = 9000 / Math.Max(1, columns.Count);
            Action<IEnumerable<string>> row = cells =>
            {
                rtf.Append("\\trowd");
                for (int i = 1; i <= columns.Count; i++) rtf.Append("\\cellx").Append(i * step);
                foreach (var s in cells) rtf.Append("\\intbl ").Append(esc(s)).Append("\\cell");
                rtf.Append("\\row\n");
            };
            row(columns.Select(c => c.Caption));
            foreach (var r in TextRows(columns)) row(r);
            File.WriteAllText(filePath, rtf.Append("}").ToString(), Encoding.ASCII);
        }

        public override void ExportToPdf(string filePath)
        {
            var columns = ShownColumns();
            var rows = TextRows(columns);
            var pdf = new PdfSharp.Pdf.PdfDocument();
            var font = new PdfSharp.Drawing.XFont("Arial", 8);
            var bold = new PdfSharp.Drawing.XFont("Arial", 8, PdfSharp.Drawing.XFontStyleEx.Bold);
            int next = -1;
            while (next < rows.Count)
            {
                var page = pdf.AddPage();
                using (var g = PdfSharp.Drawing.XGraphics.FromPdfPage(page))
                {
                    double left = 30, width = page.Width.Point - 60, y = 30, lineHeight = 14;
                    double total = Math.Max(1, columns.Sum(c => Math.Max(c.Width, 20)));
                    var widths = columns.Select(c => width * Math.Max(c.Width, 20) / total).ToArray();
                    Action<string[], PdfSharp.Drawing.XFont> line = (cells, f) =>
                    {
                        double x = left;
                        for (int i = 0; i < cells.Length; i++)
                        {
                            g.DrawRectangle(PdfSharp.Drawing.XPens.Gray, x, y, widths[i], lineHeight);
                            g.DrawString(cells[i], f, PdfSharp.Drawing.XBrushes.Black, new PdfSharp.Drawing.XRect(x + 2, y + 2, widths[i] - 4, lineHeight - 2), PdfSharp.Drawing.XStringFormats.TopLeft);
                            x += widths[i];
                        }
                        y += lineHeight;
                    };
                    line(columns.Select(c => c.Caption).ToArray(), bold);
                    if (next < 0) next = 0;
                    while (next < rows.Count && y + lineHeight <= page.Height.Point - 30) line(rows[next++], font);
                }
                if (rows.Count == 0) break;
            }
            pdf.Save(filePath);
        }
    }
}
