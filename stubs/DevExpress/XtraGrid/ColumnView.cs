// Stand-in for DevExpress.XtraGrid (not served here): the column view's rows, columns, focus, selection,
// editing and validation over the DataSource's list and the DataGridView that shows it.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Data.Filtering;
using DevExpress.Utils;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class ColumnView : BaseView
    {
        IList list;
        IBindingList boundList;
        PropertyDescriptorCollection fields;
        object pendingNew;
        int focused = GridControl.InvalidRowHandle;
        DataGridView attached;
        bool syncing;
        object touchedNew;
        readonly Dictionary<Tuple<object, GridColumn>, object> unboundValues = new Dictionary<Tuple<object, GridColumn>, object>();

        public ColumnView()
        {
            Columns = new GridColumnCollection(this);
            BehaviorOptions.Changed = ApplyOptions;
            SelectionOptions.Changed = ApplyOptions;
            ViewOptions.Changed = ApplyOptions;
        }

        public GridColumnCollection Columns { get; private set; }
        public GridColumn[] VisibleColumns { get { return ShownColumns().ToArray(); } }
        public DevExpress.XtraGrid.Views.Grid.GridColumnSortInfoCollection SortInfo { get; } = new DevExpress.XtraGrid.Views.Grid.GridColumnSortInfoCollection();
        public ColumnViewOptionsBehavior OptionsBehavior { get { return BehaviorOptions; } }
        public ColumnViewOptionsSelection OptionsSelection { get { return SelectionOptions; } }
        public ColumnViewOptionsView OptionsView { get { return ViewOptions; } }
        public ColumnViewOptionsFind OptionsFind { get; } = new ColumnViewOptionsFind();
        internal virtual ColumnViewOptionsBehavior BehaviorOptions { get { return behavior; } }
        internal virtual ColumnViewOptionsSelection SelectionOptions { get { return selection; } }
        internal virtual ColumnViewOptionsView ViewOptions { get { return viewOptions; } }
        readonly ColumnViewOptionsBehavior behavior = new ColumnViewOptionsBehavior();
        readonly ColumnViewOptionsSelection selection = new ColumnViewOptionsSelection();
        readonly ColumnViewOptionsView viewOptions = new ColumnViewOptionsView();

        public object DataSource { get { return GridControl == null ? null : GridControl.DataSource; } }
        public IList DataController { get { return list; } }
        internal bool HasUnboundHandler { get { return CustomUnboundColumnData != null; } }

        public event ValidateRowEventHandler ValidateRow;
        public event CellValueChangedEventHandler CellValueChanged;
        public event CellValueChangedEventHandler CellValueChanging;
        public event FocusedRowChangedEventHandler FocusedRowChanged;
        public event FocusedColumnChangedEventHandler FocusedColumnChanged;
        public event EventHandler ShownEditor;
        public event CancelEventHandler ShowingEditor;
        public event CustomColumnDataEventHandler CustomUnboundColumnData;
        public event EventHandler EndSorting;
        public event DevExpress.Data.SelectionChangedEventHandler SelectionChanged;
        public event EventHandler ColumnFilterChanged;

        // ---- binding ----

        internal void Bind()
        {
            if (boundList != null) boundList.ListChanged -= OnListChanged;
            var ds = DataSource;
            list = ds == null ? null : ListBindingHelper.GetList(ds, GridControl.DataMember) as IList;
            boundList = list as IBindingList;
            if (boundList != null) boundList.ListChanged += OnListChanged;
            fields = list == null ? null : ListBindingHelper.GetListItemProperties(list);
            pendingNew = null;
            unboundValues.Clear();
            if (Columns.Count == 0 && OptionsBehavior.AutoPopulateColumns) PopulateColumns();
            focused = DataRowCount > 0 ? 0 : GridControl.InvalidRowHandle;
            Attach();
            if (attached != null)
            {
                if (attached.BindingContext == null && GridControl.Parent == null) GridControl.BindingContext = new BindingContext();
                syncing = true;
                try
                {
                    attached.DataSource = null;
                    RebuildShown();
                    attached.DataMember = GridControl.DataMember;
                    attached.DataSource = ds;
                }
                finally { syncing = false; }
                ShowFocus();
            }
        }

        void OnListChanged(object sender, ListChangedEventArgs e)
        {
            if (e.ListChangedType == ListChangedType.PropertyDescriptorChanged || e.ListChangedType == ListChangedType.PropertyDescriptorAdded || e.ListChangedType == ListChangedType.PropertyDescriptorDeleted)
                fields = ListBindingHelper.GetListItemProperties(list);
            if (e.ListChangedType == ListChangedType.Reset || e.ListChangedType == ListChangedType.ItemDeleted)
            {
                if (focused >= DataRowCount) focused = DataRowCount > 0 ? DataRowCount - 1 : GridControl.InvalidRowHandle;
            }

        }

        public void PopulateColumns()
        {
            if (fields == null) return;
            var keep = Columns.ToList();
            foreach (var c in keep) c.View = null;
            Columns.Clear();
            foreach (PropertyDescriptor p in fields)
            {
                if (typeof(IList).IsAssignableFrom(p.PropertyType) && p.PropertyType != typeof(byte[])) continue;
                Columns.Add(new GridColumn { FieldName = p.Name, Name = "col" + p.Name, Visible = true });
            }
        }
        /// <summary>
        /// The dataSource argument is ignored here, and columns are rebuilt from the fields of the
        /// list that is already bound. In DevExpress, this overload creates columns from the fields
        /// of the data source that is passed in.
        /// </summary>
        public void PopulateColumns(object dataSource) { PopulateColumns(); }

        internal Type FieldType(string fieldName)
        {
            var p = Field(fieldName);
            return p == null ? typeof(object) : p.PropertyType;
        }

        PropertyDescriptor Field(string fieldName)
        {
            if (fields == null || string.IsNullOrEmpty(fieldName)) return null;
            return fields.Find(fieldName, true);
        }

        internal override void Attach()
        {
            var table = Table;
            if (table == attached || table == null) return;
            attached = table;
            table.CellFormatting += OnCellFormatting;
            table.CellValueChanged += OnTableCellValueChanged;
            table.CurrentCellDirtyStateChanged += OnTableDirty;
            table.CurrentCellChanged += OnTableCurrentCellChanged;
            table.CellBeginEdit += OnTableCellBeginEdit;
            table.EditingControlShowing += (s, e) => { if (ShownEditor != null) ShownEditor(this, EventArgs.Empty); };
            table.CellEndEdit += OnTableCellEndEdit;
            table.CellValidating += OnTableCellValidating;
            table.RowValidating += OnTableRowValidating;
            table.UserDeletingRow += OnTableUserDeletingRow;
            table.DataError += (s, e) => { e.ThrowException = false; };
            // The table reports the whole selection at once, so no single row is named.
            table.SelectionChanged += (s, e) => { if (SelectionChanged != null) SelectionChanged(this, new DevExpress.Data.SelectionChangedEventArgs { ControllerRow = GridControl.InvalidRowHandle }); };
            // EndSorting is raised on every column header click, whether or not the click changed
            // the order. DevExpress raises it only after a sort operation finishes.
            table.ColumnHeaderMouseClick += (s, e) => { if (EndSorting != null) EndSorting(this, EventArgs.Empty); };
            table.KeyDown += (s, e) => RaiseKeyDown(e);
            table.KeyUp += (s, e) => RaiseKeyUp(e);
            table.KeyPress += (s, e) => RaiseKeyPress(e);
            table.Click += (s, e) => RaiseClick(e);
            table.DoubleClick += (s, e) => RaiseDoubleClick(e);
            table.MouseDown += (s, e) => RaiseMouseDown(e);
            table.MouseUp += (s, e) => RaiseMouseUp(e);
            table.GotFocus += (s, e) => RaiseGotFocus(e);
            GridControl.Find.FindEdit.TextChanged += (s, e) => ApplyFindFilter(GridControl.Find.FindEdit.Text);
            AttachView(table);
            ApplyOptions();
            RebuildShown();
        }
        internal virtual void AttachView(DataGridView table) { }

        // Makes the DataGridView's columns from this view's columns.
        internal void RebuildShown()
        {
            var table = attached;
            if (table == null) return;
            table.Columns.Clear();
            foreach (var c in Columns)
            {
                var p = c.IsUnbound ? null : Field(c.FieldName);
                DataGridViewColumn shown = p != null && (p.PropertyType == typeof(bool) || p.PropertyType == typeof(bool?))
                    ? (DataGridViewColumn)new DataGridViewCheckBoxColumn() : new DataGridViewTextBoxColumn { CellTemplate = new EditorCell() };
                shown.Name = string.IsNullOrEmpty(c.Name) ? c.FieldName : c.Name;
                shown.DataPropertyName = p != null ? p.Name : null;
                shown.Tag = c;
                c.Shown = shown;
                table.Columns.Add(shown);
                c.Apply();
            }
            ApplyColumnOrder();
        }

        internal void ApplyColumnOrder()
        {
            if (attached == null) return;
            int i = 0;
            foreach (var c in Columns.Where(c => c.Visible).OrderBy(c => c.VisibleIndex < 0 ? int.MaxValue : c.VisibleIndex).ToList())
                if (c.Shown != null && c.Shown.DataGridView != null) { c.Apply(); c.Shown.DisplayIndex = i++; }
            foreach (var c in Columns.Where(c => !c.Visible)) c.Apply();
        }

        internal virtual void ApplyOptions()
        {
            if (attached == null) return;
            attached.ReadOnly = !OptionsBehavior.Editable || OptionsBehavior.ReadOnly;
            attached.MultiSelect = OptionsSelection.MultiSelect;
        }

        public void Refresh() { if (attached != null) attached.Invalidate(); }
        /// <summary>
        /// RefreshData only repaints the attached DataGridView in this stub. DevExpress instead
        /// reloads the view's rows from its data source.
        /// </summary>
        public override void RefreshData() { if (list is DataView) { } if (attached != null) attached.Refresh(); }
        public void RefreshRow(int rowHandle) { if (attached != null && rowHandle >= 0 && rowHandle < attached.Rows.Count) attached.InvalidateRow(rowHandle); }
        public void InvalidateRow(int rowHandle) { RefreshRow(rowHandle); }

        // ---- rows ----

        bool IsPendingNew(object row)
        {
            var drv = row as DataRowView;
            return drv != null ? drv.IsNew : row != null && row == pendingNew;
        }

        public int DataRowCount
        {
            get
            {
                if (list == null) return 0;
                int n = list.Count;
                return n > 0 && IsPendingNew(list[n - 1]) ? n - 1 : n;
            }
        }
        public virtual int RowCount { get { return DataRowCount; } }

        public bool IsValidRowHandle(int rowHandle) { return rowHandle == GridControl.NewItemRowHandle ? GetRow(rowHandle) != null : rowHandle >= 0 && rowHandle < DataRowCount; }
        public bool IsNewItemRow(int rowHandle) { return rowHandle == GridControl.NewItemRowHandle; }
        public bool IsDataRow(int rowHandle) { return rowHandle >= 0 && rowHandle < DataRowCount; }
        public bool IsFilterRow(int rowHandle) { return rowHandle == GridControl.AutoFilterRowHandle; }
        /// <summary>
        /// This base view always answers false. In DevExpress, a grouped grid gives group rows
        /// negative row handles, and IsGroupRow returns true for them.
        /// </summary>
        public virtual bool IsGroupRow(int rowHandle) { return false; }
        public int GetRowHandle(int listSourceIndex) { return listSourceIndex >= 0 && listSourceIndex < DataRowCount ? listSourceIndex : GridControl.InvalidRowHandle; }
        /// <summary>
        /// The row handle itself is returned here. That is the row's position in the bound list,
        /// which becomes the sorted order once a DataView sort is applied. DevExpress maps a handle
        /// to the row's index in the data source, and that index does not change when the view is
        /// sorted.
        /// </summary>
        public int GetDataSourceRowIndex(int rowHandle) { return IsDataRow(rowHandle) ? rowHandle : -1; }
        public int GetVisibleIndex(int rowHandle) { return rowHandle; }
        public int GetVisibleRowHandle(int visibleIndex) { return GetRowHandle(visibleIndex); }

        public object GetRow(int rowHandle)
        {
            if (list == null) return null;
            if (rowHandle == GridControl.NewItemRowHandle)
            {
                int n = list.Count;
                return n > 0 && IsPendingNew(list[n - 1]) ? list[n - 1] : null;
            }
            return rowHandle >= 0 && rowHandle < DataRowCount ? list[rowHandle] : null;
        }
        public DataRow GetDataRow(int rowHandle) { var drv = GetRow(rowHandle) as DataRowView; return drv == null ? null : drv.Row; }
        public object GetFocusedRow() { return GetRow(FocusedRowHandle); }
        public DataRow GetFocusedDataRow() { return GetDataRow(FocusedRowHandle); }

        public object GetRowCellValue(int rowHandle, GridColumn column)
        {
            return column == null ? null : CellValue(GetRow(rowHandle), rowHandle, column, column.FieldName);
        }
        public object GetRowCellValue(int rowHandle, string fieldName)
        {
            return CellValue(GetRow(rowHandle), rowHandle, Columns.ColumnByFieldName(fieldName), fieldName);
        }
        public object GetFocusedRowCellValue(GridColumn column) { return GetRowCellValue(FocusedRowHandle, column); }
        public object GetFocusedRowCellValue(string fieldName) { return GetRowCellValue(FocusedRowHandle, fieldName); }
        public object GetListSourceRowCellValue(int listSourceRowIndex, string fieldName) { return GetRowCellValue(listSourceRowIndex, fieldName); }
        public object GetListSourceRowCellValue(int listSourceRowIndex, GridColumn column) { return GetRowCellValue(listSourceRowIndex, column); }

        object CellValue(object row, int rowHandle, GridColumn column, string fieldName)
        {
            if (row == null) return null;
            if (column != null && column.IsUnbound) return UnboundValue(row, rowHandle, column);
            var p = Field(fieldName);
            return p == null ? null : p.GetValue(row);
        }

        object UnboundValue(object row, int rowHandle, GridColumn column)
        {
            object stored;
            unboundValues.TryGetValue(Tuple.Create(row, column), out stored);
            // An UnboundExpression is evaluated here with DataColumn expression syntax, through a
            // scratch DataTable, and any error gives null. DevExpress evaluates these expressions
            // in its own criteria language, so a function that exists only in that language yields
            // null in this stub.
            if (!string.IsNullOrEmpty(column.UnboundExpression)) stored = Evaluate(row, column.UnboundExpression);
            if (CustomUnboundColumnData == null) return stored;
            var e = new CustomColumnDataEventArgs(column, list.IndexOf(row), row, stored, true);
            CustomUnboundColumnData(this, e);
            return e.Value;
        }

        // An unbound column's expression over the row's fields, worked out by a DataColumn expression.
        object Evaluate(object row, string expression)
        {
            try
            {
                var scratch = new DataTable();
                foreach (PropertyDescriptor p in fields)
                    scratch.Columns.Add(p.Name, Nullable.GetUnderlyingType(p.PropertyType) ?? p.PropertyType);
                var result = scratch.Columns.Add("\u0001result", typeof(object), expression);
                var values = scratch.NewRow();
                foreach (PropertyDescriptor p in fields) values[p.Name] = p.GetValue(row) ?? DBNull.Value;
                scratch.Rows.Add(values);
                return values[result];
            }
            catch (Exception) { return null; }
        }

        public void SetRowCellValue(int rowHandle, GridColumn column, object value)
        {
            if (column == null) return;
            var row = GetRow(rowHandle);
            if (row == null) return;
            if (column.IsUnbound)
            {
                unboundValues[Tuple.Create(row, column)] = value;
                if (CustomUnboundColumnData != null) CustomUnboundColumnData(this, new CustomColumnDataEventArgs(column, list.IndexOf(row), row, value, false));
            }
            else
            {
                var p = Field(column.FieldName);
                if (p == null || p.IsReadOnly) return;
                p.SetValue(row, ConvertTo(value, p.PropertyType));
            }
            RefreshRow(rowHandle);
            RaiseCellValueChanged(rowHandle, column, value);
        }
        public void SetRowCellValue(int rowHandle, string fieldName, object value)
        {
            var column = Columns.ColumnByFieldName(fieldName);
            if (column != null) { SetRowCellValue(rowHandle, column, value); return; }
            var row = GetRow(rowHandle);
            var p = Field(fieldName);
            if (row != null && p != null && !p.IsReadOnly) { p.SetValue(row, ConvertTo(value, p.PropertyType)); RefreshRow(rowHandle); }
        }
        public void SetFocusedRowCellValue(GridColumn column, object value) { SetRowCellValue(FocusedRowHandle, column, value); }
        public void SetFocusedRowCellValue(string fieldName, object value) { SetRowCellValue(FocusedRowHandle, fieldName, value); }
        public object FocusedValue { get { return FocusedColumn == null ? null : GetRowCellValue(FocusedRowHandle, FocusedColumn); } }

        static object ConvertTo(object value, Type type)
        {
            if (value == null || value == DBNull.Value) return type.IsValueType && Nullable.GetUnderlyingType(type) == null ? (object)DBNull.Value : null;
            var target = Nullable.GetUnderlyingType(type) ?? type;
            if (target == typeof(object) || target.IsInstanceOfType(value)) return value;
            try { return System.Convert.ChangeType(value, target, CultureInfo.CurrentCulture); }
            catch (Exception) { return value; }
        }

        public string GetRowCellDisplayText(int rowHandle, GridColumn column)
        {
            if (column == null) return string.Empty;
            return DisplayText(rowHandle, column, GetRowCellValue(rowHandle, column));
        }
        public string GetRowCellDisplayText(int rowHandle, string fieldName) { return GetRowCellDisplayText(rowHandle, Columns.ColumnByFieldName(fieldName)); }
        public string GetFocusedDisplayText() { return GetRowCellDisplayText(FocusedRowHandle, FocusedColumn); }

        // The text a cell shows: the lookup's display text for a lookup column, else the value in its display format.
        internal string DisplayText(int rowHandle, GridColumn column, object value)
        {
            string text = null;
            LookupText(column, value, ref text);
            if (text == null) text = CellText.Of(column.DisplayFormat, value);
            return text;
        }
        partial void LookupText(GridColumn column, object value, ref string text);

        // ---- focus and selection ----

        public virtual int FocusedRowHandle
        {
            get { return focused; }
            set
            {
                if (value >= 0) value = DataRowCount == 0 ? GridControl.InvalidRowHandle : Math.Min(value, DataRowCount - 1);
                else if (value != GridControl.NewItemRowHandle) value = GridControl.InvalidRowHandle;
                SetFocused(value);
                ShowFocus();
            }
        }

        void SetFocused(int value)
        {
            if (value == focused) return;
            int prev = focused;
            focused = value;
            if (FocusedRowChanged != null) FocusedRowChanged(this, new FocusedRowChangedEventArgs(prev, value));
        }

        void ShowFocus()
        {
            var table = attached;
            if (table == null || syncing) return;
            int index = focused == GridControl.NewItemRowHandle ? (GetRow(focused) != null ? list.Count - 1 : table.Rows.Count - 1) : focused;
            if (index < 0 || index >= table.Rows.Count) return;
            var cell = table.CurrentCell != null && table.CurrentCell.RowIndex == index ? table.CurrentCell : null;
            if (cell != null) return;
            var column = table.Columns.Cast<DataGridViewColumn>().Where(c => c.Visible).OrderBy(c => c.DisplayIndex).FirstOrDefault();
            if (column == null) return;
            syncing = true;
            try { table.CurrentCell = table.Rows[index].Cells[column.Index]; }
            catch (InvalidOperationException) { }
            finally { syncing = false; }
        }

        void OnTableCurrentCellChanged(object sender, EventArgs e)
        {
            if (syncing) return;
            var cell = attached.CurrentCell;
            if (cell == null) return;
            var row = attached.Rows[cell.RowIndex];
            SetFocused(row.IsNewRow || cell.RowIndex >= DataRowCount ? GridControl.NewItemRowHandle : cell.RowIndex);
        }

        public GridColumn FocusedColumn
        {
            get
            {
                if (attached == null || attached.CurrentCell == null) return focusedColumn ?? Columns.FirstOrDefault(c => c.Visible);
                return attached.Columns[attached.CurrentCell.ColumnIndex].Tag as GridColumn;
            }
            set
            {
                var prev = FocusedColumn;
                focusedColumn = value;
                if (attached != null && value != null && value.Shown != null && value.Shown.Visible && attached.CurrentCell != null)
                    attached.CurrentCell = attached.Rows[attached.CurrentCell.RowIndex].Cells[value.Shown.Index];
                if (prev != value && FocusedColumnChanged != null) FocusedColumnChanged(this, new FocusedColumnChangedEventArgs(prev, value));
            }
        }
        GridColumn focusedColumn;

        public void MoveFirst() { FocusedRowHandle = 0; }
        public void MoveLast() { FocusedRowHandle = DataRowCount - 1; }
        public void MoveNext() { if (focused >= 0) FocusedRowHandle = focused + 1; }
        public void MovePrev() { if (focused > 0) FocusedRowHandle = focused - 1; }
        public void MoveBy(int delta) { FocusedRowHandle = Math.Max(0, focused + delta); }
        public void MakeRowVisible(int rowHandle) { MakeRowVisible(rowHandle, false); }
        public void MakeRowVisible(int rowHandle, bool invalidate)
        {
            if (attached != null && rowHandle >= 0 && rowHandle < attached.Rows.Count)
                try { attached.FirstDisplayedScrollingRowIndex = rowHandle; } catch (InvalidOperationException) { }
        }
        public int TopRowIndex
        {
            get { return attached == null ? 0 : Math.Max(0, attached.FirstDisplayedScrollingRowIndex); }
            set { MakeRowVisible(value); }
        }

        public int[] GetSelectedRows()
        {
            var handles = new SortedSet<int>();
            if (attached != null)
            {
                foreach (DataGridViewRow r in attached.SelectedRows) if (r.Index < DataRowCount) handles.Add(r.Index);
                foreach (DataGridViewCell c in attached.SelectedCells) if (c.RowIndex < DataRowCount) handles.Add(c.RowIndex);
            }
            if (handles.Count == 0 && focused >= 0) handles.Add(focused);
            return handles.ToArray();
        }
        public int SelectedRowsCount { get { return GetSelectedRows().Length; } }
        public bool IsRowSelected(int rowHandle) { return Array.IndexOf(GetSelectedRows(), rowHandle) >= 0; }
        public void SelectRow(int rowHandle)
        {
            if (attached != null && rowHandle >= 0 && rowHandle < attached.Rows.Count) attached.Rows[rowHandle].Selected = true;
        }
        public void UnselectRow(int rowHandle)
        {
            if (attached != null && rowHandle >= 0 && rowHandle < attached.Rows.Count) attached.Rows[rowHandle].Selected = false;
        }
        public void SelectRange(int startRowHandle, int endRowHandle)
        {
            for (int h = Math.Min(startRowHandle, endRowHandle); h <= Math.Max(startRowHandle, endRowHandle); h++) SelectRow(h);
        }
        public void SelectAll() { if (attached != null) attached.SelectAll(); }
        public void ClearSelection() { if (attached != null) attached.ClearSelection(); }

        // ---- editing ----

        public virtual object EditingValue
        {
            get { return attached != null && attached.IsCurrentCellInEditMode ? attached.CurrentCell.EditedFormattedValue : FocusedValue; }
            set { if (attached != null && attached.EditingControl != null) attached.EditingControl.Text = Convert.ToString(value); }
        }
        public bool IsEditing { get { return attached != null && attached.IsCurrentCellInEditMode; } }
        public override void ShowEditor() { if (attached != null && attached.CurrentCell != null) attached.BeginEdit(true); }
        public override void HideEditor() { if (attached != null) attached.CancelEdit(); }
        public override void CloseEditor() { PostEditor(); }
        public override bool PostEditor()
        {
            if (attached == null || !attached.IsCurrentCellInEditMode) return true;
            return attached.EndEdit();
        }

        public virtual void AddNewRow()
        {
            if (!UpdateCurrentRow() || boundList == null || !boundList.AllowNew) return;
            if (GetRow(GridControl.NewItemRowHandle) == null)
            {
                var cm = attached != null && attached.DataSource != null && attached.BindingContext != null
                    ? attached.BindingContext[attached.DataSource, attached.DataMember] as CurrencyManager : null;
                syncing = true;
                try { if (cm != null && cm.List == list) cm.AddNew(); else boundList.AddNew(); }
                finally { syncing = false; }
            }
            pendingNew = list[list.Count - 1];
            SetFocused(GridControl.NewItemRowHandle);
            ShowFocus();
            StartNewRow();
        }
        internal virtual void RaiseInitNewRow(int rowHandle) { }

        // The new item row's first edit: InitNewRow fills its defaults.
        void StartNewRow()
        {
            var row = GetRow(GridControl.NewItemRowHandle);
            if (row == null || row == touchedNew) return;
            touchedNew = row;
            RaiseInitNewRow(GridControl.NewItemRowHandle);
        }

        // Ends the focused row's edit after ValidateRow passes; False keeps the row in edit.
        public virtual bool UpdateCurrentRow()
        {
            if (!PostEditor()) return false;
            int handle = focused;
            var row = GetRow(handle);
            if (row == null) return true;
            var drv = row as DataRowView;
            bool editing = drv != null ? drv.IsEdit || drv.IsNew : IsPendingNew(row);
            if (!editing || IsPendingNew(row) && row != touchedNew) return true;
            if (!RowIsValid(handle, row)) return false;
            var cm = attached != null && attached.BindingContext != null && attached.DataSource != null
                ? attached.BindingContext[attached.DataSource, attached.DataMember] as CurrencyManager : null;
            syncing = true;
            try
            {
                if (cm != null && cm.List == list && cm.Position == list.IndexOf(row)) cm.EndCurrentEdit();
                var editable = row as IEditableObject;
                if (editable != null && (drv == null || drv.IsEdit || drv.IsNew)) editable.EndEdit();
                var cancel = list as ICancelAddNew;
                if (cancel != null) cancel.EndNew(list.IndexOf(row));
            }
            finally { syncing = false; }
            if (row == pendingNew) pendingNew = null;
            if (handle == GridControl.NewItemRowHandle) SetFocused(list.IndexOf(row));
            // Mono's DataGridView shows a committed new row twice; a reset lays its rows anew.
            if (cm != null && attached.Rows.Count != list.Count) { syncing = true; try { cm.Refresh(); } finally { syncing = false; } ShowFocus(); }
            return true;
        }
        public void CancelUpdateCurrentRow()
        {
            var row = GetRow(focused);
            var editable = row as IEditableObject;
            if (editable != null) editable.CancelEdit();
            if (row == pendingNew) pendingNew = null;
            if (focused == GridControl.NewItemRowHandle) SetFocused(DataRowCount > 0 ? DataRowCount - 1 : GridControl.InvalidRowHandle);
        }

        internal bool RowIsValid(int handle, object row)
        {
            var e = new ValidateRowEventArgs(handle, row);
            if (ValidateRow != null) ValidateRow(this, e);
            if (e.Valid) return true;
            bool accept = false;
            OnInvalidRow(e, ref accept);
            return accept;
        }
        partial void OnInvalidRow(ValidateRowEventArgs e, ref bool accept);

        void OnTableRowValidating(object sender, DataGridViewCellCancelEventArgs e)
        {
            if (syncing || e.RowIndex < 0 || e.RowIndex >= attached.Rows.Count || attached.Rows[e.RowIndex].IsNewRow) return;
            var row = e.RowIndex < list.Count ? list[e.RowIndex] : null;
            var drv = row as DataRowView;
            if (row == null || !(drv != null ? drv.IsEdit || drv.IsNew : IsPendingNew(row)) || IsPendingNew(row) && row != touchedNew) return;
            int handle = IsPendingNew(row) ? GridControl.NewItemRowHandle : e.RowIndex;
            if (!RowIsValid(handle, row)) e.Cancel = true;
            else if (row == pendingNew) pendingNew = null;
        }

        void OnTableCellBeginEdit(object sender, DataGridViewCellCancelEventArgs e)
        {
            var column = attached.Columns[e.ColumnIndex].Tag as GridColumn;
            if (column != null && column.ReadOnly) { e.Cancel = true; return; }
            if (attached.Rows[e.RowIndex].IsNewRow || e.RowIndex >= DataRowCount) { SetFocused(GridControl.NewItemRowHandle); StartNewRow(); }
            if (ShowingEditor == null) return;
            var args = new CancelEventArgs();
            ShowingEditor(this, args);
            e.Cancel = args.Cancel;
        }

        void OnTableCellEndEdit(object sender, DataGridViewCellEventArgs e)
        {
            var column = attached.Columns[e.ColumnIndex].Tag as GridColumn;
            if (column != null && column.IsUnbound && e.RowIndex < list.Count)
            {
                var value = attached.Rows[e.RowIndex].Cells[e.ColumnIndex].Value;
                var row = list[e.RowIndex];
                unboundValues[Tuple.Create(row, column)] = value;
                if (CustomUnboundColumnData != null) CustomUnboundColumnData(this, new CustomColumnDataEventArgs(column, e.RowIndex, row, value, false));
                RaiseCellValueChanged(e.RowIndex, column, value);
            }
        }

        // ValidatingEditor runs before a cell's edited value is taken; an invalid value keeps the editor open.
        void OnTableCellValidating(object sender, DataGridViewCellValidatingEventArgs e)
        {
            if (syncing || !attached.IsCurrentCellInEditMode) return;
            var column = attached.Columns[e.ColumnIndex].Tag as GridColumn;
            object value = e.FormattedValue;
            bool valid = true;
            string errorText = null;
            ValidateEditor(column, ref value, ref valid, ref errorText);
            attached.Rows[e.RowIndex].Cells[e.ColumnIndex].ErrorText = valid ? string.Empty : errorText ?? "Invalid value";
            if (!valid) e.Cancel = true;
            else if (!object.Equals(value, e.FormattedValue) && attached.EditingControl != null) attached.EditingControl.Text = Convert.ToString(value);
        }
        partial void ValidateEditor(GridColumn column, ref object value, ref bool valid, ref string errorText);

        void OnTableDirty(object sender, EventArgs e)
        {
            if (CellValueChanging == null || attached.CurrentCell == null || !attached.IsCurrentCellDirty) return;
            var column = attached.Columns[attached.CurrentCell.ColumnIndex].Tag as GridColumn;
            CellValueChanging(this, new CellValueChangedEventArgs(FocusedRowHandle, column, attached.CurrentCell.EditedFormattedValue));
        }

        void OnTableCellValueChanged(object sender, DataGridViewCellEventArgs e)
        {
            if (syncing || e.RowIndex < 0 || e.ColumnIndex < 0) return;
            var column = attached.Columns[e.ColumnIndex].Tag as GridColumn;
            if (column == null || column.IsUnbound) return;
            int handle = e.RowIndex < DataRowCount ? e.RowIndex : GridControl.NewItemRowHandle;
            RaiseCellValueChanged(handle, column, GetRowCellValue(handle, column));
        }

        internal void RaiseCellValueChanged(int rowHandle, GridColumn column, object value)
        {
            if (CellValueChanged != null) CellValueChanged(this, new CellValueChangedEventArgs(rowHandle, column, value));
        }

        void OnCellFormatting(object sender, DataGridViewCellFormattingEventArgs e)
        {
            if (e.RowIndex < 0 || e.ColumnIndex < 0 || list == null || e.RowIndex >= list.Count) return;
            var column = attached.Columns[e.ColumnIndex].Tag as GridColumn;
            if (column == null) return;
            int handle = e.RowIndex < DataRowCount ? e.RowIndex : GridControl.NewItemRowHandle;
            object value = column.IsUnbound ? GetRowCellValue(handle, column) : e.Value;
            if (!(attached.Columns[e.ColumnIndex] is DataGridViewCheckBoxColumn))
            {
                e.Value = DisplayText(handle, column, value);
                e.FormattingApplied = true;
            }
            StyleCell(handle, column, value, e.CellStyle);
        }
        internal virtual void StyleCell(int rowHandle, GridColumn column, object value, DataGridViewCellStyle style) { }

        void OnTableUserDeletingRow(object sender, DataGridViewRowCancelEventArgs e)
        {
            if (!AllowDelete) e.Cancel = true;
        }
        internal virtual bool AllowDelete { get { return OptionsBehavior.Editable && !OptionsBehavior.ReadOnly; } }

        public virtual void DeleteRow(int rowHandle)
        {
            var row = GetRow(rowHandle);
            if (row == null) return;
            if (row == pendingNew || IsPendingNew(row)) { CancelUpdateCurrentRow(); var c = list as ICancelAddNew; if (c != null) c.CancelNew(list.IndexOf(row)); return; }
            list.RemoveAt(list.IndexOf(row));
        }
        public void DeleteSelectedRows()
        {
            var rows = GetSelectedRows().Select(GetRow).Where(r => r != null).ToList();
            foreach (var r in rows) { int i = list.IndexOf(r); if (i >= 0) DeleteRow(i); }
        }

        // ---- sorting, filtering, find panel ----

        DataView Rows { get { return list as DataView; } }

        public void BeginSort() { BeginUpdate(); }
        public void EndSort() { ApplySorting(); EndUpdate(); if (EndSorting != null) EndSorting(this, EventArgs.Empty); }
        public void ClearSorting() { foreach (var c in Columns) c.SortOrder = DevExpress.Data.ColumnSortOrder.None; }
        internal void ApplySorting()
        {
            // Sorting takes effect only when the bound list is a DataView, and it works by writing
            // the DataView's own Sort property, which reorders the source for every other consumer
            // too. DevExpress sorts any list inside the grid and leaves the source's Sort
            // unchanged. The string is built from the sorted columns in SortIndex order, with
            // unset indices last. For example, Name ascending with SortIndex 1 and Age descending
            // with SortIndex 0 give "[Age] DESC, [Name]".
            if (Rows == null || UpdateDepth > 0) return;
            var sorted = Columns.Where(c => c.SortOrder != DevExpress.Data.ColumnSortOrder.None && Field(c.FieldName) != null)
                .OrderBy(c => c.SortIndex < 0 ? int.MaxValue : c.SortIndex)
                .Select(c => "[" + c.FieldName + "]" + (c.SortOrder == DevExpress.Data.ColumnSortOrder.Descending ? " DESC" : ""));
            Rows.Sort = string.Join(", ", sorted);
        }

        string filterText = string.Empty, findText = string.Empty;
        public bool ActiveFilterEnabled { get { return filterEnabled; } set { filterEnabled = value; ApplyFilter(); } }
        bool filterEnabled = true;
        public string ActiveFilterString { get { return filterText; } set { filterText = value ?? string.Empty; ApplyFilter(); if (ColumnFilterChanged != null) ColumnFilterChanged(this, EventArgs.Empty); } }
        public string RowFilter { get { return ActiveFilterString; } set { ActiveFilterString = value; } }
        public CriteriaOperator ActiveFilterCriteria
        {
            get { return CriteriaOperator.Parse(filterText); }
            set { ActiveFilterString = CriteriaOperator.ToString(value); }
        }
        public ViewFilter ActiveFilter { get { return new ViewFilter(this); } }
        public void ClearColumnsFilter() { ActiveFilterString = string.Empty; }

        public string FindFilterText { get { return findText; } set { ApplyFindFilter(value); } }
        public void ApplyFindFilter(string text)
        {
            findText = text ?? string.Empty;
            if (GridControl != null && GridControl.Find.FindEdit.Text != findText) GridControl.Find.FindEdit.Text = findText;
            ApplyFilter();
        }
        /// <summary>
        /// The column is ignored and the find panel is shown instead. DevExpress opens its filter
        /// editor dialog for the view at this point.
        /// </summary>
        public void ShowFilterEditor(GridColumn column) { ShowFindPanel(); }
        public void ShowFindPanel() { if (GridControl != null) GridControl.Find.Visible = true; }
        public void HideFindPanel() { if (GridControl != null) { GridControl.Find.Visible = false; } ApplyFindFilter(string.Empty); }
        public bool IsFindPanelVisible { get { return GridControl != null && GridControl.Find.Visible; } }

        // The view's filter and the find panel's text, as the DataView's row filter.
        void ApplyFilter()
        {
            // Filtering works only for a DataView, by writing its RowFilter property, so the
            // source itself is filtered for every other consumer. The filter string is read as a
            // DataColumn expression, not in the DevExpress criteria language, and a string the
            // DataView rejects silently removes all filtering. DevExpress filters any list inside
            // the grid without changing the source. The find text becomes one LIKE test per
            // visible bound column, combined with OR, and the result is joined to the view filter
            // with AND. Quotes are doubled, and the characters [, * and % are bracketed so they
            // match literally. For example, "a*b" on columns Name and City gives "(CONVERT([Name],
            // 'System.String') LIKE '%a[*]b%' OR CONVERT([City], 'System.String') LIKE
            // '%a[*]b%')".
            if (Rows == null) return;
            var parts = new List<string>();
            if (filterEnabled && filterText.Length > 0) parts.Add("(" + filterText + ")");
            if (findText.Length > 0)
            {
                var like = findText.Replace("'", "''").Replace("[", "[[]").Replace("*", "[*]").Replace("%", "[%]");
                var any = Columns.Where(c => c.Visible && !c.IsUnbound && Field(c.FieldName) != null)
                    .Select(c => "CONVERT([" + c.FieldName + "], 'System.String') LIKE '%" + like + "%'").ToList();
                if (any.Count > 0) parts.Add("(" + string.Join(" OR ", any) + ")");
            }
            try { Rows.RowFilter = string.Join(" AND ", parts); }
            catch (Exception) { Rows.RowFilter = string.Empty; }
        }
    }

    // The text of a value in a display format (the format's members are the editors' FormatInfo).
    internal static partial class CellText
    {
        internal static string Of(FormatInfo format, object value)
        {
            string text = null;
            if (format != null && value != null && value != DBNull.Value) Format(format, value, ref text);
            return text ?? (value == null || value == DBNull.Value ? string.Empty : Convert.ToString(value, CultureInfo.CurrentCulture));
        }
        static partial void Format(FormatInfo format, object value, ref string text);
    }

    // The view's active filter, as the callers read and clear it.
    public class ViewFilter
    {
        readonly ColumnView view;
        internal ViewFilter(ColumnView view) { this.view = view; }
        public string Expression { get { return view.ActiveFilterString; } }
        public CriteriaOperator Criterion { get { return view.ActiveFilterCriteria; } }
        public bool IsEmpty { get { return view.ActiveFilterString.Length == 0; } }
        public void Clear() { view.ActiveFilterString = string.Empty; }
        public override string ToString() { return Expression; }
    }
}
