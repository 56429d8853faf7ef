// Stand-in for DevExpress.XtraGrid (not served here): the grid view's own options, appearances, events
// and hit test, applied to the DataGridView that shows its rows.
using System;
using System.Collections.ObjectModel;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid.ViewInfo;

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        readonly GridOptionsBehavior behavior = new GridOptionsBehavior();
        readonly GridOptionsSelection selection = new GridOptionsSelection();
        readonly GridOptionsView view = new GridOptionsView();
        readonly GridOptionsPrint print = new GridOptionsPrint();
        int indicatorWidth = -1, rowHeight = -1, columnPanelRowHeight = -1;
        ScrollVisibility horzScroll = ScrollVisibility.Auto, vertScroll = ScrollVisibility.Auto;

        internal override ColumnViewOptionsBehavior BehaviorOptions { get { return behavior; } }
        internal override ColumnViewOptionsSelection SelectionOptions { get { return selection; } }
        internal override ColumnViewOptionsView ViewOptions { get { return view; } }
        internal override ViewPrintOptionsBase PrintOptions { get { return print; } }

        public new GridOptionsBehavior OptionsBehavior { get { return behavior; } }
        public new GridOptionsSelection OptionsSelection { get { return selection; } }
        public new GridOptionsView OptionsView { get { return view; } }
        public new GridOptionsPrint OptionsPrint { get { return print; } }
        public GridOptionsCustomization OptionsCustomization { get; } = new GridOptionsCustomization();
        public GridOptionsMenu OptionsMenu { get; } = new GridOptionsMenu();
        public GridOptionsNavigation OptionsNavigation { get; } = new GridOptionsNavigation();
        public GridOptionsDetail OptionsDetail { get; } = new GridOptionsDetail();
        public GridOptionsClipboard OptionsClipboard { get; } = new GridOptionsClipboard();
        public GridViewAppearances Appearance { get; } = new GridViewAppearances();
        public GridViewAppearances AppearancePrint { get; } = new GridViewAppearances();
        public GridGroupSummaryItemCollection GroupSummary { get; } = new GridGroupSummaryItemCollection();
        public string GroupFormat { get; set; }
        public DrawFocusRectStyle FocusRectStyle { get; set; }
        public int DetailHeight { get; set; } = 350;
        public int LevelIndent { get; set; }
        public int PreviewIndent { get; set; }
        public string PreviewFieldName { get; set; }

        public int IndicatorWidth { get { return indicatorWidth; } set { indicatorWidth = value; ApplyOptions(); } }
        public int RowHeight { get { return rowHeight; } set { rowHeight = value; ApplyOptions(); } }
        public int ColumnPanelRowHeight { get { return columnPanelRowHeight; } set { columnPanelRowHeight = value; ApplyOptions(); } }
        public ScrollVisibility HorzScrollVisibility { get { return horzScroll; } set { horzScroll = value; ApplyOptions(); } }
        public ScrollVisibility VertScrollVisibility { get { return vertScroll; } set { vertScroll = value; ApplyOptions(); } }

        public event InitNewRowEventHandler InitNewRow;
        public event RowIndicatorCustomDrawEventHandler CustomDrawRowIndicator;
        public event RowStyleEventHandler RowStyle;
        public event RowCellStyleEventHandler RowCellStyle;
        public event RowObjectCustomDrawEventHandler CustomDrawGroupRow;
        public event RowObjectCustomDrawEventHandler CustomDrawFooter;
        public event DevExpress.Data.CustomSummaryEventHandler CustomSummaryCalculate;

        internal override void RaiseInitNewRow(int rowHandle) { if (InitNewRow != null) InitNewRow(this, new InitNewRowEventArgs(rowHandle)); }

        internal override bool AllowDelete { get { return base.AllowDelete && behavior.AllowDeleteRows != DefaultBoolean.False; } }

        internal override void ApplyOptions()
        {
            base.ApplyOptions();
            var t = Table;
            if (t == null) return;
            // The new item row is added by the view (AddNewRow), not by the DataGridView, whose own new
            // row commits an empty row to a bound DataView when the focus leaves it under Mono.
            t.AllowUserToAddRows = false;
            t.AllowUserToDeleteRows = AllowDelete;
            t.AutoSizeColumnsMode = view.ColumnAutoWidth ? DataGridViewAutoSizeColumnsMode.Fill : DataGridViewAutoSizeColumnsMode.None;
            t.AutoSizeRowsMode = view.RowAutoHeight ? DataGridViewAutoSizeRowsMode.AllCells : DataGridViewAutoSizeRowsMode.None;
            if (view.RowAutoHeight) t.DefaultCellStyle.WrapMode = DataGridViewTriState.True;
            t.RowHeadersVisible = view.ShowIndicator;
            if (indicatorWidth > 3) t.RowHeadersWidth = indicatorWidth;
            if (rowHeight > 1) t.RowTemplate.Height = rowHeight;
            t.ColumnHeadersVisible = view.ShowColumnHeaders;
            if (columnPanelRowHeight > 4) { t.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing; t.ColumnHeadersHeight = columnPanelRowHeight; }
            t.SelectionMode = selection.MultiSelect && selection.MultiSelectMode == GridMultiSelectMode.CellSelect ? DataGridViewSelectionMode.CellSelect
                : focusCellOnly ? DataGridViewSelectionMode.CellSelect : DataGridViewSelectionMode.FullRowSelect;
            // VertScrollVisibility is never applied, and Always acts like Auto here, while
            // DevExpress shows a bar set to Always even when nothing needs scrolling and hides the
            // vertical bar when it is set to Never.
            t.ScrollBars = horzScroll == ScrollVisibility.Never ? ScrollBars.Vertical : ScrollBars.Both;
            foreach (var c in Columns) c.Apply();
            ApplyViewAppearance(t);
        }
        partial void ApplyViewAppearance(DataGridView table);
        bool focusCellOnly { get { return behavior.Editable && !behavior.ReadOnly && !selection.MultiSelect; } }

        bool AllowNewItemRow { get { return view.NewItemRowPosition != NewItemRowPosition.None && behavior.AllowAddRows != DefaultBoolean.False && behavior.Editable && !behavior.ReadOnly; } }

        internal override void AttachView(DataGridView table)
        {
            table.RowPostPaint += OnRowPostPaint;
            // Down on the last row starts the new item row.
            table.KeyDown += (s, e) =>
            {
                if (e.KeyCode == Keys.Down && !e.Handled && AllowNewItemRow && FocusedRowHandle == DataRowCount - 1 && UpdateCurrentRow())
                { AddNewRow(); e.Handled = true; }
            };
        }

        // The row indicator shows the text that CustomDrawRowIndicator puts in e.Info.DisplayText.
        void OnRowPostPaint(object sender, DataGridViewRowPostPaintEventArgs e)
        {
            if (CustomDrawRowIndicator == null || !Table.RowHeadersVisible) return;
            int handle = Table.Rows[e.RowIndex].IsNewRow || e.RowIndex >= DataRowCount ? GridControl.NewItemRowHandle : e.RowIndex;
            var bounds = new Rectangle(e.RowBounds.Left, e.RowBounds.Top, Table.RowHeadersWidth, e.RowBounds.Height);
            var info = new IndicatorObjectInfoArgs { IsRowIndicator = true, Bounds = bounds, Appearance = Appearance.Row };
            var args = new RowIndicatorCustomDrawEventArgs(e.Graphics, bounds, Appearance.Row, handle, info);
            CustomDrawRowIndicator(this, args);
            if (!string.IsNullOrEmpty(info.DisplayText))
                TextRenderer.DrawText(e.Graphics, info.DisplayText, Table.Font, new Rectangle(bounds.Left + 12, bounds.Top, bounds.Width - 12, bounds.Height),
                    Table.RowHeadersDefaultCellStyle.ForeColor, TextFormatFlags.VerticalCenter | TextFormatFlags.Left);
        }

        // Row and cell styles from RowStyle and RowCellStyle, laid on the DataGridView cell's style.
        internal override void StyleCell(int rowHandle, GridColumn column, object value, DataGridViewCellStyle style)
        {
            var appearance = new AppearanceObject();
            if (RowStyle != null) RowStyle(this, new RowStyleEventArgs(rowHandle, appearance));
            if (RowCellStyle != null) RowCellStyle(this, new RowCellStyleEventArgs(rowHandle, column, value, appearance));
            ApplyAppearance(column, appearance, style);
        }
        partial void ApplyAppearance(GridColumn column, AppearanceObject appearance, DataGridViewCellStyle style);

        public void BestFitColumns() { if (Table != null) Table.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells); }
        /// <summary>
        /// The onlyVisibleRows argument is ignored and every row is measured, unlike DevExpress,
        /// which fits the columns to the rows on screen when it is true.
        /// </summary>
        public void BestFitColumns(bool onlyVisibleRows) { BestFitColumns(); }
        // Copies the selected rows' shown cells to the clipboard as tab-separated lines, the headers
        // first when OptionsClipboard asks for them.
        public void CopyToClipboard()
        {
            var columns = VisibleColumns;
            var text = new System.Text.StringBuilder();
            if (OptionsClipboard.CopyColumnHeaders == DefaultBoolean.True)
                text.AppendLine(string.Join("\t", columns.Select(c => c.GetCaption())));
            foreach (int rowHandle in GetSelectedRows())
                text.AppendLine(string.Join("\t", columns.Select(c => GetRowCellDisplayText(rowHandle, c))));
            if (text.Length > 0) Clipboard.SetText(text.ToString());
        }
        /// <summary>
        /// This body is empty, so no group rows are expanded, while DevExpress expands every group
        /// row of the view.
        /// </summary>
        public void ExpandAllGroups() { }
        /// <summary>
        /// This body is empty, whereas DevExpress collapses every group row of the view.
        /// </summary>
        public void CollapseAllGroups() { }
        /// <summary>
        /// This always gives 0, while DevExpress returns the number of child rows under a group
        /// row.
        /// </summary>
        public int GetChildRowCount(int rowHandle) { return 0; }
        public int GetChildRowHandle(int rowHandle, int childIndex) { return GridControl.InvalidRowHandle; }
        // Rows are not grouped here, so no group row leads to a data row.
        public int GetDataRowHandleByGroupRowHandle(int groupRowHandle) { return GridControl.InvalidRowHandle; }
        /// <summary>
        /// Nothing happens here, and GetMasterRowExpanded always reports false, whereas DevExpress
        /// opens and closes a master row's detail views.
        /// </summary>
        public void SetMasterRowExpanded(int rowHandle, bool expanded) { }
        public bool GetMasterRowExpanded(int rowHandle) { return false; }

        public void SetColumnError(GridColumn column, string errorText)
        {
            if (Table == null || FocusedRowHandle < 0 || FocusedRowHandle >= Table.Rows.Count) return;
            var row = Table.Rows[FocusedRowHandle];
            if (column == null || column.Shown == null) row.ErrorText = errorText ?? string.Empty;
            else row.Cells[column.Shown.Index].ErrorText = errorText ?? string.Empty;
        }
        public void ClearColumnErrors()
        {
            if (Table == null) return;
            foreach (DataGridViewRow r in Table.Rows) { r.ErrorText = string.Empty; foreach (DataGridViewCell c in r.Cells) c.ErrorText = string.Empty; }
        }

        public GridHitInfo CalcHitInfo(Point point)
        {
            var info = new GridHitInfo { HitPoint = point, RowHandle = GridControl.InvalidRowHandle };
            if (Table == null) return info;
            var pt = GridControl.PointToScreen(point);
            var hit = Table.HitTest(Table.PointToClient(pt).X, Table.PointToClient(pt).Y);
            if (hit.ColumnIndex >= 0) info.Column = Table.Columns[hit.ColumnIndex].Tag as GridColumn;
            if (hit.RowIndex >= 0) info.RowHandle = hit.RowIndex < DataRowCount ? hit.RowIndex : GridControl.NewItemRowHandle;
            // Only RowCell, Column, RowIndicator and EmptyRow come out of this mapping, and any
            // other DataGridView area also counts as EmptyRow, while DevExpress also reports parts
            // such as ColumnEdge, GroupPanel and Footer.
            info.HitTest = hit.Type == DataGridViewHitTestType.Cell ? GridHitTest.RowCell
                : hit.Type == DataGridViewHitTestType.ColumnHeader ? GridHitTest.Column
                : hit.Type == DataGridViewHitTestType.RowHeader ? GridHitTest.RowIndicator : GridHitTest.EmptyRow;
            return info;
        }
        public GridHitInfo CalcHitInfo(int x, int y) { return CalcHitInfo(new Point(x, y)); }

        // The column chooser: a small window with a check box for each column.
        Customization.CustomizationForm customization;
        public Customization.CustomizationForm CustomizationForm { get { return customization; } }
        public void ShowCustomization()
        {
            if (customization != null) { customization.Activate(); return; }
            var list = new CheckedListBox { Dock = DockStyle.Fill, CheckOnClick = true };
            foreach (var c in Columns.Where(c => c.OptionsColumn.ShowInCustomizationForm)) list.Items.Add(c, c.Visible);
            list.ItemCheck += (s, e) => ((GridColumn)list.Items[e.Index]).Visible = e.NewValue == CheckState.Checked;
            customization = new Customization.CustomizationForm { Text = "Customization", Size = new Size(220, 300), FormBorderStyle = FormBorderStyle.SizableToolWindow, ShowInTaskbar = false };
            customization.Controls.Add(list);
            customization.FormClosed += (s, e) => customization = null;
            customization.Show(GridControl == null ? null : GridControl.FindForm());
        }
        public void ColumnsCustomization() { ShowCustomization(); }
        public void HideCustomization() { if (customization != null) customization.Close(); }
        public void ClearGrouping() { foreach (var c in Columns) c.GroupIndex = -1; }
        // The auto filter row is not shown, so there are no values to fill in.
        public void GuessAutoFilterRowValuesFromFilter() { }

        public GridFormatRuleCollection FormatRules { get; } = new GridFormatRuleCollection();
        public GridFormatConditionCollection FormatConditions { get; } = new GridFormatConditionCollection();
    }

    public class GridColumnSortInfoCollection : Collection<GridColumnSortInfo>
    {
        public void Add(GridColumn column, DevExpress.Data.ColumnSortOrder order) { Add(new GridColumnSortInfo(column, order)); column.SortOrder = order; }
        public void ClearAndAddRange(GridColumnSortInfo[] infos) { Clear(); foreach (var i in infos) { Add(i); i.Column.SortOrder = i.SortOrder; } }
    }
    public class GridColumnSortInfo
    {
        public GridColumnSortInfo(GridColumn column, DevExpress.Data.ColumnSortOrder order) { Column = column; SortOrder = order; }
        public GridColumn Column { get; private set; }
        public DevExpress.Data.ColumnSortOrder SortOrder { get; private set; }
    }
    public class GridFormatConditionCollection : Collection<object> { }
}

