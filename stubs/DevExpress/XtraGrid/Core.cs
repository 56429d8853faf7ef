// Stand-in for DevExpress (not served here): the grid control, its views and columns, built on a
// DataGridView. Written from the program's callers: the rows come from the DataSource (a DataTable,
// DataView, DataSet with DataMember, BindingSource or list), row handles are the indexes of its list,
// edits write back to it, and the view's events run around the DataGridView's own.
// The editors refer to these names as they stand.
using System;
using System.Collections;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;
using DevExpress.XtraGrid.Views.Base;
using DevExpress.XtraGrid.Views.Grid;

namespace DevExpress.XtraGrid
{
    // An editor container (a UserControl that holds the repository items of its cells), as the callers cast it.
    public partial class GridControl : DevExpress.XtraEditors.Container.EditorContainer, ISupportInitialize
    {
        public const int InvalidRowHandle = int.MinValue;
        public const int NewItemRowHandle = int.MinValue + 1;
        public const int AutoFilterRowHandle = int.MinValue + 2;

        internal readonly DataGridView Table = new DataGridView();
        internal readonly DevExpress.XtraGrid.Controls.FindControl Find = new DevExpress.XtraGrid.Controls.FindControl();
        readonly GridControlNavigator navigator;
        BaseView mainView;
        object dataSource;
        string dataMember = string.Empty;

        public GridControl()
        {
            Table.Dock = DockStyle.Fill;
            Table.AutoGenerateColumns = false;
            Table.AllowUserToAddRows = false;
            Table.AllowUserToDeleteRows = false;
            Table.BackgroundColor = SystemColors.Window;
            Find.Dock = DockStyle.Top;
            Find.Visible = false;
            navigator = new GridControlNavigator(this);
            Controls.Add(Table);
            Controls.Add(Find);
            Controls.Add(navigator.Strip);
            ViewCollection = new ViewRepositoryCollection();
            LevelTree = new GridLevelNode();
            Table.KeyDown += (s, e) => OnKeyDown(e);
            Table.KeyUp += (s, e) => OnKeyUp(e);
            Table.KeyPress += (s, e) => OnKeyPress(e);
            Table.Click += (s, e) => OnClick(e);
            Table.DoubleClick += (s, e) => OnDoubleClick(e);
            Table.MouseDown += (s, e) => OnMouseDown(e);
            Table.MouseUp += (s, e) => OnMouseUp(e);
        }

        // The view that shows the rows; the designer sets it, a control created in code gets a GridView.
        public BaseView MainView
        {
            get
            {
                if (mainView == null && !initializing) MainView = new GridView();
                return mainView;
            }
            set
            {
                if (mainView == value) return;
                mainView = value;
                if (value == null) return;
                if (!ViewCollection.Contains(value)) ViewCollection.Add(value);
                value.GridControl = this;
                if (!initializing) value.Attach();
            }
        }
        public BaseView DefaultView { get { return MainView; } }
        /// <summary>
        /// Setting FocusedView does nothing in this stub, and reading it always gives MainView; in
        /// DevExpress the focused view can be a detail view, and setting it moves focus to that
        /// view.
        /// </summary>
        public BaseView FocusedView { get { return MainView; } set { } }
        public ViewRepositoryCollection ViewCollection { get; private set; }
        public ViewRepositoryCollection Views { get { return ViewCollection; } }
        public GridLevelNode LevelTree { get; private set; }
        public GridControlNavigator EmbeddedNavigator { get { return navigator; } }
        public bool UseEmbeddedNavigator { get { return navigator.Strip.Visible; } set { navigator.Strip.Visible = value; } }
        public DefaultBoolean UseDirectXPaint { get; set; }
        public bool ShowOnlyPredefinedDetails { get; set; }

        public object DataSource
        {
            get { return dataSource; }
            set { dataSource = value; Rebind(); }
        }
        public string DataMember
        {
            get { return dataMember; }
            set { dataMember = value ?? string.Empty; Rebind(); }
        }

        void Rebind()
        {
            var view = MainView as ColumnView;
            if (view != null && !initializing) view.Bind();
        }

        bool initializing;
        public void BeginInit() { initializing = true; }
        public void EndInit()
        {
            initializing = false;
            if (mainView != null) mainView.Attach();
        }

