// Stand-in for DevExpress.XtraPivotGrid (not served here): a pivot table worked out from the DataSource's
// rows and shown in the grid stand-in, written from the program's callers. Row-area and column-area fields
// (in AreaIndex order, -1 hides a field) group the rows; each data-area field is summed (or counted,
// averaged...) for each group, with a grand total column for each data field.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data.PivotGrid;
using DevExpress.Utils;
using DevExpress.XtraGrid;
using DevExpress.XtraGrid.Views.Base;

namespace DevExpress.XtraPivotGrid
{
    public enum PivotArea { RowArea, ColumnArea, FilterArea, DataArea }
    public enum PivotGroupInterval { Default, Date, DateDay, DateDayOfWeek, DateDayOfYear, DateWeekOfMonth, DateWeekOfYear, DateMonth, DateQuarter, DateYear, YearAge, MonthAge, WeekAge, DayAge, Alphabetical, Numeric, Hour, DateHour, Custom }

    public class PivotGridField : Component
    {
        internal PivotGridControl Owner;
        PivotArea area;
        int areaIndex;
        PivotSummaryType summaryType = PivotSummaryType.Sum;
        PivotGroupInterval groupInterval;

        public PivotGridField() { }
        public PivotGridField(string fieldName, PivotArea area) { FieldName = fieldName; this.area = area; }

        public string Name { get; set; }
        public string FieldName { get; set; }
        public string Caption { get { return caption ?? FieldName; } set { caption = value; Changed(); } }
        string caption;
        public PivotArea Area { get { return area; } set { area = value; Changed(); } }
        public int AreaIndex { get { return areaIndex; } set { areaIndex = value; Changed(); } }
        public bool Visible { get { return areaIndex >= 0; } set { if (value != Visible) AreaIndex = value ? 0 : -1; } }
        public PivotSummaryType SummaryType { get { return summaryType; } set { summaryType = value; Changed(); } }
        public PivotGroupInterval GroupInterval { get { return groupInterval; } set { groupInterval = value; Changed(); } }
        public FormatInfo CellFormat { get; } = new FormatInfo();
        public FormatInfo ValueFormat { get; } = new FormatInfo();
        public int Width { get; set; } = 100;
        public object Tag { get; set; }
        /// <summary>
        /// Unlike DevExpress, where a field's BestFit sizes only that field's column, this resizes
        /// every column of the grid to its content.
        /// </summary>
        public void BestFit() { if (Owner != null) Owner.Grid.Table.AutoResizeColumns(); }
        void Changed() { if (Owner != null) Owner.Rebuild(); }

