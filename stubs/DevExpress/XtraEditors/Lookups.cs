// Stand-in for DevExpress (not served here): the list editors (ComboBoxEdit, LookUpEdit,
// GridLookUpEdit, SearchLookUpEdit, CheckedComboBoxEdit). A lookup shows DisplayMember and holds ValueMember.
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraEditors.Controls
{
    public enum HeaderClickMode { Default, ColumnSorting, AutoSearch, Sorting, SortColumn }
}

namespace DevExpress.XtraEditors
{
    // Reads rows and fields of any data source (DataTable, DataView, BindingSource, lists).
    internal static class ListData
    {
        public static IList GetList(object dataSource)
        {
            if (dataSource == null) return null;
            object list = dataSource is IListSource src ? src.GetList() : dataSource;
            if (list is IList l) return l;
            if (list is IEnumerable e) return e.Cast<object>().ToList();
            return null;
        }

        public static object GetValue(object row, string member)
        {
            if (row == null) return null;
            if (string.IsNullOrEmpty(member)) return row;
            if (row is DataRowView drv) return drv.Row.Table.Columns.Contains(member) ? drv[member] : null;
            if (row is DataRow dr) return dr.Table.Columns.Contains(member) ? dr[member] : null;
            var pd = TypeDescriptor.GetProperties(row).Find(member, true);
            return pd?.GetValue(row);
        }

        // Values that mean the same (1 and 1L, 5 and "5") are equal.
        public static bool ValuesEqual(object a, object b)
        {
            bool na = a == null || a is DBNull, nb = b == null || b is DBNull;
            if (na || nb) return na && nb;
            if (a.Equals(b)) return true;
            if (IsNumber(a) && IsNumber(b)) return Convert.ToDecimal(a) == Convert.ToDecimal(b);
            return string.Equals(Convert.ToString(a, CultureInfo.InvariantCulture), Convert.ToString(b, CultureInfo.InvariantCulture), StringComparison.Ordinal);
        }

        static bool IsNumber(object o) { return o is int || o is long || o is short || o is byte || o is decimal || o is double || o is float || o is uint || o is ulong || o is ushort || o is sbyte; }

        public static ListBox CreateListBox(int rows, int width, Font font)
        {
            var lb = new ListBox { IntegralHeight = false, BorderStyle = BorderStyle.FixedSingle, Font = font };
            lb.Size = new Size(width, Math.Max(3, rows) * lb.ItemHeight + 4);
            return lb;
        }
    }
}

namespace DevExpress.XtraEditors.Repository
{
    public class RepositoryItemComboBox : RepositoryItemPopupBase
    {
        public override string EditorTypeName { get { return "ComboBoxEdit"; } }
        public RepositoryItemComboBox() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public ComboBoxItemCollection Items { get; } = new ComboBoxItemCollection();
        public int DropDownRows { get; set; } = 7;
        /// <summary>
        /// Sorted and AutoComplete are only stored in this stub; in DevExpress, Sorted sorts the
        /// items and AutoComplete completes the typed text from the items.
        /// </summary>
        public bool Sorted { get; set; }
        public bool AutoComplete { get; set; } = true;
    }

    // The data side of a lookup: rows of DataSource, keyed by ValueMember and shown by DisplayMember.
    public class RepositoryItemLookUpEditBase : RepositoryItemPopupBase
    {
        object dataSource; string displayMember = "", valueMember = "";
        IBindingList watched;

        public object DataSource
        {
            get { return dataSource; }
            set
            {
                if (watched != null) watched.ListChanged -= OnListChanged;
                dataSource = value;
                watched = ListData.GetList(value) as IBindingList;
                if (watched != null) watched.ListChanged += OnListChanged;
                OnDataSourceChanged();
                OnPropertiesChanged();
            }
        }
        public string DisplayMember { get { return displayMember; } set { displayMember = value ?? ""; OnPropertiesChanged(); } }
        public string ValueMember { get { return valueMember; } set { valueMember = value ?? ""; OnPropertiesChanged(); } }
        public int DropDownRows { get; set; } = 7;
        /// <summary>
        /// BestFitMode, BestFitRowCount and SearchMode are only stored and change nothing in this
        /// stub, whereas in DevExpress they size the drop-down's columns and decide how typed text
        /// searches the rows.
        /// </summary>
        public BestFitMode BestFitMode { get; set; }
        public int BestFitRowCount { get; set; }
        public SearchMode SearchMode { get; set; }

