/*
 * A reusable dialog edits search conditions and column sorts for whichever BindTable is assigned
 * to it. Assigning the BindTable property first saves the dialog state of the previous table into
 * parallel collections, then refills the field combo and restores any state saved earlier for the
 * new table. Edits in txt_Value go through a FieldEdit. After a change, ReadFilterRecords adds a
 * temporary condition, asks FormTables to read the records, and removes the condition again, while
 * the save button adds the condition permanently to BindFilters. Sort controls and the context
 * menu change BindSorts, and the Closing handler only hides the dialog, so one instance keeps its
 * state between uses.
 */
using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;
using AlnoLin.General;
using AlnoLin.General.Format;

namespace AlnoLin.Data
{
    ///<summary>
    ///Hmerominia tropopoihsh  01.08.2008 
    ///Description    φορμα για την εισαγωγή και ενημέρωση των φίλτρων
    ///               απο τον BindTable καθως και ταξινομησης των δεδομουμενων
    ///               αναζητησης και οριων</summary>
    ///
    public class Frm_Filter : Form
    {
        private GroupBox grp_Timi;//                                              Container
        private CheckBox chc_AutoExec;//                                          Container
        private GroupBox grp_Sigrisi;//                                           Container
        private GroupBox grp_Sindesi;//                                           Container
        private Panel pnl_Sort;//                                                 Container
        private CheckBox chc_Sort;//                                              Container
        private RadioButton rad_SortDesc;//                                       Container 
        private RadioButton rad_SortAsc;//                                        Container 
        private Button but_DisplayFilters;//                                      Container
        private Button but_Exodos;//                                              Container
        private Button but_EisagogiOrion;//                                       Container
        private Button but_SaveFilter;//                                          Container
        private TextBox txt_Value;//                                              Container
        private GroupBox grp_Field;//                                             Container
        private RadioButton rad_SigLike;//                                        Container
        private RadioButton rad_SigMegaliteroIso;//                               Container
        private RadioButton rad_SigMikroteroIso;//                                Container
        private RadioButton rad_SigDiaforo;//                                     Container
        private RadioButton rad_SigMegalitero;//                                  Container
        private RadioButton rad_SigMikrotero;//                                   Container
        private RadioButton rad_SigIso;//                                         Container
        private RadioButton rad_SindesiOr;//                                      Container
        private RadioButton rad_SindesiAnd;//                                     Container
        private ComboBox cbo_Fields;//                                            Container
        private CheckBox chc_LikeChar;//                                          Container
        private ContextMenu cnmFiltersSorts;

        private System.ComponentModel.IContainer components;
        //--
        private ToolTip too_AllTip;



        /// <summary>
        /// The table the dialog acts on. Activated, KeyDown and the sort handlers use it without a
        /// null check, so the BindTable property must be set before the dialog is shown.
        /// </summary>
        private BindTable roBindTable;
        /// <summary>
        /// ReadFilterRecords does nothing unless this is true. It mirrors chc_AutoExec, and KeyDown
        /// sets it true only for the length of one manual run on Down or Enter.
        /// </summary>
        private bool rbAutoExec = false;//                If true non exec command on txt_Value
        /// <summary>
        /// Set by AfterChangeValue and SetFieldEditClass, and cleared when ReadFilterRecords really
        /// runs, so a search is repeated only after the value, field or operator type has changed.
        /// </summary>
        private bool rbTextChanged = false;//             If true txt_Value has been changed 
        /// <summary>
        /// Raised by SetSortChecks while it sets the sort controls from BindSorts, so
        /// chc_Sort_CheckedChanged and rad_SortAscDesc_CheckedChanged leave BindSorts unchanged.
        /// </summary>
        private bool rbSortNoEvent = false;//             If true non do SortAscDesc_CheckedChanged 
        /// <summary>
        /// Read only by KeyboadVisibleUnVisibleTableForm, so Alt+Up or Alt+Down toggles the tables
        /// form only when this is true.
        /// </summary>
        private bool rboAllowShowTablesForm = false;//    If true allow open or close of tables Form 
        /// <summary>
        /// When false, Frm_Filter_Load keeps whatever Location the caller set.
        /// </summary>
        private bool rbCalculatePosistion = true;//       If true calculate position of win form 
        /// <summary>
        /// Wraps txt_Value, and its value type follows the data type of the selected column (see
        /// SetFieldEditClass).
        /// </summary>
        private FieldEdit roFieldEdit;
        /// <summary>
        /// Number of records that PageUp and PageDown move, clamped at the first and last record.
        /// The RecordsPage setter replaces values below 3 with 10.
        /// </summary>
        private int riRecordsPage = 10;//                 Records page 
        /// <summary>
        /// Set in FieldEdit_BeforeChangeValue to the text length of the value, or -1, and reset to
        /// -1 by SetFieldEditClass.
        /// </summary>
        private int rinTextBoxLenOfDigits = -1;//         Saves word len for TypeCode Char only 
        //--
        private System.Collections.Specialized.StringCollection roCollBindTableName = new System.Collections.Specialized.StringCollection();
        /// <summary>
        /// Together with roCollBindTableName these seven collections are parallel. Index i of each
        /// holds the saved dialog state for the table named at index i: the join operator as a bool
        /// (true for AND), the field name, the operator string, the value (null meaning the field
        /// edit was null), the wildcard flag and the auto-execute flag. Only the BindTable setter
        /// adds to them or reads them, always at the same index.
        /// </summary>
        private System.Collections.ArrayList roCollJoinOperator = new System.Collections.ArrayList();
        private System.Collections.Specialized.StringCollection roCollFieldName = new System.Collections.Specialized.StringCollection();
        private System.Collections.Specialized.StringCollection roCollFilterOperator = new System.Collections.Specialized.StringCollection();
        private System.Collections.ArrayList roCollTextBoxText = new System.Collections.ArrayList();//                Saves value per table Name 
        private System.Collections.ArrayList roCollLikeAutoSchar = new System.Collections.ArrayList();
        private System.Collections.ArrayList roCollAutoExecute = new System.Collections.ArrayList();
        /// <summary>Initializes a new instance of the <see cref="Frm_Filter">Frm_Filter</see> class.</summary>
        public Frm_Filter()
        {
            //
            // Required for Windows Form Designer support
            //
            this.InitializeComponent();
            // The editor starts as String. SetFieldEditClass later switches it to the type of the
            // chosen column.
            roFieldEdit = new FieldEdit(txt_Value, TypeCode.String);
            // Allows a null value, which both search paths turn into an "=" condition with a null
            // value whatever operator is selected.
            roFieldEdit.AllowNull = true;
            roFieldEdit.Action = FieldEditAction.ClearInFirstChar;
            // The Before/After pair lets the dialog react only to user edits; both handlers return
            // early when InnerChange is true.
            roFieldEdit.BeforeChangeValue += new CancelValueEventHandler(FieldEdit_BeforeChangeValue);
            roFieldEdit.AfterChangeValue += new EventHandler(FieldEdit_AfterChangeValue);
            // KeyDown is attached here and not in InitializeComponent, after the FieldEdit has
            // been hooked to the same text box.
            txt_Value.KeyDown += new KeyEventHandler(txt_Value_KeyDown);
        }