namespace DevExpress.XtraGrid
{
    using DevExpress.XtraGrid.Columns;

    public class GridGroupSummaryItem : GridColumnSummaryItem
    {
        public GridGroupSummaryItem() { }
        public GridGroupSummaryItem(DevExpress.Data.SummaryItemType type, string fieldName, GridColumn showInColumn, string displayFormat)
            : base(type, fieldName, displayFormat) { ShowInGroupColumnFooter = showInColumn; }
        public GridColumn ShowInGroupColumnFooter { get; set; }
    }
    public class GridGroupSummaryItemCollection : Collection<GridGroupSummaryItem>
    {
        public void AddRange(GridGroupSummaryItem[] items) { foreach (var i in items) Add(i); }
        public GridGroupSummaryItem Add(DevExpress.Data.SummaryItemType type, string fieldName, GridColumn showInColumn, string displayFormat)
        {
            var item = new GridGroupSummaryItem(type, fieldName, showInColumn, displayFormat);
            Add(item);
            return item;
        }
    }

    // A conditional format of a column (its rule is an editor's format condition).
    public partial class GridFormatRule
    {
        public string Name { get; set; }
        public GridColumn Column { get; set; }
        public GridColumn ColumnApplyTo { get; set; }
        // The editors' format condition (value, expression, data bar...) that decides the cells' look.
        public object Rule { get; set; }
        public bool ApplyToRow { get; set; }
        public bool Enabled { get; set; } = true;
    }
    public class GridFormatRuleCollection : Collection<GridFormatRule>
    {
        public void AddRange(GridFormatRule[] rules) { foreach (var r in rules) Add(r); }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.ViewInfo
{
    public enum GridHitTest { None, Column, ColumnEdge, ColumnPanel, RowCell, RowIndicator, Row, GroupPanel, Footer, EmptyRow, FilterPanel }

    public class GridHitInfo
    {
        public Point HitPoint { get; set; }
        public int RowHandle { get; set; }
        public GridColumn Column { get; set; }
        public GridHitTest HitTest { get; set; }
        public bool InRow { get { return HitTest == GridHitTest.RowCell || HitTest == GridHitTest.RowIndicator || HitTest == GridHitTest.Row; } }
        public bool InRowCell { get { return HitTest == GridHitTest.RowCell; } }
        public bool InColumn { get { return HitTest == GridHitTest.Column; } }
        public bool InColumnPanel { get { return HitTest == GridHitTest.Column || HitTest == GridHitTest.ColumnPanel; } }
        /// <summary>
        /// This is always false here, whereas DevExpress gives true when the point lies over a
        /// group row.
        /// </summary>
        public bool InGroupRow { get { return false; } }
        public bool InDataRow { get { return InRow && RowHandle >= 0; } }
        public bool IsValid { get { return HitTest != GridHitTest.None; } }
    }

    public class GridGroupRowInfo
    {
        public string GroupText { get; set; }
        public string GroupValueText { get; set; }
        public int RowHandle { get; set; }
        public object EditValue { get; set; }
        public GridColumn Column { get; set; }
    }
}