        void OnListChanged(object sender, ListChangedEventArgs e) { OnPropertiesChanged(); }
        protected virtual void OnDataSourceChanged() { }

        public IList Rows { get { return ListData.GetList(dataSource) ?? new object[0]; } }
        public int RowCount { get { return Rows.Count; } }

        public int GetIndexByKeyValue(object keyValue)
        {
            var rows = Rows;
            for (int i = 0; i < rows.Count; i++) if (ListData.ValuesEqual(ListData.GetValue(rows[i], valueMember), keyValue)) return i;
            return -1;
        }

        public object GetDataSourceRowByKeyValue(object keyValue) { int i = GetIndexByKeyValue(keyValue); return i < 0 ? null : Rows[i]; }
        public object GetDataSourceRow(int index) { var rows = Rows; return index >= 0 && index < rows.Count ? rows[index] : null; }
        public object GetDataSourceValue(string fieldName, int rowIndex) { return ListData.GetValue(GetDataSourceRow(rowIndex), fieldName); }
        public object GetKeyValue(int rowIndex) { return ListData.GetValue(GetDataSourceRow(rowIndex), valueMember); }

        public object GetDataSourceRowByDisplayValue(object displayValue)
        {
            string text = Convert.ToString(displayValue);
            foreach (var row in Rows) if (string.Equals(Convert.ToString(ListData.GetValue(row, displayMember)), text, StringComparison.CurrentCultureIgnoreCase)) return row;
            return null;
        }

        public string GetRowText(object row) { return Convert.ToString(ListData.GetValue(row, displayMember), CultureInfo.CurrentCulture); }

