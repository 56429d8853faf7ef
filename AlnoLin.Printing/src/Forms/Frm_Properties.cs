/*
 * Edits a report layout held in three shared objects: a page setup, a collection of report items
 * and a collection of user columns keyed by item name. The names combo is kept in step with the
 * item collection through its CollectionChanged event, and choosing a name redraws the property
 * panel, raises Solbetor_ItemSelected, then creates or shows the user column of a UserItem. Item
 * and user column edits are saved field by field in Leave handlers, each looking up its target by
 * the text of a name box, while page and line print settings are saved together only by the Apply
 * buttons. Every position and size is shown and read back in m_MetricUnit, so display and save
 * must use the same unit. Other forms read the three objects through the Solbetor_ accessors and
 * listen to the name, selection and source events.
 */
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using AlnoLin.General;
using System.Drawing;
using AlnoLin.Collections;
using Format = AlnoLin.General.Format;

namespace AlnoLin.Printing.Forms
{
    /// <summary>
    /// Tool window with four tabs (item properties, user column, page, line printing) that owns the
    /// objects it edits and reports changes through its Solbetor_ events.
    /// </summary>
    public class Frm_Properties : Form
    {
        /// <summary>
        /// The Selected event of this tab control calls Solbetor_CreateUserColIfNeedAndDsp on every
        /// tab change, so the user column tab is refreshed whenever it is reached.
        /// </summary>
        private TabControl ctl_tabPropeties;
        private TabPage ctl_tabPropItem;
        private Panel panel7;
        private Button ctl_butProFontSelect;
        private CheckBox ctl_cheProFontStrikeout;
        private CheckBox ctl_cheProFontUnderline;
        private CheckBox ctl_cheProFontItalic;
        private Panel panel2;
        private RadioButton ctl_radProFontBold;
        private RadioButton ctl_radProFontRegular;
        /// <summary>
        /// The font name and size boxes are read-only, so font values reach the item only through
        /// the font dialog in Evn_ProFontSelect_Click.
        /// </summary>
        private WinControls.LabelBox ctl_lbxProFontSize;
        private WinControls.LabelBox ctl_lbxProFontName;
        private Panel panel6;
        private Label ctl_lblProStoixisi;
        private ComboBox ctl_cboProTextAlign;
        private WinControls.LabelBox ctl_lbxProFormat;
        private WinControls.LabelBox ctl_lbxProLenght;
        private Panel panel4;
        private WinControls.LabelBox ctl_lbxProYpsos;
        private WinControls.LabelBox ctl_lbxProPlatos;
        private WinControls.LabelBox ctl_lbxProStili;
        private WinControls.LabelBox ctl_lbxProGrammi;
        private Panel panel3;
        private ComboBox ctl_cboProSource;
        private Label ctl_lblProSource;
        private TabPage ctl_tabPropPage;
        private Panel ctl_pnlPage;
        private GroupBox ctl_grpPageOrientation;
        /// <summary>
        /// These page controls are public; they are still only saved into m_Page when an Apply
        /// button runs Evn_PageApply_Click.
        /// </summary>
        public RadioButton ctl_radPageOrientVert;
        public RadioButton ctl_radPageOrientHoriz;
        public Button ctl_butPageApply;
        public CheckBox ctl_chePageColorPrint;
        public WinControls.LabelBox ctl_lbxPageHeight;
        public WinControls.LabelBox ctl_lbxPageWidth;
        /// <summary>
        /// Sorted drop-down list of item names; its selection decides which item the property panel
        /// shows.
        /// </summary>
        private ComboBox ctl_cboProNames;
        /// <summary>
        /// The text of this box is the key every item Leave handler uses to find the item it writes
        /// to.
        /// </summary>
        private WinControls.LabelBox ctl_lbxProName;
        private ComboBox ctl_cboProPrint;
        private Label ctl_lblProPrint;
        private WinControls.LabelBox ctl_lbxProTableName;
        private TabPage ctl_tabUserColumn;
        private ComboBox ctl_cboUCNames;
        private Panel ctl_pnlUserControlMain;
        private WinControls.LabelBox ctl_lbxUCStartUpTable;
        /// <summary>
        /// Read-only box whose text is the key every user column Leave and drag handler looks up.
        /// </summary>
        private WinControls.LabelBox ctl_lbxUCName;
        private WinControls.LabelBox ctl_lbxUCStartUpFieldOrValue;
        private ComboBox ctl_cboUCStartupEvery;
        private Label ctl_lblUCStartupEvery;
        private ComboBox ctl_cboUCStartupFrom;
        private Label ctl_lblUCStartupFrom;
        private ComboBox ctl_cboUCColumnType;
        private Label ctl_lblUCColumnType;
        private WinControls.LabelBox ctl_lbxUCSecondTable;
        private WinControls.LabelBox ctl_lbxUCSecondFieldOrCol;
        private WinControls.LabelBox ctl_lbxUCFirstTable;
        private WinControls.LabelBox ctl_lbxUCFirstFieldOrCol;
        private ToolTip ctl_ttpForm;
        /// <summary>
        /// Unlike most combos here this one is editable, so any typed text is kept, not only the
        /// listed names.
        /// </summary>
        private ComboBox ctl_cboProSourceValue;
        private WinControls.LabelBox ctl_lbxProDetailLine;
        private Label ctl_lblProSourceValue;
        private Panel panel1;
        private Label ctl_lblProBackColor;
        private ComboBox ctl_cboProBackColor;
        private Label ctl_lblProForeColor;
        private ComboBox ctl_cboProForeColor;
        private Label ctl_lblProDosGrammi;
        private Label ctl_lblProDosStili;
        private Label ctl_lblProDosPlatos;
        public WinControls.LabelBox ctl_lbxPageBackImage;
        /// <summary>
        /// Holds the tooltip component and is disposed together with the form in Dispose.
        /// </summary>
        private IContainer components = null;
        private TabPage ctl_tabLinePrint;
        private Panel ctl_pnlLinePrint;
        private CheckBox ctl_LPUse;
        private Label ctl_LPLineOffsetLabel;
        private TextBox ctl_LPLineOffset;
        private CheckBox ctl_LPIgnoreEmptyDetailComments;
        private CheckBox ctl_LPAutoGrownDetailComments;
        private Label ctl_LPDetailCommentColNameLabel;
        private CheckBox ctl_LPNewLineForMoreQuantity;
        private TextBox ctl_LPDetailCommentColName;
        private TextBox ctl_LPQuantityColName;
        private Label ctl_LPQuantityColNameLabel;
        private TextBox ctl_LPPriceColName;
        private Label ctl_LPPriceColNameLabel;
        private CheckBox ctl_LPAutoGrownParastComments;
        private TextBox ctl_LPParastCommentColName;
        private Label ctl_LPParastCommentColNameLabel;
        /// <summary>
        /// Second Apply button on the line print tab; it runs the same handler, so it also saves
        /// the fields of the page tab.
        /// </summary>
        private Button ctl_butPageApply2;
        /// <summary>
        /// This check box is written to the page as soon as it changes, not through Apply.
        /// </summary>
        public CheckBox ctl_chePageSizeFromImage;
        /// <summary>
        /// The page being edited; Solbetor_DisplayPage fills the page controls from it and
        /// Evn_PageApply_Click writes them back into it.
        /// </summary>
        private PageSetup m_Page = null;
        /// <summary>
        /// Report items looked up by name; its CollectionChanged event adds and removes names in
        /// ctl_cboProNames.
        /// </summary>
        private ReportItemsCollection m_ReportItems = null;
        /// <summary>
        /// User columns looked up by the same name as the report item they belong to, so a rename
        /// must change both.
        /// </summary>
        private UserColumnCollection m_UserColumns = null;
        /// <summary>
        /// A single dialog reused for every item, seeded from the current item each time the font
        /// button is clicked.
        /// </summary>
        private FontDialog m_FontDialong = null;
        /// <summary>
        /// Unit for every position and size shown or read; the display methods and the Leave
        /// handlers both pass this value, so changing it between them would misread the numbers.
        /// </summary>
        private GraphicsMetricUnit m_MetricUnit;

        #region Κατασκευαστής

        /// <summary>
        /// InitializeComponent has to run first because InitializeClass fills lists in the controls
        /// it creates.
        /// </summary>
        public Frm_Properties()
        {
            InitializeComponent();
            InitializeClass();
        }

        #endregion

        #region Windows Form Designer generated code