        // Binds the rows now, before the control is shown.
        public void ForceInitialize()
        {
            if (initializing) EndInit();
            Rebind();
        }
        public void BeginUpdate() { if (MainView != null) MainView.BeginUpdate(); }
        public void EndUpdate() { if (MainView != null) MainView.EndUpdate(); }
        public void RefreshDataSource() { Rebind(); }
        public void ShowPrintPreview() { MainView.ShowPrintPreview(); }
        public void ShowRibbonPrintPreview() { MainView.ShowPrintPreview(); }
        public void Print() { MainView.Print(); }
        public void ExportToXls(string filePath) { MainView.ExportToXls(filePath); }
        public void ExportToXlsx(string filePath) { MainView.ExportToXlsx(filePath); }
        public void ExportToCsv(string filePath) { MainView.ExportToCsv(filePath); }
        public void ExportToText(string filePath) { MainView.ExportToText(filePath); }
        public void ExportToHtml(string filePath) { MainView.ExportToHtml(filePath); }
        /// <summary>
        /// MHT export writes the same output as HTML export in this stub, while DevExpress writes a
        /// single-file MHT web archive.
        /// </summary>
        public void ExportToMht(string filePath) { MainView.ExportToHtml(filePath); }
        public void ExportToRtf(string filePath) { MainView.ExportToRtf(filePath); }
        public void ExportToPdf(string filePath) { MainView.ExportToPdf(filePath); }
        public void ShowCustomization() { var v = MainView as GridView; if (v != null) v.ShowCustomization(); }
        public void HideCustomization() { var v = MainView as GridView; if (v != null) v.HideCustomization(); }
        public DevExpress.XtraGrid.Views.Grid.Customization.CustomizationForm CustomizationForm { get { var v = MainView as GridView; return v == null ? null : v.CustomizationForm; } }

        // The rows' right-click menu is the grid's.
        protected override void OnContextMenuStripChanged(EventArgs e) { base.OnContextMenuStripChanged(e); Table.ContextMenuStrip = ContextMenuStrip; }

        protected override void Dispose(bool disposing)
        {
            if (disposing) Table.Dispose();
            base.Dispose(disposing);
        }
    }

    public class ViewRepositoryCollection : Collection<BaseView>
    {
        public void AddRange(BaseView[] views) { foreach (var v in views) if (!Contains(v)) Add(v); }
    }

    // Detail levels of a master grid: kept as the designer sets them (the DataGridView shows the master rows).
    public class GridLevelNode
    {
        public GridLevelNode() { Nodes = new GridLevelNodeCollection(); }
        public string RelationName { get; set; }
        public BaseView LevelTemplate { get; set; }
        public GridLevelNodeCollection Nodes { get; private set; }
    }
    public class GridLevelNodeCollection : Collection<GridLevelNode>
    {
        public void AddRange(GridLevelNode[] nodes) { foreach (var n in nodes) Add(n); }
        public GridLevelNode Add(string relationName, BaseView levelTemplate)
        {
            var node = new GridLevelNode { RelationName = relationName, LevelTemplate = levelTemplate };
            Add(node);
            return node;
        }
    }

    // The navigator under the rows: first, previous, next, last, add and delete buttons.
    public class GridControlNavigator
    {
        internal readonly ToolStrip Strip = new ToolStrip();
        public GridControlNavigator(GridControl grid)
        {
            Strip.Dock = DockStyle.Bottom;
            Strip.GripStyle = ToolStripGripStyle.Hidden;
            Strip.Visible = false;
            Buttons = new NavigatorButtons();
            Func<ColumnView> view = () => grid.MainView as ColumnView;
            Action<NavigatorButton, string, Action<ColumnView>> add = (b, text, act) =>
            {
                var item = new ToolStripButton(text);
                item.Click += (s, e) => { var v = view(); if (v != null) act(v); };
                b.Item = item;
                Strip.Items.Add(item);
            };
            add(Buttons.First, "|<", v => v.MoveFirst());
            add(Buttons.Prev, "<", v => v.MovePrev());
            add(Buttons.Next, ">", v => v.MoveNext());
            add(Buttons.Last, ">|", v => v.MoveLast());
            add(Buttons.Append, "+", v => v.AddNewRow());
            add(Buttons.Remove, "-", v => v.DeleteSelectedRows());
            add(Buttons.EndEdit, "\u2713", v => { v.CloseEditor(); v.UpdateCurrentRow(); });
        }
        public NavigatorButtons Buttons { get; private set; }
        public Padding Margin { get { return Strip.Margin; } set { Strip.Margin = value; } }
        public string TextStringFormat { get; set; }
    }
    public class NavigatorButtons
    {
        public NavigatorButton First { get; } = new NavigatorButton();
        public NavigatorButton Prev { get; } = new NavigatorButton();
        public NavigatorButton Next { get; } = new NavigatorButton();
        public NavigatorButton Last { get; } = new NavigatorButton();
        /// <summary>
        /// PrevPage, NextPage, Edit and CancelEdit get no strip button in this stub, so their
        /// Visible and Enabled settings change nothing on screen; the DevExpress navigator draws
        /// and runs these buttons.
        /// </summary>
        public NavigatorButton PrevPage { get; } = new NavigatorButton();
        public NavigatorButton NextPage { get; } = new NavigatorButton();
        public NavigatorButton Append { get; } = new NavigatorButton();
        public NavigatorButton Remove { get; } = new NavigatorButton();
        public NavigatorButton Edit { get; } = new NavigatorButton();
        public NavigatorButton EndEdit { get; } = new NavigatorButton();
        public NavigatorButton CancelEdit { get; } = new NavigatorButton();
    }
    public class NavigatorButton
    {
        internal ToolStripItem Item;
        bool visible = true, enabled = true;
        public bool Visible { get { return visible; } set { visible = value; if (Item != null) Item.Visible = value; } }
        public bool Enabled { get { return enabled; } set { enabled = value; if (Item != null) Item.Enabled = value; } }
        /// <summary>
        /// Hint and ImageIndex are only stored in this stub and never reach the strip button, while
        /// the DevExpress navigator shows the hint as a tooltip and draws the indexed image.
        /// </summary>
        public string Hint { get; set; }
        public int ImageIndex { get; set; } = -1;
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView : Component, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        GridControl grid;
        internal int UpdateDepth;

