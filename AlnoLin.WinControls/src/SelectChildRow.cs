/*
 * Implements a user control for picking a child row of a data relation. It combines a label-box
 * text field for searching with a DataGrid of child rows, which is either docked inside the
 * control or shown in a borderless, top-most drop-down form. StartDisplay must run after
 * BindRelation is set: it hooks the parent table's position changes, so each move rereads the
 * child rows through ReadChildRecords. Text typed in the box runs FindRecords, which filters the
 * display table on the chosen find field. Shortcut keys move the current row, cycle the find
 * field, change sorts and toggle the drop-down. The rboIntenalyChanging flag and the rinTextLen
 * counter are shared by many methods and decide when a text change starts a new search.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using System.ComponentModel;
using System.Globalization;
using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.Data;

namespace AlnoLin.WinControls {

  [ToolboxBitmapAttribute(@"E:\DotNet\MsNet_4_0\C#_Prgs\Libraries\WindowsForms\Controls\SelectChildRow\SelectChildRow.Ico")]
  public class SelectChildRow : UserControl {

    #region Declare-Instancing

    private IContainer components;

    /// <summary>
    /// Guards Dispose so the drop-down form, the FieldEdit and the check box are disposed only on
    /// the first call, however often Dispose runs.
    /// </summary>
    private bool rboDispose;
    /// <summary>
    /// Re-entrancy guard for OnSizeChanged, which sets Height itself and would otherwise recurse.
    /// </summary>
    private bool rboOnResize;
    /// <summary>
    /// True while code, not the user, writes the find text; FieldEdit_AfterChangeValue checks it so
    /// rewriting the text from the current row doesn't start a search.
    /// </summary>
    private bool rboIntenalyChanging;
    /// <summary>
    /// Name of the DataTable column that searches filter on and whose current value is shown in the
    /// text box; an empty string disables searching.
    /// </summary>
    private string rstFindFieldName;
    private bool rboGridAlwaysVisible;
    private bool rboAllowGridDropDown;
    /// <summary>
    /// Grid height in pixels, used for the drop-down form and, in always-visible mode, for the part
    /// of the control below or above the label box.
    /// </summary>
    private int rinGridDropDownHeight;
    private int rinGridDropDownWidth;
    private SelectRowGridAlign renuGridAlign;
    /// <summary>
    /// Search state for the text box: -1 means the text changed since the last read and the next
    /// search trigger must query; 0 is set after a search; other values hold the last text length
    /// seen in find-with-any-key mode.
    /// </summary>
    private int rinTextLen;
    private BindRelation roBindRelation;
    /// <summary>
    /// Separate BindTable that holds the child rows on display; BindRelation creates it, so it is
    /// null until a relation is assigned.
    /// </summary>
    private BindTable roDisplayBindTable;

    /// <summary>
    /// Check box on the label that holds the search mode: checked searches on every typed
    /// character, unchecked searches on Down or Enter.
    /// </summary>
    private CheckBox chkFindWithEnyKey;
    private ToolTip tipControl;

    private LabelBox lbxLabelBox;
    /// <summary>
    /// Typed editor attached to the text box; its value is what searches filter on and what
    /// StoreValueToFindText writes into.
    /// </summary>
    private FieldEdit roFieldEdit;

    /// <summary>
    /// Borderless, top-most form without a taskbar entry that hosts the grid when it drops down
    /// below or above the control; it keeps a back reference to its owning control.
    /// </summary>
    private class Frm_SelectChildRow : Form {

      internal DataGrid grdDisplay;

      private SelectChildRow roSelectChildRow;

      private System.ComponentModel.Container components;

      /// <summary>
      /// The back reference is stored before InitializeComponent, because that code hooks the
      /// grid's DockChanged to a handler on the owning control.
      /// </summary>
      internal Frm_SelectChildRow(SelectChildRow oSelRowToBelong) {
        roSelectChildRow = oSelRowToBelong;

        InitializeComponent();
      }

      protected override void Dispose(bool disposing) {
        if (disposing) {
          if (components != null) {
            components.Dispose(); }}
        base.Dispose(disposing); }

      /// <summary>
      /// Escape typed anywhere in the drop-down sends focus back to the owner's text box, and
      /// returning true keeps the key from reaching the grid.
      /// </summary>
      protected override bool ProcessCmdKey(ref Message msg, Keys keyData) {
        if (msg.WParam.ToInt32() == (int)Keys.Escape) {
          roSelectChildRow.lbxLabelBox.TextBox.Focus();
          return true;
        } else {
          return base.ProcessCmdKey(ref msg, keyData); }}

      private void InitializeComponent() {
        this.grdDisplay = new DataGrid();
        ((System.ComponentModel.ISupportInitialize)(this.grdDisplay)).BeginInit();
        this.SuspendLayout();
        this.grdDisplay.AllowSorting = false;
        this.grdDisplay.BorderStyle = BorderStyle.FixedSingle;
        this.grdDisplay.CaptionVisible = false;
        this.grdDisplay.DataMember = "";
        this.grdDisplay.Dock = DockStyle.Fill;
        this.grdDisplay.HeaderForeColor = System.Drawing.SystemColors.ControlText;
        this.grdDisplay.Location = new Point(0, 0);
        this.grdDisplay.Name = "grdDisplay";
        this.grdDisplay.ReadOnly = true;
        this.grdDisplay.RowHeaderWidth = 15;
        this.grdDisplay.Size = new Size(320, 100);
        this.grdDisplay.TabIndex = 2;
        this.grdDisplay.TabStop = false;
        this.grdDisplay.MouseDown += new MouseEventHandler(Grid_MouseDown);
        this.grdDisplay.DockChanged += new EventHandler(roSelectChildRow.ChildControls_DockChanged);
        this.AutoScaleBaseSize = new Size(5, 13);
        this.ClientSize = new Size(320, 100);
        this.Controls.Add(this.grdDisplay);
        this.FormBorderStyle = FormBorderStyle.None;
        this.MaximizeBox = false;
        this.MinimizeBox = false;
        this.Name = "Frm_SelectChildRow";
        this.ShowInTaskbar = false;
        this.StartPosition = FormStartPosition.Manual;
        this.TopMost = true;
        this.Visible = false;
        ((System.ComponentModel.ISupportInitialize)(this.grdDisplay)).EndInit();
        this.ResumeLayout(false); }

      /// <summary>
      /// Works only on clicks that hit a column header. A left click makes that column the find
      /// field. A right click builds a context menu whose item positions GridHeaderItems_Click
      /// depends on: 0 hidden field name, 1 ascending, 2 descending, 4 stored sorts submenu, 6
      /// remove this sort, 7 remove all sorts (3 and 5 are separators).
      /// </summary>
      private void Grid_MouseDown(object sender, MouseEventArgs e) {
        DataGrid.HitTestInfo lahHit;
        ContextMenu lcmContectMenu;
        string lstHeaderName;
        int linIndex;

        lahHit = this.grdDisplay.HitTest(e.X, e.Y);
        if (lahHit.Type == DataGrid.HitTestType.ColumnHeader) {
          lstHeaderName = "";
          linIndex = lahHit.Column;
          // The grid column index is used directly as the DataTable column index; an index outside
          // the table leaves the header name empty.
          if (linIndex > -1 && linIndex < roSelectChildRow.roDisplayBindTable.DataTable.Columns.Count) {
            lstHeaderName = roSelectChildRow.roDisplayBindTable.DataTable.Columns[linIndex].ColumnName; }
          if (e.Button == MouseButtons.Left) {
            roSelectChildRow.SelectFindFieldName(lstHeaderName);
          } else if (e.Button == MouseButtons.Right) {
            lcmContectMenu = new ContextMenu();
            // With sort changes allowed, the full menu is built; otherwise only a read-only list
            // of the stored sorts is shown, with no click handlers.
            if (roSelectChildRow.AllowChangeSorts) {
              lcmContectMenu.MenuItems.Add(lstHeaderName);
              lcmContectMenu.MenuItems.Add(string.Format("'{0}' σε αύξουσα ταξινόμηση", lstHeaderName), new System.EventHandler(GridHeaderItems_Click));
              lcmContectMenu.MenuItems.Add(string.Format("'{0}' σε φθίνουσα ταξινόμηση", lstHeaderName), new System.EventHandler(GridHeaderItems_Click));
              lcmContectMenu.MenuItems.Add("-");
              lcmContectMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
              lcmContectMenu.MenuItems.Add("-");
              lcmContectMenu.MenuItems.Add(string.Format("'{0}' διαγραφή ταξινόμησης", lstHeaderName), new System.EventHandler(GridHeaderItems_Click));
              lcmContectMenu.MenuItems.Add("Διαγραφή όλων των πεδίων ταξινόμησης", new System.EventHandler(GridHeaderItems_Click));
              // The first item only carries the field name so the click handler can read it back
              // from MenuItems[0]; it is never shown.
              lcmContectMenu.MenuItems[0].Visible = false;
              // A field already sorted can only be removed, not added again; a field not sorted
              // has nothing to remove.
              if (roSelectChildRow.roDisplayBindTable.BindSorts.Contains(lstHeaderName)) {
                lcmContectMenu.MenuItems[1].Enabled = false;
                lcmContectMenu.MenuItems[2].Enabled = false;
              } else {
                lcmContectMenu.MenuItems[6].Enabled = false; }
              // With no stored sorts, the submenu and the remove-all item are disabled; otherwise
              // the submenu lists each sort as text.
              if (roSelectChildRow.roDisplayBindTable.BindSorts.Count == 0) {
                lcmContectMenu.MenuItems[4].Enabled = false;
                lcmContectMenu.MenuItems[7].Enabled = false;
              } else {
                for (int i = 0; i < roSelectChildRow.roDisplayBindTable.BindSorts.Count; i++) {
                  lcmContectMenu.MenuItems[4].MenuItems.Add(roSelectChildRow.roDisplayBindTable.BindSorts[i].ToString()); }}
            } else {
              lcmContectMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
              if (roSelectChildRow.roDisplayBindTable.BindSorts.Count == 0) {
                lcmContectMenu.MenuItems[0].Enabled = false;
              } else {
                for (int i = 0; i < roSelectChildRow.roDisplayBindTable.BindSorts.Count; i++) {
                  lcmContectMenu.MenuItems[0].MenuItems.Add(roSelectChildRow.roDisplayBindTable.BindSorts[i].ToString()); }}}
            lcmContectMenu.Show(this.grdDisplay, new Point(e.X, e.Y)); }}}

      /// <summary>
      /// Reads the field name back from the hidden first item and acts on the clicked item's index,
      /// which must match the order built in Grid_MouseDown. Add requests for a field already
      /// sorted are ignored here, unlike AddFieldSort, which replaces the order.
      /// </summary>
      private void GridHeaderItems_Click(object sender, EventArgs e) {
        ContextMenu lcmContectMenu;
        string lstFieldName;
        MenuItem lcmItem;

        lcmItem = (MenuItem)sender;
        lcmContectMenu = (ContextMenu)lcmItem.Parent;
        lstFieldName = lcmContectMenu.MenuItems[0].Text;
        switch (lcmItem.Index) {
          case 1:
            if (!roSelectChildRow.roDisplayBindTable.BindSorts.Contains(lstFieldName)) {
              roSelectChildRow.roDisplayBindTable.BindSorts.Add(lstFieldName, AlnoLin.Data.SortOrder.Ascending); }
            break;
          case 2:
            if (!roSelectChildRow.roDisplayBindTable.BindSorts.Contains(lstFieldName)) {
              roSelectChildRow.roDisplayBindTable.BindSorts.Add(lstFieldName, AlnoLin.Data.SortOrder.Descending); }
            break;
          case 6:
            if (roSelectChildRow.roDisplayBindTable.BindSorts.Contains(lstFieldName)) {
              roSelectChildRow.roDisplayBindTable.BindSorts.Remove(lstFieldName); }
            break;
          case 7:
            roSelectChildRow.roDisplayBindTable.BindSorts.Clear();
            break; }}}

    private Frm_SelectChildRow frmSelectChildRow;

    private bool rboAllowChangeFindFieldName;
    private bool rboAllowChangeFindStyle;
    private bool rboAllowChangeLabelText;
    private bool rboAllowChangeSorts;
    private bool rboAllowStoreRowValueToTextOnLeave;
    private FieldEditAction renuAction;

    #endregion

    #region Constructors et Destructors

    /// <summary>
    /// InitializeClass runs first, because the designer code and InitializeCheckBox reach
    /// frmSelectChildRow, through the DockChanged handlers and the LabelBox getter's
    /// SetNamesToChildControls. The FieldEdit is created last, once the text box it wraps exists.
    /// </summary>
    public SelectChildRow() {
      InitializeClass();
      InitializeComponent();
      InitializeCheckBox();

      roFieldEdit = new FieldEdit(this.lbxLabelBox.TextBox, TypeCode.String);
      // Null is allowed so an empty text box is a valid value, which FindRecords turns into an "=
      // null" filter.
      roFieldEdit.AllowNull = true;
      roFieldEdit.AfterChangeValue += new EventHandler(FieldEdit_AfterChangeValue);
      this.lbxLabelBox.TextBox.KeyDown += new KeyEventHandler(TextBox_KeyDown);
    }

    #endregion

    #region Methods

    /// <summary>
    /// The owned objects are disposed before the designer components and the base control.
    /// </summary>
    protected override void Dispose(bool disposing) {
      if (!rboDispose) {
        roFieldEdit.Dispose();
        frmSelectChildRow.Dispose();
        chkFindWithEnyKey.Dispose();
        rboDispose = true; }

      if (disposing) {
        if (components != null) {
          components.Dispose(); }}
      base.Dispose(disposing); }

    #region Form Designer generated code

    private void InitializeComponent() {
      this.components = new System.ComponentModel.Container();
      this.lbxLabelBox = new LabelBox();
      this.tipControl = new ToolTip(this.components);
      this.SuspendLayout();

      this.lbxLabelBox.AutoScrollMargin = new Size(0, 0);
      this.lbxLabelBox.AutoScrollMinSize = new Size(0, 0);
      this.lbxLabelBox.Dock = DockStyle.Fill;
      this.lbxLabelBox.Label.Location = new Point(0, 0);
      this.lbxLabelBox.Label.Name = "LabelBoxL";
      this.lbxLabelBox.Label.Size = new Size(320, 13);
      this.lbxLabelBox.Label.TabIndex = 0;
      this.lbxLabelBox.Label.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
      this.lbxLabelBox.Location = new Point(0, 0);
      this.lbxLabelBox.Name = "lbxLabelBox";
      this.lbxLabelBox.Size = new Size(320, 33);
      this.lbxLabelBox.TabIndex = 1;
      this.lbxLabelBox.TextBox.Location = new Point(0, 13);
      this.lbxLabelBox.TextBox.Name = "LabelBoxT";
      this.lbxLabelBox.TextBox.Size = new Size(320, 20);
      this.lbxLabelBox.TextBox.TabIndex = 1;
      this.lbxLabelBox.TextBox.TabStop = false;
      this.lbxLabelBox.TextBox.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
      this.lbxLabelBox.TextBox.Validating += new System.ComponentModel.CancelEventHandler(TextBox_Validating);
      this.lbxLabelBox.TextBox.Validated += new System.EventHandler(TextBox_Validated);
      this.lbxLabelBox.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
      this.Controls.Add(this.lbxLabelBox);
      this.Name = "SelectChildRow";
      this.Size = new Size(320, 33);
      this.ResumeLayout(false); }

    #endregion

    /// <summary>
    /// Sets the defaults that the DefaultValue attributes on the properties declare, for example a
    /// 320 by 108 drop-down aligned to the bottom, and creates the drop-down form that later code
    /// assumes is present.
    /// </summary>
    private void InitializeClass() {

      rboDispose = false;
      rboOnResize = false;
      rboIntenalyChanging = false;
      rstFindFieldName = "";
      rboGridAlwaysVisible = false;
      rboAllowGridDropDown = true;
      rinGridDropDownHeight = 108;
      rinGridDropDownWidth = 320;
      renuGridAlign = SelectRowGridAlign.Bottom;
      rinTextLen = 0;
      roBindRelation = null;
      roDisplayBindTable = null;

      this.frmSelectChildRow = new Frm_SelectChildRow(this);

      rboAllowChangeFindFieldName = true;
      rboAllowChangeSorts = true;
      rboAllowStoreRowValueToTextOnLeave = true;
      rboAllowChangeFindStyle = true;
      rboAllowChangeLabelText = true; 
    }

    /// <summary>
    /// Places a 15-pixel check box at the right end of the label. Calling CheckBox_CheckedChanged
    /// at the end sets the tooltip for the initial unchecked state, because CheckedChanged has not
    /// fired yet.
    /// </summary>
    private void InitializeCheckBox() {
      this.chkFindWithEnyKey = new System.Windows.Forms.CheckBox();
      this.LabelBox.Label.SuspendLayout();

      this.chkFindWithEnyKey.Location = new System.Drawing.Point(0, 0);
      this.chkFindWithEnyKey.Name = "chkFindWithEnyKey";
      this.chkFindWithEnyKey.Size = new System.Drawing.Size(15, 15);
      this.chkFindWithEnyKey.TabIndex = 0;
      this.chkFindWithEnyKey.Left = 305;
      this.chkFindWithEnyKey.Text = "";
      this.chkFindWithEnyKey.BringToFront();
      this.LabelBox.Label.Controls.Add(this.chkFindWithEnyKey);

      this.chkFindWithEnyKey.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
      this.chkFindWithEnyKey.Enter += new System.EventHandler(this.CheckBox_Enter);
      this.LabelBox.Label.ResumeLayout(false);
      this.CheckBox_CheckedChanged(chkFindWithEnyKey, System.EventArgs.Empty);
  }

    /// <summary>
    /// Rereads the child rows for the parent's current row. The parent builds the child SELECT,
    /// GetExecSelectText appends the display table's sorts, and FoundChildRecords reports whether
    /// any rows came back. An empty SELECT, such as when the parent has no current row, clears the
    /// child table instead of querying.
    /// </summary>
    private void ReadChildRecords() {
      bool llFoundChildRecords;
      string lstSelectText;

      llFoundChildRecords = false;
      lstSelectText = GetExecSelectText(roBindRelation.ParentBindTable.GetSqlForChildRelation(roBindRelation), roDisplayBindTable.GetSqlSorts());
      if (lstSelectText.Length == 0) {
        roDisplayBindTable.IReadAdapter.DataTable.Clear();

        rboIntenalyChanging = true;
        StoreValueToFindText();
        rboIntenalyChanging = false;
      } else {
        // The position is reset to the first row before the refresh, so the new rows start from
        // the top.
        if (roDisplayBindTable.Position > 0) {
          roDisplayBindTable.CurrencyManager.Position = 0; }

        // The flag covers the refresh and the text rewrite, so the resulting text changes don't
        // start a search.
        rboIntenalyChanging = true;
        roDisplayBindTable.IReadAdapter.ExecSelectText = lstSelectText;
        roDisplayBindTable.Refresh();
        StoreValueToFindText();
        GridSelectChildRow();
        rboIntenalyChanging = false;
        if (roDisplayBindTable.DataTable.Rows.Count > 0) {
          llFoundChildRecords = true; }}

      OnFoundChildRecords(llFoundChildRecords);}

    /// <summary>
    /// Replaces the current culture's decimal separator with a point for SQL text. Decimal columns
    /// use the currency separator and other types use the number separator. For example, with a
    /// comma separator, "12,5%" becomes "12.5%"; with a point separator, the text is returned
    /// unchanged.
    /// </summary>
    private string DecimalSepCurentToInvariant(string stNumberStr, TypeCode enuTypeCode) {
      string lstReturn;
      string lstCurSeparator;

      lstReturn = stNumberStr;
      lstCurSeparator = "";
      if (enuTypeCode == TypeCode.Decimal) {
        lstCurSeparator = CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;
      } else {
        lstCurSeparator = CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator; }

      if (!lstCurSeparator.Equals(".")) {
        lstReturn = stNumberStr.Replace(lstCurSeparator, "."); }
      return lstReturn; }

    /// <summary>
    /// Appends the ORDER BY clause only when both parts have content. For example, "SELECT * FROM T
    /// " with "Name DESC" gives "SELECT * FROM T ORDER BY Name DESC". An empty sort gives the
    /// trimmed SELECT alone, and an empty SELECT gives an empty string whatever the sort.
    /// </summary>
    private string GetExecSelectText(string cSelectText, string cBindSort) {
      string lstReturn;

      lstReturn = cSelectText.Trim();
      if (lstReturn.Length > 0 && cBindSort.Trim().Length > 0) {
        lstReturn = lstReturn + " ORDER BY " + cBindSort; }
      return lstReturn; }  

    /// <summary>
    /// Writes the current row's find-field value into the FieldEdit. A DBNull value sets null, no
    /// current row clears the text, and no find field or no table leaves the text as is. Callers
    /// set rboIntenalyChanging around this call so the write doesn't count as typing.
    /// </summary>
    private void StoreValueToFindText() {
      object loValue;
      int linPosition;

      try {
        if (rstFindFieldName.Length > 0 && roDisplayBindTable != null) {
          linPosition = roDisplayBindTable.Position;
          if (linPosition > -1) {
            loValue = roDisplayBindTable.DataTable.Rows[linPosition][this.FindFieldName];
            if (loValue == System.DBNull.Value) {
              this.FieldEdit.SetNull();
              rinTextLen = 0;
            } else {
              this.FieldEdit.SetValue(loValue); }
            // The caret goes to the end of the new text, so typing continues after it.
            this.lbxLabelBox.TextBox.SelectionStart = this.lbxLabelBox.Text.Length;
            this.lbxLabelBox.TextBox.SelectionLength = 0;
          } else {
            this.lbxLabelBox.Text = ""; }}
      } catch (Exception e) {
        // Errors while reading the value are shown to the user rather than thrown into the calling
        // event handler.
        MessageBox.Show(e.Message + "\r\n\r\n" + e.StackTrace, e.Source); }

      // Marks the text as needing a fresh search, whichever path was taken above.
      rinTextLen = -1; }

    /// <summary>
    /// Highlights the grid row at the display table's current position; at position -1 nothing is
    /// selected.
    /// </summary>
    private void GridSelectChildRow() {
      int linPosition;

      linPosition = roDisplayBindTable.Position;
      if (linPosition > -1) {
        frmSelectChildRow.grdDisplay.Select(linPosition); }}

    private void GridUnSelectChildRow() {
      int linPosition;

      linPosition = roDisplayBindTable.Position;
      if (linPosition > -1) {
        frmSelectChildRow.grdDisplay.UnSelect(linPosition); }}

    /// <summary>
    /// Moves the grid's current cell along the current row. With boShiftFromLastCell false, the
    /// offset is relative and clamped to the column range: from column 2, -1 gives 1; from column
    /// 0, -1 stays 0; with last column 4, +1 from 4 stays 4. With true, the offset is an absolute
    /// index, and the cell first jumps to the last column, then to that index.
    /// </summary>
    private void GridVisibleColumn(int inOffsetFromCurrColIndex, bool boShiftFromLastCell) {
      int linLastColumn;
      int linTargetColumn;

      linLastColumn = roDisplayBindTable.DataTable.Columns.Count - 1;
      linTargetColumn = inOffsetFromCurrColIndex;
      if (boShiftFromLastCell) {
        frmSelectChildRow.grdDisplay.CurrentCell = new DataGridCell(frmSelectChildRow.grdDisplay.CurrentRowIndex, linLastColumn);
      } else {
        linTargetColumn = frmSelectChildRow.grdDisplay.CurrentCell.ColumnNumber + inOffsetFromCurrColIndex;
        if (linTargetColumn < 0) {
          linTargetColumn = 0; }
        if (linTargetColumn > linLastColumn) {
          linTargetColumn = linLastColumn; }}
      frmSelectChildRow.grdDisplay.CurrentCell = new DataGridCell(frmSelectChildRow.grdDisplay.CurrentRowIndex, linTargetColumn); }

    /// <summary>
    /// Makes the parent form the drop-down's owner and closes the drop-down through OnLeave when
    /// that form moves or resizes. The owner check makes the form handlers attach once per new
    /// parent form. A container between the control and the form also gets its LocationChanged
    /// hooked.
    /// </summary>
    private void SetParentFormOrControlEvents() {

      if (this.ParentForm != null) {
        if (frmSelectChildRow.Owner == null || !frmSelectChildRow.Owner.Equals(this.ParentForm)) {
          frmSelectChildRow.Owner = this.ParentForm;
          this.ParentForm.LocationChanged += new System.EventHandler(ParentFormOrControl_LocationChanged);
          this.ParentForm.SizeChanged += new System.EventHandler(ParentForm_SizeChanged); }}

      if (this.Parent != null && this.ParentForm != null && !this.Parent.Equals(this.ParentForm)) {
        this.Parent.LocationChanged += new System.EventHandler(ParentFormOrControl_LocationChanged); }
    }

    /// <summary>
    /// Changes the find field on a user request. It does nothing when the field is unchanged or
    /// such changes are disallowed. The text box is then refilled from the current row under the
    /// internal-change flag.
    /// </summary>
    private void SelectFindFieldName(string stFindFieldNameToSel) {

      if (FindFieldName == stFindFieldNameToSel) {
        return; }

      if (!AllowChangeFindFieldName) {
        return; }

      rboIntenalyChanging = true;
      FindFieldName = stFindFieldNameToSel;
      StoreValueToFindText();
      rboIntenalyChanging = false; }

    /// <summary>
    /// Cycles the find field through the table's columns and wraps at both ends. With three
    /// columns, next from index 2 gives 0 and previous from 0 gives 2; a find field not in the
    /// table starts at column 0. The table schema must be filled, or the call does nothing.
    /// </summary>
    private void SelectFindFieldName(bool boSelectNextField) {
      string lstNextFindFieldName;
      int linIndex;

      if (roDisplayBindTable == null) {
        return; }

      if (!roDisplayBindTable.IReadAdapter.IsFillSchema) {
        return; }

      lstNextFindFieldName = "";
      linIndex = roDisplayBindTable.DataTable.Columns.IndexOf(rstFindFieldName);
      if (linIndex < 0) {
        linIndex = 0;
      } else {
        if (boSelectNextField) {
          linIndex ++;
        } else {
          linIndex --; }
        if (linIndex < 0) {
          linIndex = roDisplayBindTable.DataTable.Columns.Count - 1;
        } else if (linIndex > roDisplayBindTable.DataTable.Columns.Count - 1) {
          linIndex = 0; }}
      lstNextFindFieldName = roDisplayBindTable.DataTable.Columns[linIndex].ColumnName;
      SelectFindFieldName(lstNextFindFieldName); }

    /// <summary>
    /// Removing an existing entry first lets the same field be re-added with the other order; any
    /// value other than Descending is treated as Ascending.
    /// </summary>
    private void AddFieldSort(string stFieldName, AlnoLin.Data.SortOrder enuSortOrder) {

      if (roDisplayBindTable == null) {
        return; }

      if (!AllowChangeSorts) {
        return; }

      if (!roDisplayBindTable.IReadAdapter.IsFillSchema) {
        return; }

      if (roDisplayBindTable.BindSorts.Contains(stFieldName)) {
        roDisplayBindTable.BindSorts.Remove(stFieldName); }

      if (enuSortOrder == AlnoLin.Data.SortOrder.Descending) {
        roDisplayBindTable.BindSorts.Add(stFieldName, AlnoLin.Data.SortOrder.Descending);
      } else {
        roDisplayBindTable.BindSorts.Add(stFieldName, AlnoLin.Data.SortOrder.Ascending); }}

    /// <summary>
    /// In always-visible mode, the label box and the grid dock to opposite edges, with the grid at
    /// the GridAlign side. In drop-down mode, both fill their own hosts: the label box fills this
    /// control and the grid fills the drop-down form.
    /// </summary>
    private void SetChildControlsDock() {

      this.lbxLabelBox.Anchor = AnchorStyles.Top | AnchorStyles.Left;
      this.frmSelectChildRow.grdDisplay.Anchor = AnchorStyles.Top | AnchorStyles.Left;
      if (rboGridAlwaysVisible) {
        if (renuGridAlign == SelectRowGridAlign.Top) {
          this.lbxLabelBox.Dock = DockStyle.Bottom;
          this.frmSelectChildRow.grdDisplay.Dock = DockStyle.Top;
        } else {
          this.lbxLabelBox.Dock = DockStyle.Top;
          this.frmSelectChildRow.grdDisplay.Dock = DockStyle.Bottom; }
      } else {
        this.lbxLabelBox.Dock = DockStyle.Fill;
        this.frmSelectChildRow.grdDisplay.Dock = DockStyle.Fill; }}

    /// <summary>
    /// Only Boolean columns keep their type in the editor; every other column type, and the case
    /// with no table, find field or schema, is edited as String, which FindRecords then matches
    /// with LIKE or "=".
    /// </summary>
    private void SetFieldEditClass() {
      TypeCode lenType;

      if (roDisplayBindTable == null || rstFindFieldName.Length == 0) {
        roFieldEdit.SetValueTypeCode(TypeCode.String);
        return; }

      if (!roDisplayBindTable.IReadAdapter.IsFillSchema) {
        roFieldEdit.SetValueTypeCode(TypeCode.String);
        return; }

      lenType = Type.GetTypeCode(roDisplayBindTable.DataTable.Columns[rstFindFieldName].DataType);
      if (lenType != TypeCode.Boolean) {
        lenType = TypeCode.String; }
      roFieldEdit.SetValueTypeCode(lenType); }

    /// <summary>
    /// Alt+Up/Down toggles the drop-down. Showing goes through OnEnter so the form is positioned
    /// again; it still stays hidden when AllowGridDropDown is false.
    /// </summary>
    private void KeyboadVisibleUnVisibleChildForm() {
      if (!rboGridAlwaysVisible) {
        if (frmSelectChildRow.Visible) {
          frmSelectChildRow.Visible = false;
        } else {
          this.OnEnter(System.EventArgs.Empty); }}}

    /// <summary>
    /// Derives the child names from the control's name, for example "scrItems" gives "scrItemsLT"
    /// and "scrItemsDG". Each name is set only when it differs.
    /// </summary>
    private void SetNamesToChildControls() {
      if (this.lbxLabelBox.Name != this.Name + "LT") {
        this.lbxLabelBox.Name = this.Name + "LT"; }

      if (this.frmSelectChildRow.grdDisplay.Name != this.Name + "DG") {
        this.frmSelectChildRow.grdDisplay.Name = this.Name + "DG"; }}
    /// <summary>
    /// When label changes are allowed, the label shows the find field name followed by a fixed
    /// suffix, or nothing for an empty field.
    /// </summary>
    private void StoreLabelText(string cFindFieldName) {
      if (rboAllowChangeLabelText) {
        if (cFindFieldName.Length == 0) { 
          this.lbxLabelBox.Label.Text = ""; 
        } else { 
          this.lbxLabelBox.Label.Text = rstFindFieldName + " για ανεύρεση"; }}}

    #endregion

    #region Protected EventHandlers for this class events

    protected override Size DefaultSize { 
      get { return new Size(320, 33); } }

    /// <summary>
    /// Keeps the control's height tied to its parts. In drop-down mode the height equals the label
    /// box; in always-visible mode it is the label box plus the grid height. In the designer,
    /// dragging the height sets the grid height instead (141 - 33 = 108), and the drop-down width
    /// grows to at least the control's width.
    /// </summary>
    protected override void OnSizeChanged(EventArgs e) {
      int linLabelBoxHeight;

      base.OnSizeChanged(e);
      if (!rboOnResize) {
        rboOnResize = true;
        if (this.DesignMode) {
          if (rinGridDropDownWidth < this.Width) {
            this.DropDownWidth = this.Width; }
          if (rboGridAlwaysVisible) {
            rinGridDropDownHeight = this.Height - lbxLabelBox.Height;
            if (rinGridDropDownHeight < 0) {
              rinGridDropDownHeight = 0; }}}
        linLabelBoxHeight = this.lbxLabelBox.Height;
        if (rboGridAlwaysVisible) {
          this.Height = linLabelBoxHeight + rinGridDropDownHeight;
          this.lbxLabelBox.Width = this.Width;
          this.frmSelectChildRow.grdDisplay.Size = new System.Drawing.Size(this.Width, rinGridDropDownHeight);
        } else {
          this.lbxLabelBox.Width = this.Width;
          this.Height = linLabelBoxHeight; }
        // Keeps the mode check box at the right end of the label after any width change.
        this.chkFindWithEnyKey.Left = lbxLabelBox.Label.Width - chkFindWithEnyKey.Width;
        rboOnResize = false; }}

    protected override void OnParentChanged(EventArgs e) {
      base.OnParentChanged(e);

      this.SetParentFormOrControlEvents(); }

    /// <summary>
    /// In drop-down mode, places the drop-down form at the rectangle InputBoxes.DisplayOnScreen
    /// returns for the configured size, and sets TopLevel again, since leaving always-visible mode
    /// cleared it. FieldEdit.Action is set to None while the text box takes focus and restored
    /// afterwards.
    /// </summary>
    protected override void OnEnter(EventArgs e) {
      System.Drawing.Rectangle laBounds;
      FieldEditAction enuCurAction;

      base.OnEnter(e);

      if (!rboGridAlwaysVisible) {
        SetParentFormOrControlEvents();

        laBounds = InputBoxes.DisplayOnScreen(this, rinGridDropDownWidth, rinGridDropDownHeight);
        frmSelectChildRow.SetBounds(laBounds.X, laBounds.Y, laBounds.Width, laBounds.Height);
        frmSelectChildRow.TopLevel = true;  
        if (rboAllowGridDropDown) {
          frmSelectChildRow.Visible = true; }}

      // In any-key mode, the next text change must query at once.
      if (this.FindWithEnyKey) {
        rinTextLen = -1; }

      enuCurAction = FieldEdit.Action;       
      FieldEdit.Action = FieldEditAction.None;
      lbxLabelBox.TextBox.Focus();
      FieldEdit.Action = enuCurAction;
      System.Windows.Forms.Application.DoEvents(); }

    /// <summary>
    /// Hides the drop-down and, unless disabled, rewrites the text from the current row, so the box
    /// shows the chosen row's value rather than the partial search text.
    /// </summary>
    protected override void OnLeave(EventArgs e) {

      if (!rboGridAlwaysVisible) {
        frmSelectChildRow.Visible = false; }

      if (rboAllowStoreRowValueToTextOnLeave) {
        rboIntenalyChanging = true;
        StoreValueToFindText();
        rboIntenalyChanging = false; }

      base.OnLeave(e);
      System.Windows.Forms.Application.DoEvents();}

    protected override void OnLoad(EventArgs e) {
      SetNamesToChildControls();

      base.OnLoad(e); }

    /// <summary>
    /// In always-visible mode the grid lives inside this control, so Escape from the grid is
    /// handled here and returns focus to the text box; the drop-down form handles its own Escape.
    /// </summary>
    protected override bool ProcessCmdKey(ref Message msg, Keys keyData) {
      KeyEventArgs oKeyEventArgs = new KeyEventArgs(keyData);

      if (oKeyEventArgs.KeyCode == Keys.Escape && rboGridAlwaysVisible) {
        if (!this.lbxLabelBox.TextBox.Focused) {
          this.lbxLabelBox.TextBox.Focus();
          return true; }}
      return base.ProcessCmdKey(ref msg, keyData);} 

    #endregion

    #region Control EventHandlers

    private void ChildControls_DockChanged(object sender, System.EventArgs e) {

      this.SetChildControlsDock(); }

    /// <summary>
    /// Moving or resizing the parent closes the drop-down through OnLeave, so it is never left
    /// floating at a stale screen position.
    /// </summary>
    private void ParentFormOrControl_LocationChanged(object sender, System.EventArgs e) {

      this.OnLeave(System.EventArgs.Empty); }

    private void ParentForm_SizeChanged(object sender, System.EventArgs e) {

      this.OnLeave(System.EventArgs.Empty); }

    /// <summary>
    /// Hooked by StartDisplay; every change of the parent's current row reloads the child rows.
    /// </summary>
    private void ParentBindTable_PositionChanged(object sender, System.EventArgs e) {

      ReadChildRecords(); }

    private void TextBox_KeyDown(object sender, KeyEventArgs e) {
      int linLastRowNum;
      int linNumRowVisible;

      // In find-with-any-key mode every key press first marks the text as changed since the last
      // read; in arrow/Enter mode the length is kept, so Down moves through the rows after a search.
      if (this.FindWithEnyKey) {
        rinTextLen = -1; }

      // The shortcuts are checked in order, and each handled one returns after putting focus back
      // in the text box: Ctrl+End switches the search mode, Ctrl+Left/Right cycles the find field,
      // Ctrl+Add/Subtract sorts on it, and Alt+Up/Down toggles the drop-down.
      if (e.Control && e.KeyCode == Keys.End && this.AllowChangeFindStyle) {
        this.FindWithEnyKey = !this.FindWithEnyKey;
        e.Handled = true;
        lbxLabelBox.TextBox.Focus();
        return; }

      if ((e.Control) && ((e.KeyCode == Keys.Left) || (e.KeyCode == Keys.Right))) {
        if (e.KeyCode == Keys.Left) {
          this.SelectFindFieldName(false);
        } else {
          this.SelectFindFieldName(true); }
        e.Handled = true;
      lbxLabelBox.TextBox.Focus();
        return; }

      if ((e.Control) && ((e.KeyCode == Keys.Add) || (e.KeyCode == Keys.Subtract))) {
        if (e.KeyCode == Keys.Subtract) {
          this.AddFieldSort(rstFindFieldName, AlnoLin.Data.SortOrder.Descending);
        } else {
          this.AddFieldSort(rstFindFieldName, AlnoLin.Data.SortOrder.Ascending); }
        e.Handled = true;
      lbxLabelBox.TextBox.Focus();
        return; }

      if (e.Alt && ((e.KeyCode == Keys.Up) || (e.KeyCode == Keys.Down))) {
        KeyboadVisibleUnVisibleChildForm();
        e.Handled = true;
      lbxLabelBox.TextBox.Focus();
        return; }

      // The keys below need a relation and a display table.
      if (roBindRelation == null) {
        return; }

      // In Down/Enter mode with the text changed, the first Down or Enter runs the search instead
      // of moving. Setting rinTextLen to 0 makes the next Down move to the following row.
      if (!FindWithEnyKey && rinTextLen == -1) {
        if (e.KeyCode == Keys.Down || e.KeyCode == Keys.Return || e.KeyCode == Keys.Return) {
          FindRecords();
          rinTextLen = 0;
          e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          return; }}

      // With no rows, there is nothing to navigate.
      linLastRowNum = roDisplayBindTable.CurrencyManager.Count - 1;
      if (linLastRowNum == -1) {
        return; }

      // Ctrl+Home scrolls the grid to the find-field column and then still reaches the switch,
      // which ignores Home.
      if (e.Control && e.KeyCode == Keys.Home) {
        GridDisplayField(this.FindFieldName);
        e.Handled = true;
      lbxLabelBox.TextBox.Focus(); }

      // A page is the visible row count minus two. For example, 10 visible rows give 8: PageUp
      // from row 5 clamps to 0, and PageDown from row 3 with last row 20 goes to 11.
      linNumRowVisible = frmSelectChildRow.grdDisplay.VisibleRowCount - 2;

      switch (e.KeyCode) {

        case Keys.Up:
          // Each move clears the old row's highlight, moves the display table's position, then
          // highlights the new row.
          GridUnSelectChildRow();
          roDisplayBindTable.MovePrevious();
          GridSelectChildRow();
          e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          break;

        case Keys.Down:
          GridUnSelectChildRow();
          roDisplayBindTable.MoveNext();
          GridSelectChildRow();
          e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          break;

        case Keys.PageUp:
          GridUnSelectChildRow();
          if (roDisplayBindTable.Position - linNumRowVisible >= 0) {
            roDisplayBindTable.CurrencyManager.Position = roDisplayBindTable.CurrencyManager.Position - linNumRowVisible;
          } else {
            roDisplayBindTable.CurrencyManager.Position = 0; }
          GridSelectChildRow();
          e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          break;

        case Keys.PageDown:
          GridUnSelectChildRow();
          if (roDisplayBindTable.Position + linNumRowVisible <= linLastRowNum) {
            roDisplayBindTable.CurrencyManager.Position = roDisplayBindTable.CurrencyManager.Position + linNumRowVisible;
          } else {
            roDisplayBindTable.CurrencyManager.Position = linLastRowNum; }
          GridSelectChildRow();
          e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          break;

        // Left and Right move the grid column only with Shift or when the caret is already at the
        // text's edge; otherwise they stay normal caret moves in the text box.
        case Keys.Left:
          if (e.Shift) {
            GridVisibleColumn(-1, false);
            e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          } else  {
            if (lbxLabelBox.TextBox.SelectionStart == 0) {
              GridVisibleColumn(-1, false);
              e.Handled = true;
      lbxLabelBox.TextBox.Focus(); }}
          break;

        case Keys.Right:
          if (e.Shift) {
            GridVisibleColumn(1, false);
            e.Handled = true;
      lbxLabelBox.TextBox.Focus();
          } else  {
            if (lbxLabelBox.TextBox.SelectionStart == lbxLabelBox.TextBox.Text.Length) {
              GridVisibleColumn(1, false);
              e.Handled = true;
      lbxLabelBox.TextBox.Focus(); }}
          break; }}

    /// <summary>
    /// Saves FieldEdit.Action and clears its AllowLeave bits while focus moves inside this control
    /// or to the drop-down form; Validated puts the saved value back. The expression clears only
    /// those bits: with Action 0110 and AllowLeave 0100, the result is 0010.
    /// </summary>
    private void TextBox_Validating(object sender, System.ComponentModel.CancelEventArgs e) {
      renuAction = FieldEdit.Action;
      if (this.ActiveControl != null) {
        if ((this.ActiveControl.Parent == this) || (this.ActiveControl.Parent == frmSelectChildRow)) {
          FieldEdit.Action = FieldEdit.Action ^ (FieldEdit.Action & FieldEditAction.AllowLeave); }}}

    private void TextBox_Validated(object sender, System.EventArgs e) {
      FieldEdit.Action = renuAction; }

    /// <summary>
    /// The tooltip explains the active search mode and the Ctrl+End shortcut that switches it.
    /// </summary>
    private void CheckBox_CheckedChanged(object sender, System.EventArgs e) {
      if (chkFindWithEnyKey.Checked) {
        this.tipControl.SetToolTip(this.chkFindWithEnyKey, "Αυτόματη αναζήτηση εγγραφών με την εισαγωγή νέου χαρακτήρα, για αλλαγή κάντε Click ή πληκτρολογήστε 'Ctrl + End'.");
      } else {
        this.tipControl.SetToolTip(this.chkFindWithEnyKey, "Αναζήτηση των εγγραφών με το πάτημα του κάτω βέλους ή Enter, για αλλαγή κάντε Click ή πληκτρολογήστε 'Ctrl + End'."); }}

    /// <summary>
    /// Clicking the check box toggles it, but focus goes straight back to the text box.
    /// </summary>
    private void CheckBox_Enter(object sender, System.EventArgs e) {
      lbxLabelBox.TextBox.Focus(); }

    /// <summary>
    /// Reacts only to user edits: it returns when no relation is set, on internal writes, or on the
    /// FieldEdit's own inner changes. In any-key mode, a text field searches when rinTextLen is
    /// negative or the text grew, for example from 3 to 4 characters, and a Boolean field searches
    /// on every change. In Down/Enter mode, the highlight is cleared and the search waits for Down
    /// or Enter.
    /// </summary>
    private void FieldEdit_AfterChangeValue(object sender, System.EventArgs e) {
      int linTextLen;

      if (roBindRelation == null || rboIntenalyChanging || roFieldEdit.InnerChange) {
        return; }

      if (FindWithEnyKey) {
        if (roFieldEdit.GetValueTypeCode() != TypeCode.Boolean) {
          linTextLen = roFieldEdit.ToString().Length;
          if (rinTextLen < 0) {
            FindRecords();
          } else if (linTextLen > rinTextLen && linTextLen > 0) {
            FindRecords(); }
          rinTextLen = linTextLen;
        } else {
          FindRecords();
          rinTextLen = 0; }
      } else {
        GridUnSelectChildRow();
        rinTextLen = -1; }
      rinTextLen = -1; }
    #endregion

    #region Control Properties

    /// <summary>
    /// Renaming the control renames the label box and grid too, so their names stay tied to it.
    /// </summary>
    public new string Name
    { get { return base.Name;}
      set { base.Name = value; 
        SetNamesToChildControls(); }}

    [DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Visible)] 
    public new System.Windows.Forms.Control.ControlCollection Controls
    { get { return base.Controls; }}
    #region AutoScroll Members

    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public override bool AutoScroll
    { get { return base.AutoScroll; }
      set { base.AutoScroll = value; }}

    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public new Size AutoScrollMargin
    { get { return base.AutoScrollMargin; }
      set { base.AutoScrollMargin = value; }}

    [Browsable(false)]
    [EditorBrowsable(EditorBrowsableState.Never)]
    public new Size AutoScrollMinSize
    { get { return base.AutoScrollMinSize; }
      set { base.AutoScrollMinSize = value; }}
    [EditorBrowsable(EditorBrowsableState.Never)]
    public new Point AutoScrollPosition
    { get { return base.AutoScrollPosition; }
      set { base.AutoScrollPosition = value; }}
    #endregion

    /// <summary>
    /// Both getters refresh the child names, so code reading them, such as the designer, sees names
    /// that match the current control name.
    /// </summary>
    [Category("Layout")]
    [Description("Η LabelBox του Control, για τον επιπλέον καθορισμό των ιδιοκτήτων της όπως χρώμα, γραμματοσειρά κλπ.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public LabelBox LabelBox
    {  get
      { this.SetNamesToChildControls();
        return lbxLabelBox; }}

    [Category("Layout")]
    [Description("Το DataGrid που διαχειρίζεται την εμφάνιση των εγγραφών του SelectChildRow Control, για τον επιπλέον καθορισμό των ιδιοκτήτων της όπως χρώμα, γραμματοσειρά κλπ.")]
    [DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
    public DataGrid Grid
    {  get {    
        this.SetNamesToChildControls();
        return frmSelectChildRow.grdDisplay; }}

    [Browsable(false)]
    public AlnoLin.General.Format.FieldEdit FieldEdit {
      get { return roFieldEdit; }}

    [Description("Καθορίζει το ToolTip κείμενο του DataGrid.")]
    [Category("Appearance")]
    [DefaultValue("")]
    public string GridToolTip
    {  get { return this.tipControl.GetToolTip(this.frmSelectChildRow.grdDisplay); }
      set { this.tipControl.SetToolTip(this.frmSelectChildRow.grdDisplay, value); }}

    [Browsable(false)]
    public ToolTip ControlToolTip { get { return this.tipControl; }}

    /// <summary>
    /// A change redocks the children at once and raises GridAlignChanged; setting the same value
    /// does nothing.
    /// </summary>
    [Category("Appearance")]
    [Description("Καθορίζει τον τρόπο και την θέση στην οποία θα ευθυγραμμίζεται το DataGrid.")]
    [DefaultValue(typeof(SelectRowGridAlign),"Bottom")]
    public SelectRowGridAlign GridAlign
    { get { return renuGridAlign; }
      set {
        if (renuGridAlign != value) {
          renuGridAlign = value;
          SetChildControlsDock();
          this.OnGridAlignChanged(); }}}

    [Category("Layout")]
    [Description("Καθορίζει το ύψος σε Pixels που θα έχει το DataGrid όταν ενεργοποιηθεί η ιδιότητα GridAlwaysVisible ή όταν το SelectChildRow Control πάρει την εστίαση.")]
    [DefaultValue(108)]
    public int DropDownHeight {
      get { return this.rinGridDropDownHeight; } 
      // Negative heights are stored as 0, for example -5 becomes 0. The drop-down form is resized
      // to match.
      set { if (this.rinGridDropDownHeight != value) { 
          if (value < 0) {
            this.rinGridDropDownHeight = 0;
          } else {
            this.rinGridDropDownHeight = value; }
          this.frmSelectChildRow.Height = this.rinGridDropDownHeight;
          this.OnDropDownHeightChanged(); }}}

    [Category("Layout")]
    [Description("Καθορίζει το πλάτος σε Pixels που θα έχει το DataGrid όταν απενεργοποιηθεί η ιδιότητα GridAlwaysVisible και το πλάτος του Grid δεν είναι ενσωματωμένο με αυτό του SelectChildRow Control.")]
    [DefaultValue(320)]
    public int DropDownWidth {
      get { return this.rinGridDropDownWidth; } 
      // Unlike the height, the width is stored and applied to the drop-down form without clamping.
      set { if (this.rinGridDropDownWidth != value) { 
          this.rinGridDropDownWidth = value;
          this.frmSelectChildRow.Width = this.rinGridDropDownWidth;
          this.OnDropDownWidthChanged(); }}}

    [Category("Layout")]
    [Description("Καθορίζει το αν το DataGrid θα είναι ορατό συνέχεια ή μόνο όταν το SelectChildRow Control έχει την εστίαση.")]
    [DefaultValue(false)]
    public bool GridAlwaysVisible
    { get { return rboGridAlwaysVisible; }
      // Moves the grid between hosts. True puts it inside this control, grows the height by the
      // grid height and binds the display table to the parent form. False returns it to the
      // drop-down form, hides that form, clears TopLevel (OnEnter sets it again), shrinks the
      // height to the label box and binds the table to the drop-down form. Docking is then
      // reapplied.
      set {
        if (rboGridAlwaysVisible != value) {
          rboGridAlwaysVisible = value;
          if (rboGridAlwaysVisible) {
            this.frmSelectChildRow.grdDisplay.Parent = this;
            this.frmSelectChildRow.grdDisplay.Visible = true;
            this.Height = this.lbxLabelBox.Height + rinGridDropDownHeight;
            if (this.ParentForm != null && roDisplayBindTable != null) {
              roDisplayBindTable.BindToForm(this.ParentForm); }
          } else {
            this.frmSelectChildRow.grdDisplay.Parent = this.frmSelectChildRow;
            this.frmSelectChildRow.Visible = false;
            this.frmSelectChildRow.TopLevel = false;
            this.Height = this.lbxLabelBox.Height;
            if (this.frmSelectChildRow != null && roDisplayBindTable != null) {
              roDisplayBindTable.BindToForm(this.frmSelectChildRow); }}

          SetChildControlsDock();
          this.OnGridAlwaysVisibleChanged(); }}}

    [Category("Behavior")]
    [Description("Καθορίζει το αν το DataGrid θα εμφανίζεται όταν το SelectChildRow Control πέρνει την εστίαση.")]
    [DefaultValue(true)]
    public bool AllowGridDropDown
    { get { return rboAllowGridDropDown; }
      set {
        if (rboAllowGridDropDown != value) {
          rboAllowGridDropDown = value;
          this.OnAllowGridDropDownChanged(); }}}

    /// <summary>
    /// Lets handlers of the FieldEdit's events tell text written by the control from text typed by
    /// the user.
    /// </summary>
    [Browsable(false)]
    public bool InnerChangeFindText
    { get { return rboIntenalyChanging; }}

    [Browsable(true)]
    [Category("Appearance")]
    [Description("Το κείμενο που θα περιέχει το πλαίσιο κειμένου TextBox.")]
    public override string Text
    { get { return lbxLabelBox.Text; }
      // Setting the text marks it as changed, so the next trigger searches, and puts the caret at
      // its end.
      set { rinTextLen = -1;
        lbxLabelBox.Text = value;
        lbxLabelBox.TextBox.SelectionStart = lbxLabelBox.TextBox.Text.Length; }}
    public override string ToString() {
      return "AlnoLin.WinControls.SelectChildRow, Text: " + this.Text; }

    /// <summary>
    /// The font is set on both this control and the label box, but read from the label box; the
    /// colours below exist only on the label box.
    /// </summary>
    [Description("Καθορίζει την γραμματοσειρά του κειμένου για το πλαίσιο κειμένου TextBox.")]
    public new Font Font
    {  get { return lbxLabelBox.Font; }
      set { base.Font = value; 
        lbxLabelBox.Font = value; }}

    [Description("Καθορίζει το χρώμα φόντου για το πλαίσιο κειμένου TextBox.")]
    public new Color BackColor
    {  get { return lbxLabelBox.BackColor; }
      set { lbxLabelBox.BackColor = value; }}

    [Description("Καθορίζει το χρώμα του κειμένου για το πλαίσιο κειμένου TextBox.")]
    public new Color ForeColor
    {  get { return lbxLabelBox.ForeColor; }
      set { lbxLabelBox.ForeColor = value; }}

    [Category("Appearance")]
    [DefaultValue(typeof(Color),"Window")]
    [Description("Καθορίζει το χρώμα φόντου για το πλαίσιο κειμένου TextBox όταν αυτό πάρει την εστίαση.")]
    public Color BackColorFocus
    { get { return roFieldEdit.BackColorFocus; } 
      set {
        if (roFieldEdit.BackColorFocus != value) {
          roFieldEdit.BackColorFocus= value;
          this.OnBackColorFocusChanged(); }}}

    [Category("Appearance")]
    [DefaultValue(typeof(Color),"WindowText")]
    [Description("Καθορίζει το χρώμα του κειμένου για το πλαίσιο κειμένου TextBox όταν αυτό πάρει την εστίαση.")]
    public Color ForeColorFocus
    { get { return roFieldEdit.ForeColorFocus; } 
      set { 
        if (roFieldEdit.ForeColorFocus != value) {
          roFieldEdit.ForeColorFocus = value; 
          this.OnForeColorFocusChanged(); }}}

    [Browsable(false)]
    [DefaultValue(null)]
    public BindRelation BindRelation 
    {  get { return roBindRelation; }
      // Each non-null relation gets a new display table with its own read adapter, the child
      // table's SELECT text and a filled schema, so filters and sorts here don't touch the child
      // table. Setting null keeps the previous display table. StartDisplay must run afterwards to
      // hook the parent and load rows.
      set { roBindRelation = value;
        if (roBindRelation != null) {
          roDisplayBindTable = new BindTable(roBindRelation.BindRelationName, roBindRelation.ChildBindTable.IReadAdapter.NewReadAdapter());
          roDisplayBindTable.IReadAdapter.SelectText = roBindRelation.ChildBindTable.IReadAdapter.SelectText;
          roDisplayBindTable.IReadAdapter.FillSchema();}}}
    [Browsable(false)]
    public BindTable DisplayBindTable { get { return roDisplayBindTable; }}

    [Category("Behavior")]
    [DefaultValue(true)]
    [Description("Καθορίζει το αν θα επιτρέπεται η αλλαγή των πεδίων ταξινόμησης από τον χρήστη.")]
    public bool AllowChangeSorts
    { get { return rboAllowChangeSorts; }
      set { if (rboAllowChangeSorts != value) {
          rboAllowChangeSorts = value;
          this.OnAllowChangeSortsChanged(); }}}

    [Category("Behavior")]
    [DefaultValue(true)]
    [Description("Καθορίζει το αν θα επιτρέπεται η αλλαγή του πεδίου αναζήτησης από τον χρήστη.")]
    public bool AllowChangeFindFieldName
    { get { return rboAllowChangeFindFieldName; }
      set { 
        if (rboAllowChangeFindFieldName != value) {
          rboAllowChangeFindFieldName = value;
          this.OnAllowChangeFindFieldNameChanged(); }}}

    [Category("Data")]
    [DefaultValue("")]
    [Description("Καθορίζει το πεδίο στο οποίο θα γίνει η αναζήτηση των εγγραφών όταν ο χρήστης πληκτρολογήσει κείμενο στο TextBox. Κατά τον χρόνο εκτέλεσης η επιλογή του πεδίου από τον χρήστη γίνετε με Click στην αντίστοιχη στήλη του DataGrid.")]
    public string FindFieldName
    { get { return rstFindFieldName;}
      // Changing the find field updates the label text and the editor's value type but not the
      // text box; SelectFindFieldName refreshes the text as well.
      set { 
        if (rstFindFieldName != value) {
          rstFindFieldName = value;
          StoreLabelText(rstFindFieldName);
          SetFieldEditClass();
          this.OnFindFieldNameChanged(); }}}

    [Category("Behavior")]
    [DefaultValue(true)]
    [Description("Καθορίζει αν θα επιτρέπεται στον χρήστη να αλλάξει τον τρόπο με τον οποίο θα γίνεται η αναζήτηση των εγγραφών.")]
    public bool AllowChangeFindStyle {
      get { 
        bool llReturn = false;
        // The value is kept in a field: the check box's Visible reads false while the control is
        // on a form that is not shown yet, whatever was set.
        if (this.chkFindWithEnyKey != null) {
          llReturn = rboAllowChangeFindStyle; }
        return llReturn; }
      // Hiding the check box removes the mouse switch; Ctrl+End in TextBox_KeyDown checks the same
      // property.
      set { 
        if (this.AllowChangeFindStyle != value) {
          rboAllowChangeFindStyle = value;
          if (this.chkFindWithEnyKey != null) {
            this.chkFindWithEnyKey.Visible = value; }
          this.OnAllowChangeFindStyleChanged(); }}}

    [Category("Behavior")]
    [DefaultValue(true)]
    [Description("Καθορίζει αν θα επιτρέπεται η αλλαγή του κειμένου της ετικέτας κατά την επιλογή ενός πεδίου αναζήτησης.")]
    public bool AllowChangeLabelText
    { get { return rboAllowChangeLabelText; }
      set { if (rboAllowChangeLabelText != value) {
          rboAllowChangeLabelText = value;
          this.OnAllowChangeLabelTextChanged(); }}}

    [Category("Behavior")]
    [DefaultValue(false)]
    [Description("Καθορίζει τον τρόπο με τον οποίο θα γίνεται η αναζήτηση των εγγραφών, όταν εισάγονται χαρακτήρες από τον χρήστη στο TextBox. Κατά τον χρόνο εκτέλεσης η επιλογή του τρόπου αναζήτησης από τον χρήστη γίνετε με την ενεργοποίηση (με κάθε χαρακτήρα) ή την απενεργοποίηση (με το κάτω βέλος) του CheckBox.")]
    public bool FindWithEnyKey {
      // The mode lives in the check box's Checked state, so clicking the box and setting this
      // property change the same value; CheckedChanged then updates the tooltip.
      get { 
        bool llReturn = false;
        if (this.chkFindWithEnyKey != null) {
          llReturn = this.chkFindWithEnyKey.Checked; }
        return llReturn; }
      set { 
        if (this.FindWithEnyKey != value) {
          if (this.chkFindWithEnyKey != null) {
            this.chkFindWithEnyKey.Checked = value; }
          this.OnFindWithEnyKeyChanged(); }}}

    [Category("Behavior")]
    [DefaultValue(true)]
    [Description("Καθορίζει το αν, κατά το χάσιμο της εστίασης, θα αλλάζει αυτόματα η τιμή του κειμένου αναζήτησης με αυτή της επιλεγμένης γραμμής.")]
    public bool AllowStoreRowValueToTextOnLeave
    { get { return rboAllowStoreRowValueToTextOnLeave; }
      set { rboAllowStoreRowValueToTextOnLeave = value; }}

    #region Inner Events

    [Description("Παράγεται μετά την λειτουργία αναζήτησης των θυγατρικών εγγραφών για τον προσδιορισμό αν βρέθηκαν ή όχι θυγατρικές εγγραφές.")]
    public event SuccessActionEventHandler FoundChildRecords;

    /// <summary>
    /// Each raiser copies the delegate to a local before the null check, so a handler removed in
    /// between cannot leave a null invocation.
    /// </summary>
    protected virtual void OnFoundChildRecords(bool boFoundChildRecords) {
      SuccessActionEventHandler loHandler = this.FoundChildRecords;
      if (loHandler != null) {
        loHandler(this, new SuccessActionEventArgs(boFoundChildRecords)); }}

    [Description("Παράγεται μετά την λειτουργία αναζήτησης των εγγραφών από τον χρήστη για τον προσδιορισμό αν βρέθηκαν ή όχι εγγραφές.")]
    public event SuccessActionEventHandler FoundRecords;

    protected virtual void OnFoundRecords(bool boFoundRecords) {
      SuccessActionEventHandler loHandler = this.FoundRecords;
      if (loHandler != null) {
        loHandler(this, new SuccessActionEventArgs(boFoundRecords)); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας FindFieldName.")]
    public event EventHandler FindFieldNameChanged;

    protected virtual void OnFindFieldNameChanged() {
      EventHandler loHandler = this.FindFieldNameChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeFindStyle.")]
    public event EventHandler AllowChangeFindStyleChanged;

    protected virtual void OnAllowChangeFindStyleChanged() {
      EventHandler loHandler = this.AllowChangeFindStyleChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας FindWithEnyKey.")]
    public event EventHandler FindWithEnyKeyChanged;

    protected virtual void OnFindWithEnyKeyChanged() {
      EventHandler loHandler = this.FindWithEnyKeyChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowGridDropDown.")]
    public event EventHandler AllowGridDropDownChanged;

    protected virtual void OnAllowGridDropDownChanged() {
      EventHandler loHandler = this.AllowGridDropDownChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας GridAlwaysVisible.")]
    public event EventHandler GridAlwaysVisibleChanged;

    protected virtual void OnGridAlwaysVisibleChanged() {
      EventHandler loHandler = this.GridAlwaysVisibleChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας DropDownWidth.")]
    public event System.EventHandler DropDownWidthChanged;

    protected virtual void OnDropDownWidthChanged() {
      EventHandler loHandler = this.DropDownWidthChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας DropDownHeight.")]
    public event System.EventHandler DropDownHeightChanged;

    protected virtual void OnDropDownHeightChanged() {
      EventHandler loHandler = this.DropDownHeightChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας GridAlign.")]
    public event System.EventHandler GridAlignChanged;

    protected virtual void OnGridAlignChanged() {
      EventHandler loHandler = this.GridAlignChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας BackColorFocus.")]
    public event EventHandler BackColorFocusChanged;

    protected virtual void OnBackColorFocusChanged() {
      EventHandler loHandler = this.BackColorFocusChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας ForeColorFocus.")]
    public event EventHandler ForeColorFocusChanged;

    protected virtual void OnForeColorFocusChanged() {
      EventHandler loHandler = this.ForeColorFocusChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeSorts.")]
    public event EventHandler AllowChangeSortsChanged;

    protected virtual void OnAllowChangeSortsChanged() {
      EventHandler loHandler = this.AllowChangeSortsChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeFindFieldName.")]
    public event EventHandler AllowChangeFindFieldNameChanged;

    protected virtual void OnAllowChangeFindFieldNameChanged() {
      EventHandler loHandler = this.AllowChangeFindFieldNameChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}

    [Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeLabelText.")]
    public event EventHandler AllowChangeLabelTextChanged;

    protected virtual void OnAllowChangeLabelTextChanged() {
      EventHandler loHandler = this.AllowChangeLabelTextChanged;
      if (loHandler != null) {
        loHandler(this, System.EventArgs.Empty); }}
    #endregion
    #endregion

    #region Control Methods

    /// <summary>
    /// Must be called once a BindRelation is set: roBindRelation and the display table are used
    /// without null checks. A grid table style is generated from the table only if none exists, the
    /// display table is bound to the form that hosts the grid, and the first child read is done.
    /// </summary>
    public void StartDisplay() {

      roBindRelation.ParentBindTable.PositionChanged += new System.EventHandler(ParentBindTable_PositionChanged);

      if (frmSelectChildRow.grdDisplay.TableStyles.Count == 0) {
        FormatInfo.DataGridFormatFromTable(frmSelectChildRow.grdDisplay, roDisplayBindTable.DataTable,
          DataGridFormatFromTableCompute.Width); }
      this.SetFieldEditClass();

      if (rboGridAlwaysVisible) {
        if (this.ParentForm != null) {
          roDisplayBindTable.BindToForm(this.ParentForm); }
      } else {
      if (frmSelectChildRow != null) {
          roDisplayBindTable.BindToForm(frmSelectChildRow); }}

      frmSelectChildRow.grdDisplay.SetDataBinding(roDisplayBindTable.DataTable, "");
      ReadChildRecords(); }

    /// <summary>
    /// Returns the DataTable row at the current position, or null when there is no display table or
    /// no current row.
    /// </summary>
    public DataRow GetSelectedChildRow() {
      DataRow loReturn;
      int linPosition;

      loReturn = null;

      if (roDisplayBindTable != null) {
        linPosition = roDisplayBindTable.CurrencyManager.Position;
        if (linPosition > -1) {
          loReturn = roDisplayBindTable.DataTable.Rows[linPosition]; }}

      return loReturn; }

    /// <summary>
    /// Returns the child key values of the current row in the relation's child-column order, for
    /// example two child columns give two values. With no current row, the array has the right
    /// length but holds only nulls; with no display table, it is empty.
    /// </summary>
    public object[] GetSelRowChildKeyValues() { 
      object[] loReturn;
      int linPosition;

      loReturn = new object[0];
      if (roDisplayBindTable != null) {
        loReturn = new object[roBindRelation.ChildColumns.Length];
        linPosition = roDisplayBindTable.CurrencyManager.Position;
        if (linPosition > -1) {
          for (int i=0;i<roBindRelation.ChildColumns.Length;i++) {
            loReturn[i] = roDisplayBindTable.DataTable.Rows[linPosition][roBindRelation.ChildColumns[i].ColumnName]; }}}

      return loReturn; }

    /// <summary>
    /// Replaces any earlier filters with one on the find field. Null text matches "= null",
    /// integer-like types match exactly, decimal types use LIKE with a point separator, and
    /// everything else uses a prefix LIKE, so "abc" matches "abc%". The read is then run, and
    /// FoundRecords is raised, also with false when no find field or schema is present.
    /// </summary>
    public void FindRecords() {
      bool llFoundRecords;
      System.TypeCode leType;
      VariableGroupType leVarGroup;

      llFoundRecords = false;

      if (rstFindFieldName.Length > 0 && roDisplayBindTable.IReadAdapter.IsFillSchema) {
        roDisplayBindTable.BindFilters.Clear();

        BindFilter loFilter;
        loFilter = roDisplayBindTable.BindFilters.Add(this.FindFieldName);
        if (roFieldEdit.IsNull()) {
          loFilter.Add("AND", "=", null);
        } else {
          leType = Type.GetTypeCode(roDisplayBindTable.DataTable.Columns[rstFindFieldName].DataType);
          leVarGroup = Field.GetVariableGroupType(leType);
          switch (leVarGroup) {
            case VariableGroupType.Number:
              loFilter.Add("AND", "=", this.FieldEdit.GetValue());
              break;
            case VariableGroupType.Decimal:
              loFilter.Add("AND", "LIKE", DecimalSepCurentToInvariant(this.FieldEdit.GetValue() + "%", leType));
              break;
            default:
              loFilter.Add("AND", "LIKE", this.FieldEdit.GetValue() + "%");
              break; }}

        roDisplayBindTable.ActiveQuery = ActiveQuery.Filter;
        roDisplayBindTable.StartRead();
        GridSelectChildRow();
        if (roDisplayBindTable.DataTable.Rows.Count > 0) {
          llFoundRecords = true; }

        // Marks the search as done, so in Down/Enter mode the next Down moves between rows.
        rinTextLen = 0; }

      this.OnFoundRecords(llFoundRecords); }

    /// <summary>
    /// Public way to refill the text from the current row without starting a search.
    /// </summary>
    public void StoreRowValueToText() {

      rboIntenalyChanging = true;
      StoreValueToFindText();
      rboIntenalyChanging = false; }

    /// <summary>
    /// Scrolls the grid to a named column using the absolute-index mode of GridVisibleColumn;
    /// unknown or empty names are ignored.
    /// </summary>
    public void GridDisplayField(string cFieldName) {
      int linFieldIndex;

      if (roDisplayBindTable != null && cFieldName.Length > 0) {
        linFieldIndex = roDisplayBindTable.DataTable.Columns.IndexOf(cFieldName);
        if (linFieldIndex > -1) {
          GridVisibleColumn(linFieldIndex, true); }}}

    /// <summary>
    /// AllowGridDropDown is forced to true only for this call, so the drop-down opens even when it
    /// is normally disabled; the setting is then restored without raising its changed event.
    /// </summary>
    public void ShowGrid() {
      bool llAllowGridDropDown;
    if (!rboGridAlwaysVisible) {
        llAllowGridDropDown = rboAllowGridDropDown;
        rboAllowGridDropDown = true;
        this.OnEnter(System.EventArgs.Empty);
        rboAllowGridDropDown = llAllowGridDropDown; }}

    public void HideGrid() {
      if (frmSelectChildRow.Visible) {
        frmSelectChildRow.Visible = false; }}

    /// <summary>
    /// Pairs the relation's child-column names with the given values by position, so the values
    /// must follow the ChildColumns order, and lets the display table's FindRecords do the search.
    /// </summary>
    public bool FindChildRecords(object[] arobjChildKeyValues) {
      string[] larstFieldNames;

      larstFieldNames = new string[roBindRelation.ChildColumns.Length];
      for (int i=0;i<roBindRelation.ChildColumns.Length;i++) {
        larstFieldNames[i] = roBindRelation.ChildColumns[i].ColumnName; }

      return roDisplayBindTable.FindRecords(larstFieldNames, arobjChildKeyValues); }

    /// <summary>
    /// Convenience overload for a relation with a single child column.
    /// </summary>
    public bool FindChildRecords(object objChildKeyValue) {
      object[] larobjKeyValues;

      larobjKeyValues = new object[1];
      larobjKeyValues[0] = objChildKeyValue;
      return this.FindChildRecords(larobjKeyValues); }
    #endregion
  }
}
