using System;
using System.Drawing;
using System.Collections;
using System.Windows.Forms;
using System.ComponentModel;
using System.Collections.Specialized;
using AlnoLin.General;
using AlnoLin.General.Format;

namespace AlnoLin.Data
{
    /// <summary>
    /// Summary description for Frm_FilterFromTo.
    /// </summary>
    public class Frm_FilterFromTo : Form
    {
        private GroupBox grp_Sindesi;
        private RadioButton rad_SindesiOr;
        private RadioButton rad_SindesiAnd;
        private GroupBox grp_Field;
        private ComboBox cbo_Fields;
        private Panel pnl_Sort;
        private CheckBox chc_Sort;
        private RadioButton rad_SortDesc;
        private RadioButton rad_SortAsc;
        private GroupBox grp_Timi;
        private CheckBox chc_AutoExec;
        private Button but_SaveFilter;
        private TextBox txt_ValueFrom;
        private TextBox txt_ValueTo;
        private Button but_DisplayFilters;
        private Button but_Exodos;
        private Button but_EisagogiFiltroy;
        private Label lbl_ValueFrom;
        private Label lbl_ValueTo;
        private ToolTip too_AllTip;
        private IContainer components;
        private ContextMenu cnmFiltersSorts;

        private BindTable roBindTable;					// Τα Δομικά στοιχεία που χρησιμοποιούνται για την Ανάγνωση των Αρχείων.
        private bool rbCalculatePosistion = true;		// Yπολογισμός θέσης στην παρουσίαση της φόρμας.
        private int riRecordsPage = 10;					// Αριθμός εγγραφών ανά "σελίδα". Με τα κουμπιά PageUp ή PageDown στα TextBox.
        private int rinTextBoxLenOfDigits = -1;			// Αριθμός χαρακτήρων του πεδίου TextBox. Μετά την κλήση της FieldEditFromTo_BeforeChangeValue().
        private bool rbAutoExec;						// Στην TRUE, εξ ευθείας προχώρηση στο φίλτρο.
        private bool rbTextChanged;						// Στην TRUE, έγιναν αλλαγές στο περιεχόμενο των TextBox.
        private bool rbSortNoEvent;						// Στην TRUE, δεν επιτρέπεται να εξομοιωθεί Event για των ταξινόμηση.
        private AlnoLin.General.Format.FieldEdit roFieldEditFrom;	// Αντικείμενο που διαχειρίζεται τα όρια 'Από' των πεδίων στο TextBox txt_ValueFrom.
        private AlnoLin.General.Format.FieldEdit roFieldEditTo;	// Αντικείμενο που διαχειρίζεται τα όρια 'Έως' των πεδίων στο TextBox txt_ValueTo.
        private StringCollection roCollBindTableName = new StringCollection();	// Αποθηκεύει τα ονόματα πίνακα που επεξεργάστηκε στο παρελθόν.
        private ArrayList roCollJoinOperator = new ArrayList();					// Αποθηκεύει τον τελεστή σύνδεσης AND ή OR στις προηγούμενες προβολές.
        private StringCollection roCollFieldName = new StringCollection();			// Αποθηκεύει τα πεδία που επέλεξαν στο παρελθόν.
        private ArrayList roCollTextBoxFromText = new ArrayList();				// Αποθηκεύει το περιεχόμενο των TextBox των Ορίων 'Από'.
        private ArrayList roCollTextBoxToText = new ArrayList();					// Αποθηκεύει το περιεχόμενο των TextBox των Ορίων 'Έως'.
        private ArrayList	roCollAutoExecute = new ArrayList();				// Στην TRUE την ΤΕΛΕΥΤΑΙΑ φορά ήταν ενεργοποιημένη η Αυτόματη Εκτέλεση.
        private bool rboAllowShowTablesForm = false;             // Στην TRUE, επίτρέπει την εμφάνιση της φόρμας με τις Γραμμές του πίνακα. 

        /// <summary>
        /// Frm_FilterFromTo.
        /// </summary>
        public Frm_FilterFromTo()
        {
            //
            // Required for Windows Form Designer support.
            //
            InitializeComponent();

            // Δημιουργώ το αντικείμενο FieldEdit για το πεδίο Από.
            roFieldEditFrom = new FieldEdit(txt_ValueFrom, TypeCode.String);
            roFieldEditFrom.AllowNull = false;
            roFieldEditFrom.Action = AlnoLin.General.FieldEditAction.ClearInFirstChar;
            roFieldEditFrom.BeforeChangeValue += new AlnoLin.General.CancelValueEventHandler(FieldEditFromTo_BeforeChangeValue);
            roFieldEditFrom.AfterChangeValue += new EventHandler(FieldEditFromTo_AfterChangeValue);

            // Δημιουργώ το αντικείμενο FieldEdit για το πεδίο Εώς.
            roFieldEditTo = new FieldEdit(txt_ValueTo, TypeCode.String);
            roFieldEditTo.AllowNull = false;
            roFieldEditTo.Action = AlnoLin.General.FieldEditAction.ClearInFirstChar;
            roFieldEditTo.BeforeChangeValue += new AlnoLin.General.CancelValueEventHandler(FieldEditFromTo_BeforeChangeValue);
            roFieldEditTo.AfterChangeValue += new EventHandler(FieldEditFromTo_AfterChangeValue);

            // Προσθέτω την ρουτίνα txt_Value_KeyDown για τα πλήκτρα στα TextBox.
            txt_ValueFrom.KeyDown += new KeyEventHandler(txt_ValueFromTo_KeyDown);
            txt_ValueTo.KeyDown += new KeyEventHandler(txt_ValueFromTo_KeyDown);
        }