        public GridControl GridControl
        {
            get { return grid; }
            set
            {
                if (grid == value) return;
                grid = value;
                if (value != null && !value.ViewCollection.Contains(this)) value.ViewCollection.Add(this);
            }
        }
        internal DataGridView Table { get { return grid != null && grid.MainView == this ? grid.Table : null; } }
        public string Name { get; set; }
        public string ViewCaption { get; set; }
        public object Tag { get; set; }
        public bool IsDetailView { get { return grid != null && grid.MainView != this; } }
        /// <summary>
        /// Always null in this stub, even for a detail view; in DevExpress a detail view returns
        /// the master view that owns it.
        /// </summary>
        public BaseView ParentView { get { return null; } }
        public DevExpress.XtraGrid.Views.Base.ViewPrintOptionsBase OptionsPrint { get { return PrintOptions; } }
        internal virtual ViewPrintOptionsBase PrintOptions { get { return printOptions; } }
        readonly ViewPrintOptionsBase printOptions = new ViewPrintOptionsBase();

        internal virtual void Attach() { }

        public virtual void BeginUpdate() { UpdateDepth++; if (Table != null) Table.SuspendLayout(); }
        /// <summary>
        /// Each call resumes layout and repaints in this stub, even while UpdateDepth is still
        /// above zero from nested BeginUpdate calls; DevExpress repaints only when the last
        /// EndUpdate brings the count back to zero.
        /// </summary>
        public virtual void EndUpdate() { if (UpdateDepth > 0) UpdateDepth--; if (Table != null) { Table.ResumeLayout(); Table.Invalidate(); } }
        public void BeginDataUpdate() { BeginUpdate(); }
        public void EndDataUpdate() { EndUpdate(); }
        public virtual void LayoutChanged() { if (Table != null) Table.Invalidate(); }
        public virtual void RefreshData() { }
        public void Invalidate() { if (Table != null) Table.Invalidate(); }
        public virtual bool PostEditor() { return true; }
        public virtual void CloseEditor() { }
        public virtual void HideEditor() { }
        public virtual void ShowEditor() { }
        public virtual void ShowPrintPreview() { }
        public void ShowRibbonPrintPreview() { ShowPrintPreview(); }
        public virtual void Print() { }
        public virtual void ExportToXls(string filePath) { }
        public virtual void ExportToXlsx(string filePath) { }
        public virtual void ExportToCsv(string filePath) { }
        public virtual void ExportToText(string filePath) { }
        public virtual void ExportToHtml(string filePath) { }
        public void ExportToMht(string filePath) { ExportToHtml(filePath); }
        public virtual void ExportToRtf(string filePath) { }
        public virtual void ExportToPdf(string filePath) { }

        public event KeyEventHandler KeyDown;
        public event KeyEventHandler KeyUp;
        public event KeyPressEventHandler KeyPress;
        public event EventHandler Click;
        public event EventHandler DoubleClick;
        public event MouseEventHandler MouseDown;
        public event MouseEventHandler MouseUp;
        public event EventHandler GotFocus;