        // The value a row is grouped by: the date interval of a date, else the value.
        internal object GroupValue(object value)
        {
            if (!(value is DateTime)) return value;
            var d = (DateTime)value;
            switch (groupInterval)
            {
                case PivotGroupInterval.Date: return d.Date;
                case PivotGroupInterval.DateDay: return d.Day;
                case PivotGroupInterval.DateDayOfWeek: return d.DayOfWeek;
                case PivotGroupInterval.DateDayOfYear: return d.DayOfYear;
                case PivotGroupInterval.DateWeekOfYear: return CultureInfo.CurrentCulture.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek);
                case PivotGroupInterval.DateMonth: return d.Month;
                case PivotGroupInterval.DateQuarter: return (d.Month - 1) / 3 + 1;
                case PivotGroupInterval.DateYear: return d.Year;
                case PivotGroupInterval.DateHour: return d.Date.AddHours(d.Hour);
                // Week of month, the age intervals and Custom reach this default and leave the
                // date ungrouped, unlike DevExpress, which groups by them. Values that are not
                // dates return at the first check, so Alphabetical and Numeric never group
                // anything either.
                default: return value;
            }
        }
    }

    public class PivotGridFieldCollection : Collection<PivotGridField>
    {
        readonly PivotGridControl owner;
        internal PivotGridFieldCollection(PivotGridControl owner) { this.owner = owner; }
        public PivotGridField this[string fieldName] { get { return this.FirstOrDefault(f => f.FieldName == fieldName || f.Name == fieldName); } }
        public PivotGridField Add(string fieldName, PivotArea area) { var f = new PivotGridField(fieldName, area); Add(f); return f; }
        public void AddRange(PivotGridField[] fields) { owner.BeginUpdate(); foreach (var f in fields) Add(f); owner.EndUpdate(); }
        protected override void InsertItem(int index, PivotGridField item) { item.Owner = owner; base.InsertItem(index, item); owner.Rebuild(); }
        protected override void RemoveItem(int index) { this[index].Owner = null; base.RemoveItem(index); owner.Rebuild(); }
        protected override void ClearItems() { foreach (var f in this) f.Owner = null; base.ClearItems(); owner.Rebuild(); }
    }

    public class PivotCellEventArgs : EventArgs
    {
        readonly Func<IList> drillDown;
        internal PivotCellEventArgs(int columnIndex, int rowIndex, object value, PivotGridField dataField, Func<IList> drillDown)
        { ColumnIndex = columnIndex; RowIndex = rowIndex; Value = value; DataField = dataField; this.drillDown = drillDown; }
        public int ColumnIndex { get; private set; }
        public int RowIndex { get; private set; }
        public object Value { get; private set; }
        public PivotGridField DataField { get; private set; }
        // The source rows behind the cell.
        public IList CreateDrillDownDataSource() { return drillDown(); }
    }
    public delegate void PivotCellEventHandler(object sender, PivotCellEventArgs e);

    public class PivotGridControl : UserControl, ISupportInitialize
    {
        internal readonly GridControl Grid = new GridControl { Dock = DockStyle.Fill };
        object dataSource;
        int updating;
        // For each shown cell: the source rows it sums and its data field.
        readonly Dictionary<Tuple<int, int>, Tuple<List<object>, PivotGridField>> cells = new Dictionary<Tuple<int, int>, Tuple<List<object>, PivotGridField>>();

        public PivotGridControl()
        {
            Fields = new PivotGridFieldCollection(this);
            Controls.Add(Grid);
            var view = (DevExpress.XtraGrid.Views.Grid.GridView)Grid.MainView;
            view.OptionsBehavior.Editable = false;
            view.OptionsView.ColumnAutoWidth = false;
            Grid.Table.CellDoubleClick += (s, e) =>
            {
                Tuple<List<object>, PivotGridField> cell;
                if (CellDoubleClick == null || !cells.TryGetValue(Tuple.Create(e.ColumnIndex, e.RowIndex), out cell)) return;
                CellDoubleClick(this, new PivotCellEventArgs(e.ColumnIndex, e.RowIndex, Grid.Table.Rows[e.RowIndex].Cells[e.ColumnIndex].Value, cell.Item2, () => DrillDown(cell.Item1)));
            };
        }

        public PivotGridFieldCollection Fields { get; private set; }
        public event PivotCellEventHandler CellDoubleClick;

        public object DataSource { get { return dataSource; } set { dataSource = value; Rebuild(); } }
        public string DataMember { get; set; }
        public void BeginInit() { updating++; }
        public void EndInit() { EndUpdate(); }
        public void BeginUpdate() { updating++; }
        public void EndUpdate() { if (updating > 0) updating--; Rebuild(); }
        public void RefreshData() { Rebuild(); }
        public void BestFit() { Grid.Table.AutoResizeColumns(); }

        IList DrillDown(List<object> rows)
        {
            var views = rows.OfType<DataRowView>().ToList();
            if (views.Count != rows.Count || views.Count == 0) return rows;
            var table = views[0].Row.Table.Clone();
            foreach (var r in views) table.ImportRow(r.Row);
            return table.DefaultView;
        }

        internal void Rebuild()
        {
            if (updating > 0) return;
            var list = dataSource == null ? null : ListBindingHelper.GetList(dataSource, DataMember ?? string.Empty) as IList;
            cells.Clear();
            var result = new DataTable("Pivot");
            if (list != null)
            {
                var props = ListBindingHelper.GetListItemProperties(list);
                Func<PivotArea, List<PivotGridField>> area = a => Fields.Where(f => f.Area == a && f.Visible && props.Find(f.FieldName ?? "", true) != null).OrderBy(f => f.AreaIndex).ToList();
                var rowFields = area(PivotArea.RowArea);
                var colFields = area(PivotArea.ColumnArea);
                var dataFields = area(PivotArea.DataArea);
                Func<object, List<PivotGridField>, string> key = (row, fs) => string.Join("\u0001", fs.Select(f => CellText.Of(f.ValueFormat, f.GroupValue(props.Find(f.FieldName, true).GetValue(row)))));
                var rows = list.Cast<object>().ToList();
                // Groups sort by their formatted text under the current culture, so the row values
                // 9 and 10 come out as "10" before "9". DevExpress sorts field values by value by
                // default.
                var rowKeys = rows.GroupBy(r => key(r, rowFields)).OrderBy(g => g.Key, StringComparer.CurrentCulture).ToList();
                var colKeys = rows.Select(r => key(r, colFields)).Distinct().OrderBy(k => k, StringComparer.CurrentCulture).ToList();
                foreach (var f in rowFields) result.Columns.Add("c" + result.Columns.Count).Caption = f.Caption;
                foreach (var ck in colKeys)
                    foreach (var d in dataFields) result.Columns.Add("c" + result.Columns.Count).Caption = Header(ck, d, dataFields.Count);
                // Only the grand total columns are built. Unlike DevExpress, which shows them by
                // default, there is no grand total row and no subtotal rows for nested row fields.
                foreach (var d in dataFields) result.Columns.Add("c" + result.Columns.Count).Caption = Header("Grand Total", d, dataFields.Count);
                foreach (var g in rowKeys)
                {
                    var values = new List<object>(g.Key.Split('\u0001').Take(rowFields.Count));
                    var groupRows = g.ToList();
                    foreach (var ck in colKeys.Concat(new[] { (string)null }))
                    {
                        var inCell = ck == null ? groupRows : groupRows.Where(r => key(r, colFields) == ck).ToList();
                        foreach (var d in dataFields)
                        {
                            cells[Tuple.Create(values.Count, result.Rows.Count)] = Tuple.Create(inCell.ToList(), d);
                            values.Add(CellText.Of(d.CellFormat, Summary(d, inCell.Select(r => props.Find(d.FieldName, true).GetValue(r)).ToList())));
                        }
                    }
                    result.Rows.Add(values.ToArray());
                }
            }
            var view = (DevExpress.XtraGrid.Views.Base.ColumnView)Grid.MainView;
            view.Columns.Clear();
            Grid.DataSource = result;
            foreach (DataColumn c in result.Columns) view.Columns[c.ColumnName].Caption = c.Caption;
        }

        static string Header(string columnKey, PivotGridField data, int dataCount)
        {
            var text = (columnKey ?? string.Empty).Replace("\u0001", " | ");
            return dataCount > 1 || text.Length == 0 ? (text.Length == 0 ? data.Caption : text + " | " + data.Caption) : text;
        }

        static object Summary(PivotGridField field, List<object> values)
        {
            var present = values.Where(v => v != null && v != DBNull.Value).ToList();
            if (field.SummaryType == PivotSummaryType.Count) return present.Count;
            if (present.Count == 0) return null;
            var numbers = present.Select(v => { decimal n; return decimal.TryParse(Convert.ToString(v, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, out n) ? n : 0m; }).ToList();
            // Summary types other than Count, Min, Max and Average, such as StdDev or Var, fall to
            // the sum here, whereas DevExpress computes each of them.
            switch (field.SummaryType)
            {
                case PivotSummaryType.Min: return numbers.Min();
                case PivotSummaryType.Max: return numbers.Max();
                case PivotSummaryType.Average: return numbers.Average();
                default: return numbers.Sum();
            }
        }

        // The field list: a window with a check box for each field.
        public void FieldsCustomization()
        {
            var chooser = new Form { Text = "Fields", Size = new System.Drawing.Size(220, 300), FormBorderStyle = FormBorderStyle.SizableToolWindow, ShowInTaskbar = false };
            var items = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
            foreach (var f in Fields) items.Items.Add(f.Caption, f.Visible);
            items.ItemCheck += (s, e) => Fields[e.Index].Visible = e.NewValue == CheckState.Checked;
            chooser.Controls.Add(items);
            chooser.Show(FindForm());
        }

        public void ShowPrintPreview() { Grid.ShowPrintPreview(); }
        public void Print() { Grid.Print(); }
        public void ExportToXls(string filePath) { Grid.ExportToXls(filePath); }
        public void ExportToXlsx(string filePath) { Grid.ExportToXlsx(filePath); }
        public void ExportToText(string filePath) { Grid.ExportToText(filePath); }
        public void ExportToHtml(string filePath) { Grid.ExportToHtml(filePath); }
        /// <summary>
        /// Unlike DevExpress, which writes an MHT web archive here, this writes the grid's HTML
        /// export to the given path.
        /// </summary>
        public void ExportToMht(string filePath) { Grid.ExportToHtml(filePath); }
        public void ExportToRtf(string filePath) { Grid.ExportToRtf(filePath); }
        public void ExportToPdf(string filePath) { Grid.ExportToPdf(filePath); }
    }
}