        /// <summary>Clean up any resources being used.</summary>
        protected override void Dispose(bool disposing)
        {
            // Only the designer container is disposed. roBindTable and the forms reached through
            // it are not owned by this dialog.
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code
        /// <summary>Required method for Designer support - do not modify
        ///   the contents of this method with the code editor.</summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Frm_Filter));
            this.grp_Timi = new System.Windows.Forms.GroupBox();
            this.chc_LikeChar = new System.Windows.Forms.CheckBox();
            this.chc_AutoExec = new System.Windows.Forms.CheckBox();
            this.but_EisagogiOrion = new System.Windows.Forms.Button();
            this.but_SaveFilter = new System.Windows.Forms.Button();
            this.txt_Value = new System.Windows.Forms.TextBox();
            this.grp_Sigrisi = new System.Windows.Forms.GroupBox();
            this.rad_SigLike = new System.Windows.Forms.RadioButton();
            this.rad_SigMegaliteroIso = new System.Windows.Forms.RadioButton();
            this.rad_SigMikroteroIso = new System.Windows.Forms.RadioButton();
            this.rad_SigDiaforo = new System.Windows.Forms.RadioButton();
            this.rad_SigMegalitero = new System.Windows.Forms.RadioButton();
            this.rad_SigMikrotero = new System.Windows.Forms.RadioButton();
            this.rad_SigIso = new System.Windows.Forms.RadioButton();
            this.grp_Field = new System.Windows.Forms.GroupBox();
            this.cbo_Fields = new System.Windows.Forms.ComboBox();
            this.grp_Sindesi = new System.Windows.Forms.GroupBox();
            this.rad_SindesiOr = new System.Windows.Forms.RadioButton();
            this.rad_SindesiAnd = new System.Windows.Forms.RadioButton();
            this.pnl_Sort = new System.Windows.Forms.Panel();
            this.chc_Sort = new System.Windows.Forms.CheckBox();
            this.rad_SortDesc = new System.Windows.Forms.RadioButton();
            this.rad_SortAsc = new System.Windows.Forms.RadioButton();
            this.but_DisplayFilters = new System.Windows.Forms.Button();
            this.but_Exodos = new System.Windows.Forms.Button();
            this.cnmFiltersSorts = new System.Windows.Forms.ContextMenu();
            this.too_AllTip = new System.Windows.Forms.ToolTip(this.components);
            this.grp_Timi.SuspendLayout();
            this.grp_Sigrisi.SuspendLayout();
            this.grp_Field.SuspendLayout();
            this.grp_Sindesi.SuspendLayout();
            this.pnl_Sort.SuspendLayout();
            this.SuspendLayout();
            // 
            // grp_Timi
            // 
            this.grp_Timi.Controls.Add(this.chc_LikeChar);
            this.grp_Timi.Controls.Add(this.chc_AutoExec);
            this.grp_Timi.Controls.Add(this.but_EisagogiOrion);
            this.grp_Timi.Controls.Add(this.but_SaveFilter);
            this.grp_Timi.Controls.Add(this.txt_Value);
            this.grp_Timi.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.grp_Timi.Location = new System.Drawing.Point(4, 92);
            this.grp_Timi.Name = "grp_Timi";
            this.grp_Timi.Size = new System.Drawing.Size(360, 68);
            this.grp_Timi.TabIndex = 3;
            this.grp_Timi.TabStop = false;
            this.grp_Timi.Text = "Τιμή Σύγκρισης Πεδίου";
            // 
            // chc_LikeChar
            // 
            this.chc_LikeChar.CheckAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.chc_LikeChar.Checked = true;
            this.chc_LikeChar.CheckState = System.Windows.Forms.CheckState.Checked;
            this.chc_LikeChar.Location = new System.Drawing.Point(130, 0);
            this.chc_LikeChar.Name = "chc_LikeChar";
            this.chc_LikeChar.Size = new System.Drawing.Size(224, 16);
            this.chc_LikeChar.TabIndex = 4;
            this.chc_LikeChar.Text = "(Χαρ.Μπαλαντέρ _ και % = Αυτόματα)";
            this.chc_LikeChar.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.chc_LikeChar, "Ενεργοποίηση ή απενεργοποίηση της αυτόματης εισαγωγής του χαρακτήρα μπαλαντέρ με " +
                    "τα πλήκτρα \'Shift + End\'.");
            this.chc_LikeChar.Visible = false;
            // 
            // chc_AutoExec
            // 
            this.chc_AutoExec.Location = new System.Drawing.Point(6, 44);
            this.chc_AutoExec.Name = "chc_AutoExec";
            this.chc_AutoExec.Size = new System.Drawing.Size(136, 16);
            this.chc_AutoExec.TabIndex = 1;
            this.chc_AutoExec.Text = "Αυτόματη Εκτέλεση";
            this.too_AllTip.SetToolTip(this.chc_AutoExec, "Ενεργοποίηση ή απενεργοποίηση της αυτόματης εκτέλεσης με τα πλήκτρα \'Ctrl + End\'.");
            this.chc_AutoExec.CheckedChanged += new System.EventHandler(this.chc_AutoExec_CheckedChanged);
            // 
            // but_EisagogiOrion
            // 
            this.but_EisagogiOrion.Image = ((System.Drawing.Image)(resources.GetObject("but_EisagogiOrion.Image")));
            this.but_EisagogiOrion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_EisagogiOrion.Location = new System.Drawing.Point(152, 40);
            this.but_EisagogiOrion.Name = "but_EisagogiOrion";
            this.but_EisagogiOrion.Size = new System.Drawing.Size(96, 24);
            this.but_EisagogiOrion.TabIndex = 2;
            this.but_EisagogiOrion.Text = "&Φίλτ.Ορίων";
            this.but_EisagogiOrion.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.but_EisagogiOrion, "Παρουσίαση φόρμας Εισαγωγής Ορίων.");
            this.but_EisagogiOrion.Click += new System.EventHandler(this.but_EisagogiOrion_Click);
            // 
            // but_SaveFilter
            // 
            this.but_SaveFilter.Enabled = false;
            this.but_SaveFilter.Image = ((System.Drawing.Image)(resources.GetObject("but_SaveFilter.Image")));
            this.but_SaveFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_SaveFilter.Location = new System.Drawing.Point(258, 40);
            this.but_SaveFilter.Name = "but_SaveFilter";
            this.but_SaveFilter.Size = new System.Drawing.Size(96, 24);
            this.but_SaveFilter.TabIndex = 3;
            this.but_SaveFilter.Text = "&Αποθήκευση";
            this.but_SaveFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.but_SaveFilter, "Αποθήκευση φίλτρου.");
            this.but_SaveFilter.Click += new System.EventHandler(this.but_SaveFilter_Click);
            // 
            // txt_Value
            // 
            this.txt_Value.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.txt_Value.Location = new System.Drawing.Point(6, 16);
            this.txt_Value.Name = "txt_Value";
            this.txt_Value.Size = new System.Drawing.Size(348, 20);
            this.txt_Value.TabIndex = 0;
            this.too_AllTip.SetToolTip(this.txt_Value, "Εκτέλεση της αναζήτησης με \'Κάτω Βέλος’ ή \'Enter\', εισαγωγή του χαρακτήρα Null με " +
                    " \'Ctrl + 0\', φόρμα εγγραφών με ‘Alt + Πάνω ή Κάτω Βέλος’.");
            // 
            // grp_Sigrisi
            // 
            this.grp_Sigrisi.Controls.Add(this.rad_SigLike);
            this.grp_Sigrisi.Controls.Add(this.rad_SigMegaliteroIso);
            this.grp_Sigrisi.Controls.Add(this.rad_SigMikroteroIso);
            this.grp_Sigrisi.Controls.Add(this.rad_SigDiaforo);
            this.grp_Sigrisi.Controls.Add(this.rad_SigMegalitero);
            this.grp_Sigrisi.Controls.Add(this.rad_SigMikrotero);
            this.grp_Sigrisi.Controls.Add(this.rad_SigIso);
            this.grp_Sigrisi.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.grp_Sigrisi.Location = new System.Drawing.Point(4, 48);
            this.grp_Sigrisi.Name = "grp_Sigrisi";
            this.grp_Sigrisi.Size = new System.Drawing.Size(360, 40);
            this.grp_Sigrisi.TabIndex = 2;
            this.grp_Sigrisi.TabStop = false;
            this.grp_Sigrisi.Text = "Τρόπος Σύγκρισης Πεδίου";
            // 
            // rad_SigLike
            // 
            this.rad_SigLike.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigLike.Location = new System.Drawing.Point(296, 16);
            this.rad_SigLike.Name = "rad_SigLike";
            this.rad_SigLike.Size = new System.Drawing.Size(60, 15);
            this.rad_SigLike.TabIndex = 6;
            this.rad_SigLike.Text = "Όπως";
            this.too_AllTip.SetToolTip(this.rad_SigLike, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            this.rad_SigLike.CheckedChanged += new System.EventHandler(this.rad_SigLike_CheckedChanged);
            // 
            // rad_SigMegaliteroIso
            // 
            this.rad_SigMegaliteroIso.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigMegaliteroIso.Location = new System.Drawing.Point(248, 16);
            this.rad_SigMegaliteroIso.Name = "rad_SigMegaliteroIso";
            this.rad_SigMegaliteroIso.Size = new System.Drawing.Size(40, 15);
            this.rad_SigMegaliteroIso.TabIndex = 5;
            this.rad_SigMegaliteroIso.Text = ">=";
            this.too_AllTip.SetToolTip(this.rad_SigMegaliteroIso, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // rad_SigMikroteroIso
            // 
            this.rad_SigMikroteroIso.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigMikroteroIso.Location = new System.Drawing.Point(200, 16);
            this.rad_SigMikroteroIso.Name = "rad_SigMikroteroIso";
            this.rad_SigMikroteroIso.Size = new System.Drawing.Size(40, 15);
            this.rad_SigMikroteroIso.TabIndex = 4;
            this.rad_SigMikroteroIso.Text = "<=";
            this.too_AllTip.SetToolTip(this.rad_SigMikroteroIso, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // rad_SigDiaforo
            // 
            this.rad_SigDiaforo.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigDiaforo.Location = new System.Drawing.Point(152, 16);
            this.rad_SigDiaforo.Name = "rad_SigDiaforo";
            this.rad_SigDiaforo.Size = new System.Drawing.Size(40, 15);
            this.rad_SigDiaforo.TabIndex = 3;
            this.rad_SigDiaforo.Text = "<>";
            this.too_AllTip.SetToolTip(this.rad_SigDiaforo, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // rad_SigMegalitero
            // 
            this.rad_SigMegalitero.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigMegalitero.Location = new System.Drawing.Point(104, 16);
            this.rad_SigMegalitero.Name = "rad_SigMegalitero";
            this.rad_SigMegalitero.Size = new System.Drawing.Size(40, 15);
            this.rad_SigMegalitero.TabIndex = 2;
            this.rad_SigMegalitero.Text = ">";
            this.too_AllTip.SetToolTip(this.rad_SigMegalitero, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // rad_SigMikrotero
            // 
            this.rad_SigMikrotero.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigMikrotero.Location = new System.Drawing.Point(56, 16);
            this.rad_SigMikrotero.Name = "rad_SigMikrotero";
            this.rad_SigMikrotero.Size = new System.Drawing.Size(40, 15);
            this.rad_SigMikrotero.TabIndex = 1;
            this.rad_SigMikrotero.Text = "<";
            this.too_AllTip.SetToolTip(this.rad_SigMikrotero, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // rad_SigIso
            // 
            this.rad_SigIso.Checked = true;
            this.rad_SigIso.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SigIso.Location = new System.Drawing.Point(8, 16);
            this.rad_SigIso.Name = "rad_SigIso";
            this.rad_SigIso.Size = new System.Drawing.Size(40, 15);
            this.rad_SigIso.TabIndex = 0;
            this.rad_SigIso.TabStop = true;
            this.rad_SigIso.Text = "=";
            this.too_AllTip.SetToolTip(this.rad_SigIso, "Επιλογή του προηγούμενου ή του επόμενου τελεστή σύγκρισης με \'Ctrl + Πάνω Βέλος\'" +
                    " ή \'Ctrl + Κάτω Βέλος\'.");
            // 
            // grp_Field
            // 
            this.grp_Field.Controls.Add(this.cbo_Fields);
            this.grp_Field.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.grp_Field.Location = new System.Drawing.Point(120, 4);
            this.grp_Field.Name = "grp_Field";
            this.grp_Field.Size = new System.Drawing.Size(244, 40);
            this.grp_Field.TabIndex = 1;
            this.grp_Field.TabStop = false;
            this.grp_Field.Text = "Όνομα Πεδίου";
            // 
            // cbo_Fields
            // 
            this.cbo_Fields.CausesValidation = false;
            this.cbo_Fields.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.cbo_Fields.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.cbo_Fields.Location = new System.Drawing.Point(5, 16);
            this.cbo_Fields.Name = "cbo_Fields";
            this.cbo_Fields.Size = new System.Drawing.Size(235, 21);
            this.cbo_Fields.Sorted = true;
            this.cbo_Fields.TabIndex = 0;
            this.too_AllTip.SetToolTip(this.cbo_Fields, "Επιλογή του προηγούμενου ή επόμενου πεδίου αναζήτησης με \'Ctrl + Αριστερό Βέλος\' " +
                    "ή \'Ctrl + Δεξή Βέλος\'.");
            this.cbo_Fields.SelectedValueChanged += new System.EventHandler(this.cbo_Fields_SelectedValueChanged);
            // 
            // grp_Sindesi
            // 
            this.grp_Sindesi.Controls.Add(this.rad_SindesiOr);
            this.grp_Sindesi.Controls.Add(this.rad_SindesiAnd);
            this.grp_Sindesi.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.grp_Sindesi.Location = new System.Drawing.Point(4, 4);
            this.grp_Sindesi.Name = "grp_Sindesi";
            this.grp_Sindesi.Size = new System.Drawing.Size(112, 40);
            this.grp_Sindesi.TabIndex = 0;
            this.grp_Sindesi.TabStop = false;
            this.grp_Sindesi.Text = "Σύνδεση Φίλτρων";
            // 
            // rad_SindesiOr
            // 
            this.rad_SindesiOr.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SindesiOr.Location = new System.Drawing.Point(64, 16);
            this.rad_SindesiOr.Name = "rad_SindesiOr";
            this.rad_SindesiOr.Size = new System.Drawing.Size(44, 15);
            this.rad_SindesiOr.TabIndex = 1;
            this.rad_SindesiOr.Text = "ή";
            this.too_AllTip.SetToolTip(this.rad_SindesiOr, "Επιλογή του τελεστή σύνδεσης με \'Ctrl + /\' ή \'Ctrl + *\'");
            // 
            // rad_SindesiAnd
            // 
            this.rad_SindesiAnd.Checked = true;
            this.rad_SindesiAnd.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.rad_SindesiAnd.Location = new System.Drawing.Point(4, 16);
            this.rad_SindesiAnd.Name = "rad_SindesiAnd";
            this.rad_SindesiAnd.Size = new System.Drawing.Size(56, 15);
            this.rad_SindesiAnd.TabIndex = 0;
            this.rad_SindesiAnd.TabStop = true;
            this.rad_SindesiAnd.Text = "Και";
            this.too_AllTip.SetToolTip(this.rad_SindesiAnd, "Επιλογή του τελεστή σύνδεσης με \'Ctrl + /\' ή \'Ctrl + *\'.");
            // 
            // pnl_Sort
            // 
            this.pnl_Sort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_Sort.Controls.Add(this.chc_Sort);
            this.pnl_Sort.Controls.Add(this.rad_SortDesc);
            this.pnl_Sort.Controls.Add(this.rad_SortAsc);
            this.pnl_Sort.Location = new System.Drawing.Point(368, 4);
            this.pnl_Sort.Name = "pnl_Sort";
            this.pnl_Sort.Size = new System.Drawing.Size(124, 88);
            this.pnl_Sort.TabIndex = 4;
            this.pnl_Sort.TabStop = true;
            // 
            // chc_Sort
            // 
            this.chc_Sort.Location = new System.Drawing.Point(8, 4);
            this.chc_Sort.Name = "chc_Sort";
            this.chc_Sort.Size = new System.Drawing.Size(116, 32);
            this.chc_Sort.TabIndex = 0;
            this.chc_Sort.Text = "Ταξινόμηση Στήλης";
            this.too_AllTip.SetToolTip(this.chc_Sort, "Ενεργοποίηση ή απενεργοποίηση της ταξινόμησης με \'Ctrl + +\' ή \'Ctrl + -\'.");
            this.chc_Sort.CheckedChanged += new System.EventHandler(this.chc_Sort_CheckedChanged);
            // 
            // rad_SortDesc
            // 
            this.rad_SortDesc.Enabled = false;
            this.rad_SortDesc.Image = ((System.Drawing.Image)(resources.GetObject("rad_SortDesc.Image")));
            this.rad_SortDesc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.rad_SortDesc.Location = new System.Drawing.Point(24, 59);
            this.rad_SortDesc.Name = "rad_SortDesc";
            this.rad_SortDesc.Size = new System.Drawing.Size(96, 25);
            this.rad_SortDesc.TabIndex = 2;
            this.rad_SortDesc.Text = "Φθίνουσα";
            this.rad_SortDesc.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.rad_SortDesc, "Ενεργοποίηση ή απενεργοποίηση της φθίνουσας ταξινόμησης  με \'Ctrl + -\'.");
            this.rad_SortDesc.CheckedChanged += new System.EventHandler(this.rad_SortAscDesc_CheckedChanged);
            // 
            // rad_SortAsc
            // 
            this.rad_SortAsc.Enabled = false;
            this.rad_SortAsc.Image = ((System.Drawing.Image)(resources.GetObject("rad_SortAsc.Image")));
            this.rad_SortAsc.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.rad_SortAsc.Location = new System.Drawing.Point(24, 36);
            this.rad_SortAsc.Name = "rad_SortAsc";
            this.rad_SortAsc.Size = new System.Drawing.Size(96, 24);
            this.rad_SortAsc.TabIndex = 1;
            this.rad_SortAsc.TabStop = true;
            this.rad_SortAsc.Text = "Αύξουσα";
            this.rad_SortAsc.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.rad_SortAsc, "Ενεργοποίηση ή απενεργοποίηση της αύξουσας ταξινόμησης  με \'Ctrl + +\'.");
            this.rad_SortAsc.CheckedChanged += new System.EventHandler(this.rad_SortAscDesc_CheckedChanged);
            // 
            // but_DisplayFilters
            // 
            this.but_DisplayFilters.Image = ((System.Drawing.Image)(resources.GetObject("but_DisplayFilters.Image")));
            this.but_DisplayFilters.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_DisplayFilters.Location = new System.Drawing.Point(376, 100);
            this.but_DisplayFilters.Name = "but_DisplayFilters";
            this.but_DisplayFilters.Size = new System.Drawing.Size(104, 24);
            this.but_DisplayFilters.TabIndex = 5;
            this.but_DisplayFilters.Text = "&Παρ. Φίλτρων";
            this.but_DisplayFilters.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.but_DisplayFilters, "Παρουσίαση φόρμας Προβολής Φίλτρων.");
            this.but_DisplayFilters.Click += new System.EventHandler(this.but_DisplayFilters_Click);
            // 
            // but_Exodos
            // 
            this.but_Exodos.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            this.but_Exodos.Image = ((System.Drawing.Image)(resources.GetObject("but_Exodos.Image")));
            this.but_Exodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_Exodos.Location = new System.Drawing.Point(376, 136);
            this.but_Exodos.Name = "but_Exodos";
            this.but_Exodos.Size = new System.Drawing.Size(104, 24);
            this.but_Exodos.TabIndex = 6;
            this.but_Exodos.Text = "Έ&ξοδος";
            this.too_AllTip.SetToolTip(this.but_Exodos, "Έξοδος από την λειτουργία ή \'Esc\'.");
            this.but_Exodos.Click += new System.EventHandler(this.but_Exodos_Click);
            // 
            // cnmFiltersSorts
            // 
            this.cnmFiltersSorts.Popup += new System.EventHandler(this.MenuFiltersSorts_Popup);
            // 
            // Frm_Filter
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.CancelButton = this.but_Exodos;
            this.ClientSize = new System.Drawing.Size(494, 164);
            this.ContextMenu = this.cnmFiltersSorts;
            this.Controls.Add(this.but_Exodos);
            this.Controls.Add(this.but_DisplayFilters);
            this.Controls.Add(this.pnl_Sort);
            this.Controls.Add(this.grp_Timi);
            this.Controls.Add(this.grp_Sigrisi);
            this.Controls.Add(this.grp_Field);
            this.Controls.Add(this.grp_Sindesi);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Frm_Filter";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "Εισαγωγή Φίλτρου";
            this.Activated += new System.EventHandler(this.Frm_Filter_Activated);
            this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_Filter_Closing);
            this.Load += new System.EventHandler(this.Frm_Filter_Load);
            this.grp_Timi.ResumeLayout(false);
            this.grp_Timi.PerformLayout();
            this.grp_Sigrisi.ResumeLayout(false);
            this.grp_Field.ResumeLayout(false);
            this.grp_Sindesi.ResumeLayout(false);
            this.pnl_Sort.ResumeLayout(false);
            this.ResumeLayout(false);

        }
        #endregion

        /// <summary>
        /// Placement is computed once, at load, from the FormTables window and this dialog's size.
        /// Callers that set CalculatePosistion to false keep their own Location.
        /// </summary>
        private void Frm_Filter_Load(object sender, System.EventArgs e)
        {
            if (rbCalculatePosistion)
            {
                if (roBindTable != null)
                {
                    // InputBoxes.DisplayOnScreen returns a rectangle, and only its Location is
                    // used; the size of the dialog is left as designed.
                    Rectangle roRect = InputBoxes.DisplayOnScreen(roBindTable.BindDataSet.FormTables, this.Width, this.Height);
                    this.Location = roRect.Location;
                }
            }
        }

        /// <summary>
        /// Runs each time the dialog gets focus. Any stale labels, sort checks or filter lists are
        /// refreshed here against the current BindTable and selected field.
        /// </summary>
        private void Frm_Filter_Activated(object sender, System.EventArgs e)
        {
            // Closes the FormFilterFromTo window if it is visible, so it and this dialog are not
            // open at the same time.
            if (roBindTable.BindDataSet.FormFilterFromTo.Visible)
            {
                roBindTable.BindDataSet.FormFilterFromTo.Close();
            }
            // The refresh order does not matter for the result. Focus goes to txt_Value last, so
            // typing can start at once.
            DisplayFiltersCount();
            SetSortChecks();
            FiltersDisplayRefresh();
            txt_Value.Focus();
        }

        /// <summary>
        /// Every close request, including the Exodos button and Esc through CancelButton, is turned
        /// into Hide. This keeps the instance, its saved per-table state and its event hookups
        /// alive for the next Show.
        /// </summary>
        private void Frm_Filter_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            e.Cancel = true;
            this.Hide();
        }

        /// <summary>
        /// When the user picks a new column, the editor type, the "save as Nth" label, the sort
        /// checks and the filters display all follow that column.
        /// </summary>
        private void cbo_Fields_SelectedValueChanged(object sender, System.EventArgs e)
        {
            // SetFieldEditClass also sets rbTextChanged, so the next Enter or Down arrow, or the
            // next auto-execute, searches on the new column even if the text is unchanged.
            SetFieldEditClass(cbo_Fields.Text);
            DisplayFiltersCount();
            SetSortChecks();
            FiltersDisplayRefresh();
        }

        /// <summary>
        /// Fires both when LIKE becomes checked and when it is unchecked. The editor type is
        /// rebuilt because LIKE turns every non-boolean column into a string input.
        /// </summary>
        private void rad_SigLike_CheckedChanged(object sender, System.EventArgs e)
        {
            // Example: for an Int32 column, checking LIKE makes the editor String so that
            // wildcards can be typed, and checking "=" again makes it Int32.
            SetFieldEditClass(cbo_Fields.Text);
            if (rad_SigLike.Checked)
            {
                // The wildcard option is shown only while LIKE is selected, because only the LIKE
                // branches append its "%".
                chc_LikeChar.Visible = true;
            }
            else
            {
                chc_LikeChar.Visible = false;
            }
        }

        /// <summary>
        /// Keys are checked in a fixed order. First come the dialog shortcuts (Ctrl, Shift or Alt
        /// combinations), then the manual search on Down or Enter, and last the record and column
        /// navigation, which needs at least one record. Each shortcut that is handled returns, so
        /// later checks never see it.
        /// </summary>
        private void txt_Value_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
        {
            // With no currency manager on the table, no shortcut or navigation is handled, and the
            // key reaches the text box unchanged.
            if (roBindTable.CurrencyManager == null)
            {
                return;
            }
            // Ctrl+End toggles auto-execute. The CheckedChanged handler then copies the new state
            // into rbAutoExec.
            if (e.Control && e.KeyCode == Keys.End)
            {
                chc_AutoExec.Checked = !chc_AutoExec.Checked;
                e.Handled = true; txt_Value.Focus();
                return;
            }
            // Shift+End toggles whether "%" is appended to LIKE values, even while the checkbox is
            // hidden.
            if (e.Shift && e.KeyCode == Keys.End)
            {
                chc_LikeChar.Checked = !chc_LikeChar.Checked;
                e.Handled = true; txt_Value.Focus();
                return;
            }
            // Ctrl+Down selects the next comparison operator and Ctrl+Up the previous one,
            // wrapping around (see SelectFilterOperatorRadio).
            if (e.Control)
            {
                if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
                {
                    if (e.KeyCode == Keys.Down)
                    {
                        SelectFilterOperatorRadio(true);
                    }
                    else { SelectFilterOperatorRadio(false); }
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            // Ctrl+Right moves the find combo to the next column and Ctrl+Left to the previous
            // one, in DataTable column order and wrapping around.
            if (e.Control)
            {
                if (e.KeyCode == Keys.Left || e.KeyCode == Keys.Right)
                {
                    if (e.KeyCode == Keys.Left)
                    {
                        SelectFindFieldName(false);
                    }
                    else { SelectFindFieldName(true); }
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            // Ctrl and the keypad + or - keys toggle sorting on the current column. Turning it on
            // fires chc_Sort_CheckedChanged, which checks Ascending and so adds an ascending sort.
            // With "-", checking Descending afterwards makes rad_SortAscDesc_CheckedChanged remove
            // that entry and add a descending one in its place.
            if (e.Control)
            {
                if (e.KeyCode == Keys.Add || e.KeyCode == Keys.Subtract)
                {
                    chc_Sort.Checked = !chc_Sort.Checked;
                    if (chc_Sort.Checked)
                    {
                        if (e.KeyCode == Keys.Subtract)
                        {
                            rad_SortDesc.Checked = true;
                        }
                        else { rad_SortAsc.Checked = true; }
                    }
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            // Ctrl with the keypad / key selects AND, and Ctrl with * selects OR, for the
            // conditions that are added next.
            if (e.Control)
            {
                if (e.KeyCode == Keys.Divide || e.KeyCode == Keys.Multiply)
                {
                    if (e.KeyCode == Keys.Divide)
                    {
                        rad_SindesiAnd.Checked = true;
                    }
                    else { rad_SindesiOr.Checked = true; }
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            //Το βελάκι πάνω και   κάτω με το πάτημα alt
            //είναι για να κρυβέι και να εμφανηζ
            //ο form των πινάκων tables
            //--------------------------------
            if (e.Alt)
            {
                // Alt+Up or Alt+Down shows or hides the tables form, but only when
                // AllowShowTablesForm is set.
                if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
                {
                    KeyboadVisibleUnVisibleTableForm();
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            //--------------------------------
            if (!rbAutoExec && rbTextChanged)
            {
                // A manual search runs only when auto-execute is off and something has changed.
                // rbAutoExec is raised only around the call because ReadFilterRecords refuses to
                // run without it. In this case Down searches and does not move to the next record.
                if (e.KeyCode == Keys.Down || e.KeyCode == Keys.Return || e.KeyCode == Keys.Return)
                {
                    rbAutoExec = true;
                    ReadFilterRecords();
                    rbAutoExec = false;
                    e.Handled = true; txt_Value.Focus();
                    return;
                }
            }
            // Count - 1 is -1 for an empty result, and then the navigation below is skipped and
            // the key is left to the text box.
            int nLastIndex = roBindTable.CurrencyManager.Count - 1;
            if (nLastIndex == -1)
            {
                return;
            }

            // Ctrl+Home passes the index of the combo's column and true to
            // FormTables.GridVisibleColumn. A column name not found in the DataTable gives -1 and
            // is ignored.
            if (e.Control && e.KeyCode == Keys.Home)
            {
                int lnIndex = roBindTable.DataTable.Columns.IndexOf(cbo_Fields.Text);
                if (lnIndex > -1)
                {
                    this.roBindTable.BindDataSet.FormTables.GridVisibleColumn(lnIndex, true);
                    e.Handled = true; txt_Value.Focus();
                }
            }
            switch (e.KeyCode)
            {
                // Every record move is wrapped in GridUnSelectRow and GridSelectRow, so the grid
                // highlight follows the new Position.
                case Keys.Up:
                    this.roBindTable.BindDataSet.FormTables.GridUnSelectRow();
                    roBindTable.MovePrevious();
                    this.roBindTable.BindDataSet.FormTables.GridSelectRow();
                    e.Handled = true; txt_Value.Focus();
                    break;

                case Keys.Down:
                    this.roBindTable.BindDataSet.FormTables.GridUnSelectRow();
                    roBindTable.MoveNext();
                    this.roBindTable.BindDataSet.FormTables.GridSelectRow();
                    e.Handled = true; txt_Value.Focus();
                    break;

                case Keys.PageUp:
                    this.roBindTable.BindDataSet.FormTables.GridUnSelectRow();
                    // Clamped at the first record. Example: Position 4 with 10 per page gives 4 -
                    // 10 = -6, so Position becomes 0.
                    if (roBindTable.Position - riRecordsPage >= 0)
                    {
                        roBindTable.Position = roBindTable.Position - riRecordsPage;
                    }
                    else
                    {
                        roBindTable.Position = 0;
                    }
                    this.roBindTable.BindDataSet.FormTables.GridSelectRow();
                    e.Handled = true; txt_Value.Focus();
                    break;

                case Keys.PageDown:
                    this.roBindTable.BindDataSet.FormTables.GridUnSelectRow();
                    // Clamped at the last record. Example: 100 records (last index 99) at Position
                    // 95 gives 105 > 99, so Position becomes 99.
                    if (roBindTable.Position + riRecordsPage <= nLastIndex)
                    {
                        roBindTable.Position = roBindTable.Position + riRecordsPage;
                    }
                    else
                    {
                        roBindTable.Position = nLastIndex;
                    }
                    this.roBindTable.BindDataSet.FormTables.GridSelectRow();
                    e.Handled = true; txt_Value.Focus();
                    break;

                case Keys.Left:
                    // Shift+Left always passes -1 to GridVisibleColumn. Plain Left does so only
                    // when the caret is already at the start of the text; otherwise the caret
                    // moves as usual.
                    if (e.Shift)
                    {
                        this.roBindTable.BindDataSet.FormTables.GridVisibleColumn(-1, false);
                        e.Handled = true; txt_Value.Focus();
                    }
                    else if (txt_Value.SelectionStart == 0)
                    {
                        // Reached only when the caret is at position 0, so the grid is scrolled
                        // only when the caret cannot move further left.
                        this.roBindTable.BindDataSet.FormTables.GridVisibleColumn(-1, false);
                        e.Handled = true; txt_Value.Focus();
                    }
                    break;

                case Keys.Right:
                    // Mirrors Left: Shift+Right, or Right with the caret at the end of the text,
                    // passes +1 to GridVisibleColumn; otherwise the key moves the caret as usual.
                    if (e.Shift)
                    {
                        this.roBindTable.BindDataSet.FormTables.GridVisibleColumn(1, false);
                        e.Handled = true; txt_Value.Focus();
                    }
                    else if (txt_Value.SelectionStart == txt_Value.Text.Length)
                    {
                        this.roBindTable.BindDataSet.FormTables.GridVisibleColumn(1, false);
                        e.Handled = true; txt_Value.Focus();
                    }
                    break;

            }

        }

        /// <summary>
        /// Runs before each change to the value and records the text length of the current value
        /// for the matching type. Changes the FieldEdit makes itself (InnerChange) are ignored.
        /// </summary>
        private void FieldEdit_BeforeChangeValue(object sender, CancelValueEventArgs e)
        {
            if (roFieldEdit.InnerChange == true)
            {
                return;
            }
            // The length is kept only when the editor's type code equals
            // FString.GetFieldTypeCode(); otherwise -1 means no length is tracked.
            if (roFieldEdit.GetValueTypeCode() == FString.GetFieldTypeCode())
            {
                rinTextBoxLenOfDigits = roFieldEdit.ToString().Length;
            }
            else
            {
                rinTextBoxLenOfDigits = -1;
            }
        }

        /// <summary>
        /// Runs after each change the user makes to the value: it marks the text as changed,
        /// enables saving and tries an automatic search.
        /// </summary>
        private void FieldEdit_AfterChangeValue(object sender, System.EventArgs e)
        {
            if (roFieldEdit.InnerChange == true)
            {
                return;
            }
            //------------------------------------------
            rbTextChanged = true;
            // The save button stays enabled until it is clicked, and its click handler disables it
            // again.
            but_SaveFilter.Enabled = true;
            // Runs a search only when auto-execute is on; otherwise the change waits for Enter or
            // Down in txt_Value_KeyDown.
            ReadFilterRecords();
        }
        //======================================================
        // Sort
        //======================================================
        private void chc_AutoExec_CheckedChanged(object sender, System.EventArgs e)
        {
            // Keeps rbAutoExec equal to the checkbox. It is the only lasting writer of that flag.
            if (chc_AutoExec.Checked == true)
            {
                rbAutoExec = true;
            }
            else
            {
                rbAutoExec = false;
            }
        }

        private void chc_Sort_CheckedChanged(object sender, System.EventArgs e)
        {
            // Skipped while SetSortChecks is copying BindSorts into the controls, so showing the
            // stored state does not alter it.
            if (!rbSortNoEvent)
            {
                // Enabling sorting checks Ascending, and that handler adds an ascending sort for
                // the current column to BindSorts.
                if (chc_Sort.Checked)
                {
                    rad_SortAsc.Enabled = true;
                    rad_SortDesc.Enabled = true;
                    rad_SortAsc.Checked = true;
                }
                else
                {
                    // Unchecking both radios fires rad_SortAscDesc_CheckedChanged, which removes
                    // the column's sort and adds none because chc_Sort is now unchecked.
                    rad_SortAsc.Enabled = false;
                    rad_SortDesc.Enabled = false;
                    rad_SortAsc.Checked = false;
                    rad_SortDesc.Checked = false;
                }
            }
        }

        private void rad_SortAscDesc_CheckedChanged(object sender, System.EventArgs e)
        {
            // Fires for both sort radios, on check and on uncheck, so it can run twice for one
            // click. Each run rebuilds the entry from the current control state, so the result is
            // the same.
            if (!rbSortNoEvent)
            {
                string lcCollumn = cbo_Fields.Text;
                //-------------------------------------------
                if (roBindTable.BindSorts.Contains(lcCollumn))
                {
                    // The old entry is always removed first, so BindSorts holds at most one entry
                    // per column and a change of direction replaces it.
                    roBindTable.BindSorts.Remove(lcCollumn);
                }
                //-------------------------------------------
                if (chc_Sort.Checked)
                {
                    // If neither radio is checked, which happens when sorting is turned off,
                    // nothing is added and the column ends up unsorted.
                    if (rad_SortAsc.Checked)
                    {
                        roBindTable.BindSorts.Add(lcCollumn, SortOrder.SortOrderAsc);
                    }
                    else if (rad_SortDesc.Checked)
                    {
                        roBindTable.BindSorts.Add(lcCollumn, SortOrder.SortOrderDesc);
                    }
                }
                // The sorts window is pointed at this table before it is redrawn, so it lists this
                // table's sorts.
                roBindTable.BindDataSet.FormSortsDisplay.ActiveTableName = roBindTable.BindTableName;
                roBindTable.BindDataSet.FormSortsDisplay.DisplaySorts();
            }
        }

        //======================================================
        // Buttons
        //======================================================

        private void but_SaveFilter_Click(object sender, System.EventArgs e)
        {
            // Saving adds one permanent condition for the selected column. The button is disabled
            // until the next user edit, so the same value is not added twice by repeated clicks.
            but_SaveFilter.Enabled = false;
            string cFindCollumnName = cbo_Fields.Text;
            string cFindOperator = "";
            object oValue = null;
            string cWildChar;
            // The wildcard is used only in the LIKE branches. Example: "ab" with the option on is
            // stored as "ab%".
            if (chc_LikeChar.Checked == true)
            {
                cWildChar = "%";
            }
            else
            {
                cWildChar = "";
            }
            //-----------------------------
            BindFilter roFilter;
            // An existing BindFilter for the column is reused, so saved conditions pile up per
            // column, each with its own AND/OR join.
            if (roBindTable.BindFilters.Contains(cFindCollumnName))
            {
                roFilter = roBindTable.BindFilters[cFindCollumnName];
            }
            else { roFilter = roBindTable.BindFilters.Add(roBindTable.DataTable.Columns[cFindCollumnName]); }
            //-----------------------------
            if (roFieldEdit.IsNull())
            {
                // A null value always gives "=" with a null value, whatever operator radio is
                // selected.
                cFindOperator = "=";
                oValue = null;
            }
            else
            {
                // The branch depends on the group of the column's data type, not on the editor's
                // type, which LIKE may have switched to String.
                TypeCode loFieldTypeCode = Type.GetTypeCode(roBindTable.DataTable.Columns[cFindCollumnName].DataType);
                VariableGroupType loVariableGroupType = Field.GetVariableGroupType(loFieldTypeCode);
                switch (loVariableGroupType)
                {
                    // Boolean columns always use "=", because the other operators do not apply to
                    // true or false.
                    case VariableGroupType.Boolean:
                        cFindOperator = "=";
                        oValue = roFieldEdit.GetValue();
                        break;

                    // Numeric columns keep the selected operator. With LIKE, the value is turned
                    // into text first so a wildcard can be appended.
                    case VariableGroupType.Numeric:
                        cFindOperator = GetFilterOperator();
                        if (rad_SigLike.Checked)
                        {
                            string lcValue = roFieldEdit.GetValue().ToString();
                            // The text is converted by FString.DecimalSepAnyToInvariant with the
                            // column's type code before the wildcard is added.
                            lcValue = FString.DecimalSepAnyToInvariant(lcValue, loFieldTypeCode);
                            lcValue = lcValue + cWildChar;
                            oValue = lcValue;
                        }
                        else { oValue = roFieldEdit.GetValue(); }
                        break;

                    // All other types use the selected operator and, with LIKE, the value with the
                    // wildcard appended.
                    default:
                        cFindOperator = GetFilterOperator();
                        if (rad_SigLike.Checked)
                        {
                            oValue = roFieldEdit.GetValue() + cWildChar;
                        }
                        else { oValue = roFieldEdit.GetValue(); }
                        break;
                }
            }
            // The condition is added with the join operator currently selected (AND or OR) and is
            // kept, unlike the temporary one in ReadFilterRecords.
            int lnNewIndex = roFilter.Add(GetJoinOperator(), cFindOperator, oValue);

            DisplayFiltersCount();
            FiltersDisplayRefresh();
        }

        /// <summary>
        /// Opens the range-filter window for the same table and field, over this dialog.
        /// </summary>
        private void but_EisagogiOrion_Click(object sender, System.EventArgs e)
        {
            if (roBindTable != null)
            {
                // The table is assigned before SelectFieldName, so the field can be chosen from
                // that table's columns.
                roBindTable.BindDataSet.FormFilterFromTo.BindTable = roBindTable;
                roBindTable.BindDataSet.FormFilterFromTo.SelectFieldName(cbo_Fields.Text);
                // The window's CalculatePosistion flag is saved, set to false while it is shown at
                // this dialog's Top/Left, and then restored.
                bool lboCalculatePosistion = roBindTable.BindDataSet.FormFilterFromTo.CalculatePosistion;
                roBindTable.BindDataSet.FormFilterFromTo.CalculatePosistion = false;
                roBindTable.BindDataSet.FormFilterFromTo.Top = this.Top;
                roBindTable.BindDataSet.FormFilterFromTo.Left = this.Left;
                // The range window always gets a fixed 500 x 175 size, whatever size it had
                // before.
                roBindTable.BindDataSet.FormFilterFromTo.Width = 500;
                roBindTable.BindDataSet.FormFilterFromTo.Height = 175;
                roBindTable.BindDataSet.FormFilterFromTo.Show();
                roBindTable.BindDataSet.FormFilterFromTo.CalculatePosistion = lboCalculatePosistion;
            }
        }

        private void but_DisplayFilters_Click(object sender, System.EventArgs e)
        {
            // The display is refreshed first, so the window opens on this table and the currently
            // selected field.
            FiltersDisplayRefresh();
            roBindTable.BindDataSet.FormFiltersDisplay.Show();
        }

        private void but_Exodos_Click(object sender, System.EventArgs e)
        {
            // Close raises Closing, which cancels it and hides the dialog.
            Close();
        }

        ///<summary>
        ///Hmerominia tropopoihsh  05.08.2008 
        ///Description    Δημηουργεια μενου ταξινομησεων και φιλτρων εκεινης τηε στηλης
        ///               οπου βρισκετε το cbo</summary>
        ///
        private void MenuFiltersSorts_Popup(object sender, System.EventArgs e)
        {
            // The menu is rebuilt on every popup, so it reflects the current column and the sorts
            // and filters of the moment.
            cnmFiltersSorts.MenuItems.Clear();
            AddMenuSorts(cnmFiltersSorts.MenuItems.Add("Ταξηνομήσεις"));
            AddMenuFilters(cnmFiltersSorts.MenuItems.Add("Καταχωρημένα Φίλτρα"));
        }

        ///<summary>
        ///Hmerominia tropopoihsh  05.08.2008 
        ///Description    Εισαγωγη η διαγραφη ταξινομησεων
        ///               η διαγραφη όλων των ταξινομησεων</summary>
        ///
        private void MenuSortItems_Click(object sender, System.EventArgs e)
        {
            // Shared by the four sort commands built in AddMenuSorts. The item's Index decides the
            // action, and the column comes from the hidden first item of the same submenu.
            MenuItem loSortMenu = (MenuItem)sender;
            // Item 0 is the hidden item that carries the column name captured when the menu was
            // built, even if the combo has changed since.
            string msCollumn = ((MenuItem)loSortMenu.Parent).MenuItems[0].Text;
            //----------------------------------------------
            //--------------Eισαγωγη ταξινομησης
            //------------- 1 asc 2 desc
            //----------------------------------------------
            switch (loSortMenu.Index)
            {
                // Indexes follow the item order in AddMenuSorts: 1 ascending, 2 descending, 3 and
                // 5 separators, 4 the list, 6 remove one, 7 remove all. Adding is skipped if the
                // column is already sorted, so an existing direction is never changed from the
                // menu.
                case 1:
                    if (!roBindTable.BindSorts.Contains(msCollumn))
                    {
                        roBindTable.BindSorts.Add(msCollumn, SortOrder.SortOrderAsc);
                    }
                    break;

                case 2:
                    if (!roBindTable.BindSorts.Contains(msCollumn))
                    {
                        roBindTable.BindSorts.Add(msCollumn, SortOrder.SortOrderDesc);
                    }
                    break;

                // Removes only this column's sort. Afterwards, SetSortChecks below updates the
                // checkbox and radios without firing their handlers.
                case 6: //----------------------------------
                    if (roBindTable.BindSorts.Contains(msCollumn))
                    {
                        roBindTable.BindSorts.Remove(msCollumn);
                    }
                    break;

                // Clears every sort on the table, not just the current column's.
                case 7: //----------------------------------
                    roBindTable.BindSorts.Clear();
                    break;
            }
            //--------------
            SetSortChecks();
        }

        //======================================================
        //
        //======================================================
        ///<summary>
        ///Hmerominia tropopoihsh  10.05.2008 
        ///Description    Read and Write</summary>
        ///
        public BindTable BindTable
        {
            // Returns the table last assigned, or null before the first assignment.
            get { return roBindTable; }
            // The order is: save state for the outgoing table, switch, fill the combo, refresh,
            // then restore the state saved for the incoming table. The new value must not be null,
            // because it is dereferenced right after the switch.
            set
            {
                // Nothing is saved on the first assignment, because there is no outgoing table
                // yet.
                if (roBindTable != null)
                {
                    // The name decides between overwriting that table's existing slot and adding a
                    // new slot at the end of all seven collections.
                    int loIndex = roCollBindTableName.IndexOf(roBindTable.BindTableName);
                    if (loIndex > -1)
                    {
                        // The join operator is stored as a bool, with false for OR and true for
                        // AND, matching the argument of SelectJoinOperator.
                        if (rad_SindesiOr.Checked)
                        {
                            roCollJoinOperator[loIndex] = false;
                        } else { roCollJoinOperator[loIndex] = true; }
                        //--------------------------------------------
                        roCollFieldName[loIndex] = cbo_Fields.Text;
                        //--------------------------------------------
                        roCollFilterOperator[loIndex] = GetFilterOperator();
                        //--------------------------------------------
                        roCollLikeAutoSchar[loIndex] = chc_LikeChar.Checked;
                        //--------------------------------------------
                        roCollAutoExecute[loIndex] = chc_AutoExec.Checked;
                        //--------------------------------------------
                        if (roFieldEdit.IsNull())
                        {
                            // A null editor value is stored as null, and restoring it later calls
                            // SetNull instead of SetValue.
                            roCollTextBoxText[loIndex] = null;
                        }
                        else { roCollTextBoxText[loIndex] = roFieldEdit.GetValue(); }
                    }
                    else
                    {
                        // A new table appends one entry to each collection, so the indexes of all
                        // seven stay aligned.
                        roCollBindTableName.Add(roBindTable.BindTableName);
                        //--------------------------------------------
                        if (rad_SindesiOr.Checked)
                        {
                            roCollJoinOperator.Add(false);
                        } else { roCollJoinOperator.Add(true); }
                        //--------------------------------------------
                        roCollFieldName.Add(cbo_Fields.Text);
                        //--------------------------------------------
                        roCollFilterOperator.Add(GetFilterOperator());
                        //--------------------------------------------
                        roCollLikeAutoSchar.Add(chc_LikeChar.Checked);
                        //--------------------------------------------
                        roCollAutoExecute.Add(chc_AutoExec.Checked);
                        //--------------------------------------------
                        if (roFieldEdit.IsNull())
                        {
                            roCollTextBoxText.Add(null);
                        }
                        else { roCollTextBoxText.Add(roFieldEdit.GetValue()); }
                    }
                }
                // The switch happens only after the outgoing state has been saved, because the
                // saving code reads the old table's name.
                roBindTable = value;
                // The combo must be filled before the restore below, because SelectFieldName only
                // selects names that are in the combo.
                StoreFields(roBindTable);
                // Called directly so the editor type, save label, sort checks and filters display
                // are rebuilt for the new table.
                cbo_Fields_SelectedValueChanged(cbo_Fields, System.EventArgs.Empty);
                //
                int lnIndex = roCollBindTableName.IndexOf(roBindTable.BindTableName);
                // Restore the state the user left on this table. For a table not seen before, only
                // the text is cleared and the operator and join radios keep their last values.
                if (lnIndex > -1)
                {
                    // The field and the operator are restored before the value. SetFieldEditClass
                    // may change the editor type on the way, so the value is set last, into an
                    // editor that already has its final type.
                    SelectJoinOperator((bool)roCollJoinOperator[lnIndex]);
                    SelectFieldName(roCollFieldName[lnIndex]);
                    SelectFilterOperator(roCollFilterOperator[lnIndex]);
                    SelectLikeAutoChar((bool)roCollLikeAutoSchar[lnIndex]);
                    SelectAutoExecute((bool)roCollAutoExecute[lnIndex]);
                    // A stored null restores a null editor. Any other stored value goes back
                    // through SetValue.
                    if (roCollTextBoxText[lnIndex] == null)
                    {
                        roFieldEdit.SetNull();
                    }
                    else { roFieldEdit.SetValue(roCollTextBoxText[lnIndex]); }
                }
                else
                {
                    // The text is cleared so a value typed for the previous table is not used as a
                    // search on this one.
                    txt_Value.Text = "";
                }
            }
        }

        public int RecordsPage
        {
            get { return riRecordsPage; }
            set
            {
                // Example: setting 2 gives 10, and setting 25 gives 25. Values below 3 are never
                // kept.
                if (value < 3)
                {
                    riRecordsPage = 10;
                }
                else { riRecordsPage = value; }
            }
        }

        /// <summary>store current field name in table,</summary>
        /// <param name="cFieldName">name of field in find combobox</param>
        public string SelectFieldName(string cFieldName)
        {
            // Returns the previously selected field name, or "" when cFieldName is not in the
            // combo, in which case the selection does not change.
            string lcFieldName = "";
            // The check goes by combo items, which are the column names of the current table, so a
            // name from another table is ignored.
            if (cbo_Fields.Items.Contains(cFieldName))
            {
                // The current text is read before the selection changes, because setting
                // SelectedItem fires the field-change refresh.
                lcFieldName = cbo_Fields.Text;
                cbo_Fields.SelectedItem = cFieldName;
            }
            // Returns the field that was selected before the call, or "" if nothing changed.
            return lcFieldName;
        }

        /// <summary>store current filter operator in table,
        ///get current filter operator</summary>
        /// <param name="cFilterOperator">string of operator</param>
        public string SelectFilterOperator(string cFilterOperator)
        {
            // The operator selected before the call is read first and returned, unless the
            // argument is not recognized.
            string lcFilterOperator = GetFilterOperator();
            // The comparison ignores case, so "like" and "Like" both select the LIKE radio.
            switch (cFilterOperator.ToUpper())
            {
                case "=":
                    rad_SigIso.Checked = true;
                    break;

                case "<":
                    rad_SigMikrotero.Checked = true;
                    break;

                case ">":
                    rad_SigMegalitero.Checked = true;
                    break;

                case "<>":
                    rad_SigDiaforo.Checked = true;
                    break;

                case "<=":
                    rad_SigMikroteroIso.Checked = true;
                    break;

                case ">=":
                    rad_SigMegaliteroIso.Checked = true;
                    break;

                case "LIKE":
                    rad_SigLike.Checked = true;
                    break;

                // An unknown string leaves the radios as they are and returns "" to signal that no
                // operator was applied.
                default:
                    lcFilterOperator = "";
                    break;
            }
            return lcFilterOperator;
        }

        /// <summary>store like char in not active table,
        ///get current like char</summary>
        /// <param name="bSetValue">new value</param>
        public bool SelectLikeAutoChar(bool bSetValue)
        {
            // Returns the old wildcard flag and sets the new one, the same pattern as
            // SelectAutoExecute and SelectJoinOperator.
            bool lbOldValue = chc_LikeChar.Checked;
            chc_LikeChar.Checked = bSetValue;
            return lbOldValue;
        }

        /// <summary>store autoexec in not active table,
        ///get current autoexec</summary>
        /// <param name="bSetValue">new value</param>
        public bool SelectAutoExecute(bool bSetValue)
        {
            // Setting the checkbox fires chc_AutoExec_CheckedChanged, so rbAutoExec follows the
            // new value.
            bool lbOldValue = chc_AutoExec.Checked;
            chc_AutoExec.Checked = bSetValue;
            return lbOldValue;
        }

        /// <summary>store join operator in not active table,
        ///get current join operator</summary>
        /// <param name="bTrueForAnd">true for AND, false for OR</param>
        public bool SelectJoinOperator(bool bTrueForAnd)
        {
            // The previous join is worked out from the OR radio: true unless OR was checked.
            bool lbTrueForAnd = true;
            if (rad_SindesiOr.Checked)
            {
                lbTrueForAnd = false;
            }
            // Only one radio is checked directly. Both sit in the same group box, so checking one
            // unchecks the other.
            if (bTrueForAnd)
            {
                rad_SindesiAnd.Checked = true;
            }
            else
            {
                rad_SindesiOr.Checked = true;
            }
            return lbTrueForAnd;
        }

        /// <summary>general,
        ///default value is true</summary>
        public bool CalculatePosistion
        {
            // Read by Frm_Filter_Load when the dialog is first loaded. The default is true.
            get { return rbCalculatePosistion; }
            set { rbCalculatePosistion = value; }
        }

        public bool AllowChangeFindFieldName
        {
            // Disabling the combo also blocks Ctrl+Left and Ctrl+Right, because
            // SelectFindFieldName checks this property.
            get { return cbo_Fields.Enabled; }
            set { cbo_Fields.Enabled = value; }
        }

        public bool AllowShowTablesForm
        {
            // Gate for the Alt+Up and Alt+Down toggle of the tables form.
            get { return rboAllowShowTablesForm; }
            set { rboAllowShowTablesForm = value; }
        }

        /// <summary>Store Fields in Find Combo,</summary>
        /// <param name="oBindTable">table whose columns fill the find combobox</param>
        private void StoreFields(BindTable oBindTable)
        {
            // The combo is refilled from scratch, so it holds only the current table's columns.
            cbo_Fields.Items.Clear();
            foreach (DataColumn loItem in oBindTable.DataTable.Columns)
            {
                cbo_Fields.Items.Add(loItem.ColumnName);
            }
            // The combo is sorted alphabetically (Sorted is set in the designer), so Items[0] is
            // the alphabetically first column name, not the first column of the DataTable.
            if (cbo_Fields.Items.Count > 0)
            {
                // An empty table schema leaves the combo empty, and the field-dependent code then
                // works on an empty column name.
                cbo_Fields.Text = (string)cbo_Fields.Items[0];
            }
            // The title shows the table name, so the user can tell which table the conditions
            // apply to.
            this.Text = string.Format("Εισαγωγή Φίλτρου στον Πίνακα '{0}'", oBindTable.BindTableName);
        }

        /// <summary>
        ///Get join operator as string.</summary>
        private string GetJoinOperator()
        {
            // AND is the default. OR is returned only when its radio is checked.
            string lcJoinOperator = "AND";
            if (rad_SindesiOr.Checked)
            {
                lcJoinOperator = "OR";
            }
            return lcJoinOperator;
        }

        /// <summary>
        ///Get filter operator as string.</summary>
        private string GetFilterOperator()
        {
            // LIKE is the fallback, returned when the LIKE radio is checked or when none of the
            // other six is.
            string lcFilterOperator = "LIKE";
            if (rad_SigIso.Checked)
            {
                lcFilterOperator = "=";
            }
            else if (rad_SigMikrotero.Checked)
            {
                lcFilterOperator = "<";
            }
            else if (rad_SigMegalitero.Checked)
            {
                lcFilterOperator = ">";
            }
            else if (rad_SigDiaforo.Checked)
            {
                lcFilterOperator = "<>";
            }
            else if (rad_SigMikroteroIso.Checked)
            {
                lcFilterOperator = "<=";
            }
            else if (rad_SigMegaliteroIso.Checked)
            {
                lcFilterOperator = ">=";
            }
            return lcFilterOperator;
        }

        /// <summary>
        ///Read BindFilter for Next Current record
        ///with new value store in TextBox txt_Value</summary>
        private void ReadFilterRecords()
        {
            //-----------------------------------
            //    bAutoExec maintain the
            //    the current Autoexecute
            //-----------------------------------
            if (!rbAutoExec)
            {
                // Returns when auto-execute is off. KeyDown raises rbAutoExec around its call to
                // force a single run.
                return;
            }
            //-----------------------------------
            if (!rbTextChanged)
            {
                // Returns when nothing has changed since the last search, so repeated keys or
                // events do not read the records again.
                return;
            }
            // Cleared before the work, so the same change triggers only one read.
            rbTextChanged = false;
            //-----------------------------------
            string cFindCollumnName = cbo_Fields.Text;
            string cFindOperator = "";
            object oValue = null;//===================Display null in screen AllowNull
            string cWildChar;//========================= as "" or "%"
            // The "%" is used only when LIKE is selected, in the branches below.
            if (chc_LikeChar.Checked == true)
            {
                cWildChar = "%";
            }
            else
            {
                cWildChar = "";
            }
            // The condition is added only for the duration of the read. bRemoveFilter records
            // whether the column's BindFilter was created here (remove the whole filter
            // afterwards) or already held saved conditions (remove only the new entry).
            bool bRemoveFilter = true;
            //-----------------------------------
            BindFilter roFilter;
            if (roBindTable.BindFilters.Contains(cFindCollumnName))
            {
                roFilter = roBindTable.BindFilters[cFindCollumnName];
                // Saved conditions on this column stay in place, so the read combines them with
                // the new one through the selected join operator.
                bRemoveFilter = false;
            }
            else { roFilter = roBindTable.BindFilters.Add(roBindTable.DataTable.Columns[cFindCollumnName]); bRemoveFilter = true; }
            //-----------------------------
            //Uparxoun 4 peristaseis 
            //a) Null h pedio einai IsNull
            //b) Boolean h pedio einai true h false
            //d) Numeric h pedio einai aritmhtiko
            //e) ola ta alla
            //---------------------------------------
            if (roFieldEdit.IsNull())
            {
                // A null value searches with "=" and a null value, ignoring the operator radios,
                // the same as the save button.
                cFindOperator = "=";
                oValue = null;
            }
            else
            {
                // The branch depends on the column's data type group, because the editor may be
                // String while LIKE is selected.
                TypeCode loFieldTypeCode = Type.GetTypeCode(roBindTable.DataTable.Columns[cFindCollumnName].DataType);
                VariableGroupType loVariableGroupType = Field.GetVariableGroupType(loFieldTypeCode);
                switch (loVariableGroupType)
                {
                    //--------------------------------------------
                    case VariableGroupType.Boolean:
                        // Boolean columns always search with "=".
                        cFindOperator = "=";
                        oValue = roFieldEdit.GetValue();
                        break;

                    case VariableGroupType.Numeric:
                        cFindOperator = GetFilterOperator();
                        if (rad_SigLike.Checked)
                        {
                            // With LIKE, a numeric value is converted to text by
                            // FString.DecimalSepAnyToInvariant before the wildcard is added, for
                            // example "12" becomes "12%" when the option is on.
                            string lcValue = roFieldEdit.GetValue().ToString();
                            lcValue = FString.DecimalSepAnyToInvariant(lcValue, loFieldTypeCode);
                            lcValue = lcValue + cWildChar;
                            oValue = lcValue;
                        }
                        else { oValue = roFieldEdit.GetValue(); }
                        break;

                    default:
                        cFindOperator = GetFilterOperator();
                        if (rad_SigLike.Checked)
                        {
                            // A non-numeric value with LIKE gets the wildcard appended, for
                            // example "Pap" becomes "Pap%".
                            oValue = roFieldEdit.GetValue() + cWildChar;
                        }
                        else { oValue = roFieldEdit.GetValue(); }
                        break;
                }
            }
            //---------------------------------
            //Add Filter in collection BindFilters
            //-------------------------------------------------
            int lnNewIndex = roFilter.Add(GetJoinOperator(), cFindOperator, oValue);
            //
            grp_Sigrisi.Text = string.Format("Τρόπος Σύγκρισης Πεδίου (στην τελευταία αναζήτηση {0})",
                BindFilter.FilterOperatorToString(roFilter.GetFilterOperator(lnNewIndex), false));
            //----------------------------------------------
            if (roBindTable.ActiveQuery == ActiveQuery.NULL)
            {
                // A table with no active query is switched to the filters of the current table, so
                // the read below uses BindFilters.
                roBindTable.ActiveQuery = ActiveQuery.FiltersCurrentTable;
            }
            // The read uses the filters as they stand at this moment, including the temporary
            // condition.
            roBindTable.BindDataSet.FormTables.StartReadAndSetFirstPosition(roBindTable);
            //----------------------------------------------
            //Αφαιρεση του Filter αφου διαβαστει το
            //Xρησιμοποιειτε το bRemoveFilter
            //ωστε στα περιεχομενα πεδια
            //να ενημερωθει το τελευταιο φιλτρο.
            //----------------------------------------------
            if (bRemoveFilter)
            {
                // The BindFilter was created just for this search, so it is removed whole and the
                // column has no filter afterwards.
                roBindTable.BindFilters.Remove(cFindCollumnName);
            }
            else
            {
                // Only the entry at the index Add returned is removed, which restores the column's
                // saved conditions.
                roBindTable.BindFilters[cFindCollumnName].RemoveAt(lnNewIndex);
            }
            //----------------------------------------------
            txt_Value.Focus();
        }

        /// <summary>
        /// Display the number of the next filter
        /// of the current field on the save button.</summary>
        private void DisplayFiltersCount()
        {
            // The label shows the number the next saved condition would get for the selected
            // column.
            string cFindCollumnName = cbo_Fields.Text;
            // Example: a column with 2 saved conditions shows 3, and a column without a BindFilter
            // shows 1.
            int lnFilterCount = 1;
            if (roBindTable.BindFilters.Contains(cFindCollumnName))
            {
                lnFilterCount = roBindTable.BindFilters[cFindCollumnName].Count + 1;
            }
            // The "&" gives the button a keyboard shortcut, as in the other button texts.
            but_SaveFilter.Text = string.Format("&Αποθ.{0}ου", lnFilterCount);
        }

        /// <summary>
        ///refresh records of BindFilter in a new win form
        ///win form will be created if not exist</summary>
        private void FiltersDisplayRefresh()
        {
            // Does nothing until a table is assigned.
            if (roBindTable != null)
            {
                // The table and the filter name are set before DisplayFilters, so the window shows
                // this table's conditions for the current column.
                roBindTable.BindDataSet.FormFiltersDisplay.ActiveTableName = roBindTable.BindTableName;
                roBindTable.BindDataSet.FormFiltersDisplay.ActiveFilterName = cbo_Fields.Text;
                roBindTable.BindDataSet.FormFiltersDisplay.DisplayFilters();
            }
        }

        /// <summary> display on chc_Sort and rad_AscDesc
        ///checked status of BindSort </summary>
        private void SetSortChecks()
        {
            // The controls show the sort of the column selected in the combo.
            string cCollumn = cbo_Fields.Text;
            // While this flag is raised, the sort handlers ignore the changes made here. It is
            // cleared at the end, so the next user click updates BindSorts again.
            rbSortNoEvent = true;
            //----------------------------------------------
            if (roBindTable.BindSorts.Contains(cCollumn))
            {
                chc_Sort.Checked = true;
                rad_SortAsc.Enabled = true;
                rad_SortDesc.Enabled = true;
                // Any order other than descending is shown as ascending.
                if (roBindTable.BindSorts[cCollumn].SortOrder == SortOrder.SortOrderDesc)
                {
                    rad_SortDesc.Checked = true;
                }
                else
                {
                    rad_SortAsc.Checked = true;
                }
            }
            else
            {
                chc_Sort.Checked = false;
                rad_SortAsc.Enabled = false;
                rad_SortDesc.Enabled = false;
                rad_SortAsc.Checked = false;
                rad_SortDesc.Checked = false;
            }
            //----------------------------------------------
            rbSortNoEvent = false;
        }

        /// <summary> Change Radio Buttons by Ctrl + up/down
        ///arrow
        ///but with rollover</summary>
        /// <param name="boTrueForNext">true for next, false for previous</param>
        private void SelectFilterOperatorRadio(bool boTrueForNext)
        {
            // The cycle follows the radio layout: = < > <> <= >= LIKE, wrapping both ways.
            // Example: Down at >= selects LIKE, and Down again wraps to =. If no radio is checked,
            // nothing changes.
            if (rad_SigIso.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigMikrotero.Checked = true;
                }
                else { rad_SigLike.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigMikrotero.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigMegalitero.Checked = true;
                }
                else { rad_SigIso.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigMegalitero.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigDiaforo.Checked = true;
                }
                else { rad_SigMikrotero.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigDiaforo.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigMikroteroIso.Checked = true;
                }
                else { rad_SigMegalitero.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigMikroteroIso.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigMegaliteroIso.Checked = true;
                }
                else { rad_SigDiaforo.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigMegaliteroIso.Checked)
            {
                if (boTrueForNext)
                {
                    rad_SigLike.Checked = true;
                }
                else { rad_SigMikroteroIso.Checked = true; }
                //----------------------------------
            }
            else if (rad_SigLike.Checked)
            {
                // Moving onto or off LIKE fires rad_SigLike_CheckedChanged, which rebuilds the
                // editor type and shows or hides the wildcard option.
                if (boTrueForNext)
                {
                    rad_SigIso.Checked = true;
                }
                else { rad_SigMegaliteroIso.Checked = true; }
            }
        }

        /// <summary>Change filed name at Find Combo by ctrl+left/right Key+or-
        ///boSelectNextField true is selecting next,
        ///boSelectNextField false is selecting previous</summary>
        /// <param name="boSelectNextField">bool</param>
        private void SelectFindFieldName(bool boSelectNextField)
        {
            // Does nothing when the combo is disabled, when no table is assigned, or when the
            // table's schema has not been filled.
            if (!AllowChangeFindFieldName)
            {
                return;
            }
            if (roBindTable == null)
            {
                return;
            }
            // The column list below comes from the table schema, so stepping waits until
            // IReadAdapter reports IsFillSchema.
            if (!roBindTable.IReadAdapter.IsFillSchema)
            {
                return;
            }
            //-----------------------------------
            int lnCollumIndex = roBindTable.DataTable.Columns.IndexOf(cbo_Fields.Text);
            // A combo text that is not a column name starts at column 0, without stepping.
            if (lnCollumIndex < 0)
            {
                lnCollumIndex = 0;
            }
            else
            {
                if (boSelectNextField)
                {
                    lnCollumIndex = lnCollumIndex + 1;
                }
                else { lnCollumIndex = lnCollumIndex - 1; }
                //----------------------------------
                if (lnCollumIndex < 0)
                {
                    // Stepping back from the first column wraps to the last.
                    lnCollumIndex = roBindTable.DataTable.Columns.Count - 1;
                }
                else if (lnCollumIndex > roBindTable.DataTable.Columns.Count - 1)
                {
                    // Example: with 5 columns, stepping forward from index 4 gives 5, which is
                    // over 4, so it wraps to 0.
                    lnCollumIndex = 0;
                }
            }
            // Steps follow DataTable column order, not the alphabetical order of the combo.
            // Setting SelectedItem fires the field-change refresh.
            cbo_Fields.SelectedItem = roBindTable.DataTable.Columns[lnCollumIndex].ColumnName;
        }

        /// <summary>Visible and Unvisible form table by pressing alt up or down arrow
        ///vlepe tin metavliti 
        ///rboAllowShowTablesForm</summary>
        private void KeyboadVisibleUnVisibleTableForm()
        {
            // Without permission the key does nothing. With it, each press flips the tables form's
            // Visible property.
            if (rboAllowShowTablesForm)
            {
                roBindTable.BindDataSet.FormTables.Visible = !roBindTable.BindDataSet.FormTables.Visible;
            }
        }

        ///<summary>
        ///Hmerominia tropopoihsh  21.09.2008 
        ///Description    Ανανεωση των fildedit ετσι ωστε να ειναι αναλογα
        ///               με την επιλογη του user
        ///               Οταν το param cFieldName ειναι '' ή
        ///               οταν το πεδιο του table δεν υπαρχει,
        ///               το fieldedit ειναι character string</summary>
        /// <param name="cFieldName">name of field in bindtable</param>
        private void SetFieldEditClass(string cFieldName)
        {
            // Every call marks the text as changed, so after a field or operator change the next
            // Enter or Down, or an auto-execute, searches again even if the text is the same.
            rinTextBoxLenOfDigits = -1;
            rbTextChanged = true;
            // No table or an empty field name falls back to a String editor.
            if (roBindTable == null || cFieldName.Length == 0)
            {
                roFieldEdit.SetValueTypeCode(TypeCode.String);
                return;
            }
            // A name that is not a column of the current table also falls back to String.
            if (!roBindTable.DataTable.Columns.Contains(cFieldName))
            {
                roFieldEdit.SetValueTypeCode(TypeCode.String);
                return;
            }
            TypeCode llValueTypeCode = Type.GetTypeCode(roBindTable.DataTable.Columns[cFieldName].DataType);
            // LIKE needs text for the wildcard, so every type except Boolean is edited as a
            // String. Boolean keeps its type, and both search paths use "=" for Boolean columns
            // anyway.
            if (rad_SigLike.Checked)
            {
                if (llValueTypeCode != TypeCode.Boolean)
                {
                    llValueTypeCode = TypeCode.String;
                }
            }
            // The type code is set only when it actually changes, so re-selecting the same field
            // keeps the editor as it is.
            if (llValueTypeCode != roFieldEdit.GetValueTypeCode())
            {
                roFieldEdit.SetValueTypeCode(llValueTypeCode);
            }
        }

        ///<summary>
        ///Hmerominia tropopoihsh  05.08.2008 
        ///Description    Δημηουργεια menu item για διαγραφη και εισαγωγη
        ///               απο τον Bindtable τηε κάθε ταξινομησης</summary>
        ///
        private void AddMenuSorts(MenuItem oSortsBaseMenu)
        {
            // The menu works on the column selected in the combo. A blank or whitespace-only name
            // disables the whole sorts submenu.
            string msCollumn = cbo_Fields.Text;
            if (msCollumn.Trim().Length == 0)
            {
                oSortsBaseMenu.Enabled = false;
                return;
            }
            // The items are added in a fixed order whose indexes MenuSortItems_Click depends on: 0
            // hidden column name, 1 ascending, 2 descending, 3 separator, 4 list of sorts, 5
            // separator, 6 remove this column, 7 remove all.
            oSortsBaseMenu.MenuItems.Add(msCollumn);
            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' σε αύξουσα ταξινόμηση", msCollumn), new System.EventHandler(MenuSortItems_Click));
            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' σε φθίνουσα ταξινόμηση", msCollumn), new System.EventHandler(MenuSortItems_Click));
            oSortsBaseMenu.MenuItems.Add("-");
            oSortsBaseMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
            oSortsBaseMenu.MenuItems.Add("-");
            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' διαγραφή ταξινόμησης", msCollumn), new System.EventHandler(MenuSortItems_Click));
            oSortsBaseMenu.MenuItems.Add("Διαγραφή όλων των πεδίων ταξινόμησης", new System.EventHandler(MenuSortItems_Click));
            //----------------------------
            oSortsBaseMenu.MenuItems[0].Visible = false;
            // Item 0 is hidden because it only carries the column name. A column that is already
            // sorted cannot be added again from the menu, and an unsorted one cannot be removed.
            if (roBindTable.BindSorts.Contains(msCollumn))
            {
                oSortsBaseMenu.MenuItems[1].Enabled = false;
                oSortsBaseMenu.MenuItems[2].Enabled = false;
            }
            else
            {
                // The per-column remove item is disabled when this column has no sort.
                oSortsBaseMenu.MenuItems[6].Enabled = false;
            }
            //---------------------------
            if (roBindTable.BindSorts.Count == 0)
            {
                // Without any sorts, the list and "remove all" are disabled.
                oSortsBaseMenu.MenuItems[4].Enabled = false;
                oSortsBaseMenu.MenuItems[7].Enabled = false;
            }
            else
            {
                // Each existing sort is listed as its ToString text under item 4. These items have
                // no click handler.
                for (int lnNo = 0; lnNo < roBindTable.BindSorts.Count; lnNo++)
                {
                    oSortsBaseMenu.MenuItems[4].MenuItems.Add(roBindTable.BindSorts[lnNo].ToString());
                }
            }
        }

        ///<summary>
        ///Hmerominia tropopoihsh  05.08.2008 
        ///Description    Δημηουργεια απλου menu item για προβολη
        ///               καταχωρημενων φιλτρων
        ///               και δημιουργια τους βασεισμενοι στην φορμα
        ///               AlnoLin.Data.Frm_FiltersDisplay</summary>
        ///
        private void AddMenuFilters(MenuItem oFiltersBaseMenu)
        {
            // A table without filters disables the filters submenu.
            if (roBindTable.BindFilters.Count == 0)
            {
                oFiltersBaseMenu.Enabled = false;
                return;
            }
            // One submenu per BindFilter, named after its FilterName, with one child per stored
            // condition.
            for (int lnFilterNo = 0; lnFilterNo < roBindTable.BindFilters.Count; lnFilterNo++)
            {
                string lcFilterName = String.Format("Φίλτρα πεδίου '{0}'", roBindTable.BindFilters[lnFilterNo].FilterName);
                MenuItem loMenu = oFiltersBaseMenu.MenuItems.Add(lcFilterName);
                for (int lnFilterItem = 0; lnFilterItem < roBindTable.BindFilters[lnFilterNo].Count; lnFilterItem++)
                {
                    // The entries are text only, made by FilterToString with true and false, and
                    // have no click handler, so this menu can be viewed but not used to edit.
                    loMenu.MenuItems.Add(roBindTable.BindFilters[lnFilterNo].FilterToString(lnFilterItem, true, false));
                }
            }
        }

        //-----------------------
    }
}