        /// <summary>
        /// Καθαρίζει τους πόρους που χρησιμοποιούνται, Περίληψη.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
            {
                if (components != null)
                {
                    components.Dispose();
                }
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// INITIALIZECOMPONENT. Περίληψη.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Frm_FilterFromTo));
            this.grp_Sindesi = new System.Windows.Forms.GroupBox();
            this.rad_SindesiOr = new System.Windows.Forms.RadioButton();
            this.rad_SindesiAnd = new System.Windows.Forms.RadioButton();
            this.grp_Field = new System.Windows.Forms.GroupBox();
            this.cbo_Fields = new System.Windows.Forms.ComboBox();
            this.pnl_Sort = new System.Windows.Forms.Panel();
            this.chc_Sort = new System.Windows.Forms.CheckBox();
            this.rad_SortDesc = new System.Windows.Forms.RadioButton();
            this.rad_SortAsc = new System.Windows.Forms.RadioButton();
            this.grp_Timi = new System.Windows.Forms.GroupBox();
            this.lbl_ValueTo = new System.Windows.Forms.Label();
            this.lbl_ValueFrom = new System.Windows.Forms.Label();
            this.txt_ValueTo = new System.Windows.Forms.TextBox();
            this.chc_AutoExec = new System.Windows.Forms.CheckBox();
            this.but_EisagogiFiltroy = new System.Windows.Forms.Button();
            this.but_SaveFilter = new System.Windows.Forms.Button();
            this.txt_ValueFrom = new System.Windows.Forms.TextBox();
            this.but_DisplayFilters = new System.Windows.Forms.Button();
            this.but_Exodos = new System.Windows.Forms.Button();
            this.too_AllTip = new System.Windows.Forms.ToolTip(this.components);
            this.cnmFiltersSorts = new System.Windows.Forms.ContextMenu();
            this.grp_Sindesi.SuspendLayout();
            this.grp_Field.SuspendLayout();
            this.pnl_Sort.SuspendLayout();
            this.grp_Timi.SuspendLayout();
            this.SuspendLayout();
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
            // pnl_Sort
            // 
            this.pnl_Sort.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.pnl_Sort.Controls.Add(this.chc_Sort);
            this.pnl_Sort.Controls.Add(this.rad_SortDesc);
            this.pnl_Sort.Controls.Add(this.rad_SortAsc);
            this.pnl_Sort.Location = new System.Drawing.Point(368, 4);
            this.pnl_Sort.Name = "pnl_Sort";
            this.pnl_Sort.Size = new System.Drawing.Size(124, 88);
            this.pnl_Sort.TabIndex = 3;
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
            this.rad_SortDesc.Location = new System.Drawing.Point(24, 64);
            this.rad_SortDesc.Name = "rad_SortDesc";
            this.rad_SortDesc.Size = new System.Drawing.Size(96, 20);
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
            this.rad_SortAsc.Location = new System.Drawing.Point(24, 40);
            this.rad_SortAsc.Name = "rad_SortAsc";
            this.rad_SortAsc.Size = new System.Drawing.Size(96, 20);
            this.rad_SortAsc.TabIndex = 1;
            this.rad_SortAsc.TabStop = true;
            this.rad_SortAsc.Text = "Αύξουσα";
            this.rad_SortAsc.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.rad_SortAsc, "Ενεργοποίηση ή απενεργοποίηση της αύξουσας ταξινόμησης  με \'Ctrl + +\'.");
            this.rad_SortAsc.CheckedChanged += new System.EventHandler(this.rad_SortAscDesc_CheckedChanged);
            // 
            // grp_Timi
            // 
            this.grp_Timi.Controls.Add(this.lbl_ValueTo);
            this.grp_Timi.Controls.Add(this.lbl_ValueFrom);
            this.grp_Timi.Controls.Add(this.txt_ValueTo);
            this.grp_Timi.Controls.Add(this.chc_AutoExec);
            this.grp_Timi.Controls.Add(this.but_EisagogiFiltroy);
            this.grp_Timi.Controls.Add(this.but_SaveFilter);
            this.grp_Timi.Controls.Add(this.txt_ValueFrom);
            this.grp_Timi.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.grp_Timi.Location = new System.Drawing.Point(4, 48);
            this.grp_Timi.Name = "grp_Timi";
            this.grp_Timi.Size = new System.Drawing.Size(360, 100);
            this.grp_Timi.TabIndex = 2;
            this.grp_Timi.TabStop = false;
            this.grp_Timi.Text = "Τιμές Σύγκρισης Πεδίου";
            // 
            // lbl_ValueTo
            // 
            this.lbl_ValueTo.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.lbl_ValueTo.Location = new System.Drawing.Point(6, 43);
            this.lbl_ValueTo.Name = "lbl_ValueTo";
            this.lbl_ValueTo.Size = new System.Drawing.Size(70, 20);
            this.lbl_ValueTo.TabIndex = 2;
            this.lbl_ValueTo.Text = "Τιμή Έως :";
            this.lbl_ValueTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // lbl_ValueFrom
            // 
            this.lbl_ValueFrom.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.lbl_ValueFrom.Location = new System.Drawing.Point(6, 19);
            this.lbl_ValueFrom.Name = "lbl_ValueFrom";
            this.lbl_ValueFrom.Size = new System.Drawing.Size(70, 20);
            this.lbl_ValueFrom.TabIndex = 0;
            this.lbl_ValueFrom.Text = "Τιμή Από :";
            this.lbl_ValueFrom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // txt_ValueTo
            // 
            this.txt_ValueTo.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.txt_ValueTo.Location = new System.Drawing.Point(80, 43);
            this.txt_ValueTo.Name = "txt_ValueTo";
            this.txt_ValueTo.Size = new System.Drawing.Size(275, 20);
            this.txt_ValueTo.TabIndex = 3;
            this.txt_ValueTo.Text = "";
            this.too_AllTip.SetToolTip(this.txt_ValueTo, "Εκτέλεση της αναζήτησης με \'Κάτω Βέλος’ ή \'Enter\', φόρμα εγγραφών με" +
        " ‘Alt + Πάνω ή Κάτω Βέλος’.");
            // 
            // chc_AutoExec
            // 
            this.chc_AutoExec.Location = new System.Drawing.Point(6, 73);
            this.chc_AutoExec.Name = "chc_AutoExec";
            this.chc_AutoExec.Size = new System.Drawing.Size(136, 16);
            this.chc_AutoExec.TabIndex = 4;
            this.chc_AutoExec.Text = "Αυτόματη Εκτέλεση";
            this.too_AllTip.SetToolTip(this.chc_AutoExec, "Ενεργοποίηση ή απενεργοποίηση της αυτόματης εκτέλεσης με τα πλήκτρα \'Ctrl + End\'.");
            this.chc_AutoExec.CheckedChanged += new System.EventHandler(this.chc_AutoExec_CheckedChanged);
            // 
            // but_EisagogiFiltroy
            // 
            this.but_EisagogiFiltroy.Image = ((System.Drawing.Image)(resources.GetObject("but_EisagogiFiltroy.Image")));
            this.but_EisagogiFiltroy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_EisagogiFiltroy.Location = new System.Drawing.Point(152, 69);
            this.but_EisagogiFiltroy.Name = "but_EisagogiFiltroy";
            this.but_EisagogiFiltroy.Size = new System.Drawing.Size(96, 24);
            this.but_EisagogiFiltroy.TabIndex = 5;
            this.but_EisagogiFiltroy.Text = "Μονά &Φίλτρα";
            this.but_EisagogiFiltroy.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.but_EisagogiFiltroy, "Παρουσίαση φόρμας Εισαγωγής Φίλτρου.");
            this.but_EisagogiFiltroy.Click += new System.EventHandler(this.but_EisagogiFiltroy_Click);
            // 
            // but_SaveFilter
            // 
            this.but_SaveFilter.Enabled = false;
            this.but_SaveFilter.Image = ((System.Drawing.Image)(resources.GetObject("but_SaveFilter.Image")));
            this.but_SaveFilter.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_SaveFilter.Location = new System.Drawing.Point(258, 69);
            this.but_SaveFilter.Name = "but_SaveFilter";
            this.but_SaveFilter.Size = new System.Drawing.Size(96, 24);
            this.but_SaveFilter.TabIndex = 6;
            this.but_SaveFilter.Text = "&Αποθήκευση";
            this.but_SaveFilter.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.too_AllTip.SetToolTip(this.but_SaveFilter, "Αποθήκευση φίλτρων.");
            this.but_SaveFilter.Click += new System.EventHandler(this.but_SaveFilter_Click);
            // 
            // txt_ValueFrom
            // 
            this.txt_ValueFrom.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
            this.txt_ValueFrom.Location = new System.Drawing.Point(80, 19);
            this.txt_ValueFrom.Name = "txt_ValueFrom";
            this.txt_ValueFrom.Size = new System.Drawing.Size(275, 20);
            this.txt_ValueFrom.TabIndex = 1;
            this.txt_ValueFrom.Text = "";
            this.too_AllTip.SetToolTip(this.txt_ValueFrom, "Εκτέλεση της αναζήτησης με \'Κάτω Βέλος’ ή \'Enter\',  φόρμα εγγραφών με ‘Al" +
        "t + Πάνω ή Κάτω Βέλος’.");
            // 
            // but_DisplayFilters
            // 
            this.but_DisplayFilters.Image = ((System.Drawing.Image)(resources.GetObject("but_DisplayFilters.Image")));
            this.but_DisplayFilters.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.but_DisplayFilters.Location = new System.Drawing.Point(376, 96);
            this.but_DisplayFilters.Name = "but_DisplayFilters";
            this.but_DisplayFilters.Size = new System.Drawing.Size(104, 24);
            this.but_DisplayFilters.TabIndex = 4;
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
            this.but_Exodos.Location = new System.Drawing.Point(376, 123);
            this.but_Exodos.Name = "but_Exodos";
            this.but_Exodos.Size = new System.Drawing.Size(104, 24);
            this.but_Exodos.TabIndex = 5;
            this.but_Exodos.Text = "Έ&ξοδος";
            this.too_AllTip.SetToolTip(this.but_Exodos, "Έξοδος από την λειτουργία ή \'Esc\'.");
            this.but_Exodos.Click += new System.EventHandler(this.but_Exodos_Click);
            // 
            // cnmFiltersSorts
            // 
            this.cnmFiltersSorts.Popup += new System.EventHandler(this.MenuFiltersSorts_Popup);
            // 
            // Frm_FilterFromTo
            // 
            this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
            this.CancelButton = this.but_Exodos;
            this.ClientSize = new System.Drawing.Size(494, 151);
            this.ContextMenu = this.cnmFiltersSorts;
            this.Controls.Add(this.but_Exodos);
            this.Controls.Add(this.but_DisplayFilters);
            this.Controls.Add(this.grp_Timi);
            this.Controls.Add(this.pnl_Sort);
            this.Controls.Add(this.grp_Field);
            this.Controls.Add(this.grp_Sindesi);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "Frm_FilterFromTo";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "Εισαγωγή Φίλτρου με Όρια";
            this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_FilterFromTo_Closing);
            this.Load += new System.EventHandler(this.Frm_FilterFromTo_Load);
            this.Activated += new System.EventHandler(this.Frm_FilterFromTo_Activated);
            this.grp_Sindesi.ResumeLayout(false);
            this.grp_Field.ResumeLayout(false);
            this.pnl_Sort.ResumeLayout(false);
            this.grp_Timi.ResumeLayout(false);
            this.ResumeLayout(false);

        }

        /// <summary>
        /// FrmFilterFromTo_Load. Περίληψη.
        /// </summary>
        private void Frm_FilterFromTo_Load(object sender, EventArgs e)
        {
            Rectangle roRectangle;

            // Ρουτίνα υπολογισμού της θέσης που θα εμφανιστεί η φόρμα.
            if (rbCalculatePosistion && roBindTable != null)
            {
                roRectangle = AlnoLin.General.InputBoxes.DisplayOnScreen(roBindTable.BindDataSet.FormTables, this.Width, this.Height);
                this.Location = roRectangle.Location;
            }
        }

        /// <summary>
        /// FrmFilterFromTo_Activated. Περίληψη.
        /// </summary>
        private void Frm_FilterFromTo_Activated(object sender, EventArgs e)
        {
            // Κλείνω την φόρμα των μονών φίλτρων αν είναι ορατή.
            if (roBindTable.BindDataSet.FormFilter.Visible)
            {
                roBindTable.BindDataSet.FormFilter.Close();
            }

            // Εμφάνιση των δεσμευμένων φίλτρων για το τρέχων πεδίο.
            DisplayFiltersCount();

            // Ελέγχει και Εμφανίζει την Κατάσταση της Ταξινόμησης, αν βρέθηκε ταξινόμηση στο Πεδίο.
            SetSortChecks();

            // Δείχνει τα Φίλτρα ΚΑΙ τις Ταξινόμησεις 
            FiltersDisplayRefresh();

            // Focus goes to the To box when From already has text, so that the next keystroke
            // edits the missing limit.
            if (txt_ValueFrom.Text.Length > 0)
            {
                txt_ValueTo.Focus();
            }
            else
            {
                txt_ValueFrom.Focus();
            }
        }

        /// <summary>
        /// FrmFilterFromTo_Closing. Περίληψη.
        /// </summary>
        private void Frm_FilterFromTo_Closing(object sender, System.ComponentModel.CancelEventArgs e)
        {
            // Δεν κλείνει η φόρμα απλά κρύβεται.
            e.Cancel = true;
            this.Hide();
        }

        /// <summary>
        /// cbo_Fields_SelectedValueChanged. Περίληψη.
        /// </summary>
        private void cbo_Fields_SelectedValueChanged(object sender, EventArgs e)
        {
            // Ορίζει τον τύπο των FieldEdit σύμφωνα με τον τύπο του πεδίου της BindTable.
            SetFieldEditsClass(cbo_Fields.Text);

            // Εμφάνιση των δεσμευμένων φίλτρων για το τρέχων πεδίο.
            DisplayFiltersCount();

            // Ελέγχει και Εμφανίζει την Κατάσταση της Ταξινόμησης, αν βρέθηκε ταξινόμηση στο Πεδίο.
            SetSortChecks();

            // Δείχνει τα Φίλτρα ΚΑΙ τις Ταξινόμησεις 
            FiltersDisplayRefresh();
        }

        /// <summary>
        /// txt_ValueFromTo_KeyDown. Περίληψη.
        /// </summary>
        private void txt_ValueFromTo_KeyDown(object sender, KeyEventArgs e)
        {
            TextBox oTextBoxMe = (TextBox) sender;	// Το TextBox που έγινε το Event.
            int inCount;							// Μετρά τις εγγραφές του BindTable.

            // Έλεγχος ύπαρξης του BindTable.
            if (roBindTable.CurrencyManager == null)
            {
                return;	// BindTable χωρίς Δομή ή Ανύπαρκτο.
            }

            // Στην CTRL + END αντιστρέφει την επιλογή της Αυτόματης εκτέλεσης.
            if (e.Control == true && e.KeyCode == Keys.End)
            {
                chc_AutoExec.Checked = !chc_AutoExec.Checked;  // Εκτέλεση δίνεται και στα TextBox.
                e.Handled = true;
                oTextBoxMe.Focus();
                return;	// Return for Check.
            }

            // Στην CTRL + (LEFT/RIGHT ARROW) Αλλάζει το πεδίο της αναζήτησης.
            if (e.Control == true)
            {
                if (e.KeyCode == Keys.Left || e.KeyCode == Keys.Right)
                {
                    if (e.KeyCode == Keys.Left)
                    {
                        SelectFindFieldName(false);
                    }
                    else
                    {
                        SelectFindFieldName(true);
                    }
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    return;	// Return for Check.
                }
            }

            // Στην CTRL + (+/-) Αλλάζει το πεδίο ταξινόμησης της αναζήτησης.
            if (e.Control == true)
            {
                if (e.KeyCode == Keys.Add || e.KeyCode == Keys.Subtract)
                {
                    // Ctrl+Plus and Ctrl+Minus toggle sorting. When sorting ends up on, Minus
                    // picks descending and Plus picks ascending; chc_Sort_CheckedChanged has
                    // already checked ascending first.
                    chc_Sort.Checked = !chc_Sort.Checked;
                    if (chc_Sort.Checked == true)
                    {
                        if (e.KeyCode == Keys.Subtract)
                        {
                            rad_SortDesc.Checked = true;
                        }
                        else
                        {
                            rad_SortAsc.Checked = true;
                        }
                    }
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    return;	// Return for Check.
                }
            }

            // Στην CTRL + (//*) Αλλάζει τον τελεστή της σύνδεσης Σύγκρισης των Πεδίων.
            if (e.Control == true)
            {
                if (e.KeyCode == Keys.Divide || e.KeyCode == Keys.Multiply)
                {
                    // Ctrl+Divide selects AND and Ctrl+Multiply selects OR.
                    if (e.KeyCode == Keys.Divide)
                    {
                        rad_SindesiAnd.Checked = true;
                    }
                    else
                    {
                        rad_SindesiOr.Checked = true;
                    }
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    return;	// Return for Check.
                }
            }

            // Στην ALT + (UP/DOWN ARROW) Εμφανίζει ή αποκρύπτει τη Φόρμα των Πινάκων.
            if (e.Alt == true)
            {
                if (e.KeyCode == Keys.Up || e.KeyCode == Keys.Down)
                {
                    KeyboadVisibleUnVisibleTableForm();
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    return;	// Return for Check.
                }
            }

            // Στο Down ή Enter Προχωρεί στην εκτέλεση της γραμμής της Συνθήκης.
            if (rbAutoExec == false && rbTextChanged == true)
            {
                // Keys.Return appears twice in this test, so the condition checks only Down and
                // Return.
                if (e.KeyCode == Keys.Down || e.KeyCode == Keys.Return || e.KeyCode == Keys.Return)
                {
                    rbAutoExec = true;
                    ReadFilterRecords();
                    rbAutoExec = false;
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    return;	// Return for Check.
                }
            }

            // Μετρά τις εγγραφές του BindTable.
            inCount = roBindTable.CurrencyManager.Count - 1;
            if (inCount == -1)
            {
                return;	// Κενό BindTable.
            }

            // Εμφανίζει τη στήλη του πεδίου στο Grid αν πατήθηκε CTRL + HOME και βρέθηκε το Πεδίο.
            if (e.Control == true && e.KeyCode == Keys.Home)
            {
                int inIndex = roBindTable.DataTable.Columns.IndexOf(cbo_Fields.Text);	// Θέση του Πεδίου ολόκληρης της συλλογής.
                if (inIndex > -1)
                {
                    roBindTable.BindDataSet.FormTables.GridVisibleColumn(inIndex, true);              // Εμφάνιση της Στήλης στο Grid.
                    e.Handled = true;
                    oTextBoxMe.Focus();
                }
            }

            switch (e.KeyCode)
            {
                case Keys.Up:		// Προηγούμενη Εγγραφή στον Πίνακα.
                    // The grid highlight is removed before the move and added again after it, so
                    // only the new current row stays highlighted.
                    roBindTable.BindDataSet.FormTables.GridUnSelectRow();	// Αποεπιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    roBindTable.MovePrevious();								// Μία εγγραφή πίσω.
                    roBindTable.BindDataSet.FormTables.GridSelectRow();		// Επιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    break;
                case Keys.Down:		// Επόμενη Εγγραφή στον Πίνακα.
                    roBindTable.BindDataSet.FormTables.GridUnSelectRow();	// Αποεπιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    roBindTable.MoveNext();									// Μία εγγραφή μπροστά.
                    roBindTable.BindDataSet.FormTables.GridSelectRow();		// Επιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    break;
                // PageUp moves back riRecordsPage rows and stops at 0. From position 4 with a page
                // of 10 the new position is 0.
                case Keys.Prior:	// Προηγούμενη "σελίδα" εγγραφών στον Πίνακα.
                    roBindTable.BindDataSet.FormTables.GridUnSelectRow();	// Αποεπιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    if (roBindTable.Position - riRecordsPage >= 0)
                    {
                        roBindTable.Position = roBindTable.Position - riRecordsPage;
                    }
                    else
                    {
                        roBindTable.Position = 0;
                    }
                    roBindTable.BindDataSet.FormTables.GridSelectRow();		// Επιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    break;
                // PageDown moves forward riRecordsPage rows and stops at the last row. With 25
                // rows (inCount 24), going from 20 by 10 gives 24, not 30.
                case Keys.Next:		// Επόμενη "σελίδα" εγγραφών στον Πίνακα.
                    roBindTable.BindDataSet.FormTables.GridUnSelectRow();	// Αποεπιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    if (roBindTable.Position + riRecordsPage <= inCount)
                    {
                        roBindTable.Position = roBindTable.Position + riRecordsPage;
                    }
                    else
                    {
                        roBindTable.Position = inCount;
                    }
                    roBindTable.BindDataSet.FormTables.GridSelectRow();		// Επιλέγει την Γραμμή με την παλαίωση δεδομένων για εμφάνιση στο Grid.
                    e.Handled = true;
                    oTextBoxMe.Focus();
                    break;
                // Without Shift, Left scrolls the grid only when the caret is already at the start
                // of the text; otherwise the key moves the caret as usual.
                case Keys.Left:		// Αν Shift τότε αριστερή μετακίνηση του Grid αλλιώς προς την αρχή του TextBox.
                    if (e.Shift == true)
                    {
                        roBindTable.BindDataSet.FormTables.GridVisibleColumn(-1, false);    // Εμφάνιση της Στήλης στο Grid.
                        e.Handled = true;
                        oTextBoxMe.Focus();
                    }
                    else
                    {
                        if (oTextBoxMe.SelectionStart == 0)
                        {
                            roBindTable.BindDataSet.FormTables.GridVisibleColumn(-1, false);    // Εμφάνιση της Στήλης στο Grid.
                            e.Handled = true;
                            oTextBoxMe.Focus();
                        }
                    }
                    break;
                // Without Shift, Right scrolls the grid only when the caret is at the end of the
                // text.
                case Keys.Right:	// Εμφάνιση της Επόμενης Στήλης στο Grid αν το TextBox.SelectionStart δείχνει στο τέλος του κειμένου.
                    if (e.Shift == true)
                    {
                        roBindTable.BindDataSet.FormTables.GridVisibleColumn(1, false);     // Εμφάνιση της Στήλης στο Grid.
                        e.Handled = true;
                        oTextBoxMe.Focus();
                    }
                    else
                    {
                        if (oTextBoxMe.SelectionStart == oTextBoxMe.Text.Length)
                        {
                            roBindTable.BindDataSet.FormTables.GridVisibleColumn(1, false);     // Εμφάνιση της Στήλης στο Grid.
                            e.Handled = true;
                            oTextBoxMe.Focus();
                        }
                    }
                    break;
            }
        }

        /// <summary>
        /// FieldEditFromTo_BeforeChangeValue. Περίληψη.
        /// </summary>
        private void FieldEditFromTo_BeforeChangeValue(object sender, AlnoLin.General.CancelValueEventArgs e)
        {
            AlnoLin.General.Format.FieldEdit oFieldEdit;	// Ελεγχόμενο αντικείμενο FieldEdit.

            oFieldEdit = (FieldEdit) sender;
            // Changes made inside the FieldEdit itself are ignored, so setting values from code
            // does not count as user editing.
            if (oFieldEdit.InnerChange == true)
            {
                return;	// Αν οι αλλαγές γίνονται εσωτερικά στο αντικείμενο.
            }

            // The text length is recorded only for string-typed edits; any other type resets it to
            // -1.
            if (oFieldEdit.GetValueTypeCode() == AlnoLin.General.Format.FString.GetFieldTypeCode())
            {
                rinTextBoxLenOfDigits = oFieldEdit.ToString().Length;
            }
            else
            {
                rinTextBoxLenOfDigits = -1;
            }
        }

        /// <summary>
        /// FieldEditFromTo_AfterChangeValue. Περίληψη.
        /// </summary>
        private void FieldEditFromTo_AfterChangeValue(object sender, EventArgs e)
        {
            // Αν οι αλλαγές γίνονται εσωτερικά στο αντικείμενο.
            if (((AlnoLin.General.Format.FieldEdit) sender).InnerChange == true)
            {
                return;
            }

            // A user edit marks the text as changed and enables saving; the read itself still
            // depends on auto-execute.
            rbTextChanged = true;              // Έγιναν αλλαγές στο περιεχόμενο των TextBox.
            but_SaveFilter.Enabled = true;	// Ενεργοποιούμε το but_SaveFilter στην φόρμα.

            // Διαβάζει τις εγγραφές του BindTable.
            ReadFilterRecords();
        }

        /// <summary>
        /// chc_AutoExec_CheckedChanged. Εκτέλεση αμέσως το βρέθητε το Πεδίο.
        /// </summary>
        private void chc_AutoExec_CheckedChanged(object sender, EventArgs e)
        {
            if (chc_AutoExec.Checked == true)
            {
                rbAutoExec = true;
            }
            else
            {
                rbAutoExec = false;
            }
        }

        /// <summary>
        /// chc_Sort_CheckedChanged. Έλεγχος της ταξινόμησης αφού αλλαχθεί το πεδίο.
        /// </summary>
        private void chc_Sort_CheckedChanged(object sender, EventArgs e)
        {
            // Only user changes are handled here; SetSortChecks sets rbSortNoEvent while it
            // changes the checks.
            if (rbSortNoEvent == false)
            {
                if (chc_Sort.Checked == true)
                {
                    rad_SortAsc.Enabled = true;
                    rad_SortDesc.Enabled = true;
                    rad_SortAsc.Checked = true;		// Στην αυτόματη εισήγηση ταξινόμησης την Αύξουσα.
                }
                else
                {
                    rad_SortAsc.Enabled = false;
                    rad_SortDesc.Enabled = false;
                    rad_SortAsc.Checked = false;
                    rad_SortDesc.Checked = false;
                }
            }
        }

        /// <summary>
        /// rad_SortAscDesc_CheckedChanged. Ενημέρωση της ταξινόμησης του Πεδίου.
        /// </summary>
        private void rad_SortAscDesc_CheckedChanged(object sender, EventArgs e)
        {
            string cChangeName;

            // Δεν επιτρέπεται να εισέλθουν στην ρουτίνα αν χειριζόμαστε εμείς τα Checks.
            if (rbSortNoEvent == false)
            {
                cChangeName = cbo_Fields.Text;	// Στο όνομα ενός υφιστάμενου πεδίου FindFieldName.
                // Any existing sort for the field is removed first and then added again with the
                // new order. Clearing both radio buttons leaves the field unsorted.
                if (roBindTable.BindSorts.Contains(cChangeName) == true)
                {
                    roBindTable.BindSorts.Remove(cChangeName);
                }
                if (chc_Sort.Checked == true)
                {
                    if (rad_SortAsc.Checked == true)
                    {
                        roBindTable.BindSorts.Add(cChangeName, SortOrder.SortOrderAsc);
                    }
                    else if (rad_SortDesc.Checked == true)
                    {
                        roBindTable.BindSorts.Add(cChangeName, SortOrder.SortOrderDesc);
                    }
                }

                // Ορίζει τον ενεργό Πίνακα.
                roBindTable.BindDataSet.FormSortsDisplay.ActiveTableName = roBindTable.BindTableName;
                roBindTable.BindDataSet.FormSortsDisplay.DisplaySorts();
            }
        }

        /// <summary>
        /// but_SaveFilter_Click. Αποθήκευση το Φίλτρου.
        /// </summary>
        private void but_SaveFilter_Click(object sender, EventArgs e)
        {
            string cInputFieldName;				// Το όνομα του καθορισμένου πεδίου.
            TypeCode oTypeCodeField;			// Ο τύπος του καθορισμένου πεδίου.
            BindFilter oBindFilter;				// Ενημερώνει την Συλλογή με τα Φίλτρα για το Πεδίο.

            // Saving needs both limits, with the same null and empty rules as ReadFilterRecords.
            // The conditions added here stay in the filter for good.
            if (roFieldEditFrom.IsNull())
            {
                return;
            }
            if (roFieldEditTo.IsNull())
            {
                return;
            }
            if (roFieldEditTo.IsEmpty())
            {
                return;
            }

            // Πεδία της Συλλογής.
            cInputFieldName = cbo_Fields.Text;
            oTypeCodeField = System.Type.GetTypeCode(roBindTable.DataTable.Columns[cInputFieldName].DataType);

            // Αποφεύγονται οι λογικοί τύποι (παλαίωση των πεδίων Boolean "Ακινητοποιημένο", "Αποτυπωττέο" κλπ.
            if (oTypeCodeField == TypeCode.Boolean)
            {
                MessageBox.Show(this, "Οι λογικοί τύποι δεν μπορούν να χρησιμοποιηθούν για την εισαγωγή φίλτρων με όρια.", "Εισαγωγή Φίλτρου", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            // The button is disabled before the conditions are added and is enabled again only by
            // the next user edit, so one edit can be saved only once.
            but_SaveFilter.Enabled = false;	// Αποτροπή διπλής Αποθήκευσης.

            // Ορίζει το αντικείμενο που διαχειρίζεται τα φίλτρα για το συγκεκριμένο πεδίο.
            if (roBindTable.BindFilters.Contains(cInputFieldName) == true)
            {
                oBindFilter = roBindTable.BindFilters[cInputFieldName];
            }
            else
            {
                oBindFilter = roBindTable.BindFilters.Add(roBindTable.DataTable.Columns[cInputFieldName]);
            }

            // Προσθέτουμε σύνδεση OR στο φίλτρο ή AND (Προκαθορισμένη Τιμή).
            // Τελεστές οι ανωτέρω = < > <= => <>
            oBindFilter.Add(GetJoinOperator(), ">=", roFieldEditFrom.GetValue());
            oBindFilter.Add("AND", "<=", roFieldEditTo.GetValue());

            // Εμφάνιση του αριθμού των φίλτρων για το τρέχων πεδίο.
            DisplayFiltersCount();

            // Στην Εμφάνιση την μορφή των φίλτρων.
            FiltersDisplayRefresh();
        }

        /// <summary>
        /// but_EisagogiFiltroy_Click.  Παρουσίαση της φόρμας εισαγωγής μονών φίλτρων.
        /// </summary>
        private void but_EisagogiFiltroy_Click(object sender, EventArgs e)
        {
            // Η δέσμη εδεδομένων είναι ορισμένη.
            if (roBindTable != null)
            {
                // Ορίζει τον πίνακα στη φόρμα των μονών φίλτρων.
                roBindTable.BindDataSet.FormFilter.BindTable = roBindTable;

                // Επιλέγει στη φόρμα το τρέχων πεδίο.
                roBindTable.BindDataSet.FormFilter.SelectFieldName(cbo_Fields.Text);

                // Δεν δίνω δυνατότητα υπολογισμού της θέσης εμφάνισης στο Load της φόρμας.
                roBindTable.BindDataSet.FormFilter.CalculatePosistion = false;

                // Ορίζω την θέση και το μέγεθος της φόρμας.
                roBindTable.BindDataSet.FormFilter.Top = this.Top;
                roBindTable.BindDataSet.FormFilter.Left = this.Left;
                roBindTable.BindDataSet.FormFilter.Width = 500;
                roBindTable.BindDataSet.FormFilter.Height = 188;

                // Εμφάνιση της φόρμας εισαγωγής φίλτρου.
                roBindTable.BindDataSet.FormFilter.Show();

                // Επαναφέρω το Flag που επιτρέπει τον υπολογισμό της θέσης της φόρμας.
                roBindTable.BindDataSet.FormFilter.CalculatePosistion = true;
            }

        }

        /// <summary>
        /// but_DisplayFilters_Click.  Παρουσίαση της φόρμο των Φίλτρων για το τρέχων Όνομα του Πίνακα.
        /// </summary>
        private void but_DisplayFilters_Click(object sender, EventArgs e)
        {
            // Δείχνει τα Φίλτρα ΚΑΙ τις Ταξινόμησεις 
            FiltersDisplayRefresh();

            roBindTable.BindDataSet.FormFiltersDisplay.Show();
        }

        /// <summary>
        /// but_Exodos_Click. Κλείσιμο της φόρμας.
        /// </summary>
        private void but_Exodos_Click(object sender, EventArgs e)
        {
            Close();
        }

        /// <summary>
        /// MenuFiltersSorts_Popup.
        /// </summary>
        private void MenuFiltersSorts_Popup(object sender, EventArgs e)
        {
            // Αφαίρεση μαζικό όλων των επιλογών από την φόρμα.
            cnmFiltersSorts.MenuItems.Clear();
            AddMenuSorts(cnmFiltersSorts.MenuItems.Add("Ταξηνομήσεις"));
            AddMenuFilters(cnmFiltersSorts.MenuItems.Add("Καταχωρημένα Φίλτρα"));
        }

        private void MenuSortItems_Click(object sender, EventArgs e)
        {
            string cSelectedField;
            MenuItem oMenuItem = (MenuItem) sender;

            // These cases match the item order built in AddMenuSorts by index, so adding or moving
            // an item there changes which action runs here.
            switch (oMenuItem.Index)
            {
                case 1:		// Ορίζει Αύξουσα Ταξινόμηση για το καθορισμένο πεδίο.
                    cSelectedField = ((MenuItem) oMenuItem.Parent).MenuItems[0].Text;
                    // Adding a sort is skipped when the field already has one; the menu items are
                    // also disabled in that case.
                    if (roBindTable.BindSorts.Contains(cSelectedField) == false)
                    {
                        roBindTable.BindSorts.Add(cSelectedField, SortOrder.SortOrderAsc);
                    }
                    break;
                case 2:		// Ορίζει Φθίνουσα Ταξινόμηση για το καθορισμένο πεδίο.
                    cSelectedField = ((MenuItem) oMenuItem.Parent).MenuItems[0].Text;
                    if (roBindTable.BindSorts.Contains(cSelectedField) == false)
                    {
                        roBindTable.BindSorts.Add(cSelectedField, SortOrder.SortOrderDesc);
                    }
                    break;
                case 6:		// Διαγράφει Ταξινόμηση για το καθορισμένο πεδίο.
                    cSelectedField = ((MenuItem) oMenuItem.Parent).MenuItems[0].Text;
                    if (roBindTable.BindSorts.Contains(cSelectedField) == true)
                    {
                        roBindTable.BindSorts.Remove(cSelectedField);
                    }
                    break;
                case 7:		// Διαγράφει όλες τις Ταξινομήσεις.
                    roBindTable.BindSorts.Clear();
                    break;
            }
            SetSortChecks();
        }

        /// <summary>
        /// BindTable. Ο πίνακας στον οποίο εφαρμόζονται τα φίλτρα.
        /// </summary>
        public BindTable BindTable
        {
            get
            {
                return roBindTable;
            }
            // Before switching tables, the join operator, field, auto-execute state and both limit
            // values of the previous table are stored by name in the parallel lists. All six lists
            // must stay the same length and in the same order.
            set
            {
                int inInArray = -1;	// Επιλεγμένο index από τις Συλλογές με τα στοιχεία μορφοποίησης.

                // Διαφύλαξη στοιχείων της φόρμας για τον προηγούμενο πίνακα.
                if (roBindTable != null)
                {
                    // Διαφυλάσει τα δεδομένα.
                    inInArray = roCollBindTableName.IndexOf(roBindTable.BindTableName);
                    if (inInArray > -1)
                    {

                        // Στοιχεία για τον τρέχων πίνακα.
                        if (this.rad_SindesiOr.Checked)
                        {
                            // The join is stored as a bool: true means AND, false means OR.
                            // SelectJoinOperator reads it back the same way.
                            roCollJoinOperator[inInArray] = false;
                        }
                        else
                        {
                            roCollJoinOperator[inInArray] = true;
                        }
                        roCollFieldName[inInArray] = cbo_Fields.Text;

                        // Αποθηκεύουμε την ενεργοποίηση ή όχι της αυτόματης εκτέλεσης της κατάστασης στο Use Filter.
                        roCollAutoExecute[inInArray] = chc_AutoExec.Checked;

                        // Αποθηκεύει τα περιεχόμενα των TextBox.
                        roCollTextBoxFromText[inInArray] = roFieldEditFrom.GetValue();
                        roCollTextBoxToText[inInArray] = roFieldEditTo.GetValue();
                    }
                    else
                    {
                        // Διαφύλαξη στοιχείων της φόρμας.
                        roCollBindTableName.Add(roBindTable.BindTableName);
                        if (rad_SindesiOr.Checked)
                        {
                            roCollJoinOperator.Add(false);
                        }
                        else
                        {
                            roCollJoinOperator.Add(true);
                        }
                        roCollFieldName.Add(cbo_Fields.Text);
                        roCollAutoExecute.Add(chc_AutoExec.Checked);
                        roCollTextBoxFromText.Add(roFieldEditFrom.GetValue());
                        roCollTextBoxToText.Add(roFieldEditTo.GetValue());
                    }
                }

                // StoreFields reloads the combo and the explicit call updates the edit types, both
                // before the saved state is restored, so the saved field name can be found in the
                // new item list.
                roBindTable = value;	// Ορίζει το BindTable.

                // Αποθήκευση των ονομάτων των πεδίων στο cbo_Fields.
                StoreFields(value);

                // Ενημέρωση στο Form της Μορφοποίησης.
                cbo_Fields_SelectedValueChanged(cbo_Fields, System.EventArgs.Empty);

                // Στοιχεία φόρμας.
                inInArray = roCollBindTableName.IndexOf(roBindTable.BindTableName);
                if (inInArray > -1)
                {
                    SelectJoinOperator((bool) roCollJoinOperator[inInArray]);
                    SelectFieldName(roCollFieldName[inInArray]);
                    // Auto-execute is turned off while the saved limit values are set, so
                    // restoring them cannot start a search. Its saved state is put back
                    // afterwards.
                    SelectAutoExecute(false);	// Δεν θέλουμε αυτόματη εκτέλεση της αναζήτησης ενώ ωθούμε στην εισαγωγή φίλτρων.

                    // Ενημέρωση του περιεχομένου των TextBox.
                    roFieldEditFrom.SetValue(roCollTextBoxFromText[inInArray]);
                    roFieldEditTo.SetValue(roCollTextBoxToText[inInArray]);

                    // rbTextChanged is cleared before auto-execute is restored, so the restored
                    // limits do not count as new input.
                    rbTextChanged = false;		// Δεν θέλουμε να αρχίσει απευθείας η αναζήτηση.
                    SelectAutoExecute((bool) roCollAutoExecute[inInArray]);
                }
                else
                {
                    // For a table seen for the first time, both text boxes are cleared with
                    // auto-execute turned off temporarily. The previous check state is then put
                    // back.
                    bool oboAutoExec = SelectAutoExecute(false);
                    txt_ValueFrom.Text = "";
                    txt_ValueTo.Text = "";
                    SelectAutoExecute(oboAutoExec);
                    rbTextChanged = false;
                }
            }
        }

        /// <summary>
        /// RecordsPage.
        /// </summary>
        public int RecordsPage
        {
            get
            {
                return riRecordsPage;
            }
            set
            {
                // Values below 3 fall back to the default of 10 rows per page.
                if (value < 3)
                {
                    riRecordsPage = 10;
                }
                else
                {
                    riRecordsPage = value;
                }
            }
        }

        /// <summary>
        /// SelectFieldName. Επιλέγει το πεδίο με το οποίο θα γίνει το φίλτρο.
        /// </summary>
        public string SelectFieldName(string cFieldName)
        {
            string cOldFieldName = "";

            // A name that is not in the list leaves the selection unchanged and returns an empty
            // string; otherwise the previous field name is returned.
            if (cbo_Fields.Items.Contains(cFieldName))
            {
                cOldFieldName = cbo_Fields.Text;
                cbo_Fields.SelectedItem = cFieldName;
            }
            return cOldFieldName;
        }

        /// <summary>
        /// SelectAutoExecute. Θέτει την αυτόματη εκτέλεση.
        /// </summary>
        public bool SelectAutoExecute(bool bSetValue)
        {
            bool boOldValue = chc_AutoExec.Checked;

            chc_AutoExec.Checked = bSetValue;
            return boOldValue;
        }

        /// <summary>
        /// SelectJoinOperator. Επιλέγει την σύνδεση μεταξύ των Φίλτρων.
        /// </summary>
        public bool SelectJoinOperator(bool bTrueForAnd)
        {
            // Returns the operator that was selected before the call: true for AND, false for OR.
            bool bValueTrue = true;

            if (rad_SindesiOr.Checked)
            {
                bValueTrue = false;
            }

            if (bTrueForAnd)
            {
                rad_SindesiAnd.Checked = true;	// AND
            }
            else
            {
                rad_SindesiOr.Checked = true;	// OR
            }
            return bValueTrue;
        }

        /// <summary>
        /// CalculatePosistion.
        /// </summary>
        public bool CalculatePosistion
        {
            get
            {
                return rbCalculatePosistion;
            }
            set
            {
                rbCalculatePosistion = value;
            }
        }

        /// <summary>
        /// AllowChangeFindFieldName.
        /// </summary>
        public bool AllowChangeFindFieldName
        {
            get
            {
                return cbo_Fields.Enabled;
            }
            set
            {
                cbo_Fields.Enabled = value;
            }
        }

        /// <summary>
        /// AllowShowTablesForm.
        /// </summary>
        public bool AllowShowTablesForm
        {
            get
            {
                return rboAllowShowTablesForm;
            }
            set
            {
                rboAllowShowTablesForm = value;
            }
        }

        /// <summary>
        /// StoreFields. Αποθηκεύει τα ονόματα των πεδίων στο cbo_Fields.
        /// </summary>
        private void StoreFields(BindTable oBindTable)
        {
            cbo_Fields.Items.Clear();
            foreach (System.Data.DataColumn item in oBindTable.DataTable.Columns)
            {
                cbo_Fields.Items.Add(item.ColumnName);
            }

            // The combo is sorted, so the first item is the first name in alphabetical order, not
            // the first column of the table.
            if (cbo_Fields.Items.Count > 0)
            {
                cbo_Fields.Text = (string) cbo_Fields.Items[0];
            }

            this.Text = String.Format("Εισαγωγή Φίλτρου με Όρια στον Πίνακα '{0}'", oBindTable.BindTableName);
        }

        private string GetJoinOperator()
        {
            string cJoinOperator = "AND";

            if (rad_SindesiOr.Checked)
            {
                cJoinOperator = "OR";
            }

            return cJoinOperator;
        }

        /// <summary>
        /// ReadFilterRecords. Διαβάζει τις εγγραφές του πίνακα με τα όρια του πεδίου.
        /// </summary>
        private void ReadFilterRecords()
        {
            bool bSet;						// Στην TRUE, δημιουργήθηκε νέο φίλτρο για το πεδίο.
            string cInputFieldName;			// Το όνομα του καθορισμένου πεδίου.
            TypeCode oTypeCodeField;		// Ο τύπος του καθορισμένου πεδίου.
            BindFilter oBindFilter;			// Ενημερώνει την Συλλογή με τα Φίλτρα για το Πεδίο.
            int inFilterValueFrom = 0;		// Δείκτης της Συνθήκης Από.
            int inFilterValueTo = 0;		// Δείκτης της Συνθήκης Έως.


            // The read runs only while auto-execute is on. The Down/Enter key path sets rbAutoExec
            // to true just for one call, so a manual run goes through here too.
            if (rbAutoExec == false)
            {
                return;
            }

            if (rbTextChanged == false)
            {
                return;
            }

            // The read needs both limits. A null From, a null To or an empty To ends it silently;
            // an empty From is not checked here, so only From may be empty.
            if (roFieldEditFrom.IsNull())
            {
                return;
            }
            if (roFieldEditTo.IsNull())
            {
                return;
            }
            if (roFieldEditTo.IsEmpty())
            {
                return;
            }

            // Πεδία της Συλλογής.
            cInputFieldName = cbo_Fields.Text;
            oTypeCodeField = System.Type.GetTypeCode(roBindTable.DataTable.Columns[cInputFieldName].DataType);

            // Αποφεύγονται οι λογικοί τύποι (παλαίωση των πεδίων Boolean "Ακινητοποιημένο", "Αποτυπωττέο" κλπ.
            if (oTypeCodeField == TypeCode.Boolean)
            {
                MessageBox.Show(this, "Οι λογικοί τύποι δεν μπορούν να χρησιμοποιηθούν για την εισαγωγή φίλτρων με όρια.", "Εισαγωγή Φίλτρου", MessageBoxButtons.OK, MessageBoxIcon.Information);
                return;
            }

            // Cleared before the read so that a KeyDown arriving while the read runs cannot add a
            // second pair of limits.
            rbTextChanged = false;				// Σε αποφυγή διπλού φίλτρου αν είμαστε στα πλαίσια του KeyDown.

            // Ορίζει το αντικείμενο που διαχειρίζεται τα φίλτρα για το συγκεκριμένο πεδίο.
            bSet = true;
            if (roBindTable.BindFilters.Contains(cInputFieldName) == true)
            {
                oBindFilter = roBindTable.BindFilters[cInputFieldName];
                bSet = false;
            }
            else
            {
                oBindFilter = roBindTable.BindFilters.Add(roBindTable.DataTable.Columns[cInputFieldName]);
                bSet = true;
            }

            // Προσθέτουμε σύνδεση OR στο φίλτρο ή AND (Προκαθορισμένη Τιμή).
            // Τελεστές οι ανωτέρω = < > <= => <>
            inFilterValueFrom = oBindFilter.Add(GetJoinOperator(), ">=", roFieldEditFrom.GetValue());
            inFilterValueTo = oBindFilter.Add("AND", "<=", roFieldEditTo.GetValue());

            // A query mode that was already chosen is kept; the mode is only set when none is
            // active.
            if (roBindTable.ActiveQuery == ActiveQuery.None)
            {
                roBindTable.ActiveQuery = ActiveQuery.FiltersCurrentTable;	// Μόνο αναζήτηση στον τρέχωντα Πίνακα.
            }

            roBindTable.BindDataSet.FormTables.StartReadAndSetFirstPosition(roBindTable);

            // When the field had no filter before this call, the whole filter object was created
            // here and is dropped again. When it existed, only the two added conditions are
            // removed, so the saved conditions stay as they were.
            if (bSet == true)
            {
                // Διαγράφει το προσωρινό φίλτρο του πεδίου.
                roBindTable.BindFilters.Remove(cInputFieldName);
            }
            else
            {
                // Διαγράφει τις προσωρινές συνθήκες ορίων του πεδίου.
                // Διαγράφω πρώτα τη συνθήκη Έως και μετά τη συνθήκη Από.
                roBindTable.BindFilters[cInputFieldName].RemoveAt(inFilterValueTo);
                roBindTable.BindFilters[cInputFieldName].RemoveAt(inFilterValueFrom);
            }
        }

        /// <summary>
        /// DisplayFiltersCount.
        /// </summary>
        private void DisplayFiltersCount()
        {
            string cFindFieldName;
            int inCountFilters = 0;

            cFindFieldName = cbo_Fields.Text;
            if (roBindTable.BindFilters.Contains(cFindFieldName))
            {
                // The button shows the number the next saved filter will get, one more than the
                // current conditions. With no filter for the field it shows 1.
                inCountFilters = roBindTable.BindFilters[cFindFieldName].Count + 1;
            }
            else
            {
                inCountFilters = 1;
            }
            but_SaveFilter.Text = String.Format("&Αποθ.{0}ου", inCountFilters);
        }

        /// <summary>
        /// FiltersDisplayRefresh.
        /// </summary>
        private void FiltersDisplayRefresh()
        {
            if (roBindTable != null)
            {
                // Ανανέωση των γραμμών της φόρμας Εμφάνισης των Συνθηκών.
                roBindTable.BindDataSet.FormFiltersDisplay.ActiveTableName = roBindTable.BindTableName;
                roBindTable.BindDataSet.FormFiltersDisplay.ActiveFilterName = cbo_Fields.Text;

                // Εμφανίζει τα Φίλτρα.
                roBindTable.BindDataSet.FormFiltersDisplay.DisplayFilters();
            }
        }

        /// <summary>
        /// SetSortChecks. Ελέγχει και Εμφανίζει την Κατάσταση της Ταξινόμησης, αν βρέθηκε ταξινόμηση στο Πεδίο.
        /// </summary>
        private void SetSortChecks()
        {
            string cFieldName = cbo_Fields.Text;						// Ονομασία της τρέχου πεδίου που διαχειριζόμαστε.

            // Όταν το ορίζω με το πρόγραμμα δεν θέλω να εξομοιωθεί το Event.
            rbSortNoEvent = true;

            // Ελέγχει αν το πεδίο Find είναι Ταξινομημένο.
            if (roBindTable.BindSorts.Contains(cFieldName) == true)
            {
                // Ομηνυεί ότι βρέθηκε η ταξινόμηση στο Πεδίο.
                chc_Sort.Checked = true;

                // Ενεργοποιεί τα δικαθόριστα πεδία Ταξινόμησης (Αύξουσα, Φθίνουσα).
                rad_SortAsc.Enabled = true;
                rad_SortDesc.Enabled = true;

                // Ελέγχει και Εμφανίζει την Κατάσταση της Ταξινόμησης, αν βρέθηκε ταξινόμηση στο Πεδίο.
                if (roBindTable.BindSorts[cFieldName].SortOrder == SortOrder.SortOrderDesc)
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
                // Δεν έχει ταξινόμηση στο Πεδίο.
                chc_Sort.Checked = false;

                // Απενεργοποιεί τα Check για την ΑΥΞΟΥΣΑ και ΦΘΙΝΟΥΣΑ ταξινόμησης.
                rad_SortAsc.Enabled = false;
                rad_SortDesc.Enabled = false;
                rad_SortAsc.Checked = false;
                rad_SortDesc.Checked = false;
            }

            rbSortNoEvent = false;
        }

        /// <summary>
        /// SelectFindFieldName. Επιλογή του προηγούμενου ή επόμενου πεδίου στο cbo_Fields.
        /// </summary>
        private void SelectFindFieldName(bool boSelectNextField)
        {
            int inIndex;	// Θέση του Πεδίου ολόκληρης της συλλογής.

            if (AllowChangeFindFieldName == false)
            {
                return;
            }

            if (roBindTable == null)
            {
                return;
            }

            // The columns are used only after the read adapter has filled the schema.
            if (roBindTable.IReadAdapter.IsFillSchema == false)
            {
                return;
            }

            // Δείκτης για ενεργό.
            inIndex = roBindTable.DataTable.Columns.IndexOf(cbo_Fields.Text);
            // Moving cycles through the table's column order, not the combo's alphabetical order,
            // and wraps at both ends. With 4 columns, Next from index 3 gives 0 and Previous from
            // 0 gives 3. A name that is not a column starts at index 0.
            if (inIndex < 0)
            {
                inIndex = 0;
            }
            else
            {
                // Αύξηση κατά 1 στη θέση του ενεργού δείκτη.
                if (boSelectNextField == true)
                {
                    inIndex++;
                }
                else
                {
                    inIndex--;
                }

                // Κυκλική μετακίνηση στα όρια της συλλογής.
                if (inIndex < 0)
                {
                    inIndex = roBindTable.DataTable.Columns.Count - 1;
                }
                else if (inIndex > roBindTable.DataTable.Columns.Count - 1)
                {
                    inIndex = 0;
                }
            }

            // Απόδοση στο ComboBox.
            cbo_Fields.SelectedItem = roBindTable.DataTable.Columns[inIndex].ColumnName;
        }

        /// <summary>
        /// KeyboadVisibleUnVisibleTableForm. Εμφάνιση ή απόκρυψη της φόρμας των Πινάκων.
        /// </summary>
        private void KeyboadVisibleUnVisibleTableForm()
        {
            // Alt+Up/Down toggles the tables form only when the owner has allowed it.
            if (rboAllowShowTablesForm == true)
            {
                roBindTable.BindDataSet.FormTables.Visible = !roBindTable.BindDataSet.FormTables.Visible;
            }
        }

        /// <summary>
        /// SetFieldEditsClass. Ορίζει τον τύπο των FieldEdit σύμφωνα με τον τύπο του πεδίου.
        /// </summary>
        private void SetFieldEditsClass(string cFieldName)
        {
            TypeCode oTypeCode;

            // With no table, no field or an unknown field, both edits fall back to string type.
            if (roBindTable == null || cFieldName.Length == 0)
            {
                roFieldEditFrom.SetValueTypeCode(TypeCode.String);
                roFieldEditTo.SetValueTypeCode(TypeCode.String);
                return;
            }

            if (roBindTable.DataTable.Columns.Contains(cFieldName) == false)
            {
                roFieldEditFrom.SetValueTypeCode(TypeCode.String);
                roFieldEditTo.SetValueTypeCode(TypeCode.String);
                return;
            }

            oTypeCode = System.Type.GetTypeCode(roBindTable.DataTable.Columns[cFieldName].DataType);

            // Αλλαγή του τύπου μόνο αν διαφέρει από τον τρέχοντα.
            if (oTypeCode != roFieldEditFrom.GetValueTypeCode())
            {
                roFieldEditFrom.SetValueTypeCode(oTypeCode);
                roFieldEditTo.SetValueTypeCode(oTypeCode);
            }
        }

        /// <summary>
        /// AddMenuSorts. Δημιουργεί τις Ταξινομήσεις στο Μενού για το ενεργό Πεδίο.
        /// </summary>
        private void AddMenuSorts(MenuItem oSortsBaseMenu)
        {
            string cSelectedField;

            // Το όνομα του επιλεγμένου πεδίου.
            cSelectedField = cbo_Fields.Text;
            if (cSelectedField.Trim().Length == 0)
            {
                oSortsBaseMenu.Enabled = false;
                return;
            }

            // Item 0 holds the field name and is hidden. MenuSortItems_Click reads the name from
            // it, so the items must keep this order: 0 name, 1 asc, 2 desc, 3 separator, 4
            // registered sorts, 5 separator, 6 delete one, 7 delete all.
            oSortsBaseMenu.MenuItems.Add(cSelectedField);

            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' σε αύξουσα ταξινόμηση", cSelectedField), new EventHandler(MenuSortItems_Click));
            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' σε φθίνουσα ταξινόμηση", cSelectedField), new EventHandler(MenuSortItems_Click));

            oSortsBaseMenu.MenuItems.Add("-");
            oSortsBaseMenu.MenuItems.Add("Καταχωρημένες Ταξινομήσεις");
            oSortsBaseMenu.MenuItems.Add("-");

            oSortsBaseMenu.MenuItems.Add(String.Format("'{0}' διαγραφή ταξινόμησης", (cSelectedField)), new EventHandler(MenuSortItems_Click));
            oSortsBaseMenu.MenuItems.Add("Διαγραφή όλων των πεδίων ταξινόμησης", new EventHandler(MenuSortItems_Click));

            oSortsBaseMenu.MenuItems[0].Visible = false;	// Δεν εμφανίζεται, κρατά το όνομα του πεδίου.

            // When the field is already sorted, the add items are disabled; otherwise there is
            // nothing to delete, so the delete item is disabled.
            if (roBindTable.BindSorts.Contains(cSelectedField) == true)
            {
                oSortsBaseMenu.MenuItems[1].Enabled = false; // Η ταξινόμηση υπάρχει ήδη.
                oSortsBaseMenu.MenuItems[2].Enabled = false;
            }
            else
            {
                oSortsBaseMenu.MenuItems[6].Enabled = false; // Δεν υπάρχει ταξινόμηση για διαγραφή.
            }

            // Μετέπειτα επιλογή της Ταξινόμησης.
            if (roBindTable.BindSorts.Count == 0)
            {
                oSortsBaseMenu.MenuItems[4].Enabled = false;
                oSortsBaseMenu.MenuItems[7].Enabled = false;
                return;
            }

            for (int inSorts = 0; inSorts < roBindTable.BindSorts.Count; inSorts++)
            {
                oSortsBaseMenu.MenuItems[4].MenuItems.Add(roBindTable.BindSorts[inSorts].ToString());
            }
        }

        /// <summary>
        /// AddMenuFilters. Δημιουργεί τα Φίλτρα στο Μενού.
        /// </summary>
        private void AddMenuFilters(MenuItem oFiltersBaseMenu)
        {
            string cSelectFilter;
            MenuItem oMenuFieldName;

            // Δεν υπάρχουν καταχωρημένα φίλτρα.
            if (roBindTable.BindFilters.Count == 0)
            {
                oFiltersBaseMenu.Enabled = false;
                return;
            }

            // Εμφανίζει τα Φίλτρα στο Μενού.
            for (int inFilter = 0; inFilter < roBindTable.BindFilters.Count; inFilter++)
            {
                cSelectFilter = String.Format("Φίλτρα πεδίου '{0}'", (roBindTable.BindFilters[inFilter]).FilterName);
                oMenuFieldName = oFiltersBaseMenu.MenuItems.Add(cSelectFilter);

                // Όλες οι συνθήκες του φίλτρου.
                for (int inField = 0; inField < roBindTable.BindFilters[inFilter].Count; inField++)
                {
                    oMenuFieldName.MenuItems.Add(roBindTable.BindFilters[inFilter].FilterToString(inField, true, false));
                }
            }
        }
    }
}