        public override string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull) return NullText;
            var row = GetDataSourceRowByKeyValue(editValue);
            return row == null ? "" : GetRowText(row);
        }

        /// <summary>
        /// Empty in this stub; in DevExpress this call makes the item finish its initialization.
        /// </summary>
        public void ForceInitialize() { }
    }

    public class RepositoryItemLookUpEdit : RepositoryItemLookUpEditBase
    {
        /// <summary>
        /// In this stub the column list, ShowFooter, ShowLines, HeaderClickMode and
        /// AutoSearchColumnIndex have no effect, because the drop-down is a one-column list of
        /// display texts. In DevExpress, the LookUpEdit drop-down shows these columns with headers,
        /// lines and a footer.
        /// </summary>
        public LookUpColumnInfoCollection Columns { get; } = new LookUpColumnInfoCollection();
        public bool ShowFooter { get; set; } = true;
        public bool ShowLines { get; set; } = true;
        public HeaderClickMode HeaderClickMode { get; set; }
        public int AutoSearchColumnIndex { get; set; }

        public void PopulateColumns()
        {
            Columns.Clear();
            var rows = ListData.GetList(DataSource);
            if (rows == null) return;
            foreach (PropertyDescriptor pd in ListBindingHelper.GetListItemProperties(rows)) Columns.Add(new LookUpColumnInfo(pd.Name));
        }

        protected override void OnDataSourceChanged() { if (Columns.Count == 0) PopulateColumns(); }
    }

    // Lookups whose drop-down is a grid: View shows the data source's rows in a grid control of its own,
    // bound as soon as the data source is set, so that the view's columns are there to be set up.
    public class RepositoryItemGridLookUpEditBase : RepositoryItemLookUpEditBase
    {
        DevExpress.XtraGrid.Views.Grid.GridView view;
        DevExpress.XtraGrid.GridControl grid;

        public DevExpress.XtraGrid.Views.Grid.GridView View
        {
            get { return view ?? (view = new DevExpress.XtraGrid.Views.Grid.GridView()); }
            set { view = value; if (grid != null) { grid.MainView = View; grid.DataSource = DataSource; } }
        }
        public DevExpress.XtraGrid.Views.Grid.GridView PopupView { get { return View; } set { View = value; } }
        public void PopulateViewColumns() { View.PopulateColumns(); }

        internal DevExpress.XtraGrid.GridControl PopupGrid
        {
            get
            {
                if (grid == null) { grid = new DevExpress.XtraGrid.GridControl(); grid.MainView = View; grid.DataSource = DataSource; }
                return grid;
            }
        }

        protected override void OnDataSourceChanged() { PopupGrid.DataSource = DataSource; }
    }

    public class RepositoryItemGridLookUpEdit : RepositoryItemGridLookUpEditBase { }

    public class RepositoryItemSearchLookUpEdit : RepositoryItemGridLookUpEditBase
    {
    }

    public class RepositoryItemCheckedComboBoxEdit : RepositoryItemPopupBase
    {
        object dataSource; string displayMember = "", valueMember = "";
        public RepositoryItemCheckedComboBoxEdit() { Items.CollectionChanged += (s, e) => OnPropertiesChanged(); }
        public CheckedListBoxItemCollection Items { get; } = new CheckedListBoxItemCollection();
        public char SeparatorChar { get; set; } = ',';
        public string SelectAllItemCaption { get; set; }
        public bool SelectAllItemVisible { get; set; } = true;
        public bool AllowMultiSelect { get; set; }
        public int DropDownRows { get; set; } = 7;

        public object DataSource { get { return dataSource; } set { dataSource = value; ReloadItems(); } }
        public string DisplayMember { get { return displayMember; } set { displayMember = value ?? ""; ReloadItems(); } }
        public string ValueMember { get { return valueMember; } set { valueMember = value ?? ""; ReloadItems(); } }

        // Items made from the data source's rows.
        void ReloadItems()
        {
            var rows = ListData.GetList(dataSource);
            if (rows == null) return;
            Items.Clear();
            foreach (var row in rows)
                Items.Add(new CheckedListBoxItem(ListData.GetValue(row, valueMember), Convert.ToString(ListData.GetValue(row, displayMember))));
        }

        public string Separator { get { return SeparatorChar + " "; } }

        public override string GetDisplayText(object editValue)
        {
            if (editValue == null || editValue is DBNull || Convert.ToString(editValue) == "") return NullText;
            var values = SplitValues(editValue);
            var shown = values.Select(v => { var i = Items.Find(x => ListData.ValuesEqual(x.Value, v)); return i != null ? i.ToString() : v; });
            return string.Join(Separator, shown);
        }

        public string[] SplitValues(object editValue)
        {
            if (editValue is IEnumerable e && !(editValue is string)) return e.Cast<object>().Select(o => Convert.ToString(o, CultureInfo.InvariantCulture)).ToArray();
            return Convert.ToString(editValue, CultureInfo.InvariantCulture).Split(SeparatorChar).Select(s => s.Trim()).Where(s => s.Length > 0).ToArray();
        }

        public string JoinCheckedValues()
        {
            return string.Join(Separator, Items.Where(i => i.CheckState == CheckState.Checked).Select(i => Convert.ToString(i.Value, CultureInfo.InvariantCulture)));
        }
    }
}

namespace DevExpress.XtraEditors
{
    // A text edit with a list of items; the value is the picked item or the typed text.
    public class ComboBoxEdit : PopupBaseEdit
    {
        ListBox list;
        int lastIndex = -1;
        public event EventHandler SelectedIndexChanged;
        public event EventHandler SelectedValueChanged;

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemComboBox(); }
        public new RepositoryItemComboBox Properties { get { return (RepositoryItemComboBox)base.Properties; } }

        protected virtual IList ItemList { get { return Properties.Items; } }
        protected virtual object ItemValue(object item) { return item; }
        protected virtual string ItemText(object item) { return Convert.ToString(item, CultureInfo.CurrentCulture); }

        public int SelectedIndex
        {
            get
            {
                var items = ItemList;
                for (int i = 0; i < items.Count; i++) if (ListData.ValuesEqual(ItemValue(items[i]), EditValue)) return i;
                return -1;
            }
            set { var items = ItemList; EditValue = value >= 0 && value < items.Count ? ItemValue(items[value]) : null; }
        }

