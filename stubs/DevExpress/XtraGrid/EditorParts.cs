// Stand-in for DevExpress.XtraGrid (not served here): the grid's parts that use the editors' types:
// invalid-row and editor validation, cell text through ColumnEdit and DisplayFormat, cell appearance.
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.Utils;
using DevExpress.XtraEditors.Controls;
using DevExpress.XtraEditors.Repository;
using DevExpress.XtraGrid.Columns;

namespace DevExpress.XtraGrid
{
    public partial class GridControl
    {
        public DevExpress.LookAndFeel.UserLookAndFeel LookAndFeel { get; } = new DevExpress.LookAndFeel.UserLookAndFeel(null);
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public class InvalidRowExceptionEventArgs : ExceptionEventArgs
    {
        public InvalidRowExceptionEventArgs(int rowHandle, object row, string errorText) : base(errorText, null)
        {
            RowHandle = rowHandle;
            Row = row;
            ExceptionMode = ExceptionMode.DisplayError;
            WindowCaption = "Error";
        }
        public int RowHandle { get; private set; }
        public object Row { get; private set; }
    }
    public delegate void InvalidRowExceptionEventHandler(object sender, InvalidRowExceptionEventArgs e);

    public partial class ColumnViewOptionsFind
    {
        public DevExpress.XtraEditors.FindMode FindMode { get; set; }
    }

    public partial class RowObjectCustomDrawEventArgs
    {
        DevExpress.Utils.Drawing.GraphicsCache cache;
        public DevExpress.Utils.Drawing.GraphicsCache Cache { get { return cache ?? (cache = new DevExpress.Utils.Drawing.GraphicsCache(Graphics)); } }
    }

    public partial class ColumnView
    {
        public event InvalidRowExceptionEventHandler InvalidRowException;
        public event BaseContainerValidateEditorEventHandler ValidatingEditor;

        // A row that ValidateRow rejected: InvalidRowException chooses to show the error, keep the row
        // in edit silently (NoAction), accept it (Ignore) or throw.
        partial void OnInvalidRow(ValidateRowEventArgs e, ref bool accept)
        {
            var args = new InvalidRowExceptionEventArgs(e.RowHandle, e.Row, string.IsNullOrEmpty(e.ErrorText) ? "The row is not valid." : e.ErrorText);
            if (InvalidRowException != null) InvalidRowException(this, args);
            switch (args.ExceptionMode)
            {
                case ExceptionMode.Ignore: accept = true; break;
                case ExceptionMode.ThrowException: throw new InvalidOperationException(args.ErrorText);
                case ExceptionMode.NoAction: break;
                // On DisplayError this stub only shows an OK box with the error text. XtraGrid's
                // own box also asks whether to correct the value, and on No it cancels the row's
                // edits.
                default: MessageBox.Show(GridControl == null ? null : GridControl.FindForm(), args.ErrorText, args.WindowCaption, MessageBoxButtons.OK, MessageBoxIcon.Error); break;
            }
        }

        // The lookup's (or other repository item's) text for a value; check boxes show the value itself.
        partial void LookupText(GridColumn column, object value, ref string text)
        {
            var edit = column.ColumnEdit;
            if (edit != null && !(edit is RepositoryItemCheckEdit)) text = edit.GetDisplayText(value);
        }

        partial void ValidateEditor(GridColumn column, ref object value, ref bool valid, ref string errorText)
        {
            if (ValidatingEditor == null) return;
            var args = new BaseContainerValidateEditorEventArgs(value);
            ValidatingEditor(this, args);
            value = args.Value;
            valid = args.Valid;
            errorText = args.ErrorText;
        }
    }