        /// <summary>
        /// Disposes the designer container, which owns the tooltip, before the base form is
        /// disposed.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// Designer-built layout and event wiring. The font check boxes and radio buttons have
        /// AutoCheck off, so user clicks on them change nothing and only code sets them.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            this.ctl_tabPropeties = new System.Windows.Forms.TabControl();
            this.ctl_tabPropItem = new System.Windows.Forms.TabPage();
            this.panel1 = new System.Windows.Forms.Panel();
            this.ctl_lblProBackColor = new System.Windows.Forms.Label();
            this.ctl_cboProBackColor = new System.Windows.Forms.ComboBox();
            this.ctl_lblProForeColor = new System.Windows.Forms.Label();
            this.ctl_cboProForeColor = new System.Windows.Forms.ComboBox();
            this.ctl_cboProNames = new System.Windows.Forms.ComboBox();
            this.panel7 = new System.Windows.Forms.Panel();
            this.ctl_butProFontSelect = new System.Windows.Forms.Button();
            this.ctl_cheProFontStrikeout = new System.Windows.Forms.CheckBox();
            this.ctl_cheProFontUnderline = new System.Windows.Forms.CheckBox();
            this.ctl_cheProFontItalic = new System.Windows.Forms.CheckBox();
            this.panel2 = new System.Windows.Forms.Panel();
            this.ctl_radProFontBold = new System.Windows.Forms.RadioButton();
            this.ctl_radProFontRegular = new System.Windows.Forms.RadioButton();
            this.ctl_lbxProFontSize = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProFontName = new AlnoLin.WinControls.LabelBox();
            this.panel6 = new System.Windows.Forms.Panel();
            this.ctl_cboProPrint = new System.Windows.Forms.ComboBox();
            this.ctl_lblProPrint = new System.Windows.Forms.Label();
            this.ctl_lblProStoixisi = new System.Windows.Forms.Label();
            this.ctl_cboProTextAlign = new System.Windows.Forms.ComboBox();
            this.ctl_lbxProFormat = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProLenght = new AlnoLin.WinControls.LabelBox();
            this.panel4 = new System.Windows.Forms.Panel();
            this.ctl_lblProDosPlatos = new System.Windows.Forms.Label();
            this.ctl_lblProDosGrammi = new System.Windows.Forms.Label();
            this.ctl_lblProDosStili = new System.Windows.Forms.Label();
            this.ctl_lbxProYpsos = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProPlatos = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProStili = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProGrammi = new AlnoLin.WinControls.LabelBox();
            this.panel3 = new System.Windows.Forms.Panel();
            this.ctl_lblProSourceValue = new System.Windows.Forms.Label();
            this.ctl_lbxProDetailLine = new AlnoLin.WinControls.LabelBox();
            this.ctl_cboProSourceValue = new System.Windows.Forms.ComboBox();
            this.ctl_lbxProTableName = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxProName = new AlnoLin.WinControls.LabelBox();
            this.ctl_cboProSource = new System.Windows.Forms.ComboBox();
            this.ctl_lblProSource = new System.Windows.Forms.Label();
            this.ctl_tabUserColumn = new System.Windows.Forms.TabPage();
            this.ctl_pnlUserControlMain = new System.Windows.Forms.Panel();
            this.ctl_lbxUCSecondTable = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxUCSecondFieldOrCol = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxUCFirstTable = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxUCFirstFieldOrCol = new AlnoLin.WinControls.LabelBox();
            this.ctl_cboUCColumnType = new System.Windows.Forms.ComboBox();
            this.ctl_lblUCColumnType = new System.Windows.Forms.Label();
            this.ctl_cboUCStartupFrom = new System.Windows.Forms.ComboBox();
            this.ctl_lblUCStartupFrom = new System.Windows.Forms.Label();
            this.ctl_lbxUCStartUpTable = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxUCName = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxUCStartUpFieldOrValue = new AlnoLin.WinControls.LabelBox();
            this.ctl_cboUCStartupEvery = new System.Windows.Forms.ComboBox();
            this.ctl_lblUCStartupEvery = new System.Windows.Forms.Label();
            this.ctl_cboUCNames = new System.Windows.Forms.ComboBox();
            this.ctl_tabPropPage = new System.Windows.Forms.TabPage();
            this.ctl_pnlPage = new System.Windows.Forms.Panel();
            this.ctl_chePageSizeFromImage = new System.Windows.Forms.CheckBox();
            this.ctl_lbxPageBackImage = new AlnoLin.WinControls.LabelBox();
            this.ctl_grpPageOrientation = new System.Windows.Forms.GroupBox();
            this.ctl_radPageOrientVert = new System.Windows.Forms.RadioButton();
            this.ctl_radPageOrientHoriz = new System.Windows.Forms.RadioButton();
            this.ctl_butPageApply = new System.Windows.Forms.Button();
            this.ctl_chePageColorPrint = new System.Windows.Forms.CheckBox();
            this.ctl_lbxPageHeight = new AlnoLin.WinControls.LabelBox();
            this.ctl_lbxPageWidth = new AlnoLin.WinControls.LabelBox();
            this.ctl_tabLinePrint = new System.Windows.Forms.TabPage();
            this.ctl_pnlLinePrint = new System.Windows.Forms.Panel();
            this.ctl_butPageApply2 = new System.Windows.Forms.Button();
            this.ctl_LPParastCommentColName = new System.Windows.Forms.TextBox();
            this.ctl_LPParastCommentColNameLabel = new System.Windows.Forms.Label();
            this.ctl_LPAutoGrownParastComments = new System.Windows.Forms.CheckBox();
            this.ctl_LPPriceColName = new System.Windows.Forms.TextBox();
            this.ctl_LPPriceColNameLabel = new System.Windows.Forms.Label();
            this.ctl_LPQuantityColName = new System.Windows.Forms.TextBox();
            this.ctl_LPQuantityColNameLabel = new System.Windows.Forms.Label();
            this.ctl_LPDetailCommentColName = new System.Windows.Forms.TextBox();
            this.ctl_LPNewLineForMoreQuantity = new System.Windows.Forms.CheckBox();
            this.ctl_LPDetailCommentColNameLabel = new System.Windows.Forms.Label();
            this.ctl_LPAutoGrownDetailComments = new System.Windows.Forms.CheckBox();
            this.ctl_LPIgnoreEmptyDetailComments = new System.Windows.Forms.CheckBox();
            this.ctl_LPLineOffsetLabel = new System.Windows.Forms.Label();
            this.ctl_LPLineOffset = new System.Windows.Forms.TextBox();
            this.ctl_LPUse = new System.Windows.Forms.CheckBox();
            this.ctl_ttpForm = new System.Windows.Forms.ToolTip(this.components);
            this.ctl_tabPropeties.SuspendLayout();
            this.ctl_tabPropItem.SuspendLayout();
            this.panel1.SuspendLayout();
            this.panel7.SuspendLayout();
            this.panel2.SuspendLayout();
            this.panel6.SuspendLayout();
            this.panel4.SuspendLayout();
            this.panel3.SuspendLayout();
            this.ctl_tabUserColumn.SuspendLayout();
            this.ctl_pnlUserControlMain.SuspendLayout();
            this.ctl_tabPropPage.SuspendLayout();
            this.ctl_pnlPage.SuspendLayout();
            this.ctl_grpPageOrientation.SuspendLayout();
            this.ctl_tabLinePrint.SuspendLayout();
            this.ctl_pnlLinePrint.SuspendLayout();
            this.SuspendLayout();
            // 
            // ctl_tabPropeties
            // 
            this.ctl_tabPropeties.Controls.Add(this.ctl_tabPropItem);
            this.ctl_tabPropeties.Controls.Add(this.ctl_tabUserColumn);
            this.ctl_tabPropeties.Controls.Add(this.ctl_tabPropPage);
            this.ctl_tabPropeties.Controls.Add(this.ctl_tabLinePrint);
            this.ctl_tabPropeties.Location = new System.Drawing.Point(0, 0);
            this.ctl_tabPropeties.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_tabPropeties.Name = "ctl_tabPropeties";
            this.ctl_tabPropeties.SelectedIndex = 0;
            this.ctl_tabPropeties.Size = new System.Drawing.Size(301, 506);
            this.ctl_tabPropeties.TabIndex = 0;
            this.ctl_tabPropeties.Selected += new System.Windows.Forms.TabControlEventHandler(this.Evn_TabPropeties_Selected);
            // 
            // ctl_tabPropItem
            // 
            this.ctl_tabPropItem.Controls.Add(this.panel1);
            this.ctl_tabPropItem.Controls.Add(this.ctl_cboProNames);
            this.ctl_tabPropItem.Controls.Add(this.panel7);
            this.ctl_tabPropItem.Controls.Add(this.panel6);
            this.ctl_tabPropItem.Controls.Add(this.panel4);
            this.ctl_tabPropItem.Controls.Add(this.panel3);
            this.ctl_tabPropItem.Location = new System.Drawing.Point(4, 22);
            this.ctl_tabPropItem.Name = "ctl_tabPropItem";
            this.ctl_tabPropItem.Padding = new System.Windows.Forms.Padding(3);
            this.ctl_tabPropItem.Size = new System.Drawing.Size(293, 480);
            this.ctl_tabPropItem.TabIndex = 1;
            this.ctl_tabPropItem.Text = "Ιδιότητες";
            this.ctl_tabPropItem.UseVisualStyleBackColor = true;
            // 
            // panel1
            // 
            this.panel1.Controls.Add(this.ctl_lblProBackColor);
            this.panel1.Controls.Add(this.ctl_cboProBackColor);
            this.panel1.Controls.Add(this.ctl_lblProForeColor);
            this.panel1.Controls.Add(this.ctl_cboProForeColor);
            this.panel1.Location = new System.Drawing.Point(3, 421);
            this.panel1.Name = "panel1";
            this.panel1.Size = new System.Drawing.Size(284, 56);
            this.panel1.TabIndex = 8;
            // 
            // ctl_lblProBackColor
            // 
            this.ctl_lblProBackColor.Location = new System.Drawing.Point(14, 32);
            this.ctl_lblProBackColor.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblProBackColor.Name = "ctl_lblProBackColor";
            this.ctl_lblProBackColor.Size = new System.Drawing.Size(93, 13);
            this.ctl_lblProBackColor.TabIndex = 8;
            this.ctl_lblProBackColor.Text = "Back Color :";
            this.ctl_lblProBackColor.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_cboProBackColor
            // 
            this.ctl_cboProBackColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProBackColor.FormattingEnabled = true;
            this.ctl_cboProBackColor.Location = new System.Drawing.Point(109, 29);
            this.ctl_cboProBackColor.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProBackColor.Name = "ctl_cboProBackColor";
            this.ctl_cboProBackColor.Size = new System.Drawing.Size(143, 21);
            this.ctl_cboProBackColor.TabIndex = 9;
            this.ctl_cboProBackColor.Leave += new System.EventHandler(this.Evn_ProBackColor_Leave);
            // 
            // ctl_lblProForeColor
            // 
            this.ctl_lblProForeColor.Location = new System.Drawing.Point(14, 9);
            this.ctl_lblProForeColor.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblProForeColor.Name = "ctl_lblProForeColor";
            this.ctl_lblProForeColor.Size = new System.Drawing.Size(93, 13);
            this.ctl_lblProForeColor.TabIndex = 6;
            this.ctl_lblProForeColor.Text = "Fore Color :";
            this.ctl_lblProForeColor.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_cboProForeColor
            // 
            this.ctl_cboProForeColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProForeColor.FormattingEnabled = true;
            this.ctl_cboProForeColor.Location = new System.Drawing.Point(109, 6);
            this.ctl_cboProForeColor.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProForeColor.Name = "ctl_cboProForeColor";
            this.ctl_cboProForeColor.Size = new System.Drawing.Size(143, 21);
            this.ctl_cboProForeColor.TabIndex = 7;
            this.ctl_cboProForeColor.Leave += new System.EventHandler(this.Evn_ProForeColor_Leave);
            // 
            // ctl_cboProNames
            // 
            this.ctl_cboProNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProNames.FormattingEnabled = true;
            this.ctl_cboProNames.Location = new System.Drawing.Point(4, 4);
            this.ctl_cboProNames.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProNames.Name = "ctl_cboProNames";
            this.ctl_cboProNames.Size = new System.Drawing.Size(283, 21);
            this.ctl_cboProNames.Sorted = true;
            this.ctl_cboProNames.TabIndex = 0;
            this.ctl_cboProNames.SelectedIndexChanged += new System.EventHandler(this.Evn_ProNames_SelectedIndexChanged);
            // 
            // panel7
            // 
            this.panel7.Controls.Add(this.ctl_butProFontSelect);
            this.panel7.Controls.Add(this.ctl_cheProFontStrikeout);
            this.panel7.Controls.Add(this.ctl_cheProFontUnderline);
            this.panel7.Controls.Add(this.ctl_cheProFontItalic);
            this.panel7.Controls.Add(this.panel2);
            this.panel7.Controls.Add(this.ctl_lbxProFontSize);
            this.panel7.Controls.Add(this.ctl_lbxProFontName);
            this.panel7.Location = new System.Drawing.Point(4, 321);
            this.panel7.Name = "panel7";
            this.panel7.Size = new System.Drawing.Size(283, 94);
            this.panel7.TabIndex = 4;
            // 
            // ctl_butProFontSelect
            // 
            this.ctl_butProFontSelect.Location = new System.Drawing.Point(253, 3);
            this.ctl_butProFontSelect.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_butProFontSelect.Name = "ctl_butProFontSelect";
            this.ctl_butProFontSelect.Size = new System.Drawing.Size(26, 20);
            this.ctl_butProFontSelect.TabIndex = 1;
            this.ctl_butProFontSelect.Text = "...";
            this.ctl_butProFontSelect.UseVisualStyleBackColor = true;
            this.ctl_butProFontSelect.Click += new System.EventHandler(this.Evn_ProFontSelect_Click);
            // 
            // ctl_cheProFontStrikeout
            // 
            this.ctl_cheProFontStrikeout.AutoCheck = false;
            this.ctl_cheProFontStrikeout.AutoSize = true;
            this.ctl_cheProFontStrikeout.Location = new System.Drawing.Point(202, 53);
            this.ctl_cheProFontStrikeout.Name = "ctl_cheProFontStrikeout";
            this.ctl_cheProFontStrikeout.Size = new System.Drawing.Size(69, 17);
            this.ctl_cheProFontStrikeout.TabIndex = 7;
            this.ctl_cheProFontStrikeout.TabStop = false;
            this.ctl_cheProFontStrikeout.Text = "Διακριτή";
            this.ctl_cheProFontStrikeout.UseVisualStyleBackColor = true;
            // 
            // ctl_cheProFontUnderline
            // 
            this.ctl_cheProFontUnderline.AutoCheck = false;
            this.ctl_cheProFontUnderline.AutoSize = true;
            this.ctl_cheProFontUnderline.Location = new System.Drawing.Point(103, 72);
            this.ctl_cheProFontUnderline.Name = "ctl_cheProFontUnderline";
            this.ctl_cheProFontUnderline.Size = new System.Drawing.Size(93, 17);
            this.ctl_cheProFontUnderline.TabIndex = 6;
            this.ctl_cheProFontUnderline.TabStop = false;
            this.ctl_cheProFontUnderline.Text = "Υπογράμμιση";
            this.ctl_cheProFontUnderline.UseVisualStyleBackColor = true;
            // 
            // ctl_cheProFontItalic
            // 
            this.ctl_cheProFontItalic.AutoCheck = false;
            this.ctl_cheProFontItalic.AutoSize = true;
            this.ctl_cheProFontItalic.Location = new System.Drawing.Point(103, 49);
            this.ctl_cheProFontItalic.Name = "ctl_cheProFontItalic";
            this.ctl_cheProFontItalic.Size = new System.Drawing.Size(61, 17);
            this.ctl_cheProFontItalic.TabIndex = 5;
            this.ctl_cheProFontItalic.TabStop = false;
            this.ctl_cheProFontItalic.Text = "Πλάγια";
            this.ctl_cheProFontItalic.UseVisualStyleBackColor = true;
            // 
            // panel2
            // 
            this.panel2.Controls.Add(this.ctl_radProFontBold);
            this.panel2.Controls.Add(this.ctl_radProFontRegular);
            this.panel2.Location = new System.Drawing.Point(10, 49);
            this.panel2.Name = "panel2";
            this.panel2.Size = new System.Drawing.Size(87, 40);
            this.panel2.TabIndex = 4;
            // 
            // ctl_radProFontBold
            // 
            this.ctl_radProFontBold.AutoCheck = false;
            this.ctl_radProFontBold.AutoSize = true;
            this.ctl_radProFontBold.Location = new System.Drawing.Point(3, 22);
            this.ctl_radProFontBold.Name = "ctl_radProFontBold";
            this.ctl_radProFontBold.Size = new System.Drawing.Size(63, 17);
            this.ctl_radProFontBold.TabIndex = 1;
            this.ctl_radProFontBold.Text = "Έντονη";
            this.ctl_radProFontBold.UseVisualStyleBackColor = true;
            // 
            // ctl_radProFontRegular
            // 
            this.ctl_radProFontRegular.AutoCheck = false;
            this.ctl_radProFontRegular.AutoSize = true;
            this.ctl_radProFontRegular.Location = new System.Drawing.Point(3, 3);
            this.ctl_radProFontRegular.Name = "ctl_radProFontRegular";
            this.ctl_radProFontRegular.Size = new System.Drawing.Size(70, 17);
            this.ctl_radProFontRegular.TabIndex = 0;
            this.ctl_radProFontRegular.Text = "Κανονική";
            this.ctl_radProFontRegular.UseVisualStyleBackColor = true;
            // 
            // ctl_lbxProFontSize
            // 
            this.ctl_lbxProFontSize.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFontSize.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFontSize.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProFontSize.Label.Name = "LabelBoxL";
            this.ctl_lbxProFontSize.Label.Size = new System.Drawing.Size(45, 13);
            this.ctl_lbxProFontSize.Label.TabIndex = 0;
            this.ctl_lbxProFontSize.Label.Text = "Size :";
            this.ctl_lbxProFontSize.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProFontSize.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProFontSize.LabelWidth = 45;
            this.ctl_lbxProFontSize.Location = new System.Drawing.Point(3, 25);
            this.ctl_lbxProFontSize.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProFontSize.Name = "ctl_lbxProFontSize";
            this.ctl_lbxProFontSize.Size = new System.Drawing.Size(102, 20);
            this.ctl_lbxProFontSize.TabIndex = 2;
            this.ctl_lbxProFontSize.TabStop = false;
            this.ctl_lbxProFontSize.TextBox.Location = new System.Drawing.Point(45, 0);
            this.ctl_lbxProFontSize.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProFontSize.TextBox.ReadOnly = true;
            this.ctl_lbxProFontSize.TextBox.Size = new System.Drawing.Size(57, 20);
            this.ctl_lbxProFontSize.TextBox.TabIndex = 1;
            this.ctl_lbxProFontSize.TextBox.TabStop = false;
            // 
            // ctl_lbxProFontName
            // 
            this.ctl_lbxProFontName.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFontName.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFontName.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProFontName.Label.Name = "LabelBoxL";
            this.ctl_lbxProFontName.Label.Size = new System.Drawing.Size(45, 13);
            this.ctl_lbxProFontName.Label.TabIndex = 0;
            this.ctl_lbxProFontName.Label.Text = "Font :";
            this.ctl_lbxProFontName.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProFontName.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProFontName.LabelWidth = 45;
            this.ctl_lbxProFontName.Location = new System.Drawing.Point(3, 3);
            this.ctl_lbxProFontName.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProFontName.Name = "ctl_lbxProFontName";
            this.ctl_lbxProFontName.Size = new System.Drawing.Size(248, 20);
            this.ctl_lbxProFontName.TabIndex = 0;
            this.ctl_lbxProFontName.TabStop = false;
            this.ctl_lbxProFontName.TextBox.Location = new System.Drawing.Point(45, 0);
            this.ctl_lbxProFontName.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProFontName.TextBox.ReadOnly = true;
            this.ctl_lbxProFontName.TextBox.Size = new System.Drawing.Size(203, 20);
            this.ctl_lbxProFontName.TextBox.TabIndex = 1;
            this.ctl_lbxProFontName.TextBox.TabStop = false;
            // 
            // panel6
            // 
            this.panel6.Controls.Add(this.ctl_cboProPrint);
            this.panel6.Controls.Add(this.ctl_lblProPrint);
            this.panel6.Controls.Add(this.ctl_lblProStoixisi);
            this.panel6.Controls.Add(this.ctl_cboProTextAlign);
            this.panel6.Controls.Add(this.ctl_lbxProFormat);
            this.panel6.Controls.Add(this.ctl_lbxProLenght);
            this.panel6.Location = new System.Drawing.Point(4, 215);
            this.panel6.Name = "panel6";
            this.panel6.Size = new System.Drawing.Size(283, 100);
            this.panel6.TabIndex = 3;
            // 
            // ctl_cboProPrint
            // 
            this.ctl_cboProPrint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProPrint.FormattingEnabled = true;
            this.ctl_cboProPrint.Location = new System.Drawing.Point(80, 3);
            this.ctl_cboProPrint.Name = "ctl_cboProPrint";
            this.ctl_cboProPrint.Size = new System.Drawing.Size(197, 21);
            this.ctl_cboProPrint.TabIndex = 1;
            this.ctl_cboProPrint.Leave += new System.EventHandler(this.Evn_ProPrint_Leave);
            // 
            // ctl_lblProPrint
            // 
            this.ctl_lblProPrint.Location = new System.Drawing.Point(3, 6);
            this.ctl_lblProPrint.Margin = new System.Windows.Forms.Padding(3);
            this.ctl_lblProPrint.Name = "ctl_lblProPrint";
            this.ctl_lblProPrint.Size = new System.Drawing.Size(75, 13);
            this.ctl_lblProPrint.TabIndex = 0;
            this.ctl_lblProPrint.Text = "Εκτύπωση :";
            this.ctl_lblProPrint.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_lblProStoixisi
            // 
            this.ctl_lblProStoixisi.Location = new System.Drawing.Point(4, 75);
            this.ctl_lblProStoixisi.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblProStoixisi.Name = "ctl_lblProStoixisi";
            this.ctl_lblProStoixisi.Size = new System.Drawing.Size(75, 13);
            this.ctl_lblProStoixisi.TabIndex = 4;
            this.ctl_lblProStoixisi.Text = "Στοίχιση :";
            this.ctl_lblProStoixisi.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_cboProTextAlign
            // 
            this.ctl_cboProTextAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProTextAlign.FormattingEnabled = true;
            this.ctl_cboProTextAlign.Location = new System.Drawing.Point(81, 72);
            this.ctl_cboProTextAlign.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProTextAlign.Name = "ctl_cboProTextAlign";
            this.ctl_cboProTextAlign.Size = new System.Drawing.Size(143, 21);
            this.ctl_cboProTextAlign.TabIndex = 5;
            this.ctl_cboProTextAlign.Leave += new System.EventHandler(this.Evn_ProTextAlign_Leave);
            // 
            // ctl_lbxProFormat
            // 
            this.ctl_lbxProFormat.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFormat.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProFormat.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProFormat.Label.Name = "LabelBoxL";
            this.ctl_lbxProFormat.Label.Size = new System.Drawing.Size(75, 13);
            this.ctl_lbxProFormat.Label.TabIndex = 0;
            this.ctl_lbxProFormat.Label.Text = "Format :";
            this.ctl_lbxProFormat.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProFormat.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProFormat.LabelWidth = 75;
            this.ctl_lbxProFormat.Location = new System.Drawing.Point(7, 28);
            this.ctl_lbxProFormat.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProFormat.Name = "ctl_lbxProFormat";
            this.ctl_lbxProFormat.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxProFormat.TabIndex = 2;
            this.ctl_lbxProFormat.TextBox.Location = new System.Drawing.Point(75, 0);
            this.ctl_lbxProFormat.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProFormat.TextBox.Size = new System.Drawing.Size(196, 20);
            this.ctl_lbxProFormat.TextBox.TabIndex = 1;
            this.ctl_lbxProFormat.TextBox.TabStop = false;
            this.ctl_lbxProFormat.Leave += new System.EventHandler(this.Evn_ProFormat_Leave);
            // 
            // ctl_lbxProLenght
            // 
            this.ctl_lbxProLenght.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProLenght.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProLenght.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProLenght.Label.Name = "LabelBoxL";
            this.ctl_lbxProLenght.Label.Size = new System.Drawing.Size(75, 13);
            this.ctl_lbxProLenght.Label.TabIndex = 0;
            this.ctl_lbxProLenght.Label.Text = "Αρ.Ψηφίων :";
            this.ctl_lbxProLenght.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProLenght.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProLenght.LabelWidth = 75;
            this.ctl_lbxProLenght.Location = new System.Drawing.Point(7, 50);
            this.ctl_lbxProLenght.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProLenght.Name = "ctl_lbxProLenght";
            this.ctl_lbxProLenght.Size = new System.Drawing.Size(178, 20);
            this.ctl_lbxProLenght.TabIndex = 3;
            this.ctl_lbxProLenght.TextBox.Location = new System.Drawing.Point(75, 0);
            this.ctl_lbxProLenght.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProLenght.TextBox.Size = new System.Drawing.Size(103, 20);
            this.ctl_lbxProLenght.TextBox.TabIndex = 1;
            this.ctl_lbxProLenght.TextBox.TabStop = false;
            this.ctl_lbxProLenght.Leave += new System.EventHandler(this.Evn_ProLenght_Leave);
            // 
            // panel4
            // 
            this.panel4.Controls.Add(this.ctl_lblProDosPlatos);
            this.panel4.Controls.Add(this.ctl_lblProDosGrammi);
            this.panel4.Controls.Add(this.ctl_lblProDosStili);
            this.panel4.Controls.Add(this.ctl_lbxProYpsos);
            this.panel4.Controls.Add(this.ctl_lbxProPlatos);
            this.panel4.Controls.Add(this.ctl_lbxProStili);
            this.panel4.Controls.Add(this.ctl_lbxProGrammi);
            this.panel4.Location = new System.Drawing.Point(4, 153);
            this.panel4.Name = "panel4";
            this.panel4.Size = new System.Drawing.Size(283, 56);
            this.panel4.TabIndex = 2;
            // 
            // ctl_lblProDosPlatos
            // 
            this.ctl_lblProDosPlatos.Location = new System.Drawing.Point(249, 6);
            this.ctl_lblProDosPlatos.Name = "ctl_lblProDosPlatos";
            this.ctl_lblProDosPlatos.Size = new System.Drawing.Size(31, 42);
            this.ctl_lblProDosPlatos.TabIndex = 6;
            // 
            // ctl_lblProDosGrammi
            // 
            this.ctl_lblProDosGrammi.Location = new System.Drawing.Point(106, 6);
            this.ctl_lblProDosGrammi.Name = "ctl_lblProDosGrammi";
            this.ctl_lblProDosGrammi.Size = new System.Drawing.Size(35, 20);
            this.ctl_lblProDosGrammi.TabIndex = 5;
            this.ctl_lblProDosGrammi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_lblProDosStili
            // 
            this.ctl_lblProDosStili.Location = new System.Drawing.Point(105, 28);
            this.ctl_lblProDosStili.Name = "ctl_lblProDosStili";
            this.ctl_lblProDosStili.Size = new System.Drawing.Size(35, 20);
            this.ctl_lblProDosStili.TabIndex = 4;
            this.ctl_lblProDosStili.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_lbxProYpsos
            // 
            this.ctl_lbxProYpsos.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProYpsos.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProYpsos.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProYpsos.Label.Name = "LabelBoxL";
            this.ctl_lbxProYpsos.Label.Size = new System.Drawing.Size(55, 13);
            this.ctl_lbxProYpsos.Label.TabIndex = 0;
            this.ctl_lbxProYpsos.Label.Text = "Ύψος :";
            this.ctl_lbxProYpsos.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProYpsos.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProYpsos.LabelWidth = 55;
            this.ctl_lbxProYpsos.Location = new System.Drawing.Point(149, 28);
            this.ctl_lbxProYpsos.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProYpsos.Name = "ctl_lbxProYpsos";
            this.ctl_lbxProYpsos.Size = new System.Drawing.Size(100, 20);
            this.ctl_lbxProYpsos.TabIndex = 3;
            this.ctl_lbxProYpsos.TextBox.Location = new System.Drawing.Point(55, 0);
            this.ctl_lbxProYpsos.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProYpsos.TextBox.Size = new System.Drawing.Size(45, 20);
            this.ctl_lbxProYpsos.TextBox.TabIndex = 1;
            this.ctl_lbxProYpsos.TextBox.TabStop = false;
            this.ctl_lbxProYpsos.Leave += new System.EventHandler(this.Evn_ProYpsos_Leave);
            // 
            // ctl_lbxProPlatos
            // 
            this.ctl_lbxProPlatos.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProPlatos.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProPlatos.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProPlatos.Label.Name = "LabelBoxL";
            this.ctl_lbxProPlatos.Label.Size = new System.Drawing.Size(55, 13);
            this.ctl_lbxProPlatos.Label.TabIndex = 0;
            this.ctl_lbxProPlatos.Label.Text = "Πλάτος :";
            this.ctl_lbxProPlatos.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProPlatos.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProPlatos.LabelWidth = 55;
            this.ctl_lbxProPlatos.Location = new System.Drawing.Point(149, 6);
            this.ctl_lbxProPlatos.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProPlatos.Name = "ctl_lbxProPlatos";
            this.ctl_lbxProPlatos.Size = new System.Drawing.Size(100, 20);
            this.ctl_lbxProPlatos.TabIndex = 2;
            this.ctl_lbxProPlatos.TextBox.Location = new System.Drawing.Point(55, 0);
            this.ctl_lbxProPlatos.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProPlatos.TextBox.Size = new System.Drawing.Size(45, 20);
            this.ctl_lbxProPlatos.TextBox.TabIndex = 1;
            this.ctl_lbxProPlatos.TextBox.TabStop = false;
            this.ctl_lbxProPlatos.Leave += new System.EventHandler(this.Evn_ProPlatos_Leave);
            // 
            // ctl_lbxProStili
            // 
            this.ctl_lbxProStili.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProStili.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProStili.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProStili.Label.Name = "LabelBoxL";
            this.ctl_lbxProStili.Label.Size = new System.Drawing.Size(55, 13);
            this.ctl_lbxProStili.Label.TabIndex = 0;
            this.ctl_lbxProStili.Label.Text = "Στήλη :";
            this.ctl_lbxProStili.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProStili.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProStili.LabelWidth = 55;
            this.ctl_lbxProStili.Location = new System.Drawing.Point(1, 28);
            this.ctl_lbxProStili.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProStili.Name = "ctl_lbxProStili";
            this.ctl_lbxProStili.Size = new System.Drawing.Size(100, 20);
            this.ctl_lbxProStili.TabIndex = 0;
            this.ctl_lbxProStili.TextBox.Location = new System.Drawing.Point(55, 0);
            this.ctl_lbxProStili.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProStili.TextBox.Size = new System.Drawing.Size(45, 20);
            this.ctl_lbxProStili.TextBox.TabIndex = 1;
            this.ctl_lbxProStili.TextBox.TabStop = false;
            this.ctl_lbxProStili.Leave += new System.EventHandler(this.Evn_ProStili_Leave);
            // 
            // ctl_lbxProGrammi
            // 
            this.ctl_lbxProGrammi.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProGrammi.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProGrammi.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProGrammi.Label.Name = "LabelBoxL";
            this.ctl_lbxProGrammi.Label.Size = new System.Drawing.Size(55, 13);
            this.ctl_lbxProGrammi.Label.TabIndex = 0;
            this.ctl_lbxProGrammi.Label.Text = "Γραμμή :";
            this.ctl_lbxProGrammi.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProGrammi.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProGrammi.LabelWidth = 55;
            this.ctl_lbxProGrammi.Location = new System.Drawing.Point(2, 6);
            this.ctl_lbxProGrammi.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProGrammi.Name = "ctl_lbxProGrammi";
            this.ctl_lbxProGrammi.Size = new System.Drawing.Size(100, 20);
            this.ctl_lbxProGrammi.TabIndex = 1;
            this.ctl_lbxProGrammi.TextBox.Location = new System.Drawing.Point(55, 0);
            this.ctl_lbxProGrammi.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProGrammi.TextBox.Size = new System.Drawing.Size(45, 20);
            this.ctl_lbxProGrammi.TextBox.TabIndex = 1;
            this.ctl_lbxProGrammi.TextBox.TabStop = false;
            this.ctl_lbxProGrammi.Leave += new System.EventHandler(this.Evn_ProGrammi_Leave);
            // 
            // panel3
            // 
            this.panel3.Controls.Add(this.ctl_lblProSourceValue);
            this.panel3.Controls.Add(this.ctl_lbxProDetailLine);
            this.panel3.Controls.Add(this.ctl_cboProSourceValue);
            this.panel3.Controls.Add(this.ctl_lbxProTableName);
            this.panel3.Controls.Add(this.ctl_lbxProName);
            this.panel3.Controls.Add(this.ctl_cboProSource);
            this.panel3.Controls.Add(this.ctl_lblProSource);
            this.panel3.Location = new System.Drawing.Point(4, 27);
            this.panel3.Margin = new System.Windows.Forms.Padding(1);
            this.panel3.Name = "panel3";
            this.panel3.Size = new System.Drawing.Size(283, 122);
            this.panel3.TabIndex = 1;
            // 
            // ctl_lblProSourceValue
            // 
            this.ctl_lblProSourceValue.Location = new System.Drawing.Point(3, 73);
            this.ctl_lblProSourceValue.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblProSourceValue.Name = "ctl_lblProSourceValue";
            this.ctl_lblProSourceValue.Size = new System.Drawing.Size(70, 13);
            this.ctl_lblProSourceValue.TabIndex = 8;
            this.ctl_lblProSourceValue.Text = "Field/Text :";
            this.ctl_lblProSourceValue.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_lbxProDetailLine
            // 
            this.ctl_lbxProDetailLine.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProDetailLine.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProDetailLine.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProDetailLine.Label.Name = "LabelBoxL";
            this.ctl_lbxProDetailLine.Label.Size = new System.Drawing.Size(75, 13);
            this.ctl_lbxProDetailLine.Label.TabIndex = 0;
            this.ctl_lbxProDetailLine.Label.Text = "Γραμ.Λεπτ :";
            this.ctl_lbxProDetailLine.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProDetailLine.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProDetailLine.LabelWidth = 75;
            this.ctl_lbxProDetailLine.Location = new System.Drawing.Point(141, 95);
            this.ctl_lbxProDetailLine.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProDetailLine.Name = "ctl_lbxProDetailLine";
            this.ctl_lbxProDetailLine.Size = new System.Drawing.Size(136, 20);
            this.ctl_lbxProDetailLine.TabIndex = 7;
            this.ctl_lbxProDetailLine.TextBox.Location = new System.Drawing.Point(75, 0);
            this.ctl_lbxProDetailLine.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProDetailLine.TextBox.Size = new System.Drawing.Size(61, 20);
            this.ctl_lbxProDetailLine.TextBox.TabIndex = 1;
            this.ctl_lbxProDetailLine.TextBox.TabStop = false;
            this.ctl_ttpForm.SetToolTip(this.ctl_lbxProDetailLine, "(Γραμμή Χ > 0) = Η στήλη αποτελεί τμήμα των λεπτομερειών της εκτύπωσης και σε κάθε σελίδα θα εκτυπώνεται στην Χ γραμμή των λεπτομερειών (αν υπάρχουν τόσες γραμμές λεπτομερειών). ");
            this.ctl_lbxProDetailLine.Leave += new System.EventHandler(this.Evn_ProDetailLine_Leave);
            // 
            // ctl_cboProSourceValue
            // 
            this.ctl_cboProSourceValue.FormattingEnabled = true;
            this.ctl_cboProSourceValue.Location = new System.Drawing.Point(75, 70);
            this.ctl_cboProSourceValue.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProSourceValue.Name = "ctl_cboProSourceValue";
            this.ctl_cboProSourceValue.Size = new System.Drawing.Size(202, 21);
            this.ctl_cboProSourceValue.TabIndex = 6;
            this.ctl_cboProSourceValue.Leave += new System.EventHandler(this.Evn_ProSourceValue_Leave);
            // 
            // ctl_lbxProTableName
            // 
            this.ctl_lbxProTableName.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProTableName.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProTableName.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProTableName.Label.Name = "LabelBoxL";
            this.ctl_lbxProTableName.Label.Size = new System.Drawing.Size(67, 13);
            this.ctl_lbxProTableName.Label.TabIndex = 0;
            this.ctl_lbxProTableName.Label.Text = "Πίνακας :";
            this.ctl_lbxProTableName.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProTableName.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProTableName.LabelWidth = 67;
            this.ctl_lbxProTableName.Location = new System.Drawing.Point(6, 49);
            this.ctl_lbxProTableName.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProTableName.Name = "ctl_lbxProTableName";
            this.ctl_lbxProTableName.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxProTableName.TabIndex = 4;
            this.ctl_lbxProTableName.TextBox.Location = new System.Drawing.Point(67, 0);
            this.ctl_lbxProTableName.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProTableName.TextBox.Size = new System.Drawing.Size(204, 20);
            this.ctl_lbxProTableName.TextBox.TabIndex = 1;
            this.ctl_lbxProTableName.TextBox.TabStop = false;
            this.ctl_lbxProTableName.Leave += new System.EventHandler(this.Evn_ProTableName_Leave);
            // 
            // ctl_lbxProName
            // 
            this.ctl_lbxProName.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxProName.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxProName.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxProName.Label.Name = "LabelBoxL";
            this.ctl_lbxProName.Label.Size = new System.Drawing.Size(67, 13);
            this.ctl_lbxProName.Label.TabIndex = 0;
            this.ctl_lbxProName.Label.Text = "Όνομα :";
            this.ctl_lbxProName.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxProName.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxProName.LabelWidth = 67;
            this.ctl_lbxProName.Location = new System.Drawing.Point(3, 4);
            this.ctl_lbxProName.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxProName.Name = "ctl_lbxProName";
            this.ctl_lbxProName.Size = new System.Drawing.Size(274, 20);
            this.ctl_lbxProName.TabIndex = 0;
            this.ctl_lbxProName.TextBox.Location = new System.Drawing.Point(67, 0);
            this.ctl_lbxProName.TextBox.Name = "LabelBoxT";
            this.ctl_lbxProName.TextBox.Size = new System.Drawing.Size(207, 20);
            this.ctl_lbxProName.TextBox.TabIndex = 1;
            this.ctl_lbxProName.TextBox.TabStop = false;
            this.ctl_lbxProName.Leave += new System.EventHandler(this.Evn_ProName_Leave);
            // 
            // ctl_cboProSource
            // 
            this.ctl_cboProSource.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboProSource.FormattingEnabled = true;
            this.ctl_cboProSource.Location = new System.Drawing.Point(75, 26);
            this.ctl_cboProSource.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboProSource.Name = "ctl_cboProSource";
            this.ctl_cboProSource.Size = new System.Drawing.Size(202, 21);
            this.ctl_cboProSource.TabIndex = 2;
            this.ctl_cboProSource.SelectedIndexChanged += new System.EventHandler(this.Evn_ProSource_SelectedIndexChanged);
            this.ctl_cboProSource.Leave += new System.EventHandler(this.Evn_ProSource_Leave);
            // 
            // ctl_lblProSource
            // 
            this.ctl_lblProSource.Location = new System.Drawing.Point(3, 29);
            this.ctl_lblProSource.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblProSource.Name = "ctl_lblProSource";
            this.ctl_lblProSource.Size = new System.Drawing.Size(70, 13);
            this.ctl_lblProSource.TabIndex = 1;
            this.ctl_lblProSource.Text = "Προέλευση :";
            this.ctl_lblProSource.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_tabUserColumn
            // 
            this.ctl_tabUserColumn.Controls.Add(this.ctl_pnlUserControlMain);
            this.ctl_tabUserColumn.Controls.Add(this.ctl_cboUCNames);
            this.ctl_tabUserColumn.Location = new System.Drawing.Point(4, 22);
            this.ctl_tabUserColumn.Name = "ctl_tabUserColumn";
            this.ctl_tabUserColumn.Size = new System.Drawing.Size(293, 480);
            this.ctl_tabUserColumn.TabIndex = 2;
            this.ctl_tabUserColumn.Text = "Στήλη χρήστη";
            this.ctl_tabUserColumn.UseVisualStyleBackColor = true;
            // 
            // ctl_pnlUserControlMain
            // 
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCSecondTable);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCSecondFieldOrCol);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCFirstTable);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCFirstFieldOrCol);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_cboUCColumnType);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lblUCColumnType);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_cboUCStartupFrom);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lblUCStartupFrom);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCStartUpTable);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCName);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lbxUCStartUpFieldOrValue);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_cboUCStartupEvery);
            this.ctl_pnlUserControlMain.Controls.Add(this.ctl_lblUCStartupEvery);
            this.ctl_pnlUserControlMain.Location = new System.Drawing.Point(4, 27);
            this.ctl_pnlUserControlMain.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_pnlUserControlMain.Name = "ctl_pnlUserControlMain";
            this.ctl_pnlUserControlMain.Size = new System.Drawing.Size(283, 281);
            this.ctl_pnlUserControlMain.TabIndex = 2;
            // 
            // ctl_lbxUCSecondTable
            // 
            this.ctl_lbxUCSecondTable.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCSecondTable.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCSecondTable.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCSecondTable.Label.Name = "LabelBoxL";
            this.ctl_lbxUCSecondTable.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCSecondTable.Label.TabIndex = 0;
            this.ctl_lbxUCSecondTable.Label.Text = "Πίνακας 2ος:";
            this.ctl_lbxUCSecondTable.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCSecondTable.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCSecondTable.LabelWidth = 85;
            this.ctl_lbxUCSecondTable.Location = new System.Drawing.Point(6, 207);
            this.ctl_lbxUCSecondTable.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCSecondTable.Name = "ctl_lbxUCSecondTable";
            this.ctl_lbxUCSecondTable.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCSecondTable.TabIndex = 13;
            this.ctl_lbxUCSecondTable.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCSecondTable.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCSecondTable.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCSecondTable.TextBox.TabIndex = 1;
            this.ctl_lbxUCSecondTable.TextBox.TabStop = false;
            this.ctl_lbxUCSecondTable.Leave += new System.EventHandler(this.Evn_UCSecondTable_Leave);
            // 
            // ctl_lbxUCSecondFieldOrCol
            // 
            this.ctl_lbxUCSecondFieldOrCol.AllowDrop = true;
            this.ctl_lbxUCSecondFieldOrCol.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCSecondFieldOrCol.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCSecondFieldOrCol.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCSecondFieldOrCol.Label.Name = "LabelBoxL";
            this.ctl_lbxUCSecondFieldOrCol.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCSecondFieldOrCol.Label.TabIndex = 0;
            this.ctl_lbxUCSecondFieldOrCol.Label.Text = "Field/Col 2η :";
            this.ctl_lbxUCSecondFieldOrCol.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCSecondFieldOrCol.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCSecondFieldOrCol.LabelWidth = 85;
            this.ctl_lbxUCSecondFieldOrCol.Location = new System.Drawing.Point(6, 229);
            this.ctl_lbxUCSecondFieldOrCol.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCSecondFieldOrCol.Name = "ctl_lbxUCSecondFieldOrCol";
            this.ctl_lbxUCSecondFieldOrCol.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCSecondFieldOrCol.TabIndex = 12;
            this.ctl_lbxUCSecondFieldOrCol.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCSecondFieldOrCol.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCSecondFieldOrCol.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCSecondFieldOrCol.TextBox.TabIndex = 1;
            this.ctl_lbxUCSecondFieldOrCol.TextBox.TabStop = false;
            this.ctl_lbxUCSecondFieldOrCol.TextBoxToolTip = "Εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop, του πεδίου ή της στήλης, ανάλογα με τον τύπο.";
            this.ctl_lbxUCSecondFieldOrCol.DragDrop += new System.Windows.Forms.DragEventHandler(this.Evn_UCSecondFieldOrCol_DragDrop);
            this.ctl_lbxUCSecondFieldOrCol.DragOver += new System.Windows.Forms.DragEventHandler(this.Evn_UCSecondFieldOrCol_DragOver);
            this.ctl_lbxUCSecondFieldOrCol.Leave += new System.EventHandler(this.Evn_UCSecondFieldOrCol_Leave);
            // 
            // ctl_lbxUCFirstTable
            // 
            this.ctl_lbxUCFirstTable.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCFirstTable.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCFirstTable.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCFirstTable.Label.Name = "LabelBoxL";
            this.ctl_lbxUCFirstTable.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCFirstTable.Label.TabIndex = 0;
            this.ctl_lbxUCFirstTable.Label.Text = "Πίνακας 1ος :";
            this.ctl_lbxUCFirstTable.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCFirstTable.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCFirstTable.LabelWidth = 85;
            this.ctl_lbxUCFirstTable.Location = new System.Drawing.Point(6, 155);
            this.ctl_lbxUCFirstTable.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCFirstTable.Name = "ctl_lbxUCFirstTable";
            this.ctl_lbxUCFirstTable.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCFirstTable.TabIndex = 11;
            this.ctl_lbxUCFirstTable.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCFirstTable.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCFirstTable.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCFirstTable.TextBox.TabIndex = 1;
            this.ctl_lbxUCFirstTable.TextBox.TabStop = false;
            this.ctl_lbxUCFirstTable.Leave += new System.EventHandler(this.Evn_UCFirstTable_Leave);
            // 
            // ctl_lbxUCFirstFieldOrCol
            // 
            this.ctl_lbxUCFirstFieldOrCol.AllowDrop = true;
            this.ctl_lbxUCFirstFieldOrCol.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCFirstFieldOrCol.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCFirstFieldOrCol.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCFirstFieldOrCol.Label.Name = "LabelBoxL";
            this.ctl_lbxUCFirstFieldOrCol.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCFirstFieldOrCol.Label.TabIndex = 0;
            this.ctl_lbxUCFirstFieldOrCol.Label.Text = "Field/Col 1η :";
            this.ctl_lbxUCFirstFieldOrCol.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCFirstFieldOrCol.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCFirstFieldOrCol.LabelWidth = 85;
            this.ctl_lbxUCFirstFieldOrCol.Location = new System.Drawing.Point(6, 177);
            this.ctl_lbxUCFirstFieldOrCol.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCFirstFieldOrCol.Name = "ctl_lbxUCFirstFieldOrCol";
            this.ctl_lbxUCFirstFieldOrCol.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCFirstFieldOrCol.TabIndex = 10;
            this.ctl_lbxUCFirstFieldOrCol.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCFirstFieldOrCol.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCFirstFieldOrCol.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCFirstFieldOrCol.TextBox.TabIndex = 1;
            this.ctl_lbxUCFirstFieldOrCol.TextBox.TabStop = false;
            this.ctl_lbxUCFirstFieldOrCol.TextBoxToolTip = "Εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop, του πεδίου ή της στήλης, ανάλογα με τον τύπο.";
            this.ctl_lbxUCFirstFieldOrCol.DragDrop += new System.Windows.Forms.DragEventHandler(this.Evn_UCFirstFieldOrCol_DragDrop);
            this.ctl_lbxUCFirstFieldOrCol.DragOver += new System.Windows.Forms.DragEventHandler(this.Evn_UCFirstFieldOrCol_DragOver);
            this.ctl_lbxUCFirstFieldOrCol.Leave += new System.EventHandler(this.Evn_UCFirstFieldOrCol_Leave);
            // 
            // ctl_cboUCColumnType
            // 
            this.ctl_cboUCColumnType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboUCColumnType.FormattingEnabled = true;
            this.ctl_cboUCColumnType.Location = new System.Drawing.Point(89, 128);
            this.ctl_cboUCColumnType.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboUCColumnType.Name = "ctl_cboUCColumnType";
            this.ctl_cboUCColumnType.Size = new System.Drawing.Size(188, 21);
            this.ctl_cboUCColumnType.TabIndex = 9;
            this.ctl_cboUCColumnType.SelectedIndexChanged += new System.EventHandler(this.Evn_UCColumnType_SelectedIndexChanged);
            this.ctl_cboUCColumnType.Leave += new System.EventHandler(this.Evn_UCColumnType_Leave);
            // 
            // ctl_lblUCColumnType
            // 
            this.ctl_lblUCColumnType.Location = new System.Drawing.Point(3, 131);
            this.ctl_lblUCColumnType.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblUCColumnType.Name = "ctl_lblUCColumnType";
            this.ctl_lblUCColumnType.Size = new System.Drawing.Size(85, 13);
            this.ctl_lblUCColumnType.TabIndex = 8;
            this.ctl_lblUCColumnType.Text = "Τύπος Στήλης :";
            this.ctl_lblUCColumnType.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_cboUCStartupFrom
            // 
            this.ctl_cboUCStartupFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboUCStartupFrom.FormattingEnabled = true;
            this.ctl_cboUCStartupFrom.Location = new System.Drawing.Point(89, 49);
            this.ctl_cboUCStartupFrom.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboUCStartupFrom.Name = "ctl_cboUCStartupFrom";
            this.ctl_cboUCStartupFrom.Size = new System.Drawing.Size(188, 21);
            this.ctl_cboUCStartupFrom.TabIndex = 7;
            this.ctl_cboUCStartupFrom.SelectedIndexChanged += new System.EventHandler(this.Evn_UCStartupFrom_SelectedIndexChanged);
            this.ctl_cboUCStartupFrom.Leave += new System.EventHandler(this.Evn_UCStartupFrom_Leave);
            // 
            // ctl_lblUCStartupFrom
            // 
            this.ctl_lblUCStartupFrom.Location = new System.Drawing.Point(3, 52);
            this.ctl_lblUCStartupFrom.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblUCStartupFrom.Name = "ctl_lblUCStartupFrom";
            this.ctl_lblUCStartupFrom.Size = new System.Drawing.Size(85, 13);
            this.ctl_lblUCStartupFrom.TabIndex = 6;
            this.ctl_lblUCStartupFrom.Text = "Αρχικ/ση από :";
            this.ctl_lblUCStartupFrom.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_lbxUCStartUpTable
            // 
            this.ctl_lbxUCStartUpTable.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCStartUpTable.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCStartUpTable.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCStartUpTable.Label.Name = "LabelBoxL";
            this.ctl_lbxUCStartUpTable.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCStartUpTable.Label.TabIndex = 0;
            this.ctl_lbxUCStartUpTable.Label.Text = "Πίνακας :";
            this.ctl_lbxUCStartUpTable.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCStartUpTable.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCStartUpTable.LabelWidth = 85;
            this.ctl_lbxUCStartUpTable.Location = new System.Drawing.Point(6, 72);
            this.ctl_lbxUCStartUpTable.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCStartUpTable.Name = "ctl_lbxUCStartUpTable";
            this.ctl_lbxUCStartUpTable.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCStartUpTable.TabIndex = 4;
            this.ctl_lbxUCStartUpTable.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCStartUpTable.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCStartUpTable.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCStartUpTable.TextBox.TabIndex = 1;
            this.ctl_lbxUCStartUpTable.TextBox.TabStop = false;
            this.ctl_lbxUCStartUpTable.Leave += new System.EventHandler(this.Evn_UCStartUpTable_Leave);
            // 
            // ctl_lbxUCName
            // 
            this.ctl_lbxUCName.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCName.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCName.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCName.Label.Name = "LabelBoxL";
            this.ctl_lbxUCName.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCName.Label.TabIndex = 0;
            this.ctl_lbxUCName.Label.Text = "Όνομα :";
            this.ctl_lbxUCName.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCName.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCName.LabelWidth = 85;
            this.ctl_lbxUCName.Location = new System.Drawing.Point(3, 4);
            this.ctl_lbxUCName.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCName.Name = "ctl_lbxUCName";
            this.ctl_lbxUCName.Size = new System.Drawing.Size(274, 20);
            this.ctl_lbxUCName.TabIndex = 0;
            this.ctl_lbxUCName.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCName.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCName.TextBox.ReadOnly = true;
            this.ctl_lbxUCName.TextBox.Size = new System.Drawing.Size(189, 20);
            this.ctl_lbxUCName.TextBox.TabIndex = 1;
            this.ctl_lbxUCName.TextBox.TabStop = false;
            // 
            // ctl_lbxUCStartUpFieldOrValue
            // 
            this.ctl_lbxUCStartUpFieldOrValue.AllowDrop = true;
            this.ctl_lbxUCStartUpFieldOrValue.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCStartUpFieldOrValue.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxUCStartUpFieldOrValue.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxUCStartUpFieldOrValue.Label.Name = "LabelBoxL";
            this.ctl_lbxUCStartUpFieldOrValue.Label.Size = new System.Drawing.Size(85, 13);
            this.ctl_lbxUCStartUpFieldOrValue.Label.TabIndex = 0;
            this.ctl_lbxUCStartUpFieldOrValue.Label.Text = "Field/Value :";
            this.ctl_lbxUCStartUpFieldOrValue.Label.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.ctl_lbxUCStartUpFieldOrValue.LabelAlign = AlnoLin.WinControls.LabelBoxAlign.Left;
            this.ctl_lbxUCStartUpFieldOrValue.LabelWidth = 85;
            this.ctl_lbxUCStartUpFieldOrValue.Location = new System.Drawing.Point(6, 94);
            this.ctl_lbxUCStartUpFieldOrValue.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxUCStartUpFieldOrValue.Name = "ctl_lbxUCStartUpFieldOrValue";
            this.ctl_lbxUCStartUpFieldOrValue.Size = new System.Drawing.Size(271, 20);
            this.ctl_lbxUCStartUpFieldOrValue.TabIndex = 3;
            this.ctl_lbxUCStartUpFieldOrValue.TextBox.Location = new System.Drawing.Point(85, 0);
            this.ctl_lbxUCStartUpFieldOrValue.TextBox.Name = "LabelBoxT";
            this.ctl_lbxUCStartUpFieldOrValue.TextBox.Size = new System.Drawing.Size(186, 20);
            this.ctl_lbxUCStartUpFieldOrValue.TextBox.TabIndex = 1;
            this.ctl_lbxUCStartUpFieldOrValue.TextBox.TabStop = false;
            this.ctl_lbxUCStartUpFieldOrValue.TextBoxToolTip = "Εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop, του πεδίου, της στήλης ή της τιμής αρχικοποίησης, ανάλογα με τον τρόπο αρχικοποίησης.";
            this.ctl_lbxUCStartUpFieldOrValue.DragDrop += new System.Windows.Forms.DragEventHandler(this.Evn_UCStartUpFieldOrValue_DragDrop);
            this.ctl_lbxUCStartUpFieldOrValue.DragOver += new System.Windows.Forms.DragEventHandler(this.Evn_UCStartUpFieldOrValue_DragOver);
            this.ctl_lbxUCStartUpFieldOrValue.Leave += new System.EventHandler(this.Evn_UCStartUpFieldOrValue_Leave);
            // 
            // ctl_cboUCStartupEvery
            // 
            this.ctl_cboUCStartupEvery.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboUCStartupEvery.FormattingEnabled = true;
            this.ctl_cboUCStartupEvery.Location = new System.Drawing.Point(89, 26);
            this.ctl_cboUCStartupEvery.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboUCStartupEvery.Name = "ctl_cboUCStartupEvery";
            this.ctl_cboUCStartupEvery.Size = new System.Drawing.Size(188, 21);
            this.ctl_cboUCStartupEvery.TabIndex = 2;
            this.ctl_cboUCStartupEvery.Leave += new System.EventHandler(this.Evn_UCStartupEvery_Leave);
            // 
            // ctl_lblUCStartupEvery
            // 
            this.ctl_lblUCStartupEvery.Location = new System.Drawing.Point(3, 29);
            this.ctl_lblUCStartupEvery.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lblUCStartupEvery.Name = "ctl_lblUCStartupEvery";
            this.ctl_lblUCStartupEvery.Size = new System.Drawing.Size(85, 13);
            this.ctl_lblUCStartupEvery.TabIndex = 1;
            this.ctl_lblUCStartupEvery.Text = "Αρχικ/ση κάθε :";
            this.ctl_lblUCStartupEvery.TextAlign = System.Drawing.ContentAlignment.TopRight;
            // 
            // ctl_cboUCNames
            // 
            this.ctl_cboUCNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.ctl_cboUCNames.FormattingEnabled = true;
            this.ctl_cboUCNames.Location = new System.Drawing.Point(4, 4);
            this.ctl_cboUCNames.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_cboUCNames.Name = "ctl_cboUCNames";
            this.ctl_cboUCNames.Size = new System.Drawing.Size(283, 21);
            this.ctl_cboUCNames.Sorted = true;
            this.ctl_cboUCNames.TabIndex = 1;
            // 
            // ctl_tabPropPage
            // 
            this.ctl_tabPropPage.Controls.Add(this.ctl_pnlPage);
            this.ctl_tabPropPage.Location = new System.Drawing.Point(4, 22);
            this.ctl_tabPropPage.Name = "ctl_tabPropPage";
            this.ctl_tabPropPage.Padding = new System.Windows.Forms.Padding(3);
            this.ctl_tabPropPage.Size = new System.Drawing.Size(293, 480);
            this.ctl_tabPropPage.TabIndex = 0;
            this.ctl_tabPropPage.Text = "Σελίδα";
            this.ctl_tabPropPage.UseVisualStyleBackColor = true;
            // 
            // ctl_pnlPage
            // 
            this.ctl_pnlPage.Controls.Add(this.ctl_chePageSizeFromImage);
            this.ctl_pnlPage.Controls.Add(this.ctl_lbxPageBackImage);
            this.ctl_pnlPage.Controls.Add(this.ctl_grpPageOrientation);
            this.ctl_pnlPage.Controls.Add(this.ctl_butPageApply);
            this.ctl_pnlPage.Controls.Add(this.ctl_chePageColorPrint);
            this.ctl_pnlPage.Controls.Add(this.ctl_lbxPageHeight);
            this.ctl_pnlPage.Controls.Add(this.ctl_lbxPageWidth);
            this.ctl_pnlPage.Location = new System.Drawing.Point(8, 6);
            this.ctl_pnlPage.Name = "ctl_pnlPage";
            this.ctl_pnlPage.Size = new System.Drawing.Size(278, 363);
            this.ctl_pnlPage.TabIndex = 0;
            // 
            // ctl_chePageSizeFromImage
            // 
            this.ctl_chePageSizeFromImage.AutoSize = true;
            this.ctl_chePageSizeFromImage.Location = new System.Drawing.Point(60, 183);
            this.ctl_chePageSizeFromImage.Name = "ctl_chePageSizeFromImage";
            this.ctl_chePageSizeFromImage.Size = new System.Drawing.Size(177, 17);
            this.ctl_chePageSizeFromImage.TabIndex = 7;
            this.ctl_chePageSizeFromImage.Text = "Διάσταση σελίδας από Εικόνα";
            this.ctl_ttpForm.SetToolTip(this.ctl_chePageSizeFromImage, "Για την σωστή ρύθμιση των διαστάσεων της σελίδας από την εικόνα (πραγματικό μέγεθος), θα πρέπει η εικόνα να είναι σε ανάλυση 100 DPI.");
            this.ctl_chePageSizeFromImage.UseVisualStyleBackColor = true;
            this.ctl_chePageSizeFromImage.CheckedChanged += new System.EventHandler(this.Evn_ctl_chePageSizeFromImage_CheckedChanged);
            // 
            // ctl_lbxPageBackImage
            // 
            this.ctl_lbxPageBackImage.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageBackImage.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageBackImage.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxPageBackImage.Label.Name = "LabelBoxL";
            this.ctl_lbxPageBackImage.Label.Size = new System.Drawing.Size(276, 13);
            this.ctl_lbxPageBackImage.Label.TabIndex = 0;
            this.ctl_lbxPageBackImage.Label.Text = "Διαδρομή Αρχείου Εικόνας Φόντου ";
            this.ctl_lbxPageBackImage.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.ctl_lbxPageBackImage.LabelWidth = 100;
            this.ctl_lbxPageBackImage.Location = new System.Drawing.Point(1, 234);
            this.ctl_lbxPageBackImage.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxPageBackImage.Name = "ctl_lbxPageBackImage";
            this.ctl_lbxPageBackImage.Size = new System.Drawing.Size(276, 33);
            this.ctl_lbxPageBackImage.TabIndex = 6;
            this.ctl_lbxPageBackImage.TextBox.Location = new System.Drawing.Point(0, 13);
            this.ctl_lbxPageBackImage.TextBox.Name = "LabelBoxT";
            this.ctl_lbxPageBackImage.TextBox.Size = new System.Drawing.Size(276, 20);
            this.ctl_lbxPageBackImage.TextBox.TabIndex = 1;
            this.ctl_lbxPageBackImage.TextBox.TabStop = false;
            // 
            // ctl_grpPageOrientation
            // 
            this.ctl_grpPageOrientation.Controls.Add(this.ctl_radPageOrientVert);
            this.ctl_grpPageOrientation.Controls.Add(this.ctl_radPageOrientHoriz);
            this.ctl_grpPageOrientation.Location = new System.Drawing.Point(59, 83);
            this.ctl_grpPageOrientation.Name = "ctl_grpPageOrientation";
            this.ctl_grpPageOrientation.Size = new System.Drawing.Size(158, 71);
            this.ctl_grpPageOrientation.TabIndex = 3;
            this.ctl_grpPageOrientation.TabStop = false;
            this.ctl_grpPageOrientation.Text = "Προσανατολισμός Σελίδας";
            // 
            // ctl_radPageOrientVert
            // 
            this.ctl_radPageOrientVert.AutoSize = true;
            this.ctl_radPageOrientVert.Checked = true;
            this.ctl_radPageOrientVert.Location = new System.Drawing.Point(32, 42);
            this.ctl_radPageOrientVert.Name = "ctl_radPageOrientVert";
            this.ctl_radPageOrientVert.Size = new System.Drawing.Size(94, 17);
            this.ctl_radPageOrientVert.TabIndex = 1;
            this.ctl_radPageOrientVert.TabStop = true;
            this.ctl_radPageOrientVert.Text = "Κατακόρυφος";
            this.ctl_ttpForm.SetToolTip(this.ctl_radPageOrientVert, "Κάντε κλικ στην \"Εφαρμογή Ρυθμίσεων\" για ενεργοποίηση.");
            this.ctl_radPageOrientVert.UseVisualStyleBackColor = true;
            // 
            // ctl_radPageOrientHoriz
            // 
            this.ctl_radPageOrientHoriz.AutoSize = true;
            this.ctl_radPageOrientHoriz.Location = new System.Drawing.Point(32, 19);
            this.ctl_radPageOrientHoriz.Name = "ctl_radPageOrientHoriz";
            this.ctl_radPageOrientHoriz.Size = new System.Drawing.Size(79, 17);
            this.ctl_radPageOrientHoriz.TabIndex = 0;
            this.ctl_radPageOrientHoriz.Text = "Οριζόντιος";
            this.ctl_ttpForm.SetToolTip(this.ctl_radPageOrientHoriz, "Κάντε κλικ στην \"Εφαρμογή Ρυθμίσεων\" για ενεργοποίηση.");
            this.ctl_radPageOrientHoriz.UseVisualStyleBackColor = true;
            // 
            // ctl_butPageApply
            // 
            this.ctl_butPageApply.Location = new System.Drawing.Point(59, 284);
            this.ctl_butPageApply.Name = "ctl_butPageApply";
            this.ctl_butPageApply.Size = new System.Drawing.Size(158, 43);
            this.ctl_butPageApply.TabIndex = 5;
            this.ctl_butPageApply.Text = "Εφαρμογή Ρυθμίσεων";
            this.ctl_butPageApply.UseVisualStyleBackColor = true;
            this.ctl_butPageApply.Click += new System.EventHandler(this.Evn_PageApply_Click);
            // 
            // ctl_chePageColorPrint
            // 
            this.ctl_chePageColorPrint.AutoSize = true;
            this.ctl_chePageColorPrint.Checked = true;
            this.ctl_chePageColorPrint.CheckState = System.Windows.Forms.CheckState.Checked;
            this.ctl_chePageColorPrint.Location = new System.Drawing.Point(59, 160);
            this.ctl_chePageColorPrint.Name = "ctl_chePageColorPrint";
            this.ctl_chePageColorPrint.Size = new System.Drawing.Size(125, 17);
            this.ctl_chePageColorPrint.TabIndex = 4;
            this.ctl_chePageColorPrint.Text = "Έγχρωμη Εκτύπωση";
            this.ctl_ttpForm.SetToolTip(this.ctl_chePageColorPrint, "Κάντε κλικ στην \"Εφαρμογή Ρυθμίσεων\" για ενεργοποίηση.");
            this.ctl_chePageColorPrint.UseVisualStyleBackColor = true;
            // 
            // ctl_lbxPageHeight
            // 
            this.ctl_lbxPageHeight.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageHeight.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageHeight.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxPageHeight.Label.Name = "LabelBoxL";
            this.ctl_lbxPageHeight.Label.Size = new System.Drawing.Size(148, 13);
            this.ctl_lbxPageHeight.Label.TabIndex = 0;
            this.ctl_lbxPageHeight.Label.Text = "Γραμμές Σελίδας (μήκος)";
            this.ctl_lbxPageHeight.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.ctl_lbxPageHeight.LabelWidth = 150;
            this.ctl_lbxPageHeight.Location = new System.Drawing.Point(59, 46);
            this.ctl_lbxPageHeight.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxPageHeight.Name = "ctl_lbxPageHeight";
            this.ctl_lbxPageHeight.Size = new System.Drawing.Size(148, 33);
            this.ctl_lbxPageHeight.TabIndex = 2;
            this.ctl_lbxPageHeight.TextBox.Location = new System.Drawing.Point(0, 13);
            this.ctl_lbxPageHeight.TextBox.Name = "LabelBoxT";
            this.ctl_lbxPageHeight.TextBox.Size = new System.Drawing.Size(148, 20);
            this.ctl_lbxPageHeight.TextBox.TabIndex = 1;
            this.ctl_lbxPageHeight.TextBox.TabStop = false;
            this.ctl_ttpForm.SetToolTip(this.ctl_lbxPageHeight, "Κάντε κλικ στην \"Εφαρμογή Ρυθμίσεων\" για ενεργοποίηση.");
            // 
            // ctl_lbxPageWidth
            // 
            this.ctl_lbxPageWidth.AutoScrollMargin = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageWidth.AutoScrollMinSize = new System.Drawing.Size(0, 0);
            this.ctl_lbxPageWidth.Label.Location = new System.Drawing.Point(0, 0);
            this.ctl_lbxPageWidth.Label.Name = "LabelBoxL";
            this.ctl_lbxPageWidth.Label.Size = new System.Drawing.Size(145, 13);
            this.ctl_lbxPageWidth.Label.TabIndex = 0;
            this.ctl_lbxPageWidth.Label.Text = "Στήλες Σελίδας (πλάτος)";
            this.ctl_lbxPageWidth.Label.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.ctl_lbxPageWidth.LabelWidth = 150;
            this.ctl_lbxPageWidth.Location = new System.Drawing.Point(59, 7);
            this.ctl_lbxPageWidth.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_lbxPageWidth.Name = "ctl_lbxPageWidth";
            this.ctl_lbxPageWidth.Size = new System.Drawing.Size(145, 33);
            this.ctl_lbxPageWidth.TabIndex = 1;
            this.ctl_lbxPageWidth.TextBox.Location = new System.Drawing.Point(0, 13);
            this.ctl_lbxPageWidth.TextBox.Name = "LabelBoxT";
            this.ctl_lbxPageWidth.TextBox.Size = new System.Drawing.Size(145, 20);
            this.ctl_lbxPageWidth.TextBox.TabIndex = 1;
            this.ctl_lbxPageWidth.TextBox.TabStop = false;
            this.ctl_ttpForm.SetToolTip(this.ctl_lbxPageWidth, "Κάντε κλικ στην \"Εφαρμογή Ρυθμίσεων\" για ενεργοποίηση.");
            // 
            // ctl_tabLinePrint
            // 
            this.ctl_tabLinePrint.Controls.Add(this.ctl_pnlLinePrint);
            this.ctl_tabLinePrint.Location = new System.Drawing.Point(4, 22);
            this.ctl_tabLinePrint.Name = "ctl_tabLinePrint";
            this.ctl_tabLinePrint.Size = new System.Drawing.Size(293, 480);
            this.ctl_tabLinePrint.TabIndex = 3;
            this.ctl_tabLinePrint.Text = "Γραμμική Εκτύπωση";
            this.ctl_tabLinePrint.UseVisualStyleBackColor = true;
            // 
            // ctl_pnlLinePrint
            // 
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_butPageApply2);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPParastCommentColName);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPParastCommentColNameLabel);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPAutoGrownParastComments);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPPriceColName);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPPriceColNameLabel);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPQuantityColName);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPQuantityColNameLabel);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPDetailCommentColName);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPNewLineForMoreQuantity);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPDetailCommentColNameLabel);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPAutoGrownDetailComments);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPIgnoreEmptyDetailComments);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPLineOffsetLabel);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPLineOffset);
            this.ctl_pnlLinePrint.Controls.Add(this.ctl_LPUse);
            this.ctl_pnlLinePrint.Location = new System.Drawing.Point(7, 15);
            this.ctl_pnlLinePrint.Name = "ctl_pnlLinePrint";
            this.ctl_pnlLinePrint.Size = new System.Drawing.Size(279, 458);
            this.ctl_pnlLinePrint.TabIndex = 0;
            // 
            // ctl_butPageApply2
            // 
            this.ctl_butPageApply2.Location = new System.Drawing.Point(35, 389);
            this.ctl_butPageApply2.Name = "ctl_butPageApply2";
            this.ctl_butPageApply2.Size = new System.Drawing.Size(204, 44);
            this.ctl_butPageApply2.TabIndex = 17;
            this.ctl_butPageApply2.Text = "Εφαρμογή Ρυθμίσεων";
            this.ctl_butPageApply2.UseVisualStyleBackColor = true;
            this.ctl_butPageApply2.Click += new System.EventHandler(this.Evn_PageApply_Click);
            // 
            // ctl_LPParastCommentColName
            // 
            this.ctl_LPParastCommentColName.Location = new System.Drawing.Point(13, 346);
            this.ctl_LPParastCommentColName.Name = "ctl_LPParastCommentColName";
            this.ctl_LPParastCommentColName.Size = new System.Drawing.Size(253, 20);
            this.ctl_LPParastCommentColName.TabIndex = 16;
            this.ctl_ttpForm.SetToolTip(this.ctl_LPParastCommentColName, "Το όνομα της στήλης που περιέχει τα σχόλια του παραστατικού.");
            // 
            // ctl_LPParastCommentColNameLabel
            // 
            this.ctl_LPParastCommentColNameLabel.AutoSize = true;
            this.ctl_LPParastCommentColNameLabel.Location = new System.Drawing.Point(10, 330);
            this.ctl_LPParastCommentColNameLabel.Name = "ctl_LPParastCommentColNameLabel";
            this.ctl_LPParastCommentColNameLabel.Size = new System.Drawing.Size(199, 13);
            this.ctl_LPParastCommentColNameLabel.TabIndex = 15;
            this.ctl_LPParastCommentColNameLabel.Text = "Όνομα στήλης σχολίων παραστατικού";
            // 
            // ctl_LPAutoGrownParastComments
            // 
            this.ctl_LPAutoGrownParastComments.AutoSize = true;
            this.ctl_LPAutoGrownParastComments.Location = new System.Drawing.Point(13, 310);
            this.ctl_LPAutoGrownParastComments.Name = "ctl_LPAutoGrownParastComments";
            this.ctl_LPAutoGrownParastComments.Size = new System.Drawing.Size(225, 17);
            this.ctl_LPAutoGrownParastComments.TabIndex = 14;
            this.ctl_LPAutoGrownParastComments.Text = "Επιμήκυνση των σχολίων παραστατικού";
            this.ctl_ttpForm.SetToolTip(this.ctl_LPAutoGrownParastComments, "Το ύψος του σχολίου του παραστατικού προσαρμόζεται αυτόματα σύμφωνα με το περιεχόμενο του (αυτόματη συρρίκνωση αν δεν υπάρχει περιεχόμενο ή επιμήκυνση αν το περιεχόμενο είναι μεγάλο).");
            this.ctl_LPAutoGrownParastComments.UseVisualStyleBackColor = true;
            // 
            // ctl_LPPriceColName
            // 
            this.ctl_LPPriceColName.Location = new System.Drawing.Point(13, 271);
            this.ctl_LPPriceColName.Name = "ctl_LPPriceColName";
            this.ctl_LPPriceColName.Size = new System.Drawing.Size(253, 20);
            this.ctl_LPPriceColName.TabIndex = 13;
            this.ctl_ttpForm.SetToolTip(this.ctl_LPPriceColName, "Το όνομα της στήλης που περιέχει την τιμή μονάδος.");
            // 
            // ctl_LPPriceColNameLabel
            // 
            this.ctl_LPPriceColNameLabel.AutoSize = true;
            this.ctl_LPPriceColNameLabel.Location = new System.Drawing.Point(10, 255);
            this.ctl_LPPriceColNameLabel.Name = "ctl_LPPriceColNameLabel";
            this.ctl_LPPriceColNameLabel.Size = new System.Drawing.Size(156, 13);
            this.ctl_LPPriceColNameLabel.TabIndex = 12;
            this.ctl_LPPriceColNameLabel.Text = "Όνομα στήλης τιμής μονάδος";
            // 
            // ctl_LPQuantityColName
            // 
            this.ctl_LPQuantityColName.Location = new System.Drawing.Point(13, 232);
            this.ctl_LPQuantityColName.Name = "ctl_LPQuantityColName";
            this.ctl_LPQuantityColName.Size = new System.Drawing.Size(253, 20);
            this.ctl_LPQuantityColName.TabIndex = 11;
            this.ctl_ttpForm.SetToolTip(this.ctl_LPQuantityColName, "Το όνομα της στήλης που περιέχει την ποσότητα.");
            // 
            // ctl_LPQuantityColNameLabel
            // 
            this.ctl_LPQuantityColNameLabel.AutoSize = true;
            this.ctl_LPQuantityColNameLabel.Location = new System.Drawing.Point(10, 216);
            this.ctl_LPQuantityColNameLabel.Name = "ctl_LPQuantityColNameLabel";
            this.ctl_LPQuantityColNameLabel.Size = new System.Drawing.Size(139, 13);
            this.ctl_LPQuantityColNameLabel.TabIndex = 10;
            this.ctl_LPQuantityColNameLabel.Text = "Όνομα στήλης ποσότητας";
            // 
            // ctl_LPDetailCommentColName
            // 
            this.ctl_LPDetailCommentColName.Location = new System.Drawing.Point(13, 145);
            this.ctl_LPDetailCommentColName.Name = "ctl_LPDetailCommentColName";
            this.ctl_LPDetailCommentColName.Size = new System.Drawing.Size(253, 20);
            this.ctl_LPDetailCommentColName.TabIndex = 9;
            this.ctl_ttpForm.SetToolTip(this.ctl_LPDetailCommentColName, "Το όνομα της στήλης που περιέχει τα σχόλια των λεπτομερειών.");
            // 
            // ctl_LPNewLineForMoreQuantity
            // 
            this.ctl_LPNewLineForMoreQuantity.Location = new System.Drawing.Point(13, 171);
            this.ctl_LPNewLineForMoreQuantity.Name = "ctl_LPNewLineForMoreQuantity";
            this.ctl_LPNewLineForMoreQuantity.Size = new System.Drawing.Size(253, 42);
            this.ctl_LPNewLineForMoreQuantity.TabIndex = 8;
            this.ctl_LPNewLineForMoreQuantity.Text = "Απόκρυψη ποσότητας και τιμής μονάδος για μοναδιαίες ποσότητες";
            this.ctl_ttpForm.SetToolTip(this.ctl_LPNewLineForMoreQuantity, "Αν η ποσότητα πώλησης είναι διαφορετική από την μονάδα,  τότε αγνοούνται η ποσότητα και η τιμή μονάδος για εξοικονόμηση χαρτιού εκτύπωσης. ");
            this.ctl_LPNewLineForMoreQuantity.UseVisualStyleBackColor = true;
            // 
            // ctl_LPDetailCommentColNameLabel
            // 
            this.ctl_LPDetailCommentColNameLabel.AutoSize = true;
            this.ctl_LPDetailCommentColNameLabel.Location = new System.Drawing.Point(10, 129);
            this.ctl_LPDetailCommentColNameLabel.Name = "ctl_LPDetailCommentColNameLabel";
            this.ctl_LPDetailCommentColNameLabel.Size = new System.Drawing.Size(197, 13);
            this.ctl_LPDetailCommentColNameLabel.TabIndex = 7;
            this.ctl_LPDetailCommentColNameLabel.Text = "Όνομα στήλης σχολίων λεπτομερειών";
            // 
            // ctl_LPAutoGrownDetailComments
            // 
            this.ctl_LPAutoGrownDetailComments.AutoSize = true;
            this.ctl_LPAutoGrownDetailComments.Location = new System.Drawing.Point(13, 103);
            this.ctl_LPAutoGrownDetailComments.Name = "ctl_LPAutoGrownDetailComments";
            this.ctl_LPAutoGrownDetailComments.Size = new System.Drawing.Size(226, 17);
            this.ctl_LPAutoGrownDetailComments.TabIndex = 5;
            this.ctl_LPAutoGrownDetailComments.Text = "Επιμήκυνση των σχολίων λεπτομερειών ";
            this.ctl_ttpForm.SetToolTip(this.ctl_LPAutoGrownDetailComments, "Τα σχόλια των λεπτομερειών που το περιεχόμενο τους είναι μεγάλο, επιμηκύνονται αυτόματα για να εκτυπωθεί ολόκληρο.");
            this.ctl_LPAutoGrownDetailComments.UseVisualStyleBackColor = true;
            // 
            // ctl_LPIgnoreEmptyDetailComments
            // 
            this.ctl_LPIgnoreEmptyDetailComments.AutoSize = true;
            this.ctl_LPIgnoreEmptyDetailComments.Location = new System.Drawing.Point(13, 80);
            this.ctl_LPIgnoreEmptyDetailComments.Name = "ctl_LPIgnoreEmptyDetailComments";
            this.ctl_LPIgnoreEmptyDetailComments.Size = new System.Drawing.Size(230, 17);
            this.ctl_LPIgnoreEmptyDetailComments.TabIndex = 4;
            this.ctl_LPIgnoreEmptyDetailComments.Text = "Διαγραφή κενών σχολίων  λεπτομερειών";
            this.ctl_ttpForm.SetToolTip(this.ctl_LPIgnoreEmptyDetailComments, "Τα σχόλια των λεπτομερειών που δεν έχουν τιμή αγνοούνται και δεν προσμετρούνται στο μήκος της σελίδας.");
            this.ctl_LPIgnoreEmptyDetailComments.UseVisualStyleBackColor = true;
            // 
            // ctl_LPLineOffsetLabel
            // 
            this.ctl_LPLineOffsetLabel.AutoSize = true;
            this.ctl_LPLineOffsetLabel.Location = new System.Drawing.Point(10, 49);
            this.ctl_LPLineOffsetLabel.Name = "ctl_LPLineOffsetLabel";
            this.ctl_LPLineOffsetLabel.Size = new System.Drawing.Size(169, 13);
            this.ctl_LPLineOffsetLabel.TabIndex = 3;
            this.ctl_LPLineOffsetLabel.Text = "Απόσταση μεταξύ των γραμμών";
            // 
            // ctl_LPLineOffset
            // 
            this.ctl_LPLineOffset.Location = new System.Drawing.Point(185, 46);
            this.ctl_LPLineOffset.Name = "ctl_LPLineOffset";
            this.ctl_LPLineOffset.Size = new System.Drawing.Size(81, 20);
            this.ctl_LPLineOffset.TabIndex = 2;
            this.ctl_ttpForm.SetToolTip(this.ctl_LPLineOffset, "Η απόσταση σε Pixel που θα υπάρχει μεταξύ των γραμμών.");
            // 
            // ctl_LPUse
            // 
            this.ctl_LPUse.AutoSize = true;
            this.ctl_LPUse.Location = new System.Drawing.Point(13, 15);
            this.ctl_LPUse.Name = "ctl_LPUse";
            this.ctl_LPUse.Size = new System.Drawing.Size(212, 17);
            this.ctl_LPUse.TabIndex = 1;
            this.ctl_LPUse.Text = "Ενεργοποίηση γραμμικής εκτύπωσης ";
            this.ctl_ttpForm.SetToolTip(this.ctl_LPUse, "Ενεργοποιεί την εκτύπωση σε εκτυπωτή γραμμής με χαρτί σε ρολό (π.χ. θερμικός). Όλα τα στοιχεία της εκτύπωσης πρέπει να χαρακτηρίζονται σαν PageHeader  ή Detail ή PageFooter. ");
            this.ctl_LPUse.UseVisualStyleBackColor = true;
            // 
            // Frm_Properties
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(302, 507);
            this.ControlBox = false;
            this.Controls.Add(this.ctl_tabPropeties);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.MaximizeBox = false;
            this.Name = "Frm_Properties";
            this.Text = "Ιδιότητες";
            this.Deactivate += new System.EventHandler(this.Evn_Form_Deactivate);
            this.ctl_tabPropeties.ResumeLayout(false);
            this.ctl_tabPropItem.ResumeLayout(false);
            this.panel1.ResumeLayout(false);
            this.panel7.ResumeLayout(false);
            this.panel7.PerformLayout();
            this.panel2.ResumeLayout(false);
            this.panel2.PerformLayout();
            this.panel6.ResumeLayout(false);
            this.panel4.ResumeLayout(false);
            this.panel3.ResumeLayout(false);
            this.ctl_tabUserColumn.ResumeLayout(false);
            this.ctl_pnlUserControlMain.ResumeLayout(false);
            this.ctl_tabPropPage.ResumeLayout(false);
            this.ctl_pnlPage.ResumeLayout(false);
            this.ctl_pnlPage.PerformLayout();
            this.ctl_grpPageOrientation.ResumeLayout(false);
            this.ctl_grpPageOrientation.PerformLayout();
            this.ctl_tabLinePrint.ResumeLayout(false);
            this.ctl_pnlLinePrint.ResumeLayout(false);
            this.ctl_pnlLinePrint.PerformLayout();
            this.ResumeLayout(false);
        }

        #endregion

        #region Αρχικοποίηση

        /// <summary>
        /// Function που γίνεται η αρχικοποίηση του object.
        /// </summary>
        private void InitializeClass()
        {
            // Any failure during setup is shown in a message box and not rethrown, so the form
            // opens with whatever was set up before the failure.
            try
            {
                // Set before the page is shown, because the page values are formatted in this
                // unit.
                m_MetricUnit = GraphicsMetricUnit.PixelsToImage;

                // Every new form starts from an A4 page until the caller replaces it.
                m_Page = PageSetup.PageToA4Size;
                // Solbetor_DisplayPage reads both m_Page and m_MetricUnit, so both have to be
                // assigned above this call.
                Solbetor_DisplayPage();

                // The combos hold enum names, so the Leave handlers can turn the text back into a
                // value with Enum.Parse.
                ctl_cboProSource.Items.AddRange(Enum.GetNames(typeof(ReportItemSource)));
                // ctl_cboProSourceValue is editable, so these names are offered as choices while
                // any typed text is still saved as the source value.
                ctl_cboProSourceValue.Items.AddRange(Enum.GetNames(typeof(ReportDefColums)));
                // Evn_ProTextAlign_Leave turns this combo's text back into a TextAlign with
                // Enum.Parse.
                ctl_cboProTextAlign.Items.AddRange(Enum.GetNames(typeof(TextAlign)));
                // Evn_ProPrint_Leave parses this combo's text back into a ReportItemPrint.
                ctl_cboProPrint.Items.AddRange(Enum.GetNames(typeof(ReportItemPrint)));
                // The colour lists hold KnownColor names, the same names Color.FromName reads back
                // in the colour Leave handlers.
                ctl_cboProForeColor.Items.AddRange(Enum.GetNames(typeof(KnownColor)));
                // Same names for the back colour, read back by Evn_ProBackColor_Leave.
                ctl_cboProBackColor.Items.AddRange(Enum.GetNames(typeof(KnownColor)));

                // Starts empty; items arrive when callers add them to the collection returned by
                // Solbetor_ReportItems.
                m_ReportItems = new ReportItemsCollection();
                // Subscribed before any item is added, so each item added later appears in the
                // names combo.
                m_ReportItems.CollectionChanged +=
                    new Collections.CollectionListChangeEventHandler(Evn_ReportItems_CollectionChanged);

                // Created once here and reused on each click of the font button, so its settings
                // carry over between items unless reseeded.
                m_FontDialong = new FontDialog();
                // Default font for the dialog until an item's own font is loaded into it.
                m_FontDialong.Font = new Font(new FontFamily("Arial"), 10.0F, FontStyle.Regular);
                // Colour is shown so the dialog can also set the item's fore colour.
                m_FontDialong.ShowColor = true;

                // These three lists hold the enum names that the user column handlers parse back
                // with Enum.Parse.
                ctl_cboUCStartupEvery.Items.AddRange(Enum.GetNames(typeof(UserColStartupEvery)));
                ctl_cboUCStartupFrom.Items.AddRange(Enum.GetNames(typeof(UserColStartupFrom)));
                // Evn_UCColumnType_SelectedIndexChanged and Evn_UCColumnType_Leave both parse
                // names from this list.
                ctl_cboUCColumnType.Items.AddRange(Enum.GetNames(typeof(UserColColumnType)));
                // Made after the enum lists are filled so the user column tab can show a blank
                // column.
                m_UserColumns = new UserColumnCollection();
            }
            catch (Exception Ex)
            {
                // The error is shown under the form setup title and not rethrown.
                MessageBox.Show(Ex.Message, "Αρχικοποίηση Φόρμας", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }

        /// <summary>
        /// Functio που εμφανίζει την εξεταζόμενη ReportItem στο block των properties.
        /// </summary>
        /// <param name="pm_ItemName">Τo όνομα της ReportItem.</param>
        private void Solbetor_DisplayReportItemProps(String pm_ItemName)
        {
            // A missing name gives a blank Text item at 0,0 so the controls are cleared rather
            // than left showing the previous item.
            ReportItem mtReportItem = Solbetor_ReportItems[pm_ItemName];
            if (mtReportItem == null) mtReportItem = new ReportItem(0, 0, ReportItemSource.Text);

            // Setting the name box also sets the key every item Leave handler uses, so this line
            // decides which item later edits reach.
            ctl_lbxProName.Text = mtReportItem.Name;
            // When the name differs from the current selection this raises
            // Evn_ProSource_SelectedIndexChanged, which enables the fields that suit the item's
            // source.
            ctl_cboProSource.SelectedItem = mtReportItem.Source.ToString();
            // The table name is shown even when the source is not Field, in which case its box is
            // disabled.
            ctl_lbxProTableName.Text = mtReportItem.TableName;
            // Text is used, not SelectedItem, because the stored value need not be one of the
            // listed names.
            ctl_cboProSourceValue.Text = mtReportItem.SourceValue;
            // Shown as an integer; Evn_ProDetailLine_Leave parses it back with
            // Format.Field.ToInt32.
            ctl_lbxProDetailLine.Text = mtReportItem.DetailLine.ToString();

            // ctl_lbxProGrammi takes the vertical position and ctl_lbxProStili the horizontal one,
            // both formatted in m_MetricUnit.
            ctl_lbxProGrammi.Text = mtReportItem.Location.GetVerticalMetricUnitText(m_MetricUnit);
            ctl_lbxProStili.Text = mtReportItem.Location.GetHorizontalMetricUnitText(m_MetricUnit);
            // Width goes to ctl_lbxProPlatos and height to ctl_lbxProYpsos, the same pairing the
            // Leave handlers use when reading them back.
            ctl_lbxProPlatos.Text = mtReportItem.Size.GetHorizontalMetricUnitText(m_MetricUnit);
            ctl_lbxProYpsos.Text = mtReportItem.Size.GetVerticalMetricUnitText(m_MetricUnit);

            // The DOS line and column are shown after the metric value, for example ", 12".
            ctl_lblProDosGrammi.Text = string.Format(", {0}", mtReportItem.Location.GetDosLine());
            ctl_lblProDosStili.Text = string.Format(", {0}", mtReportItem.Location.GetDosColumn());
            // The width is shown twice: in columns of normal-size print characters and in columns
            // of the character size that matches this font size, as "normal = scaled".
            DosPrintCharSize DosChrSize = Dimension.DosPrintChrSize(mtReportItem.FontSize);
            ctl_lblProDosPlatos.Text = string.Format("{0} = {1}",
                mtReportItem.Size.GetDosColumn(DosPrintCharSize.Normal),
                mtReportItem.Size.GetDosColumn(DosChrSize));

            // Print and text alignment are selected by enum name, so each stored value matches
            // exactly one list entry.
            ctl_cboProPrint.SelectedItem = mtReportItem.Print.ToString();
            ctl_lbxProFormat.Text = mtReportItem.Format;
            ctl_lbxProLenght.Text = mtReportItem.Lenght.ToString();
            ctl_cboProTextAlign.SelectedItem = mtReportItem.TextAlign.ToString();
            // Font values are only shown here; they are written back solely by
            // Evn_ProFontSelect_Click.
            ctl_lbxProFontName.Text = mtReportItem.FontName;
            ctl_lbxProFontSize.Text = mtReportItem.FontSize.ToString();
            // Both flags are copied as stored; with AutoCheck off, checking one radio does not
            // clear the other, so the stored pair is shown as it is.
            ctl_radProFontRegular.Checked = mtReportItem.FontRegular;
            ctl_radProFontBold.Checked = mtReportItem.FontBold;
            ctl_cheProFontItalic.Checked = mtReportItem.FontItalic;
            ctl_cheProFontStrikeout.Checked = mtReportItem.FontStrikeout;
            ctl_cheProFontUnderline.Checked = mtReportItem.FontUnderline;
            // The colour's name is put in the combo text so the entry with that known colour name
            // is shown.
            ctl_cboProForeColor.Text = mtReportItem.ForeColor.Name;
            ctl_cboProBackColor.Text = mtReportItem.BackColor.Name;
            // Only the local reference is cleared; the item stays in the collection.
            mtReportItem = null;
        }

        /// <summary>
        /// Function που δημιουργεί, αν χρειάζεται, την UserColumn της τρέχουσας ReportItem και την εμφανίζει.
        /// </summary>
        private void Solbetor_CreateUserColIfNeedAndDsp()
        {
            // Works from the name box, not the combo, so it follows the item the panel is showing.
            String mtItemName = ctl_lbxProName.Text;
            // Returns for names not in the collection, which covers the empty panel before
            // anything is selected.
            if (!m_ReportItems.Contains(mtItemName)) return;

            // The source is read from the stored item, so a new source counts here only after
            // Evn_ProSource_Leave has saved it.
            if (m_ReportItems[mtItemName].Source == ReportItemSource.UserItem)
            {
                // Creates the user column lazily the first time a UserItem is shown, so an item
                // gets one only once its source is UserItem.
                if (!m_UserColumns.Contains(mtItemName))
                {
                    // Add creates the column and the name is set right after, so the column is
                    // found under the item's name from then on.
                    UserColumn mtUserColumn = m_UserColumns.Add();
                    mtUserColumn.Name = mtItemName;
                }
            }
            else
            {
                // For other sources an empty name is passed, so the user column tab shows a blank
                // default column and its Leave handlers find no column to write to.
                mtItemName = "";
            }
            // Shows the item's own column, or a blank one when the name was cleared above.
            Solbetor_DisplayUserColProps(mtItemName);
        }

        /// <summary>
        /// Function που εμφανίζει την εξεταζόμενη UserColumn στο block των ιδιοτήτων της.
        /// </summary>
        /// <param name="pm_ItemName">Τo όνομα της UserColumn.</param>
        private void Solbetor_DisplayUserColProps(String pm_ItemName)
        {
            // An empty or unknown name gives a blank default column, so the tab is cleared.
            UserColumn mtUserColumn = Solbetor_UserColumns[pm_ItemName];
            if (mtUserColumn == null) mtUserColumn = new UserColumn();

            // This read-only box is the key all user column Leave and drag handlers look up, so
            // showing a blank column here makes them write nothing.
            ctl_lbxUCName.Text = mtUserColumn.Name;
            // StartupEvery has no selection handler, so setting it only changes what is shown.
            ctl_cboUCStartupEvery.SelectedItem = mtUserColumn.StartupEvery.ToString();
            // When the value differs from the current one, this raises
            // Evn_UCStartupFrom_SelectedIndexChanged, which enables the start-up table only for
            // Field.
            ctl_cboUCStartupFrom.SelectedItem = mtUserColumn.StartupFrom.ToString();
            ctl_lbxUCStartUpTable.Text = mtUserColumn.StartUpTable;
            ctl_lbxUCStartUpFieldOrValue.Text = mtUserColumn.StartUpFieldOrValue;
            // Likewise raises Evn_UCColumnType_SelectedIndexChanged on a change, which enables the
            // operand boxes that suit the column type.
            ctl_cboUCColumnType.SelectedItem = mtUserColumn.ColumnType.ToString();
            ctl_lbxUCFirstTable.Text = mtUserColumn.FirstTable;
            ctl_lbxUCFirstFieldOrCol.Text = mtUserColumn.FirstFieldOrCol;
            ctl_lbxUCSecondTable.Text = mtUserColumn.SecondTable;
            ctl_lbxUCSecondFieldOrCol.Text = mtUserColumn.SecondFieldOrCol;
            mtUserColumn = null;
        }

        /// <summary>
        /// Shared key handling runs first; if it consumes the key, the form's own processing is
        /// skipped.
        /// </summary>
        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            // A true result ends processing here, so the base form never sees the key.
            if (AlnoLin.Program.ProgramUtils.FormProcessCmdKey(keyData, this)) return true;
            return base.ProcessCmdKey(ref msg, keyData);
        }

        #region Funtions που είναι συμβατές με την GraphicsMetricUnit.PixelsToImage

        /// <summary> function για να εμφανίσουμε την 'τρέχουσα' PageSetup.
        /// </summary>
        public void Solbetor_DisplayPage()
        {
            // Page width and height are shown in the current unit; Evn_PageApply_Click reads them
            // back in the same unit.
            ctl_lbxPageHeight.Text = m_Page.PageSize.GetVerticalMetricUnitText(m_MetricUnit);
            // Width goes to ctl_lbxPageWidth in horizontal units and height to ctl_lbxPageHeight
            // in vertical units.
            ctl_lbxPageWidth.Text = m_Page.PageSize.GetHorizontalMetricUnitText(m_MetricUnit);

            // Orientation only sets the radio buttons; it takes effect on the page through Apply.
            if (m_Page.Orientation == System.Windows.Forms.Orientation.Vertical)
            {
                // These two radios keep AutoCheck on, so checking one in code clears the other.
                ctl_radPageOrientVert.Checked = true;
            }
            else
            {
                ctl_radPageOrientHoriz.Checked = true;
            }

            // Colour printing and the background image path are shown as stored; Apply writes them
            // back.
            ctl_chePageColorPrint.Checked = m_Page.Color;
            ctl_lbxPageBackImage.Text = m_Page.BackgroundImage;

            // The line print controls mirror, one for one, the properties Evn_PageApply_Click
            // writes back.
            ctl_LPUse.Checked = m_Page.LPUse;
            // The offset is formatted with Format.Field and parsed back with Format.Field.ToInt32
            // on Apply.
            ctl_LPLineOffset.Text = Format.Field.ToString(m_Page.LPLineOffset);
            ctl_LPIgnoreEmptyDetailComments.Checked = m_Page.LPIgnoreEmptyDetailComments;
            ctl_LPAutoGrownDetailComments.Checked = m_Page.LPAutoGrownDetailComments;
            ctl_LPDetailCommentColName.Text = m_Page.LPDetailCommentColName;
            ctl_LPNewLineForMoreQuantity.Checked = m_Page.LPNewLineForMoreQuantity;
            ctl_LPQuantityColName.Text = m_Page.LPQuantityColName;
            ctl_LPPriceColName.Text = m_Page.LPPriceColName;
            ctl_LPAutoGrownParastComments.Checked = m_Page.LPAutoGrownParastComments;
            ctl_LPParastCommentColName.Text = m_Page.LPParastCommentColName;
        }

        #region Accessors

        /// <summary>Property για την μονάδα μέτρησης με την οποία εμφανίζονται οι διαστάσεις της σελίδας και των στοιχείων.
        /// </summary>
        public GraphicsMetricUnit Solbetor_MetricUnit
        {
            set
            {
                // Changing the unit redraws the page and the current item so every field is shown
                // in the new unit.
                m_MetricUnit = value;
                Solbetor_DisplayPage();
                // Uses the names combo text, so with nothing selected the panel is cleared with
                // the blank item.
                Solbetor_DisplayReportItemProps(ctl_cboProNames.Text);
            }
            get { return m_MetricUnit; }
        }

        /// <summary>Function που επιτρέπει την φόρμα να χρησιμοποιηθεί από κάποια άλλη φόρμα για την λήψη της PageSetup.
        /// </summary>
        public PageSetup Solbetor_Page
        {
            // Returns the same object the page tab edits, so changes made by Apply are seen
            // through it.
            get { return m_Page; }
        }

        /// <summary>Function που επιτρέπει την φόρμα να χρησιμοποιηθεί από κάποια άλλη φόρμα για την λήψη της συλλογής με τα ReportItems.
        /// </summary>
        public ReportItemsCollection Solbetor_ReportItems
        {
            // Callers add items to this collection; each add raises CollectionChanged, which puts
            // the item's name in ctl_cboProNames.
            get { return m_ReportItems; }
        }

        /// <summary>Function που για να καθορίσει ποιο είναι το τρέχoν ReportItem.
        /// </summary>
        /// <param name="pm_ItemToSelect">Το ReportItem που θα γίνει το τρέχoν.</param>
        public void Solbetor_SelectReportItem(ReportItem pm_ItemToSelect)
        {
            // Fires SelectedIndexChanged, so the panel and listeners update as for a user choice.
            // A name not in the combo leaves the selection unchanged.
            ctl_cboProNames.SelectedItem = pm_ItemToSelect.Name;
        }

        /// <summary>Function που για να καθορίσει ότι το τρέχoν ReportItem αυτό που είναι επιλεγμένο απ' το ComboBox ctl_cboProNames.
        /// </summary>
        public void Solbetor_SelectReportItem()
        {
            // Redraws the panel for the combo's current item without raising the selected event.
            String mtItemName = ctl_cboProNames.Text;
            // Same redraw the names combo runs, but it neither raises Solbetor_ItemSelected nor
            // touches the user column tab.
            Solbetor_DisplayReportItemProps(mtItemName);
        }

        /// <summary>Function που επιτρέπει την φόρμα να χρησιμοποιηθεί από κάποια άλλη φόρμα για την λήψη της συλλογής με τα UserColumns.
        /// </summary>
        public UserColumnCollection Solbetor_UserColumns
        {
            // Holds a column only for UserItem items that have been shown, since columns are
            // created lazily by Solbetor_CreateUserColIfNeedAndDsp.
            get { return m_UserColumns; }
        }

        #endregion

        #region Event Handlers

        /// <summary> Event Handler που συμβαίνει αφού αλλάξει το Όνομα μιας ReportItem στο Properties Block.
        /// </summary>
        public event ValuesStoreEventHandler Solbetor_ItemNameChanged;

        /// <summary> Event περνά τα ορίσματα Κληθέντος, παλαιό όνομα, νέο όνομα στο Solbetor_ItemNameChanged Event Handler.
        /// </summary>
        private void Solbetor_OnItemNameChanged(ValuesStoreEventArgs pmValueStoreEvArgs)
        {
            // Raised only when someone has subscribed.
            if (Solbetor_ItemNameChanged != null)
                Solbetor_ItemNameChanged(this, pmValueStoreEvArgs);
        }

        /// <summary> Event Handler που συμβαίνει αφού αλλάξει η τρέχουσα  ReportItem στο Properties Block.
        /// </summary>
        public event ValuesStoreEventHandler Solbetor_ItemSelected;

        /// <summary> Event περνά τα ορίσματα Κληθέντος, το νέο όνομα, Αντίστιχη ReportItem στο Solbetor_ItemSelected Event Handler.
        /// </summary>
        private void Solbetor_OnItemSelected(ValuesStoreEventArgs pmValueStoreEvArgs)
        {
            // Raised from the names combo handler and after a rename; the item passed can be null
            // when the name is not in the collection.
            if (Solbetor_ItemSelected != null)
                Solbetor_ItemSelected(this, pmValueStoreEvArgs);
        }

        /// <summary>
        /// Raised by Evn_ProSource_Leave when an item's saved source actually changes.
        /// </summary>
        public event ValuesStoreEventHandler Solbetor_ItemSourceChanged;

        /// <summary> Event περνά τα ορίσματα Κληθέντος, όνομα, παλαιά προέλευση, νέα προέλευση στο Solbetor_ItemSourceChanged Event Handler.
        /// </summary>
        private void Solbetor_OnItemSourceChanged(ValuesStoreEventArgs pmValueStoreEvArgs)
        {
            // As with the other raisers, nothing happens when no one has subscribed.
            if (Solbetor_ItemSourceChanged != null)
                Solbetor_ItemSourceChanged(this, pmValueStoreEvArgs);
        }

        #endregion

        #endregion

        #endregion

        #region Event Handlers

        /// <summary> Event Handler - Μόλις, χαθεί το εστίαση από την φόρμα.
        /// </summary>
        private void Evn_Form_Deactivate(object sender, EventArgs e)
        {
            // Moves focus inside the form when it loses activation, which raises Leave on the
            // focused field so its edit is saved to the item.
            ctl_tabPropeties.Focus();
        }

        #region Event Handler για τα Properties της Page (DATA)

        /// <summary> Event Handler ο κλικ για την εφαρμογή των αλλαγών που έγιναν στην PageSetup .
        /// </summary>
        private void Evn_PageApply_Click(object sender, EventArgs e)
        {
            // Apply reads every page and line print control and writes it into m_Page in one pass.
            float mtDefWidth;
            float mtDefHeight;

            // The page fields are not saved on Leave; they are all read here at once and turned
            // from text to numbers with Format.Field.
            mtDefWidth = Format.Field.ToSingle(ctl_lbxPageWidth.Text);
            // Both sizes are taken from text in m_MetricUnit and converted by Format.Field.
            mtDefHeight = Format.Field.ToSingle(ctl_lbxPageHeight.Text);

            // Values are converted from the displayed unit, so the unit must match the one used to
            // show them.
            m_Page.PageSize.SetHorizontalMetricUnitValue(mtDefWidth, m_MetricUnit);
            m_Page.PageSize.SetVerticalMetricUnitValue(mtDefHeight, m_MetricUnit);
            // Colour printing is taken from the check box as it stands at the moment of the click.
            m_Page.Color = ctl_chePageColorPrint.Checked;

            // Only the horizontal radio is tested; any other state, including neither checked,
            // stores Vertical.
            if (ctl_radPageOrientHoriz.Checked)
            {
                m_Page.Orientation = System.Windows.Forms.Orientation.Horizontal;
            }
            else
            {
                m_Page.Orientation = System.Windows.Forms.Orientation.Vertical;
            }
            // The path is stored as typed; it is neither opened nor checked here.
            m_Page.BackgroundImage = ctl_lbxPageBackImage.Text;

            //Linear Printer
            m_Page.LPUse = ctl_LPUse.Checked;
            // The line offset is in pixels, as its tooltip says.
            m_Page.LPLineOffset = Format.Field.ToInt32(ctl_LPLineOffset.Text);
            // The check boxes and column names below are copied as they are, with no check that
            // the named columns exist.
            m_Page.LPIgnoreEmptyDetailComments = ctl_LPIgnoreEmptyDetailComments.Checked;
            m_Page.LPAutoGrownDetailComments = ctl_LPAutoGrownDetailComments.Checked;
            m_Page.LPDetailCommentColName = ctl_LPDetailCommentColName.Text;
            m_Page.LPNewLineForMoreQuantity = ctl_LPNewLineForMoreQuantity.Checked;
            m_Page.LPQuantityColName = ctl_LPQuantityColName.Text;
            m_Page.LPPriceColName = ctl_LPPriceColName.Text;
            m_Page.LPAutoGrownParastComments = ctl_LPAutoGrownParastComments.Checked;
            m_Page.LPParastCommentColName = ctl_LPParastCommentColName.Text;

            // Redraws the page so the fields show the stored, converted values.
            Solbetor_DisplayPage();
        }

        #endregion

        #region Event Handler για το FONT Block

        /// <summary> Event Handler για κλικ του κουμπιού που ανοίγει το παράθυρο επιλογής γραμματοσειράς.
        /// </summary>
        private void Evn_ProFontSelect_Click(object sender, EventArgs e)
        {
            // Built from the item's four style flags; FontStyle.Regular is zero, so it only serves
            // as the starting value.
            FontStyle Stb;

            // With no current item the dialog is not opened at all.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Example: with FontBold and FontUnderline true, the flags give Regular | Bold |
            // Underline, which equals Bold | Underline.
            Stb = FontStyle.Regular;
            if (m_ReportItems[ctl_lbxProName.Text].FontBold) Stb |= FontStyle.Bold;
            if (m_ReportItems[ctl_lbxProName.Text].FontItalic) Stb |= FontStyle.Italic;
            if (m_ReportItems[ctl_lbxProName.Text].FontUnderline) Stb |= FontStyle.Underline;
            if (m_ReportItems[ctl_lbxProName.Text].FontStrikeout) Stb |= FontStyle.Strikeout;

            // The dialog is seeded from the stored item rather than the panel controls, so it
            // opens showing what is saved even if a panel field was edited but not yet committed
            // by leaving it.
            m_FontDialong.Font =
                new Font(m_ReportItems[ctl_lbxProName.Text].FontName,
                         m_ReportItems[ctl_lbxProName.Text].FontSize,
                         Stb);
            // The colour is seeded too, because ShowColor is on and the colour is copied back
            // below.
            m_FontDialong.Color = m_ReportItems[ctl_lbxProName.Text].ForeColor;

            // The result of ShowDialog is not checked, so Cancel still copies the dialog's current
            // font and colour back; that is the seeded value, so the item stays unchanged in
            // effect.
            m_FontDialong.ShowDialog(this);

            // Each font property is written both to the panel control and to the item, because the
            // font controls are read-only and have AutoCheck off, so they never commit anything on
            // their own.
            ctl_lbxProFontName.Text = m_FontDialong.Font.Name;
            m_ReportItems[ctl_lbxProName.Text].FontName = m_FontDialong.Font.Name;
            // The size comes back as the dialog font's float size and is shown with its default
            // ToString format.
            ctl_lbxProFontSize.Text = m_FontDialong.Font.Size.ToString();
            m_ReportItems[ctl_lbxProName.Text].FontSize = m_FontDialong.Font.Size;
            // The fore colour set in the dialog goes both to the colour combo and to the item.
            ctl_cboProForeColor.Text = m_FontDialong.Color.Name;
            m_ReportItems[ctl_lbxProName.Text].ForeColor = m_FontDialong.Color;

            // The item keeps Regular and Bold as two separate flags; both are set here so that
            // exactly one of them is true, matching the two radio buttons.
            if (m_FontDialong.Font.Bold)
            {
                ctl_radProFontRegular.Checked = false;
                ctl_radProFontBold.Checked = true;
                m_ReportItems[ctl_lbxProName.Text].FontRegular = false;
                m_ReportItems[ctl_lbxProName.Text].FontBold = true;
            }
            else
            {
                ctl_radProFontRegular.Checked = true;
                ctl_radProFontBold.Checked = false;
                m_ReportItems[ctl_lbxProName.Text].FontRegular = true;
                m_ReportItems[ctl_lbxProName.Text].FontBold = false;
            }

            // Italic, underline and strikeout are single flags, so each simply follows the dialog
            // font.
            ctl_cheProFontItalic.Checked = m_FontDialong.Font.Italic;
            m_ReportItems[ctl_lbxProName.Text].FontItalic = m_FontDialong.Font.Italic;
            ctl_cheProFontUnderline.Checked = m_FontDialong.Font.Underline;
            m_ReportItems[ctl_lbxProName.Text].FontUnderline = m_FontDialong.Font.Underline;
            ctl_cheProFontStrikeout.Checked = m_FontDialong.Font.Strikeout;
            m_ReportItems[ctl_lbxProName.Text].FontStrikeout = m_FontDialong.Font.Strikeout;
        }

        /// <summary> Event Handler για λήξη του Text για την πλακέτα ForeColor του Font Block.
        /// </summary>
        private void Evn_ProForeColor_Leave(object sender, EventArgs e)
        {
            // All item Leave handlers share this guard: with no current item they write nothing.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            String mtKnownColorName = ctl_cboProForeColor.Text;
            // An unknown name gives Color.FromName a colour that is not known, with no exception.
            m_ReportItems[ctl_lbxProName.Text].ForeColor =
                System.Drawing.Color.FromName(mtKnownColorName);
        }

        /// <summary> Event Handler για λήξη του Text για την πλακέτα BackColor του Font Block.
        /// </summary>
        private void Evn_ProBackColor_Leave(object sender, EventArgs e)
        {
            // Same guard as the fore colour handler: with no current item nothing is written.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Read back as a colour name, matching the KnownColor names the list was filled with.
            String mtKnownColorName = ctl_cboProBackColor.Text;
            m_ReportItems[ctl_lbxProName.Text].BackColor =
                System.Drawing.Color.FromName(mtKnownColorName); ;
        }

        #endregion

        #region Event Handler για το Name Block

        /// <summary> Event Handler για αλλαγή της επιλογής στο ctl_cboProNames για εμφάνιση των Props της αντίστοιχης PageItem.
        /// </summary>
        private void Evn_ProNames_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Redraws the panel, tells listeners about the new current item, then makes sure a
            // UserItem has its user column; the user column tab follows the selection in this
            // order.
            String mtItemName = ctl_cboProNames.Text;
            // Shows the chosen item; the combo text is empty when nothing is selected, which gives
            // the blank item.
            Solbetor_DisplayReportItemProps(mtItemName);
            // The indexer returns null for a name not in the collection, so listeners can receive
            // a null item.
            Solbetor_OnItemSelected(new ValuesStoreEventArgs(Solbetor_ReportItems[mtItemName]));
            // Reads ctl_lbxProName, which the redraw above has just set, so it must run after it.
            Solbetor_CreateUserColIfNeedAndDsp();
        }

        /// <summary> Event Handler για αλλαγή της collection ReportItems.
        /// </summary>
        private void Evn_ReportItems_CollectionChanged(object oSenter, CollectionListChangeEventArgs oEvArgs)
        {
            // Keeps the names combo in step with the item collection; other list actions are
            // ignored, so only Add and Remove change the combo.
            String mtItemName;
            // On Add the element is cast to ReportItem and its current name added; the sorted
            // combo puts it in order.
            if (oEvArgs.ListAction == CollectionListChangeAction.Add)
            {
                mtItemName = ((ReportItem)oEvArgs.ListElement).Name;
                ctl_cboProNames.Items.Add(mtItemName);
                return;
            }
            if (oEvArgs.ListAction == CollectionListChangeAction.Remove)
            {
                mtItemName = ((ReportItem)oEvArgs.ListElement).Name;
                // Removal goes by name string, so it finds the entry only while the item's name
                // still matches the combo text.
                ctl_cboProNames.Items.Remove(mtItemName);
                return;
            }
        }

        /// <summary> Event Handler για λήξη του Όνομα του Στοιχείου του Report.
        /// </summary>
        private void Evn_ProName_Leave(object sender, EventArgs e)
        {
            // The old name comes from the names combo and the new one from the name box; the combo
            // still holds the previous selection until the rename is applied below.
            String mtOldName = ctl_cboProNames.Text;
            // The name box holds the edit that is not yet applied.
            String mtNewName = ctl_lbxProName.Text;

            // An empty name is refused, and the box is not reset, so the message shows again on
            // each Leave until a name is typed.
            if (mtOldName == String.Empty ||
                mtNewName == String.Empty)
            {
                // The message is shown and nothing is changed.
                MessageBox.Show("Το όνομα ενός στοιχείου δεν πρέπει να έχει κενή τιμή.", "Ονομα Στοιχείου", MessageBoxButtons.OK, MessageBoxIcon.Error);
                return;
            }

            // Leaving the box without a change is a no-op, so no events are raised.
            if (mtOldName == mtNewName) return;

            // Names are keys in both collections, so a duplicate would make two items share one
            // lookup; the box is put back to the old name.
            if (m_ReportItems.Contains(mtNewName))
            {
                // Duplicate name: the message is shown and no rename happens.
                MessageBox.Show("Το όνομα αυτό υπάρχει στη συλλογή.", "Ονομα Στοιχείου", MessageBoxButtons.OK, MessageBoxIcon.Error);
                ctl_lbxProName.Text = mtOldName;
                return;
            }

            // The item is fetched under the old name, before its name changes.
            ReportItem mtReportItem = m_ReportItems[mtOldName];
            mtReportItem.Name = mtNewName;

            //Collections
            UserColumn mtUserColumn = m_UserColumns[mtOldName];
            // The user column, when one exists, takes the new name too, keeping the shared key
            // aligned in both collections.
            if (mtUserColumn != null)
                mtUserColumn.Name = mtNewName;

            //Controls
            ctl_cboProNames.Items.Remove(mtOldName);
            ctl_cboProNames.Items.Add(mtNewName);
            // Selecting the new name runs Evn_ProNames_SelectedIndexChanged, which redraws the
            // panel from the renamed item.
            ctl_cboProNames.SelectedItem = mtNewName;

            // Subscribers receive the old name, the new name and the item, so they can re-key
            // their own lookups before the selection event below.
            Solbetor_OnItemNameChanged(new ValuesStoreEventArgs(
                mtOldName,
                mtNewName,
                mtReportItem));
            // Raised here as well, with the renamed item.
            Solbetor_OnItemSelected(new ValuesStoreEventArgs(mtReportItem));
        }

        #endregion

        #region Event Handler για το Source Block

        /// <summary> Event Handler για αλλαγή της επιλογής στο ctl_cboProSource για ενεργοποίηση ενεργοποιήσει η απενεργοποίηση στοιχείων.
        /// </summary>
        private void Evn_ProSource_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only enables or disables controls; the source is saved to the item on Leave.
            String mtItemStr = ctl_cboProSource.Text;
            // The combo is a drop-down list of ReportItemSource names, so its text parses back to
            // a source.
            switch ((ReportItemSource)Enum.Parse(
                typeof(ReportItemSource), mtItemStr))
            {
                // Only a Field source uses a table name.
                case ReportItemSource.Field:
                    // Field source: table and value are enabled, the user column panel is not.
                    ctl_lbxProTableName.TextBox.Enabled = true;
                    ctl_cboProSourceValue.Enabled = true;
                    ctl_pnlUserControlMain.Enabled = false;
                    break;

                // Text source: only the value is enabled; there is no table.
                case ReportItemSource.Text:
                    ctl_lbxProTableName.TextBox.Enabled = false;
                    ctl_cboProSourceValue.Enabled = true;
                    ctl_pnlUserControlMain.Enabled = false;
                    break;

                // ReportItem source gets the same enabling as Text.
                case ReportItemSource.ReportItem:
                    ctl_lbxProTableName.TextBox.Enabled = false;
                    ctl_cboProSourceValue.Enabled = true;
                    ctl_pnlUserControlMain.Enabled = false;
                    break;

                // UserItem and any other source use the user column tab instead of a value.
                default:
                    ctl_lbxProTableName.TextBox.Enabled = false;
                    ctl_cboProSourceValue.Enabled = false;
                    ctl_pnlUserControlMain.Enabled = true;
                    break;
            }
        }

        /// <summary> Event Handler για λήξη του Προέλευση του Στοιχείου του Report.
        /// </summary>
        private void Evn_ProSource_Leave(object sender, EventArgs e)
        {
            // Same guard as every item Leave handler.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            ReportItemSource mtOldSource;
            String mtSourceStr;
            ReportItemSource mtNewSource;

            // The old source is read first so the event can report both values.
            mtOldSource = m_ReportItems[ctl_lbxProName.Text].Source;

            mtSourceStr = ctl_cboProSource.Text;
            // Parses the enum name chosen in the drop-down list.
            mtNewSource = (ReportItemSource)Enum.Parse(
                typeof(ReportItemSource), mtSourceStr);

            // The source is saved before the event, so listeners already see the new value on the
            // item.
            m_ReportItems[ctl_lbxProName.Text].Source = mtNewSource;

            // The event is raised only on a real change, with name, old and new source.
            if (mtOldSource != mtNewSource)
            {
                Solbetor_OnItemSourceChanged(new ValuesStoreEventArgs(ctl_lbxProName.Text, mtOldSource, mtNewSource));
            }
        }

        /// <summary> Event Handler για λήξη του Πίνακα Προέλευση του Στοιχείου του Report.
        /// </summary>
        private void Evn_ProTableName_Leave(object sender, EventArgs e)
        {
            // Same guard as every item Leave handler.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            String mtTableName = ctl_lbxProTableName.Text;
            // Stored as typed, including empty text, whatever the source.
            m_ReportItems[ctl_lbxProName.Text].TableName = mtTableName;
        }

        /// <summary> Event Handler για λήξη του Τιμή Προέλευσης του Στοιχείου του Report.
        /// </summary>
        private void Evn_ProSourceValue_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Free text from the editable combo, stored without checking it against the listed
            // names.
            String mtSourceValue = ctl_cboProSourceValue.Text;
            m_ReportItems[ctl_lbxProName.Text].SourceValue = mtSourceValue;
        }

        /// <summary> Event Handler για λήξη του πλαισίου Το νούμερο της γραμμής στον εκτυπώτη dot-matrix.
        /// </summary>
        private void Evn_ProDetailLine_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            String mtDosLineStr = ctl_lbxProDetailLine.Text;
            // The text is turned into an int with Format.Field. By the tooltip, a value above 0
            // puts the item on that detail line of every page.
            m_ReportItems[ctl_lbxProName.Text].DetailLine = Format.Field.ToInt32(mtDosLineStr);
        }

        #endregion

        #region Event Handler για το Location & Size Block

        /// <summary> Event Handler για λήξη του ctl_lbxProStili.
        /// </summary>
        private void Evn_ProStili_Leave(object sender, EventArgs e)
        {
            // Same guard as every item Leave handler.
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Position and size are read in the unit the panel shows, so they depend on
            // m_MetricUnit.
            float mtDefLeft = Format.Field.ToSingle(ctl_lbxProStili.Text);
            // SetHorizontalMetricUnitValue converts from the shown unit to the stored position.
            m_ReportItems[ctl_lbxProName.Text].Location.SetHorizontalMetricUnitValue(mtDefLeft, m_MetricUnit);
        }

        /// <summary> Event Handler για λήξη του ctl_lbxProGrammi.
        /// </summary>
        private void Evn_ProGrammi_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // The line box carries the vertical position, the counterpart of the column box.
            float mtDefTop = Format.Field.ToSingle(ctl_lbxProGrammi.Text);
            m_ReportItems[ctl_lbxProName.Text].Location.SetVerticalMetricUnitValue(mtDefTop, m_MetricUnit);
        }

        /// <summary> Event Handler για λήξη του ctl_lbxProPlatos.
        /// </summary>
        private void Evn_ProPlatos_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // The width is the horizontal value of Size, in the shown unit.
            float mtWidth = Format.Field.ToSingle(ctl_lbxProPlatos.Text);
            m_ReportItems[ctl_lbxProName.Text].Size.SetHorizontalMetricUnitValue(mtWidth, m_MetricUnit);
        }

        /// <summary> Event Handler για λήξη του ctl_lbxProYpsos.
        /// </summary>
        private void Evn_ProYpsos_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // The height is the vertical value of Size, in the shown unit.
            float mtHeight = Format.Field.ToSingle(ctl_lbxProYpsos.Text);
            m_ReportItems[ctl_lbxProName.Text].Size.SetVerticalMetricUnitValue(mtHeight, m_MetricUnit);
        }

        #endregion

        #region Event Handler για το Print Block

        /// <summary> Event Handler για λήξη του ctl_cboProPrint.
        /// </summary>
        private void Evn_ProPrint_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Text of a drop-down list of ReportItemPrint names.
            String mtItemPrintStr = ctl_cboProPrint.Text;
            // Enum.Parse needs a valid name; the combo is a drop-down list filled with the enum
            // names, so only those can be chosen.
            m_ReportItems[ctl_lbxProName.Text].Print = (ReportItemPrint)Enum.Parse(
                typeof(ReportItemPrint), mtItemPrintStr);
        }

        #endregion

        #region Event Handler για το Format Block

        /// <summary> Event Handler για λήξη του ctl_lbxProFormat.
        /// </summary>
        private void Evn_ProFormat_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            String mtFormat = ctl_lbxProFormat.Text;
            // The format text is stored as typed; it is not checked here.
            m_ReportItems[ctl_lbxProName.Text].Format = mtFormat;
        }

        /// <summary> Event Handler για λήξη του ctl_lbxProLenght.
        /// </summary>
        private void Evn_ProLenght_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            String mtTextLenght = ctl_lbxProLenght.Text;
            // Parsed with Format.Field.ToInt32, like the detail line.
            m_ReportItems[ctl_lbxProName.Text].Lenght = Format.Field.ToInt32(mtTextLenght);
        }

        /// <summary> Event Handler για λήξη του ctl_cboProTextAlign.
        /// </summary>
        private void Evn_ProTextAlign_Leave(object sender, EventArgs e)
        {
            if (m_ReportItems[ctl_lbxProName.Text] == null) return;

            // Text of a drop-down list of TextAlign names, parsed back below.
            String mtTextAlign = ctl_cboProTextAlign.Text;
            m_ReportItems[ctl_lbxProName.Text].TextAlign = (TextAlign)Enum.Parse(
                typeof(TextAlign), mtTextAlign);
        }

        #endregion

        #region Event Handler για το UserColumn Block

        /// <summary>
        /// Event Handler για κάθε φορά που μεταβάλλεται το tab των ιδιοτήτων της στήλης
        /// </summary>
        private void Evn_TabPropeties_Selected(object sender, TabControlEventArgs e)
        {
            // Runs on every tab change, so the user column of a UserItem exists before its tab is
            // shown.
            Solbetor_CreateUserColIfNeedAndDsp();
        }

        /// <summary> Event Handler για λήξη της Αρχικ/ση Κάθε.
        /// </summary>
        private void Evn_UCStartupEvery_Leave(object sender, EventArgs e)
        {
            // All user column Leave handlers share this guard: no column, no write.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            // Text of a drop-down list of UserColStartupEvery names.
            String mtStr = ctl_cboUCStartupEvery.Text;
            m_UserColumns[ctl_lbxUCName.Text].StartupEvery =
                (UserColStartupEvery)Enum.Parse(typeof(UserColStartupEvery), mtStr);
        }

        /// <summary> Event Handler κατά την αλλαγή της Αρχικ/ση Από.
        /// </summary>
        private void Evn_UCStartupFrom_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only enables or disables fields; the value is saved by Evn_UCStartupFrom_Leave.
            String mtItemStr = ctl_cboUCStartupFrom.Text;
            UserColStartupFrom mtItemType =
                (UserColStartupFrom)Enum.Parse(typeof(UserColStartupFrom), mtItemStr);

            // Only a Field start-up uses a table; other start-ups take a column or a value.
            switch (mtItemType)
            {
                // Field start-up: both the table and the field or value box are enabled.
                case UserColStartupFrom.Field:
                    ctl_lbxUCStartUpTable.TextBox.Enabled = true;
                    ctl_lbxUCStartUpFieldOrValue.TextBox.Enabled = true;
                    break;

                // Any other start-up keeps the field or value box but disables the table.
                default:
                    ctl_lbxUCStartUpTable.TextBox.Enabled = false;
                    ctl_lbxUCStartUpFieldOrValue.TextBox.Enabled = true;
                    break;
            }
        }

        /// <summary> Event Handler για λήξη της Αρχικ/ση Από.
        /// </summary>
        private void Evn_UCStartupFrom_Leave(object sender, EventArgs e)
        {
            // Same guard as every user column Leave handler.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            // Parsed from the drop-down list of UserColStartupFrom names.
            String mtStr = ctl_cboUCStartupFrom.Text;
            m_UserColumns[ctl_lbxUCName.Text].StartupFrom =
                (UserColStartupFrom)Enum.Parse(typeof(UserColStartupFrom), mtStr);
        }

        /// <summary> Event Handler για λήξη της Αρχικ/ση Πίνακας.
        /// </summary>
        private void Evn_UCStartUpTable_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtTable = ctl_lbxUCStartUpTable.Text;
            // Stored as typed, including empty text, as the drop handler relies on when it clears
            // the table.
            m_UserColumns[ctl_lbxUCName.Text].StartUpTable = mtTable;
        }

        /// <summary> Event Handler για λήξη της Αρχικ/ση Πεδίο/Τιμή.
        /// </summary>
        private void Evn_UCStartUpFieldOrValue_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtFieldOrValue = ctl_lbxUCStartUpFieldOrValue.Text;
            // The field, column or value text is stored as typed.
            m_UserColumns[ctl_lbxUCName.Text].StartUpFieldOrValue = mtFieldOrValue;
        }

        /// <summary> Event Handler κατά την αλλαγή του Τυπου των στηλών.
        /// </summary>
        private void Evn_UCColumnType_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Only enables or disables the operand boxes; the type is saved by
            // Evn_UCColumnType_Leave.
            String mtItemStr = ctl_cboUCColumnType.Text;
            UserColColumnType mtItemType =
                (UserColColumnType)Enum.Parse(typeof(UserColColumnType), mtItemStr);

            // A Fields type needs a table for each operand and a Columns type needs none. The
            // AddEvery types use only the first operand.
            switch (mtItemType)
            {
                // Adds a field each time, so only the first table and field are needed.
                case UserColColumnType.AddEveryFieldValue:
                    ctl_lbxUCFirstTable.TextBox.Enabled = true;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = false;
                    break;

                // Adds a column each time, so only the first column name is needed.
                case UserColColumnType.AddEveryColValue:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = false;
                    break;

                // The four Fields types enable all four boxes: a table and a field for each
                // operand.
                case UserColColumnType.FieldsAdd:
                    ctl_lbxUCFirstTable.TextBox.Enabled = true;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = true;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.FieldsSubtract:
                    ctl_lbxUCFirstTable.TextBox.Enabled = true;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = true;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.FieldsMultiply:
                    ctl_lbxUCFirstTable.TextBox.Enabled = true;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = true;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.FieldsDivision:
                    ctl_lbxUCFirstTable.TextBox.Enabled = true;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = true;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                // The four Columns types enable the two column names and disable both tables.
                case UserColColumnType.ColumnsAdd:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.ColumnsSubtract:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.ColumnsMultiply:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                case UserColColumnType.ColumnsDivision:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = true;
                    break;

                // Any other type keeps only the first field or column box enabled.
                default:
                    ctl_lbxUCFirstTable.TextBox.Enabled = false;
                    ctl_lbxUCFirstFieldOrCol.TextBox.Enabled = true;
                    ctl_lbxUCSecondTable.TextBox.Enabled = false;
                    ctl_lbxUCSecondFieldOrCol.TextBox.Enabled = false;
                    break;
            }
        }

        /// <summary> Event Handler για λήξη του Τυπου των στηλών.
        /// </summary>
        private void Evn_UCColumnType_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            // Parsed from the drop-down list of UserColColumnType names.
            String mtStr = ctl_cboUCColumnType.Text;
            m_UserColumns[ctl_lbxUCName.Text].ColumnType =
                (UserColColumnType)Enum.Parse(typeof(UserColColumnType), mtStr);
        }

        /// <summary> Event Handler για λήξη της Πίνακας 1ος της πράξης.
        /// </summary>
        private void Evn_UCFirstTable_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtTable = ctl_lbxUCFirstTable.Text;
            // Stored as typed; the drop handler also calls this to save a dropped table at once.
            m_UserColumns[ctl_lbxUCName.Text].FirstTable = mtTable;
        }

        /// <summary> Event Handler για λήξη του Field της Πίνακας 1ος της πράξης.
        /// </summary>
        private void Evn_UCFirstFieldOrCol_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtFieldOrCol = ctl_lbxUCFirstFieldOrCol.Text;
            // The first operand's field or column name, stored as typed.
            m_UserColumns[ctl_lbxUCName.Text].FirstFieldOrCol = mtFieldOrCol;
        }

        /// <summary> Event Handler για λήξη της Πίνακας 2ος της πράξης.
        /// </summary>
        private void Evn_UCSecondTable_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtTable = ctl_lbxUCSecondTable.Text;
            // The second operand's table, stored as typed.
            m_UserColumns[ctl_lbxUCName.Text].SecondTable = mtTable;
        }

        /// <summary> Event Handler για λήξη του Field της Πίνακας 2ος της πράξης.
        /// </summary>
        private void Evn_UCSecondFieldOrCol_Leave(object sender, EventArgs e)
        {
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;

            String mtFieldOrCol = ctl_lbxUCSecondFieldOrCol.Text;
            // The second operand's field or column name, stored as typed.
            m_UserColumns[ctl_lbxUCName.Text].SecondFieldOrCol = mtFieldOrCol;
        }

        /// <summary> Event Handler για την εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop,
        /// του πεδίου, της στήλης ή της τιμής αρχικοποίησης, ανάλογα με τον τρόπο
        /// αρχικοποίησης.
        /// </summary>
        private void Evn_UCStartUpFieldOrValue_DragOver(object sender, DragEventArgs e)
        {
            // Starts as None, so every early return refuses the drop.
            e.Effect = DragDropEffects.None;
            // No current user column means no drop is accepted.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            // Only TreeNode data is considered; anything else keeps the None effect.
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;
            // Tests the stored StartupFrom, not the combo, so a change counts only after the combo
            // has been left.
            switch (m_UserColumns[ctl_lbxUCName.Text].StartupFrom)
            {
                // Example: a node Name under Customers under a root node has a parent and
                // grandparent, so Copy is allowed; the Customers node itself has no grandparent
                // and is refused.
                case UserColStartupFrom.Field:
                    TreeNode mtTreeField =
                        (TreeNode)e.Data.GetData(typeof(TreeNode));
                    TreeNode mtTreeFieldParent = mtTreeField.Parent;
                    TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                    // A field node lies two levels down, as table then field, so it must have a
                    // parent and a grandparent.
                    if ((mtTreeFieldParent != null) &&
                        (mtTreeTableParent != null))
                    {
                        e.Effect = DragDropEffects.Copy;
                    }
                    break;
                case UserColStartupFrom.Column:
                    TreeNode mtTreeCol =
                        (TreeNode)e.Data.GetData(typeof(TreeNode));
                    // Column nodes are accepted only under the field, text or user column group
                    // nodes.
                    String mtTextNode = mtTreeCol.Parent == null ?
                        "" : mtTreeCol.Parent.Text;
                    // The parent's text is compared with three node names from Frm_PrintReport; a
                    // node without a parent is compared using empty text.
                    if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                        (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                        (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                    {
                        e.Effect = DragDropEffects.Copy;
                    }
                    break;
                // Other start-up types refuse every drop.
                default:
                    e.Effect = DragDropEffects.None;
                    break;
            }
        }

        /// <summary> Event Handler για την λήψη του πεδίου, της στήλης ή της τιμής
        /// αρχικοποίησης, ανάλογα με τον τρόπο αρχικοποίησης.
        /// </summary>
        private void Evn_UCStartUpFieldOrValue_DragDrop(object sender, DragEventArgs e)
        {
            // Repeats the DragOver checks, so only the same kinds of node are stored.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;
            switch (m_UserColumns[ctl_lbxUCName.Text].StartupFrom)
            {
                // Field start-up: for Name dropped from under Customers, the table becomes
                // Customers and the field becomes Name.
                case UserColStartupFrom.Field:
                    TreeNode mtTreeField =
                        (TreeNode)e.Data.GetData(typeof(TreeNode));
                    TreeNode mtTreeFieldParent = mtTreeField.Parent;
                    TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                    if ((mtTreeFieldParent != null) &&
                        (mtTreeTableParent != null))
                    {
                        // The Leave handlers are called directly so the dropped values are stored
                        // at once, not only when focus moves.
                        ctl_lbxUCStartUpTable.Text = mtTreeFieldParent.Text;
                        Evn_UCStartUpTable_Leave(
                            ctl_lbxUCStartUpTable, EventArgs.Empty);
                        ctl_lbxUCStartUpFieldOrValue.Text = mtTreeField.Text;
                        Evn_UCStartUpFieldOrValue_Leave(
                            ctl_lbxUCStartUpFieldOrValue, EventArgs.Empty);
                    }
                    break;
                // Column start-up stores the column name and an empty table.
                case UserColStartupFrom.Column:
                    TreeNode mtTreeCol =
                        (TreeNode)e.Data.GetData(typeof(TreeNode));
                    String mtTextNode = mtTreeCol.Parent == null ?
                        "" : mtTreeCol.Parent.Text;
                    if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                        (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                        (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                    {
                        // A column has no table, so the stored table is cleared.
                        ctl_lbxUCStartUpTable.Text = "";
                        Evn_UCStartUpTable_Leave(
                            ctl_lbxUCStartUpTable, EventArgs.Empty);
                        // The column name comes from the dragged node's own text.
                        ctl_lbxUCStartUpFieldOrValue.Text = mtTreeCol.Text;
                        Evn_UCStartUpFieldOrValue_Leave(
                            ctl_lbxUCStartUpFieldOrValue, EventArgs.Empty);
                    }
                    break;
            }
        }

        /// <summary> Event Handler για την εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop,
        /// του πεδίου ή της στήλης, ανάλογα με τον τύπο.
        /// </summary>
        private void Evn_UCFirstFieldOrCol_DragOver(object sender, DragEventArgs e)
        {
            // Starts as None, so every early return refuses the drop.
            e.Effect = DragDropEffects.None;
            // No current user column means no drop is accepted.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;
            // Fields types take table/field nodes, and Columns types take column nodes; the second
            // operand below leaves out the AddEvery types, which have no second operand.
            if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.AddEveryFieldValue) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsDivision))
            {
                TreeNode mtTreeField =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                TreeNode mtTreeFieldParent = mtTreeField.Parent;
                TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                if ((mtTreeFieldParent != null) &&
                    (mtTreeTableParent != null))
                {
                    // A field node two levels below the root is accepted for the first operand.
                    e.Effect = DragDropEffects.Copy;
                }
            }
            else if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.AddEveryColValue) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsDivision))
            {
                // For a Columns type the node must sit directly under one of the three group
                // nodes.
                TreeNode mtTreeCol =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                String mtTextNode = mtTreeCol.Parent == null ?
                    "" : mtTreeCol.Parent.Text;

                if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                {
                    e.Effect = DragDropEffects.Copy;
                }
            }
            else
            {
                // Other column types refuse every drop.
                e.Effect = DragDropEffects.None;
            }
        }

        /// <summary> Event Handler για την εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop,
        /// του πεδίου ή της στήλης, ανάλογα με τον τύπο.
        /// </summary>
        private void Evn_UCFirstFieldOrCol_DragDrop(object sender, DragEventArgs e)
        {
            // Same checks as the DragOver handler for the first operand.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;
            if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.AddEveryFieldValue) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsDivision))
            {
                // Fields type: table from the parent node text, field from the node text, each
                // saved at once through its Leave handler.
                TreeNode mtTreeField =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                TreeNode mtTreeFieldParent = mtTreeField.Parent;
                TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                // The table comes from the field's parent node and the field from the node text.
                if ((mtTreeFieldParent != null) &&
                    (mtTreeTableParent != null))
                {
                    ctl_lbxUCFirstTable.Text = mtTreeFieldParent.Text;
                    Evn_UCFirstTable_Leave(
                        ctl_lbxUCFirstTable, EventArgs.Empty);
                    ctl_lbxUCFirstFieldOrCol.Text = mtTreeField.Text;
                    Evn_UCFirstFieldOrCol_Leave(
                        ctl_lbxUCFirstFieldOrCol, EventArgs.Empty);
                }
            }
            else if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.AddEveryColValue) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsDivision))
            {
                // Columns type: only the column name is kept and the table is cleared.
                TreeNode mtTreeCol =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                String mtTextNode = mtTreeCol.Parent == null ?
                    "" : mtTreeCol.Parent.Text;
                if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                {
                    // A column operand clears the stored table so no stale table remains from a
                    // field operand.
                    ctl_lbxUCFirstTable.Text = "";
                    Evn_UCFirstTable_Leave(
                        ctl_lbxUCFirstTable, EventArgs.Empty);
                    ctl_lbxUCFirstFieldOrCol.Text = mtTreeCol.Text;
                    Evn_UCFirstFieldOrCol_Leave(
                        ctl_lbxUCFirstFieldOrCol, EventArgs.Empty);
                }
            }
        }

        /// <summary> Event Handler για την εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop,
        /// του πεδίου ή της στήλης, ανάλογα με τον τύπο.
        /// </summary>
        private void Evn_UCSecondFieldOrCol_DragOver(object sender, DragEventArgs e)
        {
            // Starts as None; the second operand takes drops only for the four Fields and four
            // Columns types.
            e.Effect = DragDropEffects.None;
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;
            // The AddEvery types are left out here, so they fall to the final branch and refuse
            // the drop.
            if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsDivision))
            {
                TreeNode mtTreeField =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                TreeNode mtTreeFieldParent = mtTreeField.Parent;
                TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                if ((mtTreeFieldParent != null) &&
                    (mtTreeTableParent != null))
                {
                    // A field node two levels below the root is accepted for the second operand.
                    e.Effect = DragDropEffects.Copy;
                }
            }
            else if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsDivision))
            {
                TreeNode mtTreeCol =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                String mtTextNode = mtTreeCol.Parent == null ?
                    "" : mtTreeCol.Parent.Text;
                if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                {
                    e.Effect = DragDropEffects.Copy;
                }
            }
            else
            {
                // AddEvery and any other type refuse drops on the second operand.
                e.Effect = DragDropEffects.None;
            }
        }

        /// <summary> Event Handler για την εισαγωγή, από το πληκτρολόγιο ή με Drag-Drop,
        /// του πεδίου ή της στήλης, ανάλογα με τον τύπο.
        /// </summary>
        private void Evn_UCSecondFieldOrCol_DragDrop(object sender, DragEventArgs e)
        {
            // Same checks as the DragOver handler for the second operand.
            if (m_UserColumns[ctl_lbxUCName.Text] == null) return;
            if (!e.Data.GetDataPresent(typeof(TreeNode))) return;

            if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.FieldsDivision))
            {
                TreeNode mtTreeField =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                TreeNode mtTreeFieldParent = mtTreeField.Parent;
                TreeNode mtTreeTableParent = mtTreeFieldParent == null ? null : mtTreeFieldParent.Parent;
                if ((mtTreeFieldParent != null) &&
                    (mtTreeTableParent != null))
                {
                    // Table from the parent node text, saved at once through its Leave handler.
                    ctl_lbxUCSecondTable.Text = mtTreeFieldParent.Text;
                    Evn_UCSecondTable_Leave(
                        ctl_lbxUCSecondTable, EventArgs.Empty);
                    ctl_lbxUCSecondFieldOrCol.Text = mtTreeField.Text;
                    Evn_UCSecondFieldOrCol_Leave(
                        ctl_lbxUCSecondFieldOrCol, EventArgs.Empty);
                }
            }
            else if ((m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsAdd) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsSubtract) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsMultiply) ||
                (m_UserColumns[ctl_lbxUCName.Text].ColumnType == UserColColumnType.ColumnsDivision))
            {
                TreeNode mtTreeCol =
                    (TreeNode)e.Data.GetData(typeof(TreeNode));
                String mtTextNode = mtTreeCol.Parent == null ?
                    "" : mtTreeCol.Parent.Text;
                if ((mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForField) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForText) ||
                    (mtTextNode == Frm_PrintReport.Solbetor_cnstNodeForUserCol))
                {
                    // A column operand has no table, so the stored second table is cleared.
                    ctl_lbxUCSecondTable.Text = "";
                    Evn_UCSecondTable_Leave(
                        ctl_lbxUCSecondTable, EventArgs.Empty);
                    ctl_lbxUCSecondFieldOrCol.Text = mtTreeCol.Text;
                    Evn_UCSecondFieldOrCol_Leave(
                        ctl_lbxUCSecondFieldOrCol, EventArgs.Empty);
                }
            }
        }

        #endregion

        /// <summary>
        /// Unlike the other page settings, this one is written to m_Page on each change of the
        /// check box.
        /// </summary>
        private void Evn_ctl_chePageSizeFromImage_CheckedChanged(object sender, EventArgs e)
        {
            // Saved at once, not through Apply.
            m_Page.SizeFromImage = ctl_chePageSizeFromImage.Checked;
        }

        #endregion
    }
}
