// Stand-in for DevExpress spreadsheets (not served here): a workbook read from an xls/xlsx file with NPOI,
// its worksheets and their tables, and a DataTable made from a range of cells.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using NPOI.SS.UserModel;
using NPOI.SS.Util;
using NPOI.XSSF.UserModel;

namespace DevExpress.Spreadsheet
{
    public enum DocumentFormat { Undefined, Xlsx, Xls, Xlsm, Csv, Text }

    public class Workbook : IDisposable
    {
        IWorkbook book = new XSSFWorkbook();
        public Workbook() { book.CreateSheet("Sheet1"); }
        public IList<Worksheet> Worksheets => Enumerable.Range(0, book.NumberOfSheets).Select(i => new Worksheet(book.GetSheetAt(i))).ToList();
        public void LoadDocument(string path, DocumentFormat format)
        {
            using (var fs = File.OpenRead(path)) book = WorkbookFactory.Create(fs);
        }
        public void LoadDocument(string path) => LoadDocument(path, DocumentFormat.Undefined);
        public void Dispose() => book.Close();
    }

    public class Worksheet
    {
        readonly ISheet sheet;
        internal Worksheet(ISheet sheet) { this.sheet = sheet; }
        public string Name => sheet.SheetName;
        public IList<Table> Tables => (sheet as XSSFSheet)?.GetTables().Select(t => new Table(sheet, new CellRange(sheet, t.StartCellReference.Row, t.StartCellReference.Col, t.EndCellReference.Row, t.EndCellReference.Col), t.Name)).ToList() ?? new List<Table>();

        // An empty table whose columns are named by the range's first row (or Column1...) and typed by the first row of data.
        public DataTable CreateDataTable(CellRange range, bool rangeHasHeaders)
        {
            var table = new DataTable(Name);
            int dataRow = range.TopRowIndex + (rangeHasHeaders ? 1 : 0);
            for (int c = range.LeftColumnIndex; c <= range.RightColumnIndex; c++)
            {
                string name = rangeHasHeaders ? range.Text(range.TopRowIndex, c) : "";
                if (name.Length == 0 || table.Columns.Contains(name)) name = "Column" + (c - range.LeftColumnIndex + 1);
                var cell = sheet.GetRow(dataRow)?.GetCell(c);
                Type type = cell == null ? typeof(string) : cell.CellType == CellType.Numeric ? (DateUtil.IsCellDateFormatted(cell) ? typeof(DateTime) : typeof(double)) : cell.CellType == CellType.Boolean ? typeof(bool) : typeof(string);
                table.Columns.Add(name, type);
            }
            return table;
        }

        public DevExpress.Spreadsheet.Export.DataTableExporter CreateDataTableExporter(CellRange range, DataTable table, bool rangeHasHeaders) => new DevExpress.Spreadsheet.Export.DataTableExporter(range, table, rangeHasHeaders);
    }

    public class Table
    {
        internal Table(ISheet sheet, CellRange range, string name) { Range = range; Name = name; }
        public CellRange Range { get; }
        public string Name { get; }
    }

    public class CellRange
    {
        internal readonly ISheet Sheet;
        internal CellRange(ISheet sheet, int top, int left, int bottom, int right) { Sheet = sheet; TopRowIndex = top; LeftColumnIndex = left; BottomRowIndex = bottom; RightColumnIndex = right; }
        public int TopRowIndex { get; }
        public int LeftColumnIndex { get; }
        public int BottomRowIndex { get; }
        public int RightColumnIndex { get; }
        public string GetReferenceA1() => new CellRangeAddress(TopRowIndex, BottomRowIndex, LeftColumnIndex, RightColumnIndex).FormatAsString();
        internal string Text(int row, int col) { var c = Sheet.GetRow(row)?.GetCell(col); return c == null ? "" : new DataFormatter().FormatCellValue(c).Trim(); }
    }

    public class Cell : CellRange
    {
        internal Cell(ISheet sheet, int row, int col) : base(sheet, row, col, row, col) { }
        public new string GetReferenceA1() => new CellReference(TopRowIndex, LeftColumnIndex).FormatAsString();
    }
}

namespace DevExpress.Spreadsheet.Export
{
    public enum DataTableExporterAction { Continue, SkipRow, Stop }

    public class CellValueConversionErrorEventArgs : EventArgs
    {
        public Cell Cell { get; internal set; }
        public object DataTableValue { get; set; }
        public DataTableExporterAction Action { get; set; }
    }

    public delegate void CellValueConversionErrorEventHandler(object sender, CellValueConversionErrorEventArgs e);

    // Made for a range of cells and a DataTable; the program attaches its conversion error handler to it.
    public class DataTableExporter
    {
        internal DataTableExporter(CellRange range, DataTable table, bool rangeHasHeaders) { }
#pragma warning disable CS0067  // raised only by an export, which the program does not start
        public event CellValueConversionErrorEventHandler CellValueConversionError;
#pragma warning restore CS0067
    }
}

namespace DevExpress.XtraSpreadsheet
{
    public class SpreadsheetControl : Control { }
}