    internal static partial class CellText
    {
        static partial void Format(FormatInfo format, object value, ref string text)
        {
            if (format.FormatType != FormatType.None && !string.IsNullOrEmpty(format.FormatString)) text = format.GetDisplayText(value);
        }
    }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView
    {
        // The colours, font and alignment that the column's AppearanceCell, RowStyle and RowCellStyle set.
        partial void ApplyAppearance(GridColumn column, AppearanceObject appearance, DataGridViewCellStyle style)
        {
            foreach (var a in new[] { column.AppearanceCell, appearance }) Lay(a, style);
        }

        static void Lay(AppearanceObject a, DataGridViewCellStyle style)
        {
            if (a.Options.UseBackColor && !a.BackColor.IsEmpty) style.BackColor = a.BackColor;
            if (a.Options.UseForeColor && !a.ForeColor.IsEmpty) style.ForeColor = a.ForeColor;
            if (a.Options.UseFont) style.Font = a.Font;
            var h = a.TextOptions.HAlignment;
            // Cells here are always vertically centred, and only the horizontal alignment is
            // carried over. XtraGrid also applies TextOptions.VAlignment.
            if (h != HorzAlignment.Default) style.Alignment = h == HorzAlignment.Near ? DataGridViewContentAlignment.MiddleLeft : h == HorzAlignment.Center ? DataGridViewContentAlignment.MiddleCenter : DataGridViewContentAlignment.MiddleRight;
            if (a.TextOptions.WordWrap == WordWrap.Wrap) style.WrapMode = DataGridViewTriState.True;
        }

        // The view's header, row, even/odd row and selection appearances on the DataGridView's styles.
        bool watchingAppearance;
        partial void ApplyViewAppearance(DataGridView table)
        {
            if (!watchingAppearance)
            {
                watchingAppearance = true;
                foreach (var a in new[] { Appearance.HeaderPanel, Appearance.Row, Appearance.EvenRow, Appearance.OddRow, Appearance.SelectedRow, Appearance.FocusedRow })
                    a.Changed += (s, e) => { if (Table != null) ApplyViewAppearance(Table); };
            }
            Lay(Appearance.HeaderPanel, table.ColumnHeadersDefaultCellStyle);
            Lay(Appearance.Row, table.DefaultCellStyle);
            // Rows 0, 2, 4... are the even rows; the DataGridView's alternating rows are the odd ones.
            if (OptionsView.EnableAppearanceEvenRow)
            {
                Lay(Appearance.EvenRow, table.RowsDefaultCellStyle);
                table.AlternatingRowsDefaultCellStyle.BackColor = table.DefaultCellStyle.BackColor;
                table.AlternatingRowsDefaultCellStyle.ForeColor = table.DefaultCellStyle.ForeColor;
            }
            if (OptionsView.EnableAppearanceOddRow) Lay(Appearance.OddRow, table.AlternatingRowsDefaultCellStyle);
            // Focused and selected rows share the DataGridView's single selection colour here, and
            // FocusedRow wins when it sets a back colour. XtraGrid paints the focused row and the
            // other selected rows each with its own appearance.
            var selected = Appearance.FocusedRow.Options.UseBackColor ? Appearance.FocusedRow : Appearance.SelectedRow;
            if (selected.Options.UseBackColor) table.DefaultCellStyle.SelectionBackColor = selected.BackColor;
            if (selected.Options.UseForeColor) table.DefaultCellStyle.SelectionForeColor = selected.ForeColor;
            foreach (var c in Columns) if (c.Shown != null) Lay(c.AppearanceHeader, c.Shown.HeaderCell.Style);
        }
    }
}

namespace DevExpress.XtraGrid.Views.Base
{
    using System.ComponentModel;
    using DevExpress.XtraEditors;

    // A cell edited in place by its column's editor: the ColumnEdit's own editor (a lookup, a date edit...),
    // or a TextEdit for a column without one.
    internal class EditorCell : DataGridViewTextBoxCell
    {
        public override Type EditType { get { return typeof(EditorHost); } }