        public object SelectedItem
        {
            get { int i = SelectedIndex; return i < 0 ? null : ItemList[i]; }
            set { EditValue = value == null ? null : ItemValue(value); }
        }

        protected override void OnEditValueChanged()
        {
            base.OnEditValueChanged();
            int i = SelectedIndex;
            if (i != lastIndex) { lastIndex = i; SelectedIndexChanged?.Invoke(this, EventArgs.Empty); SelectedValueChanged?.Invoke(this, EventArgs.Empty); }
        }

        protected override string FormatValue(object v, bool editing)
        {
            foreach (var item in ItemList) if (ListData.ValuesEqual(ItemValue(item), v)) return ItemText(item);
            return base.FormatValue(v, editing);
        }

        // Typed text that names an item picks it; other text is the value as it stands.
        protected override void OnTextTyped(string text)
        {
            foreach (var item in ItemList) if (string.Equals(ItemText(item), text, StringComparison.CurrentCulture)) { SetEditValue(ItemValue(item)); return; }
            if (Properties.TextEditStyle == TextEditStyles.Standard) base.OnTextTyped(text);
        }

        protected override Control CreatePopupControl()
        {
            list = ListData.CreateListBox(Math.Min(Properties.DropDownRows, Math.Max(ItemList.Count, 1)), Width, Font);
            foreach (var item in ItemList) list.Items.Add(ItemText(item));
            list.SelectedIndex = SelectedIndex;
            list.Click += (s, e) => ClosePopup(true);
            list.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
            return list;
        }

