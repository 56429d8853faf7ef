using System;
using System.Windows.Forms;
using System.Data;
using System.ComponentModel;
using System.Drawing;
using AlnoLin.Data;
using AlnoLin.General;
using AlnoLin.General.Format;
using System.Globalization;


namespace AlnoLin.WinControls
    {
        /// <summary>Επιλογή εγγραφής από το σύστημα για τον καθορισμό</summary>
        /// <summary>τιμής του πεδίου του ιδιοκτήτη της</summary>
        [ToolboxBitmap(@"E:\DotNet\MsNet_4_0\C#_Prgs\Libraries\WindowsForms\Controls\SelectRow\SelectRow.Ico")]
        public class SelectRow : System.Windows.Forms.UserControl
        {
                #region IMembers
                /// <summary>
                /// Container that owns the tool tip created in InitializeComponent; it is disposed
                /// only when Dispose runs with disposing set to true.
                /// </summary>
                private System.ComponentModel.IContainer components;
                /// <summary>
                /// Becomes true once the field editor, the drop-down form and the check box have
                /// been disposed, so a second call to Dispose does not dispose them again.
                /// </summary>
                private bool rboDispose;
                /// <summary>
                /// True while OnSizeChanged is adjusting sizes. The handler assigns Height, which
                /// raises SizeChanged again, and this flag turns that nested call into a no-op.
                /// </summary>
                private bool rboOnResize;
                /// <summary>
                /// True while the control itself writes a row value into the text box, through
                /// SelectFindFieldName, OnLeave or StoreRowValueToText. FieldEdit_AfterChangeValue
                /// returns at once while it is set, so these writes never start a search.
                /// </summary>
                private bool rboInnerChangeFindText;
                /// <summary>
                /// Name of the BindTable column that FindRecords filters on. An empty name blocks
                /// searching, clears the label text and keeps the field editor in String mode.
                /// </summary>
                private string rstFindFieldName;
                private bool rboGridAlwaysVisible;
                private bool rboAllowGridDropDown;
                /// <summary>
                /// Grid height in pixels, used for the drop-down form and for the embedded grid
                /// alike. The DropDownHeight setter and OnSizeChanged keep it at zero or above.
                /// </summary>
                private int rinDropDownHeight;
                /// <summary>
                /// Requested width of the drop-down. OnEnter uses the control's own Width instead
                /// whenever this value is smaller, so the drop-down is never narrower than the text
                /// box.
                /// </summary>
                private int rinDropDownWidth;
                private SelectRowGridAlign renuGridAlign;
                /// <summary>
                /// Search state shared by the KeyDown handler, the AfterChangeValue handler,
                /// FindRecords, StoreValueToFindText and the Text setter. -1 means the text changed
                /// since the last read, so Down or Enter starts a search. 0 means a read has just
                /// run, so Down moves to the next row. A positive value is a text length that the
                /// auto-search branch compares with the new length.
                /// </summary>
                private int rinTextLen;
                /// <summary>
                /// Data source of the control. While it is null, searching, row navigation and
                /// sorting do nothing in the handlers that check it.
                /// </summary>
                private AlnoLin.Data.BindTable roBindTable;
                /// <summary>
                /// Created in InitializeCheckBox and placed at the right end of the label. Its
                /// Checked state is the only storage for FindWithEnyKey.
                /// </summary>
                private System.Windows.Forms.CheckBox chkFindWithEnyKey;
                //Οντότητες
                private System.Windows.Forms.ToolTip tipControl;
                //Παραμετρώσιμα Controls
                private LabelBox lbxLabelBox;
                /// <summary>
                /// Wraps the inner TextBox and gives typed access to its value. SetFieldEditClass
                /// switches its value type to match the search column and the operator.
                /// </summary>
                private AlnoLin.General.Format.FieldEdit roFieldEdit;
                /// <summary>
                /// Borderless form created in InitializeClass that holds the DataGrid in drop-down
                /// mode. When GridAlwaysVisible is true, its grid is re-parented into this control.
                /// </summary>
                private Frm_SelectRow frmSelectRow;
                /// <summary>
                /// Table of 3 rows by 7 columns, where the column index is the operator's enum
                /// integer. Row 0 holds the text placed in the filter, row 1 the short text shown
                /// in the label, and row 2 the captions of the right-click menu.
                /// </summary>
                private string[,] rarstFindOperator;
                /// <summary>
                /// Gates both the label's right-click menu and Ctrl+Up/Ctrl+Down.
                /// </summary>
                private bool rboAllowChangeFindOperator;
                private SelectRowFindOperator renuFindOperator;
                private bool rboAllowChangeFindFieldName;
                private bool rboAllowChangeLabelText;
                private bool rboAllowChangeFindStyle;
                private bool rboAllowChangeSorts;
                /// <summary>
                /// Read by OnLeave: when true, leaving the control replaces the typed text with the
                /// current row's value in the find column.
                /// </summary>
                private bool rboAllowStoreRowValueToTextOnLeave;
                /// <summary>
                /// Holds FieldEdit.Action as it was before TextBox_Validating cleared one flag, so
                /// that TextBox_Validated can put the full value back.
                /// </summary>
                private FieldEditAction renuAction;
                #endregion

                #region IConstructorDestructor
                /// <summary>Κατασκευή του Control</summary>
                public SelectRow()
                {
                        // InitializeClass must run first. It creates frmSelectRow, and the
                        // DockChanged handlers wired in InitializeComponent reach that form's grid
                        // through SetChildControlsDock.
                        InitializeClass();
                        InitializeComponent();
                        // The check box is added to lbxLabelBox.Label, so this call has to come
                        // after InitializeComponent, which creates the label box.
                        InitializeCheckBox();
                        // The editor wraps the TextBox built by InitializeComponent and starts in
                        // String mode; SetFieldEditClass changes the type once a table and column
                        // are known. AllowNull lets the editor hold null, which FindRecords turns
                        // into an equality filter against null.
                        roFieldEdit = new AlnoLin.General.Format.FieldEdit(this.lbxLabelBox.TextBox, System.TypeCode.String);
                        this.roFieldEdit.AllowNull = true;
                        //Events κλάσης
                        this.roFieldEdit.AfterChangeValue += new System.EventHandler(this.FieldEdit_AfterChangeValue);
                        //Events του TextBox
                        this.lbxLabelBox.TextBox.KeyDown += new KeyEventHandler(this.TextBox_KeyDown);
                }

                /// <summary>Αποδέσμευση του object από την μνήμη</summary>
                ///<param name="disposing">Ανώτερο επίπεδο αποδέσμευσης</param>
                protected override void Dispose(bool disposing)
                {
                        // The three owned objects are disposed inside this block only once,
                        // guarded by rboDispose, regardless of the disposing argument.
                        if(!rboDispose)
                        {
                                roFieldEdit.Dispose();
                                frmSelectRow.Dispose();
                                chkFindWithEnyKey.Dispose();
                                rboDispose = true;
                        }
                        // The component container, which holds the tool tip, is released only on
                        // the disposing path.
                        if(disposing && components != null)
                        {
                                components.Dispose();
                        }
                        base.Dispose(disposing);
                }

                /// <summary>Configuration των child controls</summary>
                private void InitializeComponent()
                {
                        this.components = new System.ComponentModel.Container();
                        this.lbxLabelBox = new AlnoLin.WinControls.LabelBox();
                        this.tipControl = new System.Windows.Forms.ToolTip(this.components);
                        this.SuspendLayout();
                        // 
                        // lbxLabelBox
                        // 
                        this.lbxLabelBox.AutoScrollMargin = new System.Drawing.Size(0, 0);
                        this.lbxLabelBox.AutoScrollMinSize = new System.Drawing.Size(0, 0);
                        this.lbxLabelBox.Dock = System.Windows.Forms.DockStyle.Fill;
                        this.lbxLabelBox.Label.Location = new System.Drawing.Point(0, 0);
                        this.lbxLabelBox.Label.Name = "LabelBoxL";
                        this.lbxLabelBox.Label.Size = new System.Drawing.Size(320, 13);
                        this.lbxLabelBox.Label.TabIndex = 0;
                        this.lbxLabelBox.Label.MouseDown += new System.Windows.Forms.MouseEventHandler(this.LabelBox_MouseDown);
                        this.lbxLabelBox.Label.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
                        this.lbxLabelBox.Location = new System.Drawing.Point(0, 0);
                        this.lbxLabelBox.Name = "lbxLabelBox";
                        this.lbxLabelBox.Size = new System.Drawing.Size(320, 33);
                        this.lbxLabelBox.TabIndex = 1;
                        this.lbxLabelBox.TextBox.Location = new System.Drawing.Point(0, 13);
                        this.lbxLabelBox.TextBox.Name = "LabelBoxT";
                        this.lbxLabelBox.TextBox.Size = new System.Drawing.Size(320, 20);
                        this.lbxLabelBox.TextBox.TabIndex = 1;
                        this.lbxLabelBox.TextBox.TabStop = false;
                        this.lbxLabelBox.TextBox.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
                        this.lbxLabelBox.TextBox.Validating += new System.ComponentModel.CancelEventHandler(this.TextBox_Validating);
                        this.lbxLabelBox.TextBox.Validated += new System.EventHandler(this.TextBox_Validated);
                        this.lbxLabelBox.DockChanged += new System.EventHandler(this.ChildControls_DockChanged);
                        this.Controls.Add(this.lbxLabelBox);
                        this.Name = "SelectRow";
                        this.Size = new System.Drawing.Size(320, 33);
                        this.ResumeLayout(false);
                }

                /// <summary>Αρχικοποίηση οντοτήτων της κλάσης</summary> 
                private void InitializeClass()
                {
                        // These starting values match the DefaultValue attributes of the matching
                        // properties (false, true, 108, 320 and Bottom), so the designer does not
                        // serialize them.
                        rboDispose = false;
                        rboOnResize = false;
                        rboInnerChangeFindText = false;
                        rstFindFieldName = "";
                        rboGridAlwaysVisible = false;
                        rboAllowGridDropDown = true;
                        rinDropDownHeight = 108;
                        rinDropDownWidth = 320;
                        renuGridAlign = SelectRowGridAlign.Bottom;
                        // No read has happened yet, so the first Down or Enter searches.
                        rinTextLen = -1;
                        roBindTable = null;
                        // The drop-down form is built here, before InitializeComponent, and
                        // receives this control so that its grid handlers can call back into it.
                        frmSelectRow = new Frm_SelectRow(this);
                        // Each column is one operator. For example, enum value 3 yields "<=" both
                        // in the filter built by FindRecords and in the label text.
                        this.rarstFindOperator = new string[3, 7]    {{"LIKE", "=", "<", "<=", ">", ">=", "<>"},
                                                                      {"Όπως", "=", "<", "<=", ">", ">=", "<>"},
                                                                      {"Όμοια με", "Ίσο με", "Μικρότερο από", "Μικρότερο ή Ίσο με", "Μεγαλύτερο από", "Μεγαλύτερο ή Ίσο με", "Διαφορετικό από"}};
                        // These defaults match the DefaultValue attributes of FindOperator and of
                        // the Allow... properties.
                        renuFindOperator = SelectRowFindOperator.Like;
                        rboAllowChangeFindOperator = true;
                        rboAllowChangeFindFieldName = true;
                        rboAllowChangeSorts = true;
                        rboAllowStoreRowValueToTextOnLeave = true;
                        rboAllowChangeFindStyle = true;
                        rboAllowChangeLabelText = true;                        
                }

                /// <summary>Configuration των child controls</summary>
                private void InitializeCheckBox()
                {
                        // The check box is created in code rather than in InitializeComponent. It
                        // lives inside the label, not directly inside this control.
                        this.chkFindWithEnyKey = new CheckBox();
                        this.LabelBox.Label.SuspendLayout();                        
                        //  
                        // chkFindWithEnyKey
                        // 
                        this.chkFindWithEnyKey.Location = new System.Drawing.Point(0, 0);
                        this.chkFindWithEnyKey.Name = "chkFindWithEnyKey";                   
                        this.chkFindWithEnyKey.Size = new System.Drawing.Size(15, 15);
                        // 305 is 320 minus the box width of 15, which places it flush with the
                        // right edge of the 320-pixel label. OnSizeChanged recomputes the same
                        // offset for other widths.
                        this.chkFindWithEnyKey.Left = 305;
                        this.chkFindWithEnyKey.TabIndex = 0;
                        this.chkFindWithEnyKey.Text = "";
                        // Brought to the front so the label's text does not draw over it.
                        this.chkFindWithEnyKey.BringToFront();
                        // Because it is a child of the label, the check box moves with the label
                        // whenever the label is docked or resized.
                        this.LabelBox.Label.Controls.Add(this.chkFindWithEnyKey);
                        this.chkFindWithEnyKey.CheckedChanged += new System.EventHandler(this.CheckBox_CheckedChanged);
                        this.chkFindWithEnyKey.Enter += new System.EventHandler(CheckBox_Enter);
                        this.LabelBox.Label.ResumeLayout(false);
                        // Called directly so the tool tip exists from the start. CheckedChanged
                        // fires only when the value changes, and the box starts unchecked, so it
                        // would not fire on its own.
                        CheckBox_CheckedChanged(this.chkFindWithEnyKey, System.EventArgs.Empty);                        
               }

                ///<summary>Όπως είναι αποθηκευμένος ο τελεστής σύγκρισης</summary>
                ///<param name="enuFindOperator">Ο τελεστής σύγκρισης που επιθυμούμε,</param>
                private string GetFindOperator(SelectRowFindOperator enuFindOperator)
                {
                        // Row 0 holds the operator text that goes into the BindFilter.
                        return rarstFindOperator[0, (int)enuFindOperator];
                }

                ///<summary>Όπως εμφανίζεται στον χρήστη ο τελεστής σύγκρισης</summary>
                ///<param name="enuFindOperator">Ο τελεστής σύγκρισης που επιθυμούμε,</param>
                private string GetUserFindOperator(SelectRowFindOperator enuFindOperator)
                {
                        // Row 1 holds the short operator text that StoreLabelText appends to the
                        // field name.
                        return rarstFindOperator[1, (int)enuFindOperator];
                }

                ///<summary>Αποθηκεύει το κείμενο της ετικέτας του Control</summary>
                ///<param name="cFindFieldName">Το πεδίδο του πίνακα, που η τιμή του</param>
                ///<param name="enuFindOperator">Ο τελεστές σύγκρισης της τιμής του</param>
                ///<remarks>Εάν το cFindFieldName θέσουμε να είναι το κενό τότε το</remarks>
                ///<remarks>κείμενο της ετικέτας θέτετε στο κενό</remarks>
                private void StoreLabelText(string cFindFieldName, SelectRowFindOperator enuFindOperator)
                {
                        // When label changes are not allowed, the label keeps whatever text the
                        // designer or caller gave it.
                        if(rboAllowChangeLabelText)
                        {
                                // With no search field, the label is cleared rather than showing a
                                // bare operator.
                                if(cFindFieldName.Length == 0)
                                {
                                        lbxLabelBox.Label.Text = "";
                                }
                                else                            
                                {
                                        // For example, field "Price" with enum value 3 gives the
                                        // label text "Price <=".
                                        lbxLabelBox.Label.Text = cFindFieldName + " " + GetUserFindOperator(enuFindOperator);
                                }
                        }
                }

                ///<summary>Επιλέγει τον τελεστή σύγκρισης του Control</summary>
                ///<param name="inFindOperatorIndex">τον τελεστή σύγκρισης του Control</param>
                private void SelectFindOperator(int inFindOperatorIndex)
                {
                        // IsDefined accepts only values declared in the enum. A menu index or a
                        // stepped value that is valid is therefore used unchanged.
                        if(System.Enum.IsDefined(typeof(SelectRowFindOperator), inFindOperatorIndex))
                        {
                                FindOperator = (SelectRowFindOperator)inFindOperatorIndex;
                        }
                        else
                        {                                        
                                // Stepping below the range wraps to the value equal to the number
                                // of enum members minus one, which is the highest index in
                                // GetValues.
                                if(inFindOperatorIndex < 0)
                                {
                                        FindOperator = (SelectRowFindOperator)System.Enum.GetValues(typeof(SelectRowFindOperator)).GetUpperBound(0);
                                }
                                else
                                {
                                        // Stepping above the range starts again from Like.
                                        FindOperator = SelectRowFindOperator.Like;
                                }                                
                        }
                }

                ///<summary>Επιλέγει το πεδίο τιμής, που θα αποτελέσει σημείο αναφοράς</summary>
                ///<param name="stFindFieldNameToSel">με άμεσο πληκτρολόγηση του αναγνωριστικού του</param>
                private void SelectFindFieldName(string stFindFieldNameToSel)
                {
                        // Choosing the current field again does nothing, so the typed text is not
                        // overwritten.
                        if(FindFieldName == stFindFieldNameToSel)
                        {
                                return;
                        }
                        // When the user may not change the field, header clicks and
                        // Ctrl+Left/Ctrl+Right leave the field as it is.
                        if( !(AllowChangeFindFieldName) )
                        {
                                return;
                        }
                        // The flag is raised before the assignment. FindFieldName first updates
                        // the label and the editor type, and StoreValueToFindText then shows the
                        // current row's value for the new column. Because the flag is set, the
                        // resulting change event starts no search.
                        rboInnerChangeFindText = true;
                        FindFieldName = stFindFieldNameToSel;
                        StoreValueToFindText();
                        rboInnerChangeFindText = false;
                }

                ///<summary>Επιλέγει το πεδίο τιμής, που θα αποτελέσει σημείο αναφοράς</summary>
                ///<param name="boSelectNextField">με την μορφή πεδίου επόμενο, ή προηγούμενο</param>        
                private void SelectFindFieldName(bool boSelectNextField)
                {
                        // The search field cycles through the table's columns, so both a table and
                        // a loaded schema are required.
                        if(roBindTable == null)
                        {
                                //Δεν ορίστηκε για τον SelectionRow πίνακας
                                return;
                        }
                        // Without a filled schema, DataTable.Columns cannot supply the column
                        // names.
                        if( !(roBindTable.IReadAdapter.IsFillSchema) )
                        {
                                //Δεν ορίστηκε για τον SelectionRow πίνακας
                                return;
                        }
                                
                        //Έχει ο πίνακας πεδία
                        int inColIndex = roBindTable.DataTable.Columns.IndexOf(rstFindFieldName);
                        // If the current field is not a column (for example an empty name), the
                        // first column is chosen whichever way the user stepped.
                        if(inColIndex < 0)
                        {
                                inColIndex = 0;
                        }
                        else
                        {
                                // Ctrl+Right steps forward and Ctrl+Left steps back.
                                if(boSelectNextField)
                                {
                                        inColIndex++;
                                }
                                else                                
                                {
                                        inColIndex--;
                                }
                                // The step wraps around at both ends. With 4 columns, stepping
                                // back from index 0 gives -1 and becomes 3; stepping forward from
                                // 3 gives 4 and becomes 0.
                                if(inColIndex < 0)
                                {
                                        inColIndex = roBindTable.DataTable.Columns.Count - 1;
                                }
                                else if(inColIndex > roBindTable.DataTable.Columns.Count - 1)
                                {
                                        inColIndex = 0;
                                }
                        }
                        // The step goes through the string overload, so the
                        // AllowChangeFindFieldName check and the inner-change flag apply here too.
                        SelectFindFieldName(roBindTable.DataTable.Columns[inColIndex].ColumnName);
                }
                
                ///<summary>Προσθέτει πεδίο ταξινόμησης</summary>
                ///<param name="stFieldName">Όνομα στήλης προς ταξινόμηση</param>
                ///<param name="enuSortOrder">Μορφή ταξινόμησης πεδίου</param>
                private void AddFieldSort(string stFieldName, AlnoLin.Data.SortOrder enuSortOrder)
                {        
                        // Reached from Ctrl+Add and Ctrl+Subtract. Without a table, permission and
                        // a loaded schema, nothing changes.
                        if(roBindTable == null)
                        {
                                //Δεν ορίστηκε για τον SelectionRow πίνακας
                                return;
                        }
                        if( !(AllowChangeSorts) )
                        {
                                return;
                        }
                        if( !(roBindTable.IReadAdapter.IsFillSchema) )
                        {
                                //Δεν ορίστηκε για τον SelectionRow πίνακας
                                return;
                        }
                        // Removing the entry first keeps each field in the sort list only once,
                        // and lets the user switch a field's direction by pressing the other key.
                        if(roBindTable.BindSorts.Contains(stFieldName))
                        {
                                roBindTable.BindSorts.Remove(stFieldName);
                        }
                        // Any order other than Descending is stored as Ascending. No read is
                        // started here.
                        if(enuSortOrder == AlnoLin.Data.SortOrder.Descending)
                        {
                                roBindTable.BindSorts.Add(stFieldName, AlnoLin.Data.SortOrder.Descending);
                        }
                        else
                        {
                                roBindTable.BindSorts.Add(stFieldName, AlnoLin.Data.SortOrder.Ascending);
                        }
                }
                
                ///<summary>Μετατρέπει την υποδιαστολή στις συνήθεις ρυθμίσεις του Run-Time</summary>
                ///<summary>System.Globalization.CultureInfo.CurrentCulture.NumberFormat συστήματος</summary>
                ///<summary>σε η υποδιαστολή με συγκεκριμένη ρύθμιση το "."</summary>
                ///<param name="stNumberStr">Στρινγκ του εισερχόμενου αριθμού</param>
                ///<param name="enuTypeCode">Ο τύπος Numeric που θα μορφοποιηθή το Stringn</param>
                ///<remarks>Oι χρησιμοποιήθηκε για μετατροπή string που στην βάση θα προστεθή % για την αναζήτηση</remarks>
                private string DecimalSepCurentToInvariant(string stNumberStr, TypeCode enuTypeCode)
                {
                        // When the separator is already ".", the input is returned as it is.
                        string cString = stNumberStr;                        
                        string cDecimalSeparator = "";
                        // Decimal values use the culture's currency separator; every other numeric
                        // type uses the number separator.
                        if(enuTypeCode == System.TypeCode.Decimal)
                        {
                                cDecimalSeparator = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.CurrencyDecimalSeparator;
                        }
                        else
                        {
                                cDecimalSeparator = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator;
                        }
                        
                        // Example: in a culture whose separator is ",", "12,5" becomes "12.5".
                        // FindRecords then adds "%" to form a LIKE pattern.
                        if(!(cDecimalSeparator.Equals(".")))
                        {                                                        
                                 cString = stNumberStr.Replace(cDecimalSeparator, ".");
                        }
                        return cString;
                }
                
                ///<summary>Επιστρέφει το ιδιαίτερο string που θα εκτελεστεί</summary>
                ///<param name="cSelectText">Το sql statement select</param>
                ///<param name="cBindSort">Το «τμήμα» των ταξινομήσεων που θα προστεθεί στο cSelectText</param>
                private string GetExecSelectText(string cSelectText, string cBindSort)
                {
                        // Both inputs are trimmed before testing, but the sort text is appended
                        // untrimmed.
                        string cExecSelectText = cSelectText.Trim();
                        // ORDER BY is added only when both parts are non-empty. "SELECT * FROM T"
                        // with "Name" gives "SELECT * FROM T ORDER BY Name"; an empty select text
                        // gives "" even if sorts are present.
                        if(cExecSelectText.Length > 0 && cBindSort.Trim().Length > 0)
                        {
                                cExecSelectText += " ORDER BY " + cBindSort;                            
                        }
                        return cExecSelectText;
                }                
                
                ///<summary>Αποθηκεύει την τιμή του τέιμπλ, που σχετίζεται</summary>
                ///<summary>με το πεδίο αναφοράς στο TextBox</summary>
                private void StoreValueToFindText()
                {
                        // Errors while reading or formatting the value are shown in a message box
                        // instead of being thrown, since callers include OnLeave and key handlers.
                        try
                        {
                                // Nothing is written without a search field and a table.
                                if(rstFindFieldName.Length > 0 && roBindTable != null)
                                {
                                        // The BindTable position is used directly as an index into
                                        // DataTable.Rows.
                                        int inPosition = roBindTable.Position;
                                        // A position of -1 means there is no current row, so the
                                        // text is cleared.
                                        if(inPosition > -1)
                                        {
                                                object uoValue = roBindTable.DataTable.Rows[inPosition][this.FindFieldName];
                                                // A database null is written as the editor's null
                                                // value instead of being passed to SetValue.
                                                if(uoValue == System.DBNull.Value)
                                                {
                                                        this.roFieldEdit.SetNull();
                                                        rinTextLen = 0;
                                                }
                                                else                                
                                                {
                                                        this.roFieldEdit.SetValue(uoValue);
                                                }
                                                // The caret is placed after the last character with
                                                // nothing selected, so typing continues the text.
                                                this.lbxLabelBox.TextBox.SelectionStart = this.lbxLabelBox.Text.Length;
                                                this.lbxLabelBox.TextBox.SelectionLength = 0;
                                        }
                                        else                            
                                        {
                                                this.lbxLabelBox.Text = "";
                                        }
                                }
                        }
                        catch(Exception e)            
                        {
                                // The message shows the exception text followed by its stack
                                // trace, with the exception's Source as the caption.
                                System.Windows.Forms.MessageBox.Show(e.Message + "\r\n\r\n" + e.StackTrace, e.Source);
                        }
                        // Every path ends at -1, so in manual mode the next Down or Enter searches
                        // with the text that is now shown.
                        rinTextLen = -1;
                }
                
                ///<summary>Μαρκάρισμα της επιλεγμένης στο</summary>
                ///<summary>BindTable εγγραφής </summary>
                private void GridSelectRow()
                {
                        // Highlights the current row in the grid. With no current row (-1) nothing
                        // is marked. Navigation calls GridUnSelectRow before a move and this
                        // method after it.
                        int inPosition = roBindTable.Position;
                        if(inPosition > -1)
                        {
                                this.frmSelectRow.grdDisplay.Select(inPosition);
                        }
                }
                
                ///<summary>Αφαίρεση Μαρκαρίσματος επιλεγμένης εγγραφής</summary>
                private void GridUnSelectRow()
                {
                        // Removes the highlight from the row that is current before a move, so
                        // only one row stays marked.
                        int inPosition = roBindTable.Position;
                        if(inPosition > -1)
                        {                                
                                this.frmSelectRow.grdDisplay.UnSelect(inPosition);
                        }
                }
                
                ///<summary>Το DataGrid να εμφανίσει την στήλη που καθορίζεται</summary>
                ///<summary>με το υφιστάμενο κάθε φορά Index στήλης</summary>
                ///<param name="inOffsetFromCurrColIndex">Offset ως προς το τρέχων Column index για εμφάνιση</param>
                ///<param name="boShiftFromLastCell">Offset ως προς την 1η ή τελευταία Column της τρέχουσας εγγραφής</param>
                ///<remarks>Το «τρέχων Column index» με Shift από τελευταίο Cell της εγγραφής γίνετε = -1</remarks>
                private void GridVisibleColumn(int inOffsetFromCurrColIndex, bool boShiftFromLastCell)
                {
                        // Highest valid column index, used both as the scrolling target and as the
                        // upper clamp.
                        int inMaxCol = roBindTable.DataTable.Columns.Count - 1;
                        int inNewCol = inOffsetFromCurrColIndex;
                        // In absolute mode the offset is a column index. The grid first goes to
                        // the last column, so it reaches the target column by scrolling back from
                        // the right end.
                        if(boShiftFromLastCell)
                        {
                                this.frmSelectRow.grdDisplay.CurrentCell = new DataGridCell(this.frmSelectRow.grdDisplay.CurrentRowIndex, inMaxCol);
                        }
                        else                        
                        {
                                // In relative mode the offset is added to the current column and
                                // clamped. From column 2, an offset of -1 gives 1; from column 0,
                                // it gives -1, which is clamped to 0.
                                inNewCol = this.frmSelectRow.grdDisplay.CurrentCell.ColumnNumber + inOffsetFromCurrColIndex;
                                //Το νέο column είναι από 0 ως την στήλη inMaxCol
                                if(inNewCol < 0)
                                {
                                        inNewCol = 0;
                                }
                                if(inNewCol > inMaxCol)
                                {
                                        inNewCol = inMaxCol;
                                }
                        }
                        // The row stays the same; only the current column changes.
                        this.frmSelectRow.grdDisplay.CurrentCell = new DataGridCell(this.frmSelectRow.grdDisplay.CurrentRowIndex, inNewCol);
                }

                ///<summary>Aποθήκευση events ParentForm και ParentControls</summary>
                private void SetParentFormOrControlEvents()
                {
                        // Runs on parent change and on every OnEnter, so the owner and event
                        // hookups follow the form the control is currently on.
                        if(this.ParentForm != null)
                        {
                                // The form's owner is reassigned only when it differs, so the same
                                // form's handlers are not hooked again on each focus. Making the
                                // parent form the owner keeps the drop-down above that form.
                                if(frmSelectRow.Owner == null || !(frmSelectRow.Owner.Equals(this.ParentForm)))
                                {
                                        frmSelectRow.Owner = this.ParentForm;
                                        // The drop-down is a separate window placed at screen
                                        // coordinates in OnEnter. Moving or resizing the parent
                                        // form therefore calls OnLeave, which hides it instead of
                                        // leaving it in the wrong place.
                                        this.ParentForm.LocationChanged += new System.EventHandler(this.ParentFormOrControl_LocationChanged);
                                        this.ParentForm.SizeChanged += new System.EventHandler(this.ParentForm_SizeChanged);                                
                                }
                        }
                        // A container between this control and the form can also move the control,
                        // so its LocationChanged is hooked as well.
                        if(this.Parent != null && this.ParentForm != null)
                        {
                                if(!(this.Parent.Equals(this.ParentForm)))
                                {
                                        this.Parent.LocationChanged += new System.EventHandler(this.ParentFormOrControl_LocationChanged);
                                }
                        }                       
                }                

                ///<summary>Καθορίζει το Dock των child controls</summary>
                ///<summary>ανάλογα με την εμφάνιση και την ευθυγράμμιση του DataGrid</summary>
                private void SetChildControlsDock()
                {
                        // Anchors are reset to Left|Top so that only Dock decides where the two
                        // parts go.
                        this.lbxLabelBox.Anchor = AnchorStyles.Left | AnchorStyles.Top;
                        this.frmSelectRow.grdDisplay.Anchor = AnchorStyles.Left | AnchorStyles.Top;
                        // When the grid is embedded, the label box and grid are stacked, with
                        // GridAlign choosing which one is on top.
                        if(rboGridAlwaysVisible)
                        {
                                if(renuGridAlign == SelectRowGridAlign.Top)
                                {                                        
                                        this.lbxLabelBox.Dock = DockStyle.Bottom;
                                        this.frmSelectRow.grdDisplay.Dock = DockStyle.Top;
                                }
                                else                                
                                {
                                        this.lbxLabelBox.Dock = DockStyle.Top;
                                        this.frmSelectRow.grdDisplay.Dock = DockStyle.Bottom;
                                }
                        }
                        else                        
                        {
                                // In drop-down mode the label box fills this control and the grid
                                // fills its own form.
                                this.lbxLabelBox.Dock = DockStyle.Fill;
                                this.frmSelectRow.grdDisplay.Dock = DockStyle.Fill;
                        }                       
                }               

                ///<summary>Ορίζει την κλάση που χειρίζεται την FieldEdit </summary>
                /// ανάλογα με το TypeCode που ορίστηκε</summary> 
                ///<remarks>Αυτή η ρουτίνα θα πρέπει να καλείτε όταν</remarks>
                ///<remarks>- έχει ορισθή το BindTable</remarks>
                ///<remarks>- έχει φορτωθή το Schema του πίνακα</remarks>                
                private void SetFieldEditClass()
                {
                        // String mode is used while there is no table or no search field.
                        if(roBindTable == null || rstFindFieldName.Length == 0)
                        {
                                roFieldEdit.SetValueTypeCode(System.TypeCode.String);
                        }
                        else if(roBindTable.IReadAdapter.IsFillSchema == false)
                        {
                                // Without a loaded schema the column type cannot be known, so the
                                // editor stays in String mode.
                                roFieldEdit.SetValueTypeCode(System.TypeCode.String);
                        }
                        else
                        {
                                // The editor follows the column type, so numeric or date columns
                                // are typed as such for operators other than Like.
                                TypeCode oTypeCode = System.Type.GetTypeCode(roBindTable.DataTable.Columns[rstFindFieldName].DataType);
                                // Like builds a text pattern, so the editor is forced to String
                                // unless the column is Boolean.
                                if(renuFindOperator == SelectRowFindOperator.Like && oTypeCode != System.TypeCode.Boolean)
                                {
                                        //Με Like αναγκαστικά αλφαριθμητικό
                                        oTypeCode = System.TypeCode.String;
                                }
                                // The type is reset only when it changes, so the editor's contents
                                // are not reset without need.
                                if(oTypeCode != roFieldEdit.GetValueTypeCode())
                                {                                
                                        roFieldEdit.SetValueTypeCode(oTypeCode);
                                }
                        }                        
                }
                
                ///<summary>Ορατότητα ή μη του DataGrid στην κατάσταση</summary>
                ///<summary>πουει επιτρέπεται της οπτικοποίηση του με το Mouse και</summary>
                ///<summary>εφόσον το SelectRow Control έχει την εστίαση</summary>
                private void KeyboadVisibleUnVisibleChildForm()
                {
                        // Only drop-down mode with drop-downs allowed can be toggled. With an
                        // embedded grid, or with AllowGridDropDown false, Alt+Up/Alt+Down does
                        // nothing.
                        if( !(rboGridAlwaysVisible) && rboAllowGridDropDown)
                        {
                                if(frmSelectRow.Visible)
                                {
                                        frmSelectRow.Visible = false;
                                }
                                else
                                {
                                        // Showing goes through OnEnter so the form is also
                                        // positioned and sized under the control.
                                        OnEnter(System.EventArgs.Empty);
                                }                                
                        }
                }
                
                ///<summary>Ανάθεση ονομάτων στα επιμέρους control</summary>
                private void SetNamesToChildControls()
                {
                        // Child names derive from this control's name. For example, "Customer"
                        // gives "CustomerLT" for the label box and "CustomerDG" for the grid. Each
                        // name is assigned only if it differs.
                        if(this.lbxLabelBox.Name != Name + "LT")                        
                        {
                                this.lbxLabelBox.Name = Name + "LT";
                        }
                        if(this.frmSelectRow.grdDisplay.Name != Name + "DG")                        
                        {
                                this.frmSelectRow.grdDisplay.Name = Name + "DG";
                        }                       
                }

                ///<summary>Έλεγχός του DockChanged event των Lable &amp; TextBox</summary>
                private void ChildControls_DockChanged(object sender, System.EventArgs e)        
                {
                        // Wired to the DockChanged of the label box, its label, its text box and
                        // the grid. Any dock set from outside is replaced by the layout that
                        // GridAlwaysVisible and GridAlign call for.
                        SetChildControlsDock();                                               
                }                

                ///<summary>Έλεγχός του LocationChanged event του ParentForm</summary> 
                private void ParentFormOrControl_LocationChanged(object sender, System.EventArgs e)        
                {
                                // Hides the drop-down and stores the row value, exactly as if
                                // focus had left the control.
                                OnLeave(System.EventArgs.Empty);
                }                

                ///<summary>Έλεγχός του SizeChanged event του ParentForm</summary> 
                private void ParentForm_SizeChanged(object sender, System.EventArgs e)        
                {
                                // Also routed through OnLeave, so the drop-down does not stay at
                                // its old screen position.
                                OnLeave(System.EventArgs.Empty);
                }                
                #endregion

                #region ControlEvents
                /// <summary>
                /// A right click on the label opens a menu listing every operator, with the current
                /// one checked.
                /// </summary>
                private void LabelBox_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
                {
                        // Without permission or a search field, the menu is not offered.
                        if( !(AllowChangeFindOperator) )
                        {
                                return;
                        }
                        if(rstFindFieldName.Length == 0)
                        {
                                return;
                        }
                        
                        //Επιλογή τελεστή
                        int inFindOperatorIndex = (int)renuFindOperator;
                        // Only the right button opens the menu; other buttons do nothing.
                        if (e.Button == MouseButtons.Right)
                        {
                                ContextMenu LabelBoxContextMenu = new ContextMenu();
                                // One item is added per column of the operator table, in order, so
                                // each item's Index equals its operator's enum integer.
                                // LabelBoxMenuItems_Click depends on this.
                                for(int l = 0; l < rarstFindOperator.GetLength(1); l++)
                                {                                
                                        LabelBoxContextMenu.MenuItems.Add(rarstFindOperator[2, l],
                                                                new System.EventHandler(this.LabelBoxMenuItems_Click));
                                        // Only the item of the current operator is checked.
                                        if(inFindOperatorIndex == l)
                                        {
                                                LabelBoxContextMenu.MenuItems[l].Checked = true;
                                        }
                                        else
                                        {
                                                LabelBoxContextMenu.MenuItems[l].Checked = false;
                                        }
                                }
                                // The mouse coordinates are relative to the label, so the menu
                                // opens at the click point.
                                LabelBoxContextMenu.Show(lbxLabelBox.Label, new Point(e.X, e.Y));
                        }
                }

                private void LabelBoxMenuItems_Click(object sender, System.EventArgs e)
                {
                        // The menu index goes through SelectFindOperator, which sets FindOperator
                        // and so also refreshes the label and the editor type.
                        SelectFindOperator(((MenuItem)sender).Index);
                }
                
                /// <summary>
                /// The order of checks matters. Modifier shortcuts are handled first and return;
                /// then a missing table stops everything; then manual mode may start a deferred
                /// search; only then do the navigation keys move the current row.
                /// </summary>
                private void TextBox_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
                {
                        // In search-on-each-change mode, every key press first marks the text as
                        // changed since the last read.
                        if(FindWithEnyKey)
                        {
                                rinTextLen = -1;
                        }
                
                        //Ctrl-End Αλλαγή Τύπου Αναζήτησης
                        if(e.Control == true && e.KeyCode == System.Windows.Forms.Keys.End && this.AllowChangeFindStyle)
                        {
                                // Ctrl+End toggles between searching on each change and searching
                                // on Down or Enter. The check box's CheckedChanged updates its
                                // tool tip.
                                this.FindWithEnyKey = !(this.FindWithEnyKey);
                                e.Handled = true;
                                // Every handled shortcut puts focus back in the text box and
                                // returns.
                                lbxLabelBox.TextBox.Focus();
                                return;
                        }

                        //Με ctrl-up ή ctrl-down αλλαγή του LabelBoxContextMenu
                        if(e.Control == true && (e.KeyCode == System.Windows.Forms.Keys.Up || e.KeyCode == System.Windows.Forms.Keys.Down))
                        {
                                // When operator changes are not allowed, Ctrl+Up and Ctrl+Down
                                // fall through to the row navigation below. For example, with a
                                // pending manual search, Ctrl+Down starts FindRecords.
                                if(AllowChangeFindOperator)
                                {                                
                                        // The operator is stepped by one, and SelectFindOperator
                                        // wraps values that fall outside the enum.
                                        int inFindOperator = (int)this.FindOperator;
                                        if(e.KeyCode == System.Windows.Forms.Keys.Up)
                                        {
                                                inFindOperator--;
                                        }
                                        else                                
                                        {
                                                inFindOperator++;
                                        }
                                        SelectFindOperator(inFindOperator);
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        return;
                                }
                        }

                        //Με ctrl-right ή ctrl-left αλλαγή του κειμένου της Ετικέτας
                        if(e.Control == true && (e.KeyCode == System.Windows.Forms.Keys.Left || e.KeyCode == System.Windows.Forms.Keys.Right))
                        {
                                // Ctrl+Left and Ctrl+Right are consumed even when field changes
                                // are not allowed; SelectFindFieldName then leaves the field
                                // unchanged.
                                if(e.KeyCode == System.Windows.Forms.Keys.Left)
                                {
                                        SelectFindFieldName(false);
                                }
                                else                                
                                {
                                        SelectFindFieldName(true);
                                }
                                e.Handled = true;
                                lbxLabelBox.TextBox.Focus();
                                return;
                        }

                        //Με ctrl-Subtract(-) ή ctrl-Add(+) γίνετε προσθήκη ταξινόμησης στο DataGrid
                        if(e.Control == true && (e.KeyCode == System.Windows.Forms.Keys.Add || e.KeyCode == System.Windows.Forms.Keys.Subtract))
                        {
                                // The numeric-keypad minus adds the search field as a descending
                                // sort and keypad plus as ascending. AddFieldSort ignores the
                                // request without a table, permission or schema.
                                if(e.KeyCode == System.Windows.Forms.Keys.Subtract)
                                {
                                        AddFieldSort(rstFindFieldName, AlnoLin.Data.SortOrder.Descending);
                                }
                                else                                
                                {
                                        AddFieldSort(rstFindFieldName, AlnoLin.Data.SortOrder.Ascending);
                                }
                                e.Handled = true;
                                lbxLabelBox.TextBox.Focus();
                                return;
                        }
                        
                        //Με alt-up ή alt-down γίνετε εμφάνιση ή όχι του DataGrid
                        if(e.Alt == true && (e.KeyCode == System.Windows.Forms.Keys.Up || e.KeyCode == System.Windows.Forms.Keys.Down))
                        {
                                // Alt+Up and Alt+Down show or hide the drop-down.
                                KeyboadVisibleUnVisibleChildForm();
                                e.Handled = true;
                                lbxLabelBox.TextBox.Focus();
                                return;
                        }
                        
                        // Searching and row navigation below need a table.
                        if(roBindTable == null)
                        {
                                return;
                        }                        
                        // In manual mode, Down, Enter or Return first runs the pending search.
                        // Setting rinTextLen to 0 makes the next Down move to the next row instead
                        // of searching again.
                        if(FindWithEnyKey == false && rinTextLen == -1)
                        {
                                if(e.KeyCode == System.Windows.Forms.Keys.Down || e.KeyCode == System.Windows.Forms.Keys.Enter || e.KeyCode == System.Windows.Forms.Keys.Return)
                                {
                                        FindRecords();
                                        rinTextLen = 0;
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        return;
                                }
                        }

                        // With no rows in the currency manager there is nothing to navigate.
                        int inMaxIndex = roBindTable.CurrencyManager.Count - 1;
                        if(inMaxIndex == -1)
                        {
                                return;
                        }
                        // Ctrl+Home scrolls the grid to the search field's column. It does not
                        // return, and Home has no case in the switch below.
                        if(e.Control == true && e.KeyCode == Keys.Home)
                        {
                                //Το DataGrid να εμφανίσει την τρέχουσα στήλη με Ctrl-Home
                                GridDisplayField(FindFieldName);
                                e.Handled = true;
                                lbxLabelBox.TextBox.Focus();
                        }                        
                        
                        // A page is the number of visible rows minus 2. For example, 7 visible
                        // rows give a page of 5.
                        int inPageRowCount = frmSelectRow.grdDisplay.VisibleRowCount - 2;
                        switch(e.KeyCode)
                        {
                                // Every row move follows the same order: unmark the old row, move
                                // the position, mark the new row.
                                case(Keys.Up):
                                        GridUnSelectRow();
                                        this.roBindTable.MovePrevious();
                                        GridSelectRow();
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        break;
                                case(Keys.Down):
                                        GridUnSelectRow();
                                        this.roBindTable.MoveNext();
                                        GridSelectRow();
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        break;
                                case(Keys.PageUp):
                                        GridUnSelectRow();
                                        // Example: at position 3 with a page of 5, 3 - 5 is below
                                        // 0, so the position becomes 0.
                                        if((this.roBindTable.Position - inPageRowCount) >= 0)
                                        {
                                                this.roBindTable.CurrencyManager.Position -= inPageRowCount;
                                        }
                                        else
                                        {
                                                this.roBindTable.CurrencyManager.Position = 0;
                                        }
                                        GridSelectRow();
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        break;
                                case(Keys.PageDown):
                                        GridUnSelectRow();
                                        // Example: with a last index of 20 at position 18, 18 + 5
                                        // is 23, which is past 20, so the position becomes 20.
                                        if((this.roBindTable.Position + inPageRowCount) <= inMaxIndex)
                                        {
                                                this.roBindTable.CurrencyManager.Position += inPageRowCount;
                                        }
                                        else
                                        {
                                                this.roBindTable.CurrencyManager.Position = inMaxIndex;
                                        }
                                        GridSelectRow();
                                        e.Handled = true;
                                        lbxLabelBox.TextBox.Focus();
                                        break;
                                case(Keys.Left):
                                        // Shift+Left always scrolls the grid one column left.
                                        // Plain Left does so only when the caret is already at the
                                        // start of the text, so ordinary Left still moves the
                                        // caret.
                                        if(e.Shift)
                                        {
                                                //Shift + Left Movement και καθορισμός τιμής προϋπάρχουν
                                                GridVisibleColumn(-1, false);
                                                e.Handled = true;
                                                lbxLabelBox.TextBox.Focus();
                                        }
                                        else if(lbxLabelBox.TextBox.SelectionStart == 0)
                                        {
                                                GridVisibleColumn(-1, false);
                                                e.Handled = true;
                                                lbxLabelBox.TextBox.Focus();
                                        }
                                        break;
                                case(Keys.Right):
                                        // Shift+Right always scrolls one column right. Plain Right
                                        // does so only when the caret is at the end of the text.
                                        if(e.Shift)
                                        {
                                                //Shift + Right Movement και καθορισμός τιμής προϋπάρχουν
                                                GridVisibleColumn(1, false);
                                                e.Handled = true;
                                                lbxLabelBox.TextBox.Focus();
                                        }
                                        else if(lbxLabelBox.TextBox.SelectionStart == lbxLabelBox.TextBox.Text.Length)
                                        {
                                                GridVisibleColumn(1, false);
                                                e.Handled = true;
                                                lbxLabelBox.TextBox.Focus();
                                        }
                                        break;
                        }
                }

                /// <summary>
                /// Runs when the text box is about to lose focus. If focus has moved to another
                /// part of this control or to the drop-down form, the editor's validating routine
                /// is switched off for this validation only.
                /// </summary>
                private void TextBox_Validating(object sender, System.ComponentModel.CancelEventArgs e)
                {
                        // The full value is saved first, so TextBox_Validated can restore the flag
                        // that is cleared below.
                        renuAction = FieldEdit.Action;
                        if(this.ActiveControl != null)
                        {
                                if(this.ActiveControl.Parent == this || this.ActiveControl.Parent == frmSelectRow)
                                {
                                        // XOR with the masked flag clears that flag only if it is
                                        // set. With Action = A|V and flag V, A|V & V is V, and A|V
                                        // ^ V is A. If V is absent, the mask is 0 and nothing
                                        // changes.
                                        FieldEdit.Action ^= FieldEdit.Action & FieldEditAction.AllowValidatingRoutine;
                                }
                        }
                }

                private void TextBox_Validated(object sender, System.EventArgs e)
                {
                        // Puts back the Action saved in TextBox_Validating.
                        FieldEdit.Action = renuAction;
                }

                private void CheckBox_CheckedChanged(object sender, System.EventArgs e)
                {
                        // The tool tip describes the current search mode and how to switch it
                        // (click, or Ctrl+End).
                        if(chkFindWithEnyKey.Checked)
                        {
                                tipControl.SetToolTip(chkFindWithEnyKey, "Αυτόματη αναζήτηση εγγραφών με την εισαγωγή νέου χαρακτήρα, για αλλαγή κάντε Click ή πληκτρολογήστε 'Ctrl + End'.");
                        }
                        else                        
                        {
                                tipControl.SetToolTip(chkFindWithEnyKey, "Αναζήτηση των εγγραφών με το πάτημα του κάτω βέλους ή Enter, για αλλαγή κάντε Click ή πληκτρολογήστε 'Ctrl + End'.");
                        }
                }

                private void CheckBox_Enter(object sender, System.EventArgs e)
                {
                        // Keyboard focus never stays on the check box; it goes straight back to
                        // the text box.
                        lbxLabelBox.TextBox.Focus();
                }
                
                private void FieldEdit_AfterChangeValue(object sender, System.EventArgs e)
                {
                        // No search runs without a table, while the control itself is writing the
                        // text, or when FieldEdit reports its own internal change.
                        if( (roBindTable == null) 
                                || (rboInnerChangeFindText) 
                                || (roFieldEdit.InnerChange) )
                        {
                                return;
                        }
                        
                        // FindRecords may have shown "=" for a null or logical value, so the label
                        // is reset to the chosen operator on every real edit.
                        StoreLabelText(rstFindFieldName, renuFindOperator);
                        if(FindWithEnyKey)
                        {
                                // With Like on a non-Boolean column, a search runs when one is
                                // pending or when the text got longer. Example: after "abc" (3),
                                // typing "abcd" (4) searches, while deleting down to "ab" (2) does
                                // not.
                                if(this.roFieldEdit.GetValueTypeCode() != System.TypeCode.Boolean
                                        && renuFindOperator == SelectRowFindOperator.Like)
                                {
                                        int inThisTextLen = this.roFieldEdit.ToString().Length;
                                        if(rinTextLen < 0)
                                        {
                                                //Πρώτα διάβασμα και μετά αλλαγή του κειμένου
                                                FindRecords();
                                        }
                                        else if( (inThisTextLen > rinTextLen) && (inThisTextLen > 0) )
                                        {
                                                FindRecords();
                                        }
                                        rinTextLen = inThisTextLen;
                                }
                                else
                                {
                                        // Other operators and Boolean columns search on every
                                        // change.
                                        FindRecords();
                                        rinTextLen = 0;
                                }
                        }
                        else
                        {
                                // In manual mode an edit only removes the row highlight and marks
                                // the search as pending for the next Down or Enter.
                                GridUnSelectRow();
                                rinTextLen = -1;
                        }

                        // Whatever branch ran, the handler leaves rinTextLen at -1.
                        rinTextLen = -1;
                }
                #endregion

                #region IClass
                /// <summary>Η default κατάσταση του Control μέσα στον Container</summary> 
                protected override System.Drawing.Size DefaultSize
                { 
                        // 320 by 33 matches the size set in InitializeComponent: a 13-pixel label
                        // above a 20-pixel text box.
                        get {return (new System.Drawing.Size(320, 33));}
                }
                
                ///<summary>Έλεγχος για ρύθμιση μεγέθους του Control και των child controls του</summary>
                ///<param name="e">EventArgs</param>
                protected override void	OnSizeChanged(System.EventArgs e)
                {
                        // The base handler runs first, so SizeChanged subscribers see the size the
                        // user set before this method adjusts it.
                        base.OnSizeChanged(e);
                        if(rboOnResize == false)
                        {
                                rboOnResize = true;
                                // In the designer, dragging the control wider also widens the
                                // drop-down. With an embedded grid, dragging the height sets the
                                // grid height: 141 - 33 gives 108, and a negative result becomes
                                // 0.
                                if(this.DesignMode == true)
                                {
                                        if(rinDropDownWidth < this.Width)
                                        {
                                                DropDownWidth = this.Width;
                                        }                       
                                        if(this.GridAlwaysVisible)
                                        {
                                                rinDropDownHeight = (this.Height - lbxLabelBox.Height);
                                                if(rinDropDownHeight < 0)
                                                {
                                                        rinDropDownHeight = 0;
                                                }
                                        }                                        
                                }
                                // At run time the height is forced from the parts: label box plus
                                // grid when embedded, label box alone otherwise.
                                int inLabelBoxHeight = lbxLabelBox.Height;
                                if(rboGridAlwaysVisible)
                                {                                
                                        // Example: a 33-pixel label box and a 108-pixel grid give
                                        // a height of 141.
                                        this.Height = inLabelBoxHeight + rinDropDownHeight;
                                        lbxLabelBox.Width = this.Width;
                                        frmSelectRow.grdDisplay.Size = new Size(this.Width, rinDropDownHeight);                                                                
                                }
                                else                                
                                {
                                        lbxLabelBox.Width = this.Width;
                                        this.Height = inLabelBoxHeight;
                                }
                                // The check box is kept at the label's right edge. A 320-pixel
                                // label with a 15-pixel box gives a left offset of 305.
                                this.chkFindWithEnyKey.Left = lbxLabelBox.Label.Width - chkFindWithEnyKey.Width;
                                rboOnResize = false;
                        }
                }
                
                ///<summary>Aποθήκευση events ParentForm και ParentControls</summary>
                ///<param name="e">EventArgs</param>
                protected override void OnParentChanged(System.EventArgs e)
                {
                        // On a new parent, the form owner and the move and resize handlers are
                        // hooked again for the new form.
                        base.OnParentChanged(e);
                        SetParentFormOrControlEvents();                        
                }
                
                ///<summary>OnGotFocus, άμεσο key access</summary>
                ///<param name="e">EventArgs</param>
                ///<remarks>Αυτό ισχύει μόνο για το δικό μας DataGrid</remarks>
                protected override void OnEnter(EventArgs e)
                {
                        // The base handler runs first, so Enter subscribers run before the
                        // drop-down appears.
                        base.OnEnter(e);
                        // Only drop-down mode positions and shows the separate form; an embedded
                        // grid is already visible.
                        if(rboGridAlwaysVisible == false)
                        {
                                SetParentFormOrControlEvents();

                                //Όρισμα του DropDownWidth
                                int inDropDownWidth = rinDropDownWidth;
                                // Example: a 400-pixel control with a 320-pixel drop-down width
                                // gets a 400-pixel drop-down.
                                if(rinDropDownWidth < this.Width)
                                {
                                        //Στο DropDownMode υποχρεωτικά Width >= του Width του Control
                                        inDropDownWidth = this.Width;
                                }
                                
                                // InputBoxes.DisplayOnScreen returns the rectangle that becomes
                                // the form's screen bounds, given this control and the wanted
                                // width and height.
                                System.Drawing.Rectangle SelRowBounds = AlnoLin.General.InputBoxes.DisplayOnScreen((Control)this, inDropDownWidth, rinDropDownHeight);
                                frmSelectRow.SetBounds(SelRowBounds.X, SelRowBounds.Y, SelRowBounds.Width, SelRowBounds.Height);
                                // The GridAlwaysVisible setter clears TopLevel when the grid goes
                                // back to the form, so it is set again here before the form is
                                // shown as its own window.
                                frmSelectRow.TopLevel = true;
                                // With AllowGridDropDown false the form is positioned but stays
                                // hidden; ShowGrid lifts this for a single call.
                                if(rboAllowGridDropDown)
                                {
                                        //Εάν όλα τα άλλα ισχύουν τότε εμφάνισε το DataGrid
                                        frmSelectRow.Visible = true;
                                }
                                
                        }
                        // In auto-search mode, entering the control marks a search as pending, so
                        // the first change searches regardless of text length.
                        if(FindWithEnyKey)
                        {
                                //Με το καθορισμό στον TextBox το Focus πάρει
                                //τον default τύπο Object Find
                                rinTextLen = -1;
                        }
                        // Focus always ends in the text box. DoEvents then processes pending
                        // window messages, such as showing the form, before returning.
                        lbxLabelBox.TextBox.Focus();                        
                        System.Windows.Forms.Application.DoEvents();                        
                }
        
                ///<summary>OnLostFocus έλεγχος για να μην μένει το SelectRow διαθέσιμο</summary>
                ///<summary>Επιπλέον μαρκάρισμα του ιδιοκτήτη με την τιμή της επιλεγμένης εγγραφής</summary>
                ///<param name="e">EventArgs</param>
                protected override void OnLeave(System.EventArgs e)
                {
                        // An embedded grid stays visible; only the drop-down is hidden.
                        if(rboGridAlwaysVisible == false)
                        {
                                frmSelectRow.Visible = false;
                        }
                        // The text is replaced with the current row's value under the inner-change
                        // flag, so it starts no search.
                        if(rboAllowStoreRowValueToTextOnLeave)
                        {
                                rboInnerChangeFindText = true;
                                StoreValueToFindText();
                                rboInnerChangeFindText = false;
                        }
                        // The base Leave event is raised only after the text has been updated, so
                        // Leave subscribers see the chosen value.
                        base.OnLeave(e);
                        System.Windows.Forms.Application.DoEvents();
                }
                
                ///<summary>OnLoad API</summary>
                ///<param name="e">EventArgs</param>                
                protected override void OnLoad(EventArgs e)
                {                        
                        // Child names are assigned before the base method raises Load, so Load
                        // handlers see the final names.
                        SetNamesToChildControls();
                        base.OnLoad(e);
                }

                ///<summary>Control Escape Key</summary>
                ///<summary>Επιλέγει τον TextBox να είναι ενεργό</summary>
                ///<param name="msg">Message parameters</param>
                ///<param name="keyData">Indentifier</param>                
                protected override bool ProcessCmdKey(ref System.Windows.Forms.Message msg, System.Windows.Forms.Keys keyData)
                {
                        // KeyEventArgs splits keyData: KeyCode drops the Shift, Ctrl and Alt bits,
                        // so Escape with any modifier matches here.
                        System.Windows.Forms.KeyEventArgs oKeyEventsArgs = new System.Windows.Forms.KeyEventArgs(keyData);
                        if(oKeyEventsArgs.KeyCode == System.Windows.Forms.Keys.Escape)
                        {
                                // With an embedded grid and focus elsewhere in the control (for
                                // example on the grid), Escape returns focus to the text box and
                                // returning true consumes the key. In every other case the key
                                // goes on to the base handling.
                                if(rboGridAlwaysVisible 
                                        && this.lbxLabelBox.TextBox.Focused == false)
                                {
                                        //αν το DataGrid είναι ειραπάντος εμφανισμένο και 
                                        //το keyboard focus δεν είναι στον TextBox tότε 
                                        //παίρνει η focus ο TextBox
                                        lbxLabelBox.TextBox.Focus();
                                        return true;
                                }
                        }
                        return base.ProcessCmdKey(ref msg, keyData);
                }
                #endregion

                #region IPropsAndMethods
                /// <summary>Το όνομα του Control</summary>
                public new string Name
                {
                        // Hides Control.Name so that renaming the control also renames its
                        // children.
                        get {return base.Name;}
                        set
                        {
                                base.Name = value;
                                // Child names follow at once, for example "Customer" gives
                                // "CustomerLT" and "CustomerDG".
                                SetNamesToChildControls();
                        }
                }
                
                ///<summary>Το collections των controls του ιδιοκτήτη</summary>
                [DesignerSerializationVisibility(DesignerSerializationVisibility.Visible)]
                public new System.Windows.Forms.Control.ControlCollection Controls
                {
                        // Re-declared only to mark the collection Visible for designer
                        // serialization; it returns the base collection.
                        get {return base.Controls;}
                }
                
                /// <summary>Ιδιοκτήτης του Auto-scroll, για post control χρήση </summary> 
                [Browsable(false), 
                EditorBrowsable(EditorBrowsableState.Never)]
                public override Boolean AutoScroll
                { 
                        // The AutoScroll members below pass straight through to the base and are
                        // hidden from the property grid and from code completion.
                        get {return (base.AutoScroll);} 
                        set {base.AutoScroll = value;}
                }

                /// <summary>Ιδιοκτήτης του Auto-scroll, για post control χρήση </summary> 
                [Browsable(false), 
                EditorBrowsable(EditorBrowsableState.Never)]
                public new System.Drawing.Size AutoScrollMargin
                { 
                        get {return (base.AutoScrollMargin);} 
                        set {base.AutoScrollMargin = value;}
                }

                /// <summary>Ιδιοκτήτης του Auto-scroll, για post control χρήση </summary> 
                [Browsable(false), 
                EditorBrowsable(EditorBrowsableState.Never)]
                public new System.Drawing.Size AutoScrollMinSize 
                { 
                        get {return (base.AutoScrollMinSize);} 
                        set {base.AutoScrollMinSize = value;}
                }
                
                /// <summary>Ιδιοκτήτης του Auto-scroll, για post control χρήση </summary> 
                [EditorBrowsable(EditorBrowsableState.Never)]
                public new System.Drawing.Point AutoScrollPosition
                { 
                        get {return (base.AutoScrollPosition);} 
                        set {base.AutoScrollPosition = value;}
                }

                ///<summary>Ιδιοκτήτης της LabelBox του Container </summary>
                /// για ακόμη περισσότερο έλεγχο μέσα από το design</summary> 
                ///<remarks>Οι ιδιοκτήτες του LabelBox να καθορίζονται και</remarks>
                ///<remarks>μέσα από το ολοκληρωμένο SelectRow Control</remarks>
                [Category("Layout"),
                Description("Η LabelBox του Control, για τον επιπλέον καθορισμό των ιδιοκτήτων της όπως χρώμα, γραμματοσειρά κλπ."),
                DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
                public LabelBox LabelBox
                {
                        get
                        {
                                // Reading the label box refreshes the child names first, so
                                // settings the designer serializes through it carry the current
                                // names.
                                SetNamesToChildControls();
                                return(lbxLabelBox);
                        }
                }

                ///<summary>Ιδιοκτήτης που καθορίζει αν το DataGrid, που</summary>
                ///<summary>η εμφάνιση του και ο χειρισμός του διαφέρουν από το</summary>
                ///<summary>DataGrid traditional DropDown τρόπο λειτουργίας, θα</summary>
                ///<summary>είναι πάντα ορατό ή μόνο όταν το SelectRow Control</summary>
                ///<summary>είναι ενεργό</summary>
                [Category("Layout"),
                Description("Καθορίζει το αν το DataGrid θα είναι ορατό συνέχεια ή μόνο όταν το SelectRow Control έχει την εστίαση."),
                DefaultValue(false)]
                public bool GridAlwaysVisible
                {
                        get {return (rboGridAlwaysVisible);}
                        set
                        {
                                // Work happens only on an actual change, so setting the same value
                                // again does not move the grid or raise the event.
                                if(rboGridAlwaysVisible != value)
                                {
                                        rboGridAlwaysVisible = value;
                                        if(rboGridAlwaysVisible)
                                        {                                                
                                                // The grid moves from the drop-down form into this
                                                // control and is always shown; the height grows by
                                                // the grid height.
                                                frmSelectRow.grdDisplay.Parent = this;                        
                                                frmSelectRow.grdDisplay.Visible = true;
                                                this.Height = lbxLabelBox.Height + rinDropDownHeight;
                                                // The table is bound to the form that now hosts the
                                                // grid. When there is no parent form yet, the
                                                // binding is left as it is.
                                                if(this.ParentForm != null)
                                                {
                                                        //Σε περίπτωσή που το σύστημα είναι φορτωμένο συγκεκριμένα και
                                                        //όρισμα από το δυναμικό επίπεδο
                                                        if(roBindTable != null)
                                                        {
                                                                // StartDisplay does the same binding later if the
                                                                // table is assigned afterwards.
                                                                roBindTable.BindToForm(this.ParentForm);
                                                        }                                                        
                                                }
                                        }
                                        else
                                        {
                                                // The grid goes back to the drop-down form, which is
                                                // hidden and no longer top-level until OnEnter shows
                                                // it again. The control shrinks to the label box
                                                // height.
                                                frmSelectRow.grdDisplay.Parent = frmSelectRow;
                                                frmSelectRow.Visible = false;
                                                frmSelectRow.TopLevel = false;
                                                this.Height = lbxLabelBox.Height;
                                                if(frmSelectRow != null)
                                                {
                                                        //Σε περίπτωσή που το σύστημα είναι φορτωμένο συγκεκριμένα και
                                                        //όρισμα από το δυναμικό επίπεδο
                                                        if(roBindTable != null)
                                                        {
                                                                // The table is bound to the drop-down form, which
                                                                // now hosts the grid.
                                                                roBindTable.BindToForm(frmSelectRow);
                                                        }                                                        
                                                }                                                
                                        }
                                        // Docking is recomputed for the new mode before
                                        // subscribers are notified.
                                        SetChildControlsDock();        
                                        OnGridAlwaysVisibleChanged();
                                }
                        }
                }

                ///<summary>Ιδιοκτήτης που καθορίζει αντίστοιχα</summary>
                ///<summary>με την ιδιότητα GridAlwaysVisible το αν μπορούν</summary>
                ///<summary>να εμφανιστούν συγκεκριμένα τα DataGrid με DropDown</summary>
                [Category("Behavior"),
                Description("Καθορίζει το αν το DataGrid θα εμφανίζεται όταν το SelectRow Control πέρνει την εστίαση."),
                DefaultValue(true)]
                public bool AllowGridDropDown
                {
                        get {return (rboAllowGridDropDown);}
                        set
                        {
                                // Only the flag changes; it takes effect the next time OnEnter or
                                // Alt+Up/Alt+Down shows the drop-down.
                                if(rboAllowGridDropDown != value)
                                {
                                        rboAllowGridDropDown = value;
                                        OnAllowGridDropDownChanged();                                        
                                }
                        }
                }
                
                ///<summary>Ιδιοκτήτης του DataGrid του Container </summary>
                /// για ακόμη περισσότερο έλεγχο μέσα από το design</summary> 
                ///<remarks>Οι ιδιοκτήτες του DataGrid να καθορίζονται και</remarks>
                ///<remarks>μέσα από το ολοκληρωμένο SelectRow Control</remarks>
                [Category("Layout"),
                Description("Το DataGrid που διαχειρίζεται την εμφάνιση των εγγραφών του SelectRow Control, για τον επιπλέον καθορισμό των ιδιοκτήτων της όπως χρώμα, γραμματοσειρά κλπ."),
                DesignerSerializationVisibility(DesignerSerializationVisibility.Content)]
                public DataGrid Grid
                {
                        get
                        {
                                // The child names are refreshed before the grid is handed out, as
                                // for LabelBox.
                                SetNamesToChildControls();
                                return frmSelectRow.grdDisplay;
                        }
                }

                ///<summary>Παρέχει πρόσβαση στους πιο σύνθετους ιδιοκτήτες</summary>
                ///<summary>του TextBox του Control</summary>
                [Browsable(false)]
                public AlnoLin.General.Format.FieldEdit FieldEdit {get {return(roFieldEdit);}}
                
                ///<summary>Ιδιοκτήτης του ToolTip κειμένου του DataGrid</summary>
                [Category("Appearance"),
                 Description("Καθορίζει το ToolTip κείμενο του DataGrid."),
                 DefaultValue("")]
                public string GridToolTip
                {
                        // The tool tip text is stored on the control's shared ToolTip against the
                        // grid.
                        get {return (tipControl.GetToolTip(frmSelectRow.grdDisplay));}
                        set {tipControl.SetToolTip(frmSelectRow.grdDisplay, value);}
                }

                ///<summary>Το ToolTip του Control</summary>
                [Browsable(false)]
                public System.Windows.Forms.ToolTip ControlToolTip {get {return (tipControl);}}

                ///<summary>Όπως θα ευθυγραμμιστεί (με την εμφανιζόμενη ετικέτα) το DataGrid</summary>
                [Category("Appearance"),
                Description("Καθορίζει τον τρόπο και την θέση στην οποία θα ευθυγραμμίζεται το DataGrid."),
                DefaultValue(SelectRowGridAlign.Bottom)]
                public SelectRowGridAlign GridAlign
                {
                        get {return(renuGridAlign);}
                        set
                        {
                                // The alignment affects layout only while the grid is embedded;
                                // SetChildControlsDock applies it at once.
                                if(renuGridAlign != value)
                                {
                                        renuGridAlign = value;
                                        SetChildControlsDock();
                                        OnGridAlignChanged();
                                }
                        }
                }

                ///<summary>Καθορίζει αν επιτρέπεται στον χρήστη η αλλαγή</summary>
                ///<summary>του τελεστή σύγκρισης τιμής</summary>
                [Description("Καθορίζει αν θα επιτρέπεται στον χρήστη να αλλάξει τον τελεστή σύγκρισης τιμής."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowChangeFindOperator
                {
                        get {return (rboAllowChangeFindOperator);}
                        set
                        {
                                // Only the flag changes; the menu and the key handler read it at
                                // the time of use.
                                if(rboAllowChangeFindOperator != value)
                                {
                                        rboAllowChangeFindOperator = value;
                                        OnAllowChangeFindOperatorChanged();
                                }
                        }
                }

                ///<summary>Ο τελεστής σύγκρισης του πεδίου αναζήτησης</summary>
                ///<summary>με την τιμή που εισάγει ο χρήστης</summary>
                [Description("Καθορίζει τελεστή σύγκρισης του πεδίου του πίνακα με την εισερχόμενη τιμή του χρήστη."),
                Category("Data"),
                DefaultValue(SelectRowFindOperator.Like)]
                public SelectRowFindOperator FindOperator
                {
                        get {return (renuFindOperator);}
                        set
                        {
                                // On a change, the label is refreshed, then the editor type (Like
                                // forces String), then subscribers are notified. No search is run
                                // here.
                                if(renuFindOperator != value)
                                {
                                        renuFindOperator = value;
                                        StoreLabelText(rstFindFieldName, renuFindOperator);
                                        SetFieldEditClass();
                                        OnFindOperatorChanged();
                                }
                        }
                }

                ///<summary>Το ύψος του DataGrid σε Pixels</summary>
                [Description("Καθορίζει το ύψος σε Pixels που θα έχει το DataGrid όταν ενεργοποιηθεί η ιδιότητα GridAlwaysVisible ή όταν το SelectRow Control πάρει την εστίαση."),
                Category("Layout"),
                DefaultValue(108)]
                public int DropDownHeight
                {
                        get {return (rinDropDownHeight);}
                        set
                        {
                                if(rinDropDownHeight != value)
                                {
                                        // Negative heights are stored as 0.
                                        if(value < 0)
                                        {
                                                rinDropDownHeight = 0;
                                        }
                                        else
                                        {
                                                rinDropDownHeight = value;
                                        }
                                        // The drop-down form takes the new height immediately; the
                                        // embedded grid is resized by OnSizeChanged.
                                        frmSelectRow.Height = rinDropDownHeight;
                                        OnDropDownHeightChanged();
                                }
                        }
                }

                ///<summary>Το πλάτος του DataGrid σε Pixels στο DropDown τρόπο λειτουργίας</summary>
                [Description("Καθορίζει το πλάτος σε Pixels που θα έχει το DataGrid όταν απενεργοποιηθεί η ιδιότητα GridAlwaysVisible και το πλάτος του Grid δεν είναι ενσωματωμένο με αυτό του SelectRow Control."),
                Category("Layout"),
                DefaultValue(320)]
                public int DropDownWidth
                {
                        get {return (rinDropDownWidth);}
                        set
                        {
                                // The width is not clamped here; OnEnter widens the drop-down to
                                // the control's width when needed.
                                if(rinDropDownWidth != value)
                                {
                                        rinDropDownWidth = value;
                                        frmSelectRow.Width = rinDropDownWidth;
                                        OnDropDownWidthChanged();
                                }
                        }
                }

                ///<summary>Αν η αλλαγή του κειμένου αναζήτησης γίνεται εσωτερικά από το Control</summary>
                [Browsable(false)]
                public bool InnerChangeFindText
                {
                        // Read-only, so FieldEdit event handlers outside this control can tell the
                        // control's own text writes from user edits.
                        get {return (rboInnerChangeFindText);}
                }
                
                ///<summary>Αλλαγή των ιδιοτήτων της TextBox του SelectRow για φυσιολογικό απαλαγσμό</summary>
                ///<remarks>και προσαρμογή</remarks>
               ///<param name="value">Όπως και η υποκείμενη TextBox, της ΝΕΑΣ μας κλάσης στο υποκείμενο</param>
               ///<param name="value">Οι API event που επηρεάζονται για αυτές τις ιδιότητες της TetBox ενεργοποιούνται και για SelectRow</param>
               ///<param name="value">Αυτό συμβαίνει επειδή αυτή είναι η ουσιαστική προεπιλογή τους</param>
                [Description("Το κείμενο που θα περιέχει το πλαίσιο κειμένου TextBox."),
                Category("Appearance"),
                Browsable(true)]
                public override string Text
                {
                        get {return (lbxLabelBox.Text);}
                        set
                        {
                                // Setting the text from code marks a search as pending, and the
                                // caret moves to the end.
                                rinTextLen = -1;
                                lbxLabelBox.Text = value;
                                lbxLabelBox.TextBox.SelectionStart = lbxLabelBox.TextBox.Text.Length;
                        }
                }
                
                /// <summary>To string object</summary>
                public override string ToString()
                {
                        // Adds the current text to the type name, which helps in debugger views.
                        return "AlnoLin.WinControls.SelectRow, Text: " + Text;
                }                

                ///<summary>Αλλαγή της Font της TextBox του SelectRow για φυσιολογικό χειρισμό</summary>
                ///<remarks>Οι API event που επηρεάζονται για αυτές τις ιδιότητες της TextBox ενεργοποιούνται και για το SelectRow</remarks>
                ///<remarks>Αυτό συμβαίνει επειδή αυτές οι ιδιότητες είναι η ουσιαστική προεπιλογή για το SelectRow</remarks>
                [Description("Καθορίζει την γραμματοσειρά του κειμένου για το πλαίσιο κειμένου TextBox.")]
                public new System.Drawing.Font Font
                {
                        get {return (lbxLabelBox.Font);}
                        set
                        {
                                // The font goes to both this control and the label box, so layout
                                // and the visible text agree.
                                base.Font = value;
                                lbxLabelBox.Font = value;
                        }
                }
 
                ///<summary>Αλλαγή των ιδιοτήτων της TextBox του SelectRow για φυσιολογικό χειρισμό</summary>
                ///<remarks>και προσαρμογή</remarks>
                ///<remarks>Οι API event που επηρεάζονται για αυτές τις ιδιότητες της TetBox ενεργοποιούνται και για SelectRow</remarks>
                ///<remarks>Αυτό συμβαίνει επειδή αυτή είναι η ουσιαστική προεπιλογή τους</remarks>
                [Description("Καθορίζει το χρώμα φόντου για το πλαίσιο κειμένου TextBox.")]
                public new System.Drawing.Color BackColor
                {
                        // Colour goes to the label box only; this control's own background is not
                        // changed.
                        get {return (lbxLabelBox.BackColor);}
                        set {lbxLabelBox.BackColor = value;}
                }

                ///<summary>Αλλαγή των ιδιοτήτων της TextBox του SelectRow για φυσιολογικό χειρισμό</summary>
                ///<remarks>και προσαρμογή</remarks>
                ///<remarks>Οι API event που επηρεάζονται για αυτές τις ιδιότητες της TetBox ενεργοποιούνται και για SelectRow</remarks>
                ///<remarks>Αυτό συμβαίνει επειδή αυτή είναι η ουσιαστική προεπιλογή τους</remarks>
                [Description("Καθορίζει το χρώμα του κειμένου για το πλαίσιο κειμένου TextBox.")]
                public new System.Drawing.Color ForeColor
                {
                        get {return (lbxLabelBox.ForeColor);}
                        set {lbxLabelBox.ForeColor = value;}
                }                

                ///<summary>Αλλαγή των ιδιοτήτων της TextBox του SelectRow για φυσιολογικό χειρισμό</summary>
                ///<remarks>που οφείλεται στο class AlnoLin.General.Format.Field προς χειρισμό</remarks>
                ///<remarks>κάθε φορά του υποκείμενου FieldValue η οποία υπερκαλύπτει τα αντίστοιχα BackColorFocus &amp; ForeColorFocus</remarks>
                ///<remarks>του TextBox του SelectRow Control</remarks>
                [Description("Καθορίζει το χρώμα φόντου για το πλαίσιο κειμένου TextBox όταν αυτό πάρει την εστίαση."),
                Category("Appearance"),
                DefaultValue(typeof(System.Drawing.Color), "Window")]
                public System.Drawing.Color BackColorFocus
                {
                        get {return (roFieldEdit.BackColorFocus);}
                        set
                        {
                                // The focus colours are stored on the field editor; the event is
                                // raised only on an actual change.
                                if(roFieldEdit.BackColorFocus != value)
                                {
                                        roFieldEdit.BackColorFocus = value;
                                        OnBackColorFocusChanged();
                                }
                        }
                }

                ///<summary>Αλλαγή των ιδιοτήτων της TextBox του SelectRow για φυσιολογικό χειρισμό</summary>
                ///<remarks>που οφείλεται στο class AlnoLin.General.Format.Field προς χειρισμό</remarks>
                ///<remarks>κάθε φορά του υποκείμενου FieldValue η οποία υπερκαλύπτει τα αντίστοιχα BackColorFocus &amp; ForeColorFocus</remarks>
                ///<remarks>του TextBox του SelectRow Control</remarks>
                [Description("Καθορίζει το χρώμα του κειμένου για το πλαίσιο κειμένου TextBox όταν αυτό πάρει την εστίαση."),
                Category("Appearance"),
                DefaultValue(typeof(System.Drawing.Color), "WindowText")]
                public System.Drawing.Color ForeColorFocus
                {
                        get {return (roFieldEdit.ForeColorFocus);}
                        set
                        {
                                if(roFieldEdit.ForeColorFocus != value)
                                {
                                        roFieldEdit.ForeColorFocus = value;
                                        OnForeColorFocusChanged();
                                }
                        }
                }                

                ///<summary>Ο πίνακας της Βάσης Δεδομένων στην οποία θα</summary>
                ///<summary>ενημερώνονται οι πληροφορίες του Control όσον αφορά</summary>
                ///<summary>τις επιλέξιμες εγγραφές του πίνακα</summary>
                ///<summary>και τα δεδομένα της τρέχουσας επιλεγμένης</summary>
                [Browsable(false),
                 DefaultValue(null)]
                public AlnoLin.Data.BindTable BindTable
                {
                        get {return (roBindTable);}
                        // Plain assignment: no schema load and no binding happen here,
                        // StartDisplay does those.
                        set {roBindTable = value;}
                }
                
                ///<summary>Καθορίζει αν επιτρέπεται στον χρήστη η αλλαγή</summary>
                ///<summary>των πεδίων ταξινόμησης</summary>
                [Description("Καθορίζει το αν θα επιτρέπεται η αλλαγή των πεδίων ταξινόμησης από τον χρήστη."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowChangeSorts
                {
                        get {return (rboAllowChangeSorts);}
                        set
                        {
                                if(rboAllowChangeSorts != value)
                                {
                                        rboAllowChangeSorts = value;
                                        OnAllowChangeSortsChanged();
                                }
                        }
                }
                
                ///<summary>Καθορίζει αν επιτρέπεται στον χρήστη η αλλαγή</summary>
                ///<summary>του πεδίου αναζήτησης</summary>
                [Description("Καθορίζει το αν θα επιτρέπεται η αλλαγή του πεδίου αναζήτησης από τον χρήστη."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowChangeFindFieldName
                {
                        get {return (rboAllowChangeFindFieldName);}
                        set
                        {
                                if(rboAllowChangeFindFieldName != value)
                                {
                                        rboAllowChangeFindFieldName = value;
                                        OnAllowChangeFindFieldNameChanged();
                                }
                        }
                }
                
                ///<summary>Ιdιοκτήτης determine προς το αναγνωριστικό του πεδίου στο BindTable</summary>
                ///<summary>προς και αυτό που γίνετε η αναζήτηση των εγγραφών</summary>
                [Description("Καθορίζει το πεδίο στο οποίο θα γίνει η αναζήτηση των εγγραφών όταν ο χρήστης πληκτρολογήσει κείμενο στο TextBox."
                        + " Κατά τον χρόνο εκτέλεσης η επιλογή του πεδίου από τον χρήστη γίνετε με Click στην αντίστοιχη στήλη του DataGrid."),
                Category("Data"),
                DefaultValue("")]
                public string FindFieldName
                {
                        get {return (rstFindFieldName);}
                        set
                        {                                
                                if(rstFindFieldName != value)
                                {
                                        rstFindFieldName = value;
                                        StoreLabelText(rstFindFieldName, renuFindOperator);
                                        SetFieldEditClass();
                                        OnFindFieldNameChanged();
                                }
                        }
                }

                ///<summary>Καθορίζει αν επιτρέπεται στον χρήστη η αλλαγή</summary>
                ///<summary>του τρόπου αναζήτησης των εγγραφών</summary>
                [Description("Καθορίζει αν θα επιτρέπεται στον χρήστη να αλλάξει τον τρόπο με τον οποίο θα γίνεται η αναζήτηση των εγγραφών."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowChangeFindStyle
                {
                        get
                        {
                                bool boAllow = false;
                                // The stored value is kept in a field, and the check box's
                                // visibility follows it. Before the check box exists, the value
                                // reads as false.
                                if(chkFindWithEnyKey != null)
                                {
                                        boAllow = rboAllowChangeFindStyle;
                                }
                                return (boAllow);
                        }
                        set
                        {
                                // The comparison uses the getter, which reads false before the
                                // check box exists.
                                if(AllowChangeFindStyle != value)
                                {
                                        rboAllowChangeFindStyle = value;
                                        if(chkFindWithEnyKey != null)                                
                                        {
                                                // Hiding the check box hides the mouse way to switch
                                                // modes; Ctrl+End checks this flag separately.
                                                chkFindWithEnyKey.Visible = value;
                                        }
                                        OnAllowChangeFindStyleChanged();
                                }
                        }
                }

                ///<summary>Καθορίζει αν αλλάζει το κείμενο της ετικέτας</summary>
                ///<summary>με την επιλογή πεδίου αναζήτησης ή τελεστή σύγκρισης</summary>
                [Description("Καθορίζει αν θα επιτρέπεται η αλλαγή του κειμένου της ετικέτας κατά την επιλογή ενός πεδίου αναζήτησης ή τελεστή σύγκρισης."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowChangeLabelText
                {
                        get {return (rboAllowChangeLabelText);}
                        set
                        {
                                if(rboAllowChangeLabelText != value)
                                {
                                        rboAllowChangeLabelText = value;
                                        OnAllowChangeLabelTextChanged();
                                }
                        }
                }

                ///<summary>Αναγνωριστικό style με το οποίο γίνονται οι αναζητήσεις</summary>
                ///<summary>των εγγραφών στο BindTable</summary>
                [Description("Καθορίζει τον τρόπο με τον οποίο θα γίνεται η αναζήτηση των εγγραφών, όταν εισάγονται χαρακτήρες από τον χρήστη στο TextBox."
                        + " Κατά τον χρόνο εκτέλεσης η επιλογή του τρόπου αναζήτησης από τον χρήστη γίνετε με την ενεργοποίηση (με κάθε χαρακτήρα) ή την απενεργοποίηση (με το κάτω βέλος) του CheckBox."),
                Category("Behavior"),
                DefaultValue(false)]
                public bool FindWithEnyKey
                {
                        get
                        {
                                // The value is the check box's Checked state; before the check box
                                // exists it reads false.
                                bool boAllow = false;
                                if(chkFindWithEnyKey != null)
                                {
                                        boAllow = chkFindWithEnyKey.Checked;
                                }
                                return (boAllow);
                        }
                        set
                        {
                                if(FindWithEnyKey != value)
                                {
                                        if(chkFindWithEnyKey != null)
                                        {
                                                // Setting Checked raises CheckedChanged, which
                                                // updates the tool tip, before FindWithEnyKeyChanged
                                                // is raised.
                                                chkFindWithEnyKey.Checked = value;
                                        }
                                        OnFindWithEnyKeyChanged();
                                }
                        }
                }

                /// <summary>Προετοιμασία του Control για την εμφάνιση των εγγραφών</summary>
                /// <remarks>Φορτώνει το Schema του πίνακα, μορφοποιεί το DataGrid αν δεν έχει</remarks>
                /// <remarks>μορφοποίηση και συνδέει το BindTable με τη φόρμα που το εμφανίζει</remarks>
                public void StartDisplay()
                {                        
                        // The schema is loaded only once; later calls reuse it.
                        if(roBindTable != null)
                        {                                
                                if(roBindTable.IReadAdapter.IsFillSchema == false)
                                {
                                        roBindTable.IReadAdapter.FillSchema();
                                }
                                // If no table style was set on the grid, one is generated from the
                                // table's columns; a style set in the designer is kept.
                                if(frmSelectRow.grdDisplay.TableStyles.Count == 0)
                                {
                                        //στην περίπτωση που δεν έχει οριστεί μορφοποίηση στο DataGrid του SelectRow
                                        //οπότε αυτόματη μορφοποίηση με βάση την BindTable
                                        AlnoLin.General.Format.FormatInfo.DataGridFormatFromTable(frmSelectRow.grdDisplay, roBindTable.DataTable, AlnoLin.General.DataGridFormatFromTableCompute.MemberCtrl);
                                }
                        }
                        // The editor type is chosen after the schema is loaded, because
                        // SetFieldEditClass needs the column types.
                        SetFieldEditClass();
                        // The table is bound to whichever form hosts the grid: the parent form
                        // when embedded, the drop-down form otherwise.
                        if(rboGridAlwaysVisible)
                        {
                                //ο TextBox που ανήκει στο SelectRow
                                if(this.ParentForm != null)
                                {                                
                                        roBindTable.BindToForm(this.ParentForm);
                                }
                        }
                        else                        
                        {
                                if(frmSelectRow != null)
                                {
                                        roBindTable.BindToForm(frmSelectRow);
                                }
                        }
                        
                        // The grid is bound to the DataTable itself with an empty data member.
                        frmSelectRow.grdDisplay.SetDataBinding(roBindTable.DataTable, "");
                }
                
                ///<summary>Τρέχουσα επιλεγμένη εγγραφή του πίνακα</summary>
                public System.Data.DataRow GetSelectedRow()
                {
                        // Returns null when there is no table or no current row; otherwise returns
                        // the row at the BindTable position in DataTable.Rows.
                        System.Data.DataRow SelectedRow = null;
                        if(roBindTable != null)
                        {
                                int inPosition = roBindTable.Position;
                                if(inPosition > -1)
                                {
                                        SelectedRow = roBindTable.DataTable.Rows[inPosition];
                                }
                        }
                        return SelectedRow;
                }
                
                ///<summary>Οι τιμές των πεδίων της τρέχουσας επιλεγμένης εγγραφής</summary>
                public object[] GetSelectedRowValues()
                {
                        // Without a table or currency manager the result is an empty array.
                        object[] Result = new object[0];
                        if(roBindTable != null)
                        {
                                if(roBindTable.CurrencyManager != null)
                                {
                                        //Η παρακάτω έκφραση συμφορώνει όταν ακόμα και δεν υπάρχουν εγγραφές στον πίνακα
                                        int inNumberOfColumns = roBindTable.DataTable.Columns.Count;
                                        // The array always has one slot per column. With no
                                        // current row it stays all null; for example, 3 columns at
                                        // position -1 give {null, null, null}.
                                        Result = new object[inNumberOfColumns];
                                        int inPosition = roBindTable.CurrencyManager.Position;
                                        if(inPosition > -1)
                                        {                                        
                                                for(int c = 0; c < inNumberOfColumns; c++)
                                                {
                                                        // Values are read by column name in the table's
                                                        // column order.
                                                        Result[c] = roBindTable.DataTable.Rows[inPosition][roBindTable.DataTable.Columns[c].ColumnName];
                                                }
                                        }
                                }
                        }                        
                        return Result;
                }                

                ///<summary>Αναζήτηση των εγγραφών του πίνακα με βάση το πεδίο αναζήτησης,</summary>
                ///<summary>τον τελεστή σύγκρισης και την τιμή του TextBox</summary>
                public void FindRecords()
                {
                        // FoundRecords is raised even when no search ran, for example when there
                        // is no search field, and then reports false.
                        bool boFoundRecord = false;
                        if(rstFindFieldName.Length > 0)
                        {
                                // A search needs the schema, both for the filter column and for
                                // its type.
                                if(roBindTable.IReadAdapter.IsFillSchema)
                                {                                
                                        // Any previous filter is dropped; each search filters on
                                        // the single find field only.
                                        roBindTable.BindFilters.Clear();
                                        AlnoLin.Data.BindFilter oBindFilter = roBindTable.BindFilters.Add(rstFindFieldName);
                                        // A null value always searches with "=" against null, and
                                        // the label shows "=" whatever operator is chosen.
                                        if(roFieldEdit.IsNull())
                                        {
                                                StoreLabelText(rstFindFieldName, SelectRowFindOperator.Equal);
                                                oBindFilter.Add("AND", "=", null);
                                        }
                                        else
                                        {
                                                System.TypeCode oValueTypeCode = System.Type.GetTypeCode(roBindTable.DataTable.Columns[rstFindFieldName].DataType);
                                                // The column's type group decides how the value is
                                                // put into the filter.
                                                AlnoLin.General.VariableGroupType oValueGroupType = AlnoLin.General.Format.Field.GetVariableGroupType(oValueTypeCode);
                                                switch(oValueGroupType)
                                                {
                                                        case AlnoLin.General.VariableGroupType.Logical:
                                                                // Logical columns always compare with "=", since a
                                                                // pattern or ordering makes no sense for them, and
                                                                // the label shows "=".
                                                                StoreLabelText(rstFindFieldName, SelectRowFindOperator.Equal);
                                                                oBindFilter.Add("AND", "=", this.roFieldEdit.GetValue());
                                                                break;
                                                        case AlnoLin.General.VariableGroupType.Numeric:
                                                                // Numeric Like turns the value into a text pattern
                                                                // with an invariant separator. In a "," culture,
                                                                // 12,5 becomes "12.5%".
                                                                if(renuFindOperator == SelectRowFindOperator.Like)
                                                                {
                                                                        string cValue = this.roFieldEdit.GetValue().ToString();
                                                                        cValue = this.DecimalSepCurentToInvariant(cValue, oValueTypeCode);
                                                                        cValue += "%";
                                                                        oBindFilter.Add("AND", GetFindOperator(renuFindOperator), cValue);
                                                                }
                                                                else
                                                                {
                                                                        oBindFilter.Add("AND", GetFindOperator(renuFindOperator), this.roFieldEdit.GetValue());                                                                        
                                                                }
                                                                break;
                                                        default:
                                                                // For text and other columns, Like appends "%", so
                                                                // "abc" becomes "abc%" and matches values that start
                                                                // with it.
                                                                if(renuFindOperator == SelectRowFindOperator.Like)
                                                                {
                                                                        oBindFilter.Add("AND", GetFindOperator(renuFindOperator), (string)this.roFieldEdit.GetValue() + "%");
                                                                }
                                                                else
                                                                {
                                                                        // Other operators pass the typed value as it is,
                                                                        // with the operator text from row 0 of the table.
                                                                        oBindFilter.Add("AND", GetFindOperator(renuFindOperator), this.roFieldEdit.GetValue());                                                                        
                                                                }
                                                                break;
                                                }
                                        }
                                        // The query mode is set before StartRead starts the read.
                                        roBindTable.ActiveQuery = AlnoLin.Data.ActiveQuery.UseSelectTextIfSortsExists;
                                        roBindTable.StartRead();
                                        // Mono's DataGrid misses this read's reset (its CurrencyManager moves the position before the grid has the rows): re-sync it before marking.
                                        if(roBindTable.CurrencyManager != null) roBindTable.CurrencyManager.Refresh();
                                        // The current row is marked after the refresh so that the
                                        // highlight lands on the new rows.
                                        GridSelectRow();
                                        // A search counts as successful when the table holds at
                                        // least one row after the read.
                                        if(roBindTable.DataTable.Rows.Count > 0)
                                        {
                                                boFoundRecord = true;
                                        }
                                        // After a read, the next Down in manual mode moves to the
                                        // next row.
                                        rinTextLen = 0;
                                }                                
                        }
                        OnFoundRecords(boFoundRecord);
                }
                
                ///<summary>Παράθεση της εγγραφής</summary>
                public void StoreRowValueToText()
                {
                        // Public form of the copy OnLeave performs: the text takes the current
                        // row's value, and the inner-change flag stops that write from starting a
                        // search.
                        this.rboInnerChangeFindText = true;
                        this.StoreValueToFindText();
                        this.rboInnerChangeFindText = false;
                }
                
                ///<summary>Καθορίζει αν κατά το χάσιμο της εστίασης το κείμενο αναζήτησης</summary>
                ///<summary>παίρνει την τιμή της επιλεγμένης εγγραφής</summary>
                [Description("Καθορίζει το αν, κατά το χάσιμο της εστίασης, θα αλλάζει αυτόματα η τιμή του κειμένου αναζήτησης με αυτή της επιλεγμένης γραμμής."),
                Category("Behavior"),
                DefaultValue(true)]
                public bool AllowStoreRowValueToTextOnLeave
                {
                        get {return (rboAllowStoreRowValueToTextOnLeave);}
                        // Plain flag, read only by OnLeave; no event is raised.
                        set {rboAllowStoreRowValueToTextOnLeave = value;}
                }

                ///<summary>Το DataGrid να εμφανίσει την στήλη που καθορίζεται</summary>
                ///<summary>με όνομα πεδίου τιμής κάθε φορά του τέιμπλ</summary>
                ///<param name="cFieldName">Όνομα πεδίου τιμής του DataGrid</param>
                public void GridDisplayField(string cFieldName)
                {
                        // An empty name, a missing table or a name that is not a column does
                        // nothing.
                        if(roBindTable != null && cFieldName.Length > 0)
                        {
                                int inCol = roBindTable.DataTable.Columns.IndexOf(cFieldName);
                                if(inCol > -1)
                                {
                                        // The column index is used in absolute mode, so the grid
                                        // scrolls to that column.
                                        GridVisibleColumn(inCol, true);
                                }
                        }
                }

                ///<summary>Εμφάνιση του DataGridControl</summary>
                ///<summary>Διαφορετικά εαν το AllowGridDropDown ήταν false</summary>
                ///<summary>δεν θα εμφανιζόταν το DataGrid</summary>
                public void ShowGrid()
                {
                        // With an embedded grid there is nothing to show.
                        if(rboGridAlwaysVisible == false)
                        {
                                // The flag is raised only for the OnEnter call and then restored,
                                // so the grid shows even when drop-downs are switched off; no
                                // change event is raised.
                                bool boTempAllowGridDropDown = rboAllowGridDropDown;
                                rboAllowGridDropDown = true;
                                OnEnter(System.EventArgs.Empty);
                                rboAllowGridDropDown = boTempAllowGridDropDown;
                        }
                }

                ///<summary>Απόκρυψη του DataGridControl</summary>
                ///<remarks>Εφαρμόζεται σε περίπτωση όπου η GridAlwaysVisible ιδιότητα</remarks>
                ///<remarks>είναι false όσο και για περίπτωση false της GridAlwaysVisible</remarks>
                public void HideGrid()
                {
                        // Hides only the drop-down form. An embedded grid lives in this control
                        // and stays visible.
                        if(frmSelectRow.Visible)
                        {
                                frmSelectRow.Visible = false;
                        }
                }
                #endregion

                #region IEvents

    /// <summary>Η Event FoundRecords παράγεται μετά την λειτουργία Αναζήτησης</summary>
    /// <summary>των εγγαφών στο BindTable</summary>
    [Browsable(true),
    Description("Παράγεται μετά την λειτουργία αναζήτησης των εγγραφών για τον προσδιορισμό αν βρέθηκαν ή όχι εγγραφές.")]
    public event SuccessActionEventHandler FoundRecords;

    /// <summary>Ενεργή λειτουργία της Event FoundRecords</summary>
    ///<param name="boFoundRecords">
    /// <para>Το αποτέλεσμα της ανάγνωσης του πίνακα.</para>      
    /// </param>
    protected virtual void OnFoundRecords(bool boFoundRecords)
    {
        // The handler receives this control and a SuccessActionEventArgs that carries whether the
        // read found any rows.
        if(FoundRecords != null)
        {
                FoundRecords(this, new SuccessActionEventArgs(boFoundRecords));
        }
    }


    /// <summary>Η Event FindFieldNameChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "FindFieldName".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας FindFieldName.")]
    public event System.EventHandler FindFieldNameChanged;

    /// <summary>Ενεργή λειτουργία της Event FindFieldNameChanged</summary>
    protected virtual void OnFindFieldNameChanged()
    {
        // Each OnXxx method below raises its event only when there are subscribers, with this
        // control as sender and empty arguments.
        if(FindFieldNameChanged != null)
        {
                // Raised after the label and editor type have been updated for the new field.
                FindFieldNameChanged(this, System.EventArgs.Empty);
        }
    }

    /// <summary>Η Event AllowChangeFindStyleChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowChangeFindStyle".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeFindStyle.")]
    public event System.EventHandler AllowChangeFindStyleChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowChangeFindStyleChanged</summary>
    protected virtual void OnAllowChangeFindStyleChanged()
    {
        if(AllowChangeFindStyleChanged != null)
        {
                // Raised after the check box's visibility has been changed.
                AllowChangeFindStyleChanged(this, System.EventArgs.Empty);
        }
    }

    /// <summary>Η Event FindWithEnyKeyChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "FindWithEnyKey".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας FindWithEnyKey.")]
    public event System.EventHandler FindWithEnyKeyChanged;

    /// <summary>Ενεργή λειτουργία της Event FindWithEnyKeyChanged</summary>
    protected virtual void OnFindWithEnyKeyChanged()
    {
        if(FindWithEnyKeyChanged != null)
        {
                // Raised after the check box state has been changed, whether from Ctrl+End or from
                // code.
                FindWithEnyKeyChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event AllowGridDropDownChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowGridDropDown".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowGridDropDown.")]
    public event System.EventHandler AllowGridDropDownChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowGridDropDownChanged</summary>
    protected virtual void OnAllowGridDropDownChanged()
    {
        if(AllowGridDropDownChanged != null)
        {
                // Raised before the new value has any visible effect; it is applied at the next
                // OnEnter.
                AllowGridDropDownChanged(this, System.EventArgs.Empty);
        }
    }

    /// <summary>Η Event GridAlwaysVisibleChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "GridAlwaysVisible".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας GridAlwaysVisible.")]
    public event System.EventHandler GridAlwaysVisibleChanged;

    /// <summary>Ενεργή λειτουργία της Event GridAlwaysVisibleChanged</summary>
    protected virtual void OnGridAlwaysVisibleChanged()
    {
        if(GridAlwaysVisibleChanged != null)
        {
                // Raised after the grid has been moved and re-docked.
                GridAlwaysVisibleChanged(this, System.EventArgs.Empty);
        }
    }

    /// <summary>Η Event DropDownWidthChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "DropDownWidth".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας DropDownWidth.")]
    public event System.EventHandler DropDownWidthChanged;

    /// <summary>Ενεργή λειτουργία της Event DropDownWidthChanged</summary>
    protected virtual void OnDropDownWidthChanged()
    {
        if(DropDownWidthChanged != null)
        {
                // Raised after the drop-down form has been resized.
                DropDownWidthChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event DropDownHeightChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "DropDownHeight".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας DropDownHeight.")]
    public event System.EventHandler DropDownHeightChanged;

    /// <summary>Ενεργή λειτουργία της Event DropDownHeightChanged</summary>
    protected virtual void OnDropDownHeightChanged()
    {
        if(DropDownHeightChanged != null)
        {
                // Raised after the value has been clamped and the form resized.
                DropDownHeightChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event GridAlignChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "GridAlign".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας GridAlign.")]
    public event System.EventHandler GridAlignChanged;

    /// <summary>Ενεργή λειτουργία της Event GridAlignChanged</summary>
    protected virtual void OnGridAlignChanged()
    {
        if (GridAlignChanged != null)
        {
                // Raised after docking has been recomputed.
                GridAlignChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event BackColorFocusChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "BackColorFocus".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας BackColorFocus.")]
    public event System.EventHandler BackColorFocusChanged;

    /// <summary>Ενεργή λειτουργία της Event BackColorFocusChanged</summary>
    protected virtual void OnBackColorFocusChanged()
    {
        if(BackColorFocusChanged != null)
        {
                // Raised after the colour has been stored on the field editor.
                BackColorFocusChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event ForeColorFocusChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "ForeColorFocus".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας BackColorFocus.")]
    public event System.EventHandler ForeColorFocusChanged;

    /// <summary>Ενεργή λειτουργία της Event ForeColorFocusChanged</summary>
    protected virtual void OnForeColorFocusChanged()
    {
        if(ForeColorFocusChanged != null)
        {
                // Raised after the colour has been stored on the field editor.
                ForeColorFocusChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event FindOperatorChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "FindOperator".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας FindOperator.")]
    public event System.EventHandler FindOperatorChanged;

    /// <summary>Ενεργή λειτουργία της Event FindOperatorChanged</summary>
    protected virtual void OnFindOperatorChanged()
    {
        if(FindOperatorChanged != null)
        {
                // Raised after the label and editor type reflect the new operator.
                FindOperatorChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event AllowChangeFindOperatorChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowChangeFindOperator".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeFindOperator.")]
    public event System.EventHandler AllowChangeFindOperatorChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowChangeFindOperatorChanged</summary>
    protected virtual void OnAllowChangeFindOperatorChanged()
    {
        if(AllowChangeFindOperatorChanged != null)
        {
                // Raised after the flag has been stored.
                AllowChangeFindOperatorChanged(this, System.EventArgs.Empty);
        }
    }
    

    /// <summary>Η Event AllowChangeSortsChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowChangeSorts".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeSorts.")]
    public event System.EventHandler AllowChangeSortsChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowChangeSortsChanged</summary>
    protected virtual void OnAllowChangeSortsChanged()
    {
        if(AllowChangeSortsChanged != null)
        {
                // Raised after the flag has been stored.
                AllowChangeSortsChanged(this, System.EventArgs.Empty);
        }
    }


    /// <summary>Η Event AllowChangeFindFieldNameChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowChangeFindFieldName".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeFindFieldName.")]
    public event System.EventHandler AllowChangeFindFieldNameChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowChangeFindFieldNameChanged</summary>
    protected virtual void OnAllowChangeFindFieldNameChanged()
    {
        if(AllowChangeFindFieldNameChanged != null)
        {
                // Raised after the flag has been stored.
                AllowChangeFindFieldNameChanged(this, System.EventArgs.Empty);
        }
    }

    /// <summary>Η Event AllowChangeLabelTextChanged παράγεται όταν αλλάξει η τιμή</summary>
    /// <summary>της ιδιότητας "AllowChangeLabelText".</summary>
    [Browsable(true),
    Description("Παράγεται όταν αλλάξει η τιμή της ιδιότητας AllowChangeLabelText.")]
    public event System.EventHandler AllowChangeLabelTextChanged;

    /// <summary>Ενεργή λειτουργία της Event AllowChangeLabelTextChanged</summary>
    protected virtual void OnAllowChangeLabelTextChanged()
    {
        if(AllowChangeLabelTextChanged != null)
        {
                // Raised after the flag has been stored.
                AllowChangeLabelTextChanged(this, System.EventArgs.Empty);
        }
    }
                #endregion   

                #region IClasses
                /// <summary>Η υποκλάση Frm_SelectRow</summary>
                /// <summary>Φιλοξενεί το DataGrid που θα εμφανίσει τις</summary>
                /// <summary>εγγραφές του πίνακα για επιλογή</summary>
                private class Frm_SelectRow : System.Windows.Forms.Form
                {
                #region FormMembers
                        /// <summary>
                        /// Internal so that SelectRow can move, dock, size and bind this grid
                        /// directly.
                        /// </summary>
                        internal System.Windows.Forms.DataGrid grdDisplay;
                        /// <summary>
                        /// Back reference used by the grid handlers to reach SelectRow's table,
                        /// text box and field selection.
                        /// </summary>
                        private SelectRow roSelectRow;
                        /// <summary>Απαιτούμενη μεταβλητή σχεδιαστή</summary>
                        private System.ComponentModel.Container components = null;
                #endregion

                #region FormConstructorDestructor                
                        /// <summary>Κατασκευή του object </summary>
                        internal Frm_SelectRow(SelectRow oSelRowToBelong)
                        {
                                // The owner is stored before InitializeComponent, because that
                                // method wires the grid's DockChanged to the owner's handler.
                                roSelectRow = oSelRowToBelong;
                                InitializeComponent();
                        }
                        
                        /// <summary>Αποδέσμευση του object από την μνήμη</summary>
                        protected override void Dispose(bool disposing)
                        {
                                // Only the designer container is released here; SelectRow disposes
                                // this form itself.
                                if(disposing && components != null)
                                {
                                        components.Dispose();
                                }
                                base.Dispose(disposing);
                        }
                        
                        /// <summary>Escape event key</summary>
                        /// <summary>Επιλέγει τον TextBox να είναι ενεργό</summary>
                        ///<param name="msg">Message parameters</param>
                        ///<param name="keyData">Indentifier</param>                
                        protected override bool ProcessCmdKey(ref System.Windows.Forms.Message msg, System.Windows.Forms.Keys keyData)
                        {
                                // For a key message the WParam carries the key code. Escape
                                // returns focus to the owner's text box, and returning true
                                // consumes the key.
                                if(msg.WParam.ToInt32() == (int)System.Windows.Forms.Keys.Escape)
                                {
                                        roSelectRow.lbxLabelBox.TextBox.Focus();
                                        return true;
                                }
                                return base.ProcessCmdKey(ref msg, keyData);
                        }
                        
                        #region Windows Form Designer generated code
                        /// <summary>Configuration των child controls</summary>
                        private void InitializeComponent()
                        { 
                                this.grdDisplay = new System.Windows.Forms.DataGrid();
                                ((System.ComponentModel.ISupportInitialize)(this.grdDisplay)).BeginInit();
                                this.SuspendLayout();
                                // 
                                // grdDisplay
                                //                                 
                                this.grdDisplay.AllowSorting = false;
                                this.grdDisplay.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
                                this.grdDisplay.CaptionVisible = false;
                                this.grdDisplay.DataMember = "";
                                this.grdDisplay.Dock = System.Windows.Forms.DockStyle.Fill;
                                this.grdDisplay.HeaderForeColor = System.Drawing.SystemColors.ControlText;
                                this.grdDisplay.Location = new System.Drawing.Point(0, 0);
                                this.grdDisplay.Name = "grdDisplay";
                                this.grdDisplay.ReadOnly = true;
                                this.grdDisplay.RowHeaderWidth = 15;
                                this.grdDisplay.Size = new System.Drawing.Size(320, 100);
                                this.grdDisplay.TabIndex = 2;
                                this.grdDisplay.TabStop = false;
                                this.grdDisplay.MouseDown += new System.Windows.Forms.MouseEventHandler(this.Grid_MouseDown);
                                this.grdDisplay.DockChanged += new System.EventHandler(roSelectRow.ChildControls_DockChanged);
                                // 
                                // Frm_SelectRow
                                // 
                                this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
                                this.ClientSize = new System.Drawing.Size(320, 100);
                                this.Controls.Add(this.grdDisplay);
                                this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None;
                                this.MaximizeBox = false;
                                this.MinimizeBox = false;
                                this.Name = "Frm_SelectRow";
                                this.ShowInTaskbar = false;
                                this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
                                this.TopMost = true;
                                this.Visible = false;
                                ((System.ComponentModel.ISupportInitialize)(this.grdDisplay)).EndInit();
                                this.ResumeLayout(false);
                        }
                        #endregion
                #endregion

                #region FormIEvents                        
                        /// <summary>Κατάσταση που προσδιορίσθηκε για το MouseClick event</summary>
                        /// <summary>του DataGrid</summary>
                        private void Grid_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
                        {
                                // Only clicks on a column header act; clicks on cells are left to
                                // the grid.
                                System.Windows.Forms.DataGrid.HitTestInfo oResult = this.grdDisplay.HitTest(e.X, e.Y);
                                if(oResult.Type == System.Windows.Forms.DataGrid.HitTestType.ColumnHeader)
                                {
                                        string cColumnName = "";
                                        int inCol = oResult.Column;
                                        // A column outside the table's range leaves the name
                                        // empty.
                                        if(inCol > -1 && inCol < roSelectRow.roBindTable.DataTable.Columns.Count)
                                        {
                                                cColumnName = roSelectRow.roBindTable.DataTable.Columns[inCol].ColumnName;
                                        }                                        
                                        // A left click on a header makes that column the search
                                        // field, subject to AllowChangeFindFieldName.
                                        if (e.Button == MouseButtons.Left)
                                        {
                                                roSelectRow.SelectFindFieldName(cColumnName);
                                        }
                                        else if (e.Button == MouseButtons.Right)
                                        {
                                                // The menu is rebuilt on every right click, so it
                                                // always shows the current sort list.
                                                ContextMenu oGridHeaderContextMenu = new ContextMenu();
                                                if(roSelectRow.AllowChangeSorts)
                                                {
                                                        // Item 0 is hidden and carries the column name that
                                                        // GridHeaderItems_Click reads back. The rest, by
                                                        // index: 1 ascending, 2 descending, 3 separator, 4
                                                        // sort list, 5 separator, 6 remove this column's
                                                        // sort, 7 remove all sorts.
                                                        oGridHeaderContextMenu.MenuItems.Add(cColumnName);
                                                        oGridHeaderContextMenu.MenuItems.Add(string.Format("'{0}' σε αύξουσα ταξινόμηση", cColumnName), new System.EventHandler(this.GridHeaderItems_Click));
                                                        oGridHeaderContextMenu.MenuItems.Add(string.Format("'{0}' σε φθίνουσα ταξινόμηση", cColumnName), new System.EventHandler(this.GridHeaderItems_Click));
                                                        oGridHeaderContextMenu.MenuItems.Add("-");
                                                        oGridHeaderContextMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
                                                        oGridHeaderContextMenu.MenuItems.Add("-");
                                                        oGridHeaderContextMenu.MenuItems.Add(string.Format("'{0}' διαγραφή ταξινόμησης", cColumnName), new System.EventHandler(this.GridHeaderItems_Click));
                                                        oGridHeaderContextMenu.MenuItems.Add("Διαγραφή όλων των πεδίων ταξινόμησης", new System.EventHandler(this.GridHeaderItems_Click));
                                                        oGridHeaderContextMenu.MenuItems[0].Visible = false;
                                                        // A column that is already sorted cannot be added
                                                        // again, so only its removal is offered.
                                                        if(roSelectRow.roBindTable.BindSorts.Contains(cColumnName))
                                                        {
                                                                oGridHeaderContextMenu.MenuItems[1].Enabled = false;
                                                                oGridHeaderContextMenu.MenuItems[2].Enabled = false;
                                                        }
                                                        else                                                        
                                                        {
                                                                // A column that is not sorted offers no removal.
                                                                oGridHeaderContextMenu.MenuItems[6].Enabled = false;
                                                        }
                                                        // With no sorts, the sort list and "remove all" are
                                                        // disabled.
                                                        if(roSelectRow.roBindTable.BindSorts.Count == 0)
                                                        {
                                                                oGridHeaderContextMenu.MenuItems[4].Enabled = false;
                                                                oGridHeaderContextMenu.MenuItems[7].Enabled = false;
                                                        }
                                                        else                                                        
                                                        {
                                                                // Each sort entry is listed as a sub-item under item
                                                                // 4.
                                                                for(int i = 0; i < roSelectRow.roBindTable.BindSorts.Count; i++)
                                                                {
                                                                        oGridHeaderContextMenu.MenuItems[4].MenuItems.Add(roSelectRow.roBindTable.BindSorts[i].ToString());
                                                                }
                                                        }
                                                }
                                                else                                                
                                                {
                                                        // When sorts may not be changed, the menu only lists
                                                        // the current sorts, and has no click handlers.
                                                        oGridHeaderContextMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
                                                        if(roSelectRow.roBindTable.BindSorts.Count == 0)
                                                        {
                                                                oGridHeaderContextMenu.MenuItems[0].Enabled = false;
                                                        }
                                                        else                                                        
                                                        {
                                                                for(int i = 0; i < roSelectRow.roBindTable.BindSorts.Count; i++)
                                                                {
                                                                        oGridHeaderContextMenu.MenuItems[0].MenuItems.Add(roSelectRow.roBindTable.BindSorts[i].ToString());
                                                                }
                                                        }
                                                        
                                                }
                                                // The menu opens at the click point in grid
                                                // coordinates.
                                                oGridHeaderContextMenu.Show(this.grdDisplay, new Point(e.X,e.Y));
                                        }
                                }
                        }
                        
                        /// <summary>Επιλογή μιας εκ των δύο προθάθουμένων (ASC ή DESC) ταξινομήσεων του</summary>
                        /// <summary>Column που επιλέχθηκε</summary>
                        /// <remarks>Oι καθορισμένες ASC &amp; DESC ενέργειες είναι μόνο όταν</remarks>
                        /// <remarks>υπάρχει το sql column μέσα στο select statement</remarks>
                        private void GridHeaderItems_Click(object sender, System.EventArgs e)
                        {
                                // The column name comes from the hidden item 0 of the same menu,
                                // not from the clicked item's caption.
                                MenuItem MenuItemSel = (MenuItem)sender;                                
                                ContextMenu ParentContextMenu = (ContextMenu)MenuItemSel.Parent;
                                string cColumnName = ParentContextMenu.MenuItems[0].Text;
                                // The cases use the item indexes set in Grid_MouseDown; changing
                                // the menu order means changing these numbers too.
                                switch(MenuItemSel.Index)
                                {
                                        case(1): //Επιλογή 'CAPTION' σε ASC
                                                // Sorts are added only when absent, so a column
                                                // appears at most once. No read is started here.
                                                if(roSelectRow.roBindTable.BindSorts.Contains(cColumnName) == false)
                                                {
                                                        roSelectRow.roBindTable.BindSorts.Add(cColumnName, AlnoLin.Data.SortOrder.Ascending);
                                                }  
                                                break;
                                        case(2): //Επιλογή 'CAPTION' σε DESC
                                                if(roSelectRow.roBindTable.BindSorts.Contains(cColumnName) == false)
                                                {
                                                        roSelectRow.roBindTable.BindSorts.Add(cColumnName, AlnoLin.Data.SortOrder.Descending);
                                                }  
                                                break;
                                        case(6): //Διαγραφή 'CAPTION' από Υφιστάμενες
                                                if(roSelectRow.roBindTable.BindSorts.Contains(cColumnName) == true)
                                                {
                                                        roSelectRow.roBindTable.BindSorts.Remove(cColumnName);
                                                }                                                        
                                                break;
                                        case(7): //Διαγραφή Όλων των ταξινομήσεων
                                                // Clears every sort, not only the clicked column's.
                                                roSelectRow.roBindTable.BindSorts.Clear();
                                                break;
                                }
                        }
                        #endregion
                }
                #endregion
        }
}