        internal void RaiseKeyDown(KeyEventArgs e) { if (KeyDown != null) KeyDown(this, e); }
        internal void RaiseKeyUp(KeyEventArgs e) { if (KeyUp != null) KeyUp(this, e); }
        internal void RaiseKeyPress(KeyPressEventArgs e) { if (KeyPress != null) KeyPress(this, e); }
        internal void RaiseClick(EventArgs e) { if (Click != null) Click(this, e); }
        internal void RaiseDoubleClick(EventArgs e) { if (DoubleClick != null) DoubleClick(this, e); }
        internal void RaiseMouseDown(MouseEventArgs e) { if (MouseDown != null) MouseDown(this, e); }
        internal void RaiseMouseUp(MouseEventArgs e) { if (MouseUp != null) MouseUp(this, e); }
        internal void RaiseGotFocus(EventArgs e) { if (GotFocus != null) GotFocus(this, e); }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView : DevExpress.XtraGrid.Views.Base.ColumnView
    {
        public GridView() { }
        public GridView(GridControl grid) { GridControl = grid; }
    }
}

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn : Component
    {
        internal ColumnView View;
        internal DataGridViewColumn Shown;
        string fieldName = string.Empty, caption, toolTip;
        bool visible = true;
        int width = 75, visibleIndex = -1;
        RepositoryItem columnEdit;
        FixedStyle fixedStyle;

        public GridColumn()
        {
            OptionsColumn = new OptionsColumn { Changed = Apply };
            DisplayFormat = new FormatInfo();
            AppearanceCell = new AppearanceObject();
            AppearanceHeader = new AppearanceObject();
            Summary = new GridColumnSummaryItemCollection();
        }

        public string Name { get; set; }
        public string FieldName { get { return fieldName; } set { fieldName = value ?? string.Empty; if (View != null) View.RebuildShown(); } }
        public string Caption { get { return caption ?? fieldName; } set { caption = value; Apply(); } }
        public string GetCaption() { return Caption; }
        public string CustomizationCaption { get; set; }
        public string ToolTip { get { return toolTip; } set { toolTip = value; Apply(); } }
        public bool Visible
        {
            get { return visible; }
            set
            {
                visible = value;
                if (value && visibleIndex < 0 && View != null) visibleIndex = View.Columns.Count(c => c.Visible && c != this);
                if (!value) visibleIndex = -1;
                Apply();
            }
        }
        public int VisibleIndex
        {
            get { return visible ? visibleIndex : -1; }
            set { visibleIndex = value; visible = value >= 0; if (View != null) View.ApplyColumnOrder(); else Apply(); }
        }
        public int Width { get { return width; } set { width = value; Apply(); } }
        /// <summary>
        /// MinWidth and MaxWidth are only stored in this stub: Apply never uses them, so neither
        /// user resizing nor the Width setter is limited, unlike DevExpress, which keeps the width
        /// within them.
        /// </summary>
        public int MinWidth { get; set; }
        public int MaxWidth { get; set; }
        public int AbsoluteIndex { get { return View == null ? -1 : View.Columns.IndexOf(this); } }
        public FixedStyle Fixed { get { return fixedStyle; } set { fixedStyle = value; Apply(); } }
        public RepositoryItem ColumnEdit { get { return columnEdit; } set { columnEdit = value; if (View != null) View.Refresh(); } }
        /// <summary>
        /// Gives null here when no ColumnEdit is set, while DevExpress returns the default editor
        /// it picks for the column's data type.
        /// </summary>
        public RepositoryItem RealColumnEdit { get { return columnEdit; } }
        public FormatInfo DisplayFormat { get; private set; }
        public AppearanceObject AppearanceCell { get; private set; }
        public AppearanceObject AppearanceHeader { get; private set; }
        public OptionsColumn OptionsColumn { get; private set; }
        public OptionsColumnFilter OptionsFilter { get; } = new OptionsColumnFilter();
        public DevExpress.Data.UnboundColumnType UnboundType { get; set; }
        public string UnboundExpression { get; set; }
        public bool IsUnbound { get { return UnboundType != DevExpress.Data.UnboundColumnType.Bound; } }
        /// <summary>
        /// GroupIndex is only stored in this stub and no rows are grouped; in DevExpress a value of
        /// zero or more groups the view by this column.
        /// </summary>
        public int GroupIndex { get; set; } = -1;
        /// <summary>
        /// Setting SortIndex does not re-sort in this stub, unlike SortOrder, which calls
        /// ApplySorting; in DevExpress setting SortIndex sorts the view by this column at that
        /// position.
        /// </summary>
        public int SortIndex { get; set; } = -1;
        public DevExpress.Data.ColumnSortOrder SortOrder
        {
            get { return sortOrder; }
            set { sortOrder = value; if (View != null) View.ApplySorting(); }
        }
        DevExpress.Data.ColumnSortOrder sortOrder;
        public GridColumnSummaryItemCollection Summary { get; private set; }
        public GridColumnSummaryItem SummaryItem { get { if (Summary.Count == 0) Summary.Add(new GridColumnSummaryItem()); return Summary[0]; } }
        public object Tag { get; set; }
        public Image Image { get; set; }
        public Type ColumnType { get { return View == null ? typeof(object) : View.FieldType(fieldName); } }
        public bool ReadOnly { get { return OptionsColumn.ReadOnly || !OptionsColumn.AllowEdit; } }
        public void BestFit() { if (Shown != null && Shown.DataGridView != null) Shown.DataGridView.AutoResizeColumn(Shown.Index); }
        public override string ToString() { return Caption; }

        // Shows this column's settings on its DataGridView column.
        internal void Apply()
        {
            if (Shown == null) return;
            Shown.HeaderText = Caption;
            Shown.ToolTipText = toolTip;
            Shown.Visible = visible;
            if (Shown.DataGridView == null || Shown.DataGridView.AutoSizeColumnsMode != DataGridViewAutoSizeColumnsMode.Fill) Shown.Width = Math.Max(width, 5);
            else Shown.FillWeight = Math.Max(width, 1);
            Shown.Frozen = fixedStyle == FixedStyle.Left;
            Shown.ReadOnly = ReadOnly || IsUnbound && View != null && !View.HasUnboundHandler;
            Shown.SortMode = DataGridViewColumnSortMode.Automatic;
        }
    }