        public override void InitializeEditingControl(int rowIndex, object initialFormattedValue, DataGridViewCellStyle dataGridViewCellStyle)
        {
            var host = DataGridView.EditingControl as EditorHost;
            if (host != null) host.Begin(OwningColumn.Tag as GridColumn, GetValue(rowIndex), dataGridViewCellStyle);
        }

        // The editor hands over its value itself; it is converted to the column's type.
        public override object ParseFormattedValue(object formattedValue, DataGridViewCellStyle cellStyle, TypeConverter formattedValueTypeConverter, TypeConverter valueTypeConverter)
        {
            var edited = formattedValue as EditedValue;
            if (edited == null) return base.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter);
            var value = edited.Value;
            if (value == null || value == DBNull.Value || value is string && (string)value == string.Empty && ValueType != typeof(string)) return DBNull.Value;
            var type = Nullable.GetUnderlyingType(ValueType ?? typeof(object)) ?? ValueType ?? typeof(object);
            if (type == typeof(object) || type.IsInstanceOfType(value)) return value;
            try { return Convert.ChangeType(value, type, System.Globalization.CultureInfo.CurrentCulture); }
            catch (Exception) { return value; }
        }
    }

    internal class EditedValue
    {
        public EditedValue(object value) { Value = value; }
        public object Value { get; private set; }
        public override string ToString() { return Convert.ToString(Value); }
    }

    internal class EditorHost : Panel, IDataGridViewEditingControl
    {
        BaseEdit editor;
        public BaseEdit Editor { get { return editor; } }

        internal void Begin(GridColumn column, object value, DataGridViewCellStyle style)
        {
            if (editor != null) { Controls.Remove(editor); editor.Dispose(); }
            editor = column != null && column.ColumnEdit != null ? column.ColumnEdit.CreateEditor() : new TextEdit();
            editor.Dock = DockStyle.Fill;
            editor.EditValue = value == DBNull.Value ? null : value;
            editor.EditValueChanged += (s, e) =>
            {
                EditingControlValueChanged = true;
                if (EditingControlDataGridView != null) EditingControlDataGridView.NotifyCurrentCellDirty(true);
            };
            Controls.Add(editor);
            EditingControlValueChanged = false;
        }

        public DataGridView EditingControlDataGridView { get; set; }
        public object EditingControlFormattedValue
        {
            get { return GetEditingControlFormattedValue(DataGridViewDataErrorContexts.Formatting); }
            set { if (editor != null && !(value is string)) editor.EditValue = value; }
        }
        public int EditingControlRowIndex { get; set; }
        public bool EditingControlValueChanged { get; set; }
        public Cursor EditingPanelCursor { get { return Cursors.Default; } }
        public bool RepositionEditingControlOnValueChange { get { return false; } }

        public object GetEditingControlFormattedValue(DataGridViewDataErrorContexts context)
        {
            if (editor == null) return null;
            editor.DoValidate();
            return new EditedValue(editor.EditValue);
        }
        public void ApplyCellStyleToEditingControl(DataGridViewCellStyle style) { Font = style.Font; }
        public bool EditingControlWantsInputKey(Keys keyData, bool dataGridViewWantsInputKey)
        {
            switch (keyData & Keys.KeyCode)
            {
                case Keys.Left: case Keys.Right: case Keys.Home: case Keys.End: case Keys.Delete: case Keys.Back: return true;
                default: return !dataGridViewWantsInputKey;
            }
        }
        public void PrepareEditingControlForEdit(bool selectAll)
        {
            if (editor == null) return;
            editor.Focus();
            if (selectAll) editor.SelectAll();
        }
        protected override void OnGotFocus(EventArgs e) { base.OnGotFocus(e); if (editor != null) editor.Focus(); }
    }

    public partial class ColumnView
    {
        // The editor of the cell being edited (Nothing when no cell is in edit).
        public BaseEdit ActiveEditor
        {
            get
            {
                var host = attached == null ? null : attached.EditingControl as EditorHost;
                return host == null ? null : host.Editor;
            }
        }
    }
}