        protected override object GetPopupValue()
        {
            var items = ItemList;
            return list != null && list.SelectedIndex >= 0 && list.SelectedIndex < items.Count ? ItemValue(items[list.SelectedIndex]) : EditValue;
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            if (!IsPopupOpen && !ReadOnly && !e.Alt && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && ItemList.Count > 0)
            {
                int i = SelectedIndex + (e.KeyCode == Keys.Down ? 1 : -1);
                SelectedIndex = Math.Max(0, Math.Min(ItemList.Count - 1, i));
                e.Handled = true;
                return;
            }
            base.OnKeyDown(e);
        }
    }

    // The lookups: the text shows the DisplayMember of the row whose ValueMember is the value.
    public class LookUpEditBase : PopupBaseEdit
    {
        ListBox list;
        TextBox filter;
        readonly List<int> shownRows = new List<int>();

        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEditBase(); }
        public new RepositoryItemLookUpEditBase Properties { get { return (RepositoryItemLookUpEditBase)base.Properties; } }

        protected override string FormatValue(object v, bool editing)
        {
            if (IsNull(v)) return "";
            var row = Properties.GetDataSourceRowByKeyValue(v);
            return row == null ? "" : Properties.GetRowText(row);
        }

        // A typed text that is some row's display text picks that row.
        protected override void OnTextTyped(string text)
        {
            if (text.Length == 0) { SetEditValue(null); return; }
            var row = Properties.GetDataSourceRowByDisplayValue(text);
            if (row != null) SetEditValue(ListData.GetValue(row, Properties.ValueMember));
        }

        protected override bool CommitText()
        {
            UpdateDisplayText();
            return true;
        }

        public object GetSelectedDataRow() { return Properties.GetDataSourceRowByKeyValue(EditValue); }
        public object GetDataSourceRowByKeyValue(object keyValue) { return Properties.GetDataSourceRowByKeyValue(keyValue); }
        public object GetColumnValue(string fieldName) { return ListData.GetValue(GetSelectedDataRow(), fieldName); }
        public int ItemIndex { get { return Properties.GetIndexByKeyValue(EditValue); } set { EditValue = Properties.GetKeyValue(value); } }

        protected virtual bool ShowsFilter { get { return false; } }

        protected override Control CreatePopupControl()
        {
            var p = Properties;
            // A DropDownRows value below 7 still gives seven rows here, or fewer when there are
            // fewer data rows, while DevExpress shows the row count that was set.
            int rows = Math.Min(Math.Max(p.DropDownRows, 7), Math.Max(p.RowCount, 1));
            list = ListData.CreateListBox(rows, Width, Font);
            list.Click += (s, e) => ClosePopup(true);
            list.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
            FillList("");
            if (!ShowsFilter) return list;
            var panel = new Panel { Size = new Size(list.Width, list.Height + 22) };
            filter = new TextBox { Dock = DockStyle.Top };
            filter.TextChanged += (s, e) => FillList(filter.Text);
            filter.KeyDown += (s, e) => { if (e.KeyCode == Keys.Down) list.Focus(); else if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
            list.Dock = DockStyle.Fill;
            panel.Controls.Add(list);
            panel.Controls.Add(filter);
            return panel;
        }

        // Shows the rows whose display text holds the filter text.
        void FillList(string text)
        {
            var rows = Properties.Rows;
            list.BeginUpdate();
            list.Items.Clear();
            shownRows.Clear();
            int current = Properties.GetIndexByKeyValue(EditValue);
            for (int i = 0; i < rows.Count; i++)
            {
                string t = Properties.GetRowText(rows[i]);
                if (text.Length > 0 && t.IndexOf(text, StringComparison.CurrentCultureIgnoreCase) < 0) continue;
                shownRows.Add(i);
                list.Items.Add(t);
                if (i == current) list.SelectedIndex = list.Items.Count - 1;
            }
            if (list.SelectedIndex < 0 && text.Length > 0 && list.Items.Count > 0) list.SelectedIndex = 0;
            list.EndUpdate();
        }

        protected override object GetPopupValue()
        {
            if (list == null || list.SelectedIndex < 0) return EditValue;
            return Properties.GetKeyValue(shownRows[list.SelectedIndex]);
        }

        protected override void OnKeyDown(KeyEventArgs e)
        {
            var p = Properties;
            if (!IsPopupOpen && !ReadOnly && !e.Alt && (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down) && p.RowCount > 0)
            {
                int i = p.GetIndexByKeyValue(EditValue) + (e.KeyCode == Keys.Down ? 1 : -1);
                EditValue = p.GetKeyValue(Math.Max(0, Math.Min(p.RowCount - 1, i)));
                e.Handled = true;
                return;
            }
            base.OnKeyDown(e);
        }
    }

    public class LookUpEdit : LookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemLookUpEdit(); }
        public new RepositoryItemLookUpEdit Properties { get { return (RepositoryItemLookUpEdit)base.Properties; } }
    }

    // The drop-down is the item's grid; a click or Enter on a row picks its ValueMember.
    public class GridLookUpEditBase : LookUpEditBase
    {
        DevExpress.XtraGrid.GridControl hooked;
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemGridLookUpEditBase(); }
        public new RepositoryItemGridLookUpEditBase Properties { get { return (RepositoryItemGridLookUpEditBase)base.Properties; } }
        // The grid belongs to the item and serves the next drop-down too.
        protected override void ReleasePopupControl(Control content) { Properties.PopupGrid.Parent = null; content.Dispose(); }

        protected override Control CreatePopupControl()
        {
            var p = Properties;
            var grid = p.PopupGrid;
            grid.Dock = DockStyle.Fill;
            if (hooked != grid)
            {
                hooked = grid;
                grid.Click += (s, e) => { if (IsPopupOpen) ClosePopup(true); };
                grid.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
            }
            var view = p.View;
            for (int h = 0; h < view.DataRowCount; h++)
                if (ListData.ValuesEqual(view.GetRowCellValue(h, p.ValueMember), EditValue)) { view.FocusedRowHandle = h; break; }
            var panel = new Panel { Size = new Size(Math.Max(Width, 400), 260) };
            panel.Controls.Add(grid);
            if (ShowsFilter)
            {
                var filter = new TextBox { Dock = DockStyle.Top, Text = view.FindFilterText ?? "" };
                filter.TextChanged += (s, e) => view.ApplyFindFilter(filter.Text);
                filter.KeyDown += (s, e) => { if (e.KeyCode == Keys.Down) grid.Focus(); else if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
                panel.Controls.Add(filter);
            }
            return panel;
        }

        protected override object GetPopupValue()
        {
            var view = Properties.View;
            int h = view.FocusedRowHandle;
            return h >= 0 && h < view.DataRowCount ? view.GetRowCellValue(h, Properties.ValueMember) : EditValue;
        }
    }

    public class GridLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemGridLookUpEdit(); }
        public new RepositoryItemGridLookUpEdit Properties { get { return (RepositoryItemGridLookUpEdit)base.Properties; } }
    }

    public class SearchLookUpEdit : GridLookUpEditBase
    {
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemSearchLookUpEdit(); }
        public new RepositoryItemSearchLookUpEdit Properties { get { return (RepositoryItemSearchLookUpEdit)base.Properties; } }
        protected override bool ShowsFilter { get { return true; } }
    }

    // A list of check boxes in a drop-down; the value is the checked values joined by the separator.
    public class CheckedComboBoxEdit : PopupBaseEdit
    {
        CheckedListBox list;
        bool hasSelectAll;

        public CheckedComboBoxEdit() { Properties.TextEditStyle = TextEditStyles.DisableTextEditor; }
        protected override RepositoryItem CreateRepositoryItem() { return new RepositoryItemCheckedComboBoxEdit(); }
        public new RepositoryItemCheckedComboBoxEdit Properties { get { return (RepositoryItemCheckedComboBoxEdit)base.Properties; } }
        protected override bool AcceptOnOutsideClose { get { return true; } }

        protected override string FormatValue(object v, bool editing) { return IsNull(v) ? "" : Properties.GetDisplayText(v); }

        // Setting the value checks the items it names.
        protected override void OnEditValueChanged()
        {
            var values = Properties.SplitValues(EditValue);
            foreach (var item in Properties.Items)
                item.CheckState = values.Any(v => ListData.ValuesEqual(item.Value, v)) ? CheckState.Checked : CheckState.Unchecked;
            base.OnEditValueChanged();
        }

        public new void SetEditValue(object value) { EditValue = value; }
        public void RefreshEditValue() { EditValue = Properties.JoinCheckedValues(); }
        public void CheckAll() { foreach (var i in Properties.Items) i.CheckState = CheckState.Checked; RefreshEditValue(); }
        public void UnCheckAll() { foreach (var i in Properties.Items) i.CheckState = CheckState.Unchecked; RefreshEditValue(); }

        protected override Control CreatePopupControl()
        {
            var items = Properties.Items;
            hasSelectAll = Properties.SelectAllItemVisible && !string.IsNullOrEmpty(Properties.SelectAllItemCaption);
            list = new CheckedListBox { CheckOnClick = true, IntegralHeight = false, BorderStyle = BorderStyle.FixedSingle, Font = Font };
            if (hasSelectAll) list.Items.Add(Properties.SelectAllItemCaption, items.Count > 0 && items.All(i => i.Checked));
            foreach (var item in items) list.Items.Add(item.ToString(), item.CheckState);
            list.Size = new Size(Width, Math.Min(Properties.DropDownRows, Math.Max(list.Items.Count, 1)) * list.ItemHeight + 6);
            list.ItemCheck += (s, e) =>
            {
                if (hasSelectAll && e.Index == 0)
                    list.BeginInvoke((Action)(() => { for (int i = 1; i < list.Items.Count; i++) list.SetItemChecked(i, e.NewValue == CheckState.Checked); }));
            };
            list.KeyDown += (s, e) => { if (e.KeyCode == Keys.Enter) ClosePopup(true); else if (e.KeyCode == Keys.Escape) CancelPopup(); };
            return list;
        }

        protected override object GetPopupValue()
        {
            if (list == null) return EditValue;
            int offset = hasSelectAll ? 1 : 0;
            var items = Properties.Items;
            var values = new List<string>();
            for (int i = 0; i < items.Count && i + offset < list.Items.Count; i++)
                if (list.GetItemChecked(i + offset)) values.Add(Convert.ToString(items[i].Value, CultureInfo.InvariantCulture));
            return string.Join(Properties.Separator, values);
        }
    }
}