    public class OptionsColumnFilter
    {
        public bool AllowFilter { get; set; } = true;
        public bool AllowAutoFilter { get; set; } = true;
    }

    public class GridColumnSummaryItem
    {
        public GridColumnSummaryItem() { }
        public GridColumnSummaryItem(DevExpress.Data.SummaryItemType type, string fieldName, string displayFormat)
        { SummaryType = type; FieldName = fieldName; DisplayFormat = displayFormat; }
        public DevExpress.Data.SummaryItemType SummaryType { get; set; } = DevExpress.Data.SummaryItemType.None;
        public string FieldName { get; set; }
        public string DisplayFormat { get; set; }
        public object Tag { get; set; }
        public object SummaryValue { get; internal set; }
    }
    public class GridColumnSummaryItemCollection : Collection<GridColumnSummaryItem>
    {
        public void AddRange(GridColumnSummaryItem[] items) { foreach (var i in items) Add(i); }
        public GridColumnSummaryItem Add(DevExpress.Data.SummaryItemType type, string fieldName, string displayFormat)
        {
            var item = new GridColumnSummaryItem(type, fieldName, displayFormat);
            Add(item);
            return item;
        }
        public int ActiveCount { get { return this.Count(i => i.SummaryType != DevExpress.Data.SummaryItemType.None); } }
    }

    // The columns of a view, found by field name (Nothing when no column has that field).
    public class GridColumnCollection : Collection<GridColumn>
    {
        readonly ColumnView view;
        public GridColumnCollection(ColumnView view) { this.view = view; }
        public GridColumn this[string fieldName] { get { return ColumnByFieldName(fieldName); } }
        public GridColumn ColumnByFieldName(string fieldName)
        {
            return this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.Ordinal))
                ?? this.FirstOrDefault(c => string.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase));
        }
        public GridColumn ColumnByName(string name) { return this.FirstOrDefault(c => c.Name == name); }
        public GridColumn AddField(string fieldName) { var c = new GridColumn { FieldName = fieldName }; Add(c); return c; }
        public GridColumn AddVisible(string fieldName) { var c = AddField(fieldName); c.Visible = true; return c; }
        public GridColumn AddVisible(string fieldName, string caption) { var c = AddVisible(fieldName); c.Caption = caption; return c; }
        public void AddRange(GridColumn[] columns) { foreach (var c in columns) Add(c); }
        protected override void InsertItem(int index, GridColumn item)
        {
            item.View = view;
            if (item.Visible && item.VisibleIndex < 0) item.Visible = true;
            base.InsertItem(index, item);
            view.RebuildShown();
        }
        protected override void RemoveItem(int index)
        {
            this[index].View = null;
            base.RemoveItem(index);
            view.RebuildShown();
        }
        protected override void ClearItems()
        {
            foreach (var c in this) c.View = null;
            base.ClearItems();
            view.RebuildShown();
        }
    }
}
