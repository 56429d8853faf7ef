// Stand-in for DevExpress.XtraGrid (not served here): the view's print preview and exports. The rows of
// the visible columns are laid out as pages of the printing stand-in (preview, printer, PDF), or go to
// xls/xlsx files (NPOI) and text files.
using System;
using System.Collections.Generic;
using System.Drawing;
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

        public override void ShowPrintPreview() { PrintedRows().ShowPreview(GridControl == null ? null : GridControl.FindForm(), true); }
        public override void Print() { PrintedRows().Print(null, false); }
        public override void ExportToPdf(string filePath) { PrintedRows().ExportToPdf(filePath); }

        // The rows laid out on pages by the printing stand-in: a header line of captions on every page,
        // then one line a row, the columns sized in proportion to their widths across the page.
        DevExpress.XtraPrinting.Document PrintedRows()
        {
            var columns = ShownColumns();
            var rows = TextRows(columns);
            var doc = new DevExpress.XtraPrinting.Document();
            var area = doc.ContentArea;
            var font = new Font(FontFamily.GenericSansSerif, 8f);
            var bold = new Font(font, FontStyle.Bold);
            float total = Math.Max(1, columns.Sum(c => Math.Max(c.Width, 20))), lineHeight = 16;
            var widths = columns.Select(c => area.Width * Math.Max(c.Width, 20) / total).ToArray();
            DevExpress.XtraPrinting.Page page = null;
            float y = 0;
            Action<string[], Font> line = (cells, f) =>
            {
                float x = area.Left;
                for (int i = 0; i < cells.Length; i++)
                {
                    page.Bricks.Add(new DevExpress.XtraPrinting.Brick
                    {
                        Rect = new RectangleF(x, y, widths[i], lineHeight), Text = cells[i], Font = f, WordWrap = false,
                        Borders = DevExpress.XtraPrinting.BorderSide.All, BorderColor = Color.Gray, PadLeft = 2, PadRight = 2,
                        Alignment = DevExpress.XtraPrinting.TextAlignment.MiddleLeft
                    });
                    x += widths[i];
                }
                y += lineHeight;
            };
            var header = columns.Select(c => c.Caption).ToArray();
            int next = 0;
            do
            {
                page = doc.AddPage();
                y = area.Top;
                // The header line goes on every page whatever OptionsPrint.PrintHeader holds,
                // while DevExpress leaves the column headers out of the printout when PrintHeader
                // is false.
                line(header, bold);
                while (next < rows.Count && y + lineHeight <= area.Bottom) line(rows[next++], font);
            } while (next < rows.Count);
            return doc;
        }

        public override void ExportToXls(string filePath) { WriteWorkbook(new NPOI.HSSF.UserModel.HSSFWorkbook(), filePath, null); }
        public override void ExportToXlsx(string filePath) { WriteWorkbook(new NPOI.XSSF.UserModel.XSSFWorkbook(), filePath, null); }
        public void ExportToXls(string filePath, DevExpress.XtraPrinting.XlsExportOptions options)
        {
            // Only SheetName is read from the options here, and every other XlsExportOptions
            // setting is ignored, whereas DevExpress applies those settings to the exported file.
            WriteWorkbook(new NPOI.HSSF.UserModel.HSSFWorkbook(), filePath, options == null ? null : options.SheetName);
        }
        public void ExportToXlsx(string filePath, DevExpress.XtraPrinting.XlsxExportOptions options)
        {
            // As with the xls overload, only SheetName is taken from the XlsxExportOptions, and
            // DevExpress's other export settings have no effect here.
            WriteWorkbook(new NPOI.XSSF.UserModel.XSSFWorkbook(), filePath, options == null ? null : options.SheetName);
        }

        // One sheet: the captions in the first row, then the rows, numbers and dates as such.
        void WriteWorkbook(NPOI.SS.UserModel.IWorkbook book, string filePath, string sheetName)
        {
            var columns = ShownColumns();
            var sheet = book.CreateSheet(!string.IsNullOrEmpty(sheetName) ? sheetName : string.IsNullOrEmpty(ViewCaption) ? "Sheet1" : ViewCaption);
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

    }
}
