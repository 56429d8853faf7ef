/*
 * Windows Forms designer for print forms. The user picks a background image and loads field names
 * from a SQL Server database or an XML file into a tree. Dragging tree nodes onto the picture
 * creates report items, each shown as a label on the picture. Items can be selected, moved,
 * resized, repeated and deleted, and the layout is saved to or loaded from an XML DataSet. The
 * properties window in m_PropWin owns the page, the item collection and the user columns, while
 * m_SelectedReportItems holds the current selection. The tree keeps one child node per item,
 * matched by item name under the group for the item's source.
 */
using System;
using System.ComponentModel;
using System.Windows.Forms;
using System.Drawing;
using System.Drawing.Printing;
using System.Drawing.Drawing2D;
using System.IO;
using System.Data;
using System.Data.SqlClient;
using System.Xml;

using AlnoLin.Data;
using AlnoLin.Data.SqlClient;
using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.WinControls;
using AlnoLin.Program;

namespace AlnoLin.Printing.Forms
{
	/// <summary>Φόρμα δημιουργίας φόρμας εκτύπωσης.</summary>
	public class Frm_PrintReport:System.Windows.Forms.Form
	{
		/// <summary>
		/// InitializeComponent must run first, because InitializeClass adds handlers to designer
		/// controls and adds nodes to the tree, and those controls are only created there.
		/// </summary>
		public Frm_PrintReport()
		{
			//
			// The InitializeComponent() call is required for Windows Forms designer support.
			//
			InitializeComponent();
			InitializeClass();
		}
		#region private void InitializeClass()
		/// <summary>
		/// The properties window is created before anything else, because the page-size call and
		/// most handlers read its page and item collection. Any exception is shown in a message box
		/// and the form still opens, possibly with only some of these steps done.
		/// </summary>
		private void InitializeClass()
		{
			try
			{
				m_PropWin =					new Frm_Properties();
				// The picture box takes the pixel size of the page that the new properties window
				// starts with.
				Solbetor_SetPictureBoxClientSizeFromPageSize();
				// The selection is a second collection, separate from
				// m_PropWin.Solbetor_ReportItems. Code elsewhere in this form matches entries
				// between the two by Name.
				m_SelectedReportItems =		new ReportItemsCollection();
				// Pressing Apply on the page settings in the properties window resizes the picture
				// to the edited page.
				m_PropWin.ctl_butPageApply.Click +=	new System.EventHandler(Evn_PropWin_butPageApply_Click);
				// Passing this form to Show makes it the owner of the properties window, which is
				// shown as a modeless window alongside it.
				m_PropWin.Show(this);
				// The metric unit dropdown changes how mouse positions on the picture are shown in
				// the status bar.
				ctl_ssiMetricUnit.DropDownItemClicked +=	new ToolStripItemClickedEventHandler(Evn_ssiMetricUnit_DropDownItemClicked);
				// These three events keep the selection and the tree in step with edits made in
				// the properties window.
				m_PropWin.Solbetor_ItemSelected +=		new ValuesStoreEventHandler(Evn_PropWin_Solbetor_ItemSelected);
				m_PropWin.Solbetor_ItemNameChanged +=	new ValuesStoreEventHandler(Evn_PropWin_Solbetor_ItemNameChanged);
				m_PropWin.Solbetor_ItemSourceChanged +=	new ValuesStoreEventHandler(Evn_PropWin_Solbetor_ItemSourceChanged);
				// These four fixed root nodes group the items by source. The drag, drop, delete
				// and rename code finds them by exact text through Solbetor_FindNodeLevel_0.
				ctl_trvDBStructure.Nodes.Add(Solbetor_cnstNodeForRepCols);
				ctl_trvDBStructure.Nodes.Add(Solbetor_cnstNodeForText);
				ctl_trvDBStructure.Nodes.Add(Solbetor_cnstNodeForUserCol);
				ctl_trvDBStructure.Nodes.Add(Solbetor_cnstNodeForField);
			}
			catch(Exception a)
			{
				MessageBox.Show(a.Message, "Αρχικοποίηση Φόρμας", MessageBoxButtons.OK, MessageBoxIcon.Hand);
			}
		}
		#endregion
		//
		/// <summary>Ο Νέος κόμβος που εμφανίζεται στο TreeView εδώ είναι η Λειτουργία Αναφορών. /// </summary>
        public static readonly String Solbetor_cnstNodeForRepCols = "Στήλες Report";
		/// <summary>Ο Νέος κόμβος που εμφανίζεται στο TreeView εδώ είναι η Λειτουργία
		/// Στήλες Κειμένου. /// </summary>
		public static readonly String Solbetor_cnstNodeForText = "Στήλες Κειμένου";
		/// <summary>Ο Νέος κόμβος που εμφανίζεται στο TreeView εδώ είναι η Λειτουργία
		/// Στήλες Χρήστη. /// </summary>
		public static readonly String Solbetor_cnstNodeForUserCol = "Στήλες Χρήστη";
		/// <summary>Ο Νέος κόμβος που εμφανίζεται στο TreeView εδώ είναι η Λειτουργία
		/// Στήλες Πεδίου. /// </summary>
		public static readonly String Solbetor_cnstNodeForField = "Στήλες Πεδίων";

		#region Φόρμα - Αποδέσμευση πόρων.

		#region private void InitializeComponent()

		private System.Windows.Forms.SplitContainer ctl_splBaseSpliter;
		private System.Windows.Forms.StatusStrip ctl_sstP2Status;
		private System.Windows.Forms.ToolStripStatusLabel ctl_ssiLocationDsp;
		private System.Windows.Forms.Panel ctl_pnlP2PicPanel;
		/// <summary>
		/// The picture box is the parent of every item's ViewLabel. Its client size follows the
		/// page's pixel size, and it reports the mouse position while the pointer moves over it.
		/// </summary>
		private System.Windows.Forms.PictureBox ctl_picP2Picture;
		/// <summary>
		/// The dropdown items' Text values are parsed as GraphicsMetricUnit names in
		/// Evn_ssiMetricUnit_DropDownItemClicked.
		/// </summary>
		private System.Windows.Forms.ToolStripSplitButton			ctl_ssiMetricUnit;
		private System.Windows.Forms.ToolStripMenuItem				ctl_ssiMetricPixels;
		private System.Windows.Forms.ToolStripMenuItem				ctl_ssiMetricMillimeters;
		private System.Windows.Forms.ToolStripMenuItem				ctl_ssiMetricInches;
		/// <summary>
		/// Besides the four fixed groups, this tree gets one root per loaded database or XML
		/// dataset, with table nodes under it and column nodes under those. Drags start here.
		/// </summary>
		private System.Windows.Forms.TreeView						ctl_trvDBStructure;
		private System.Windows.Forms.ToolStrip ctl_tstBase;
		private System.Windows.Forms.ToolStripButton toolStripButton1;
		private System.Windows.Forms.ToolStripButton toolStripButton2;
		private System.Windows.Forms.ToolTip ctl_tooFormToolTip;
		private System.Windows.Forms.ToolStripButton ctl_tsbDisplayFormat;
		private System.Windows.Forms.ToolStripButton ctl_tsbRepeatItems;
		/// <summary>
		/// Repeat count read by Evn_tsbRepeatItems_Click. The designer default is 1.
		/// </summary>
		private System.Windows.Forms.ToolStripTextBox toolStripTextBox1;
		private System.Windows.Forms.ToolStripButton ctl_tobReadXml;
		private System.Windows.Forms.ToolStripButton ctl_tobSaveReport;
		private System.Windows.Forms.ToolStripButton ctl_tobLoadReport;
		private System.Windows.Forms.ToolStripStatusLabel ctl_ssiDosLocationDsp;
		/// <summary>
		/// Vertical gap added between repeated copies by Evn_tsbRepeatItems_Click.
		/// </summary>
		private System.Windows.Forms.ToolStripTextBox toolStripTextBoxRepeatHeight;
		/// <summary>Απαιτείται ανάγνωση από τον Επεξεργαστή Σχεδιασμού. /// </summary>
		private System.ComponentModel.IContainer components=null;
		
		/// <summary>Απαιτείται μέθοδο για υποστήριξη του Επεξεργαστή Σχεδιασμού - Μην τροποποιείτε. /// το περιεχόμενο αυτού του στοιχείου με τον Επεξεργαστή κώδικα. /// </summary>
		private void InitializeComponent()
        {
            components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Frm_PrintReport));
            this.ctl_splBaseSpliter = new System.Windows.Forms.SplitContainer();
            this.ctl_trvDBStructure = new System.Windows.Forms.TreeView();
            this.ctl_pnlP2PicPanel = new System.Windows.Forms.Panel();
            this.ctl_picP2Picture = new System.Windows.Forms.PictureBox();
            this.ctl_sstP2Status = new System.Windows.Forms.StatusStrip();
            this.ctl_ssiLocationDsp = new System.Windows.Forms.ToolStripStatusLabel();
            this.ctl_ssiMetricUnit = new System.Windows.Forms.ToolStripSplitButton();
            this.ctl_ssiMetricPixels = new System.Windows.Forms.ToolStripMenuItem();
            this.ctl_ssiMetricMillimeters = new System.Windows.Forms.ToolStripMenuItem();
            this.ctl_ssiMetricInches = new System.Windows.Forms.ToolStripMenuItem();
            this.ctl_ssiDosLocationDsp = new System.Windows.Forms.ToolStripStatusLabel();
            this.ctl_tstBase = new System.Windows.Forms.ToolStrip();
            this.toolStripButton1 = new System.Windows.Forms.ToolStripButton();
            this.toolStripButton2 = new System.Windows.Forms.ToolStripButton();
            this.ctl_tobReadXml = new System.Windows.Forms.ToolStripButton();
            this.ctl_tsbDisplayFormat = new System.Windows.Forms.ToolStripButton();
            this.toolStripTextBox1 = new System.Windows.Forms.ToolStripTextBox();
            this.ctl_tsbRepeatItems = new System.Windows.Forms.ToolStripButton();
            this.toolStripTextBoxRepeatHeight = new System.Windows.Forms.ToolStripTextBox();
            this.ctl_tobSaveReport = new System.Windows.Forms.ToolStripButton();
            this.ctl_tobLoadReport = new System.Windows.Forms.ToolStripButton();
            this.ctl_tooFormToolTip = new System.Windows.Forms.ToolTip(this.components);
            ((System.ComponentModel.ISupportInitialize)(this.ctl_splBaseSpliter)).BeginInit();
            this.ctl_splBaseSpliter.Panel1.SuspendLayout();
            this.ctl_splBaseSpliter.Panel2.SuspendLayout();
            this.ctl_splBaseSpliter.SuspendLayout();
            this.ctl_pnlP2PicPanel.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ctl_picP2Picture)).BeginInit();
            this.ctl_sstP2Status.SuspendLayout();
            this.ctl_tstBase.SuspendLayout();
            this.SuspendLayout();
            // 
            // ctl_splBaseSpliter
            // 
            this.ctl_splBaseSpliter.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.ctl_splBaseSpliter.Location = new System.Drawing.Point(0, 28);
            this.ctl_splBaseSpliter.Name = "ctl_splBaseSpliter";
            // 
            // ctl_splBaseSpliter.Panel1
            // 
            this.ctl_splBaseSpliter.Panel1.Controls.Add(this.ctl_trvDBStructure);
            // 
            // ctl_splBaseSpliter.Panel2
            // 
            this.ctl_splBaseSpliter.Panel2.Controls.Add(this.ctl_pnlP2PicPanel);
            this.ctl_splBaseSpliter.Panel2.Controls.Add(this.ctl_sstP2Status);
            this.ctl_splBaseSpliter.Size = new System.Drawing.Size(734, 486);
            this.ctl_splBaseSpliter.SplitterDistance = 200;
            this.ctl_splBaseSpliter.TabIndex = 0;
            // 
            // ctl_trvDBStructure
            // 
            this.ctl_trvDBStructure.AllowDrop = true;
            this.ctl_trvDBStructure.BackColor = System.Drawing.SystemColors.Info;
            this.ctl_trvDBStructure.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ctl_trvDBStructure.Dock = System.Windows.Forms.DockStyle.Fill;
            this.ctl_trvDBStructure.Location = new System.Drawing.Point(0, 0);
            this.ctl_trvDBStructure.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_trvDBStructure.Name = "ctl_trvDBStructure";
            this.ctl_trvDBStructure.Size = new System.Drawing.Size(200, 486);
            this.ctl_trvDBStructure.TabIndex = 0;
            this.ctl_trvDBStructure.ItemDrag += new System.Windows.Forms.ItemDragEventHandler(this.Evn_trvDBStructure_ItemDrag);
            this.ctl_trvDBStructure.DragOver += new System.Windows.Forms.DragEventHandler(this.Evn_pnlP2PicPanel_DragOver);
            // 
            // ctl_pnlP2PicPanel
            // 
            this.ctl_pnlP2PicPanel.AllowDrop = true;
            this.ctl_pnlP2PicPanel.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
            this.ctl_pnlP2PicPanel.AutoScroll = true;
            this.ctl_pnlP2PicPanel.Controls.Add(this.ctl_picP2Picture);
            this.ctl_pnlP2PicPanel.Location = new System.Drawing.Point(0, 0);
            this.ctl_pnlP2PicPanel.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_pnlP2PicPanel.Name = "ctl_pnlP2PicPanel";
            this.ctl_pnlP2PicPanel.Size = new System.Drawing.Size(530, 463);
            this.ctl_pnlP2PicPanel.TabIndex = 2;
            this.ctl_pnlP2PicPanel.DragDrop += new System.Windows.Forms.DragEventHandler(this.Evn_pnlP2PicPanel_DragDrop);
            this.ctl_pnlP2PicPanel.DragOver += new System.Windows.Forms.DragEventHandler(this.Evn_pnlP2PicPanel_DragOver);
            // 
            // ctl_picP2Picture
            // 
            this.ctl_picP2Picture.BackColor = System.Drawing.Color.Ivory;
            this.ctl_picP2Picture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle;
            this.ctl_picP2Picture.Location = new System.Drawing.Point(0, 0);
            this.ctl_picP2Picture.Margin = new System.Windows.Forms.Padding(1);
            this.ctl_picP2Picture.Name = "ctl_picP2Picture";
            this.ctl_picP2Picture.Size = new System.Drawing.Size(527, 462);
            this.ctl_picP2Picture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage;
            this.ctl_picP2Picture.TabIndex = 3;
            this.ctl_picP2Picture.TabStop = false;
            this.ctl_picP2Picture.MouseMove += new System.Windows.Forms.MouseEventHandler(this.Evn_picP2Picture_MouseMove);
            // 
            // ctl_sstP2Status
            // 
            this.ctl_sstP2Status.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.ctl_ssiLocationDsp,
            this.ctl_ssiMetricUnit,
            this.ctl_ssiDosLocationDsp});
            this.ctl_sstP2Status.Location = new System.Drawing.Point(0, 464);
            this.ctl_sstP2Status.Name = "ctl_sstP2Status";
            this.ctl_sstP2Status.Size = new System.Drawing.Size(530, 22);
            this.ctl_sstP2Status.TabIndex = 1;
            // 
            // ctl_ssiLocationDsp
            // 
            this.ctl_ssiLocationDsp.AutoSize = false;
            this.ctl_ssiLocationDsp.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(192)))), ((int)(((byte)(0)))), ((int)(((byte)(0)))));
            this.ctl_ssiLocationDsp.BorderSides = ((System.Windows.Forms.ToolStripStatusLabelBorderSides)((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left | System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) 
            | System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) 
            | System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom)));
            this.ctl_ssiLocationDsp.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(255)))), ((int)(((byte)(255)))), ((int)(((byte)(128)))));
            this.ctl_ssiLocationDsp.Name = "ctl_ssiLocationDsp";
            this.ctl_ssiLocationDsp.Size = new System.Drawing.Size(150, 17);
            this.ctl_ssiLocationDsp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_ssiMetricUnit
            // 
            this.ctl_ssiMetricUnit.AutoSize = false;
            this.ctl_ssiMetricUnit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text;
            this.ctl_ssiMetricUnit.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.ctl_ssiMetricPixels,
            this.ctl_ssiMetricMillimeters,
            this.ctl_ssiMetricInches});
            this.ctl_ssiMetricUnit.Image = ((System.Drawing.Image)(resources.GetObject("ctl_ssiMetricUnit.Image")));
            this.ctl_ssiMetricUnit.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_ssiMetricUnit.Name = "ctl_ssiMetricUnit";
            this.ctl_ssiMetricUnit.Size = new System.Drawing.Size(110, 20);
            this.ctl_ssiMetricUnit.Text = "PixelsToImage";
            this.ctl_ssiMetricUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_ssiMetricPixels
            // 
            this.ctl_ssiMetricPixels.AutoSize = false;
            this.ctl_ssiMetricPixels.Name = "ctl_ssiMetricPixels";
            this.ctl_ssiMetricPixels.Size = new System.Drawing.Size(130, 22);
            this.ctl_ssiMetricPixels.Tag = "";
            this.ctl_ssiMetricPixels.Text = "PixelsToImage";
            this.ctl_ssiMetricPixels.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_ssiMetricMillimeters
            // 
            this.ctl_ssiMetricMillimeters.AutoSize = false;
            this.ctl_ssiMetricMillimeters.Name = "ctl_ssiMetricMillimeters";
            this.ctl_ssiMetricMillimeters.Size = new System.Drawing.Size(130, 22);
            this.ctl_ssiMetricMillimeters.Tag = "";
            this.ctl_ssiMetricMillimeters.Text = "Millimeters";
            this.ctl_ssiMetricMillimeters.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_ssiMetricInches
            // 
            this.ctl_ssiMetricInches.AutoSize = false;
            this.ctl_ssiMetricInches.Name = "ctl_ssiMetricInches";
            this.ctl_ssiMetricInches.Size = new System.Drawing.Size(130, 22);
            this.ctl_ssiMetricInches.Tag = "";
            this.ctl_ssiMetricInches.Text = "Inches";
            this.ctl_ssiMetricInches.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // ctl_ssiDosLocationDsp
            // 
            this.ctl_ssiDosLocationDsp.AutoSize = false;
            this.ctl_ssiDosLocationDsp.BackColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(0)))), ((int)(((byte)(192)))));
            this.ctl_ssiDosLocationDsp.ForeColor = System.Drawing.Color.White;
            this.ctl_ssiDosLocationDsp.LinkColor = System.Drawing.Color.White;
            this.ctl_ssiDosLocationDsp.Name = "ctl_ssiDosLocationDsp";
            this.ctl_ssiDosLocationDsp.Size = new System.Drawing.Size(118, 17);
            // 
            // ctl_tstBase
            // 
            this.ctl_tstBase.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
            this.toolStripButton1,
            this.toolStripButton2,
            this.ctl_tobReadXml,
            this.ctl_tsbDisplayFormat,
            this.toolStripTextBox1,
            this.ctl_tsbRepeatItems,
            this.toolStripTextBoxRepeatHeight,
            this.ctl_tobSaveReport,
            this.ctl_tobLoadReport});
            this.ctl_tstBase.Location = new System.Drawing.Point(0, 0);
            this.ctl_tstBase.Name = "ctl_tstBase";
            this.ctl_tstBase.Size = new System.Drawing.Size(734, 25);
            this.ctl_tstBase.TabIndex = 2;
            this.ctl_tstBase.Text = "toolStrip1";
            // 
            // toolStripButton1
            // 
            this.toolStripButton1.Image = ((System.Drawing.Image)(resources.GetObject("toolStripButton1.Image")));
            this.toolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.toolStripButton1.Name = "toolStripButton1";
            this.toolStripButton1.Size = new System.Drawing.Size(62, 22);
            this.toolStripButton1.Text = "Εικόνα";
            this.toolStripButton1.Click += new System.EventHandler(this.button1_Click);
            // 
            // toolStripButton2
            // 
            this.toolStripButton2.Image = ((System.Drawing.Image)(resources.GetObject("toolStripButton2.Image")));
            this.toolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.toolStripButton2.Name = "toolStripButton2";
            this.toolStripButton2.Size = new System.Drawing.Size(55, 22);
            this.toolStripButton2.Text = "Βάση";
            this.toolStripButton2.Click += new System.EventHandler(this.button2_Click);
            // 
            // ctl_tobReadXml
            // 
            this.ctl_tobReadXml.Image = ((System.Drawing.Image)(resources.GetObject("ctl_tobReadXml.Image")));
            this.ctl_tobReadXml.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_tobReadXml.Name = "ctl_tobReadXml";
            this.ctl_tobReadXml.Size = new System.Drawing.Size(51, 22);
            this.ctl_tobReadXml.Text = "XML";
            this.ctl_tobReadXml.Click += new System.EventHandler(this.Evn_ReadXml_Click);
            // 
            // ctl_tsbDisplayFormat
            // 
            this.ctl_tsbDisplayFormat.Image = ((System.Drawing.Image)(resources.GetObject("ctl_tsbDisplayFormat.Image")));
            this.ctl_tsbDisplayFormat.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_tsbDisplayFormat.Name = "ctl_tsbDisplayFormat";
            this.ctl_tsbDisplayFormat.Size = new System.Drawing.Size(65, 22);
            this.ctl_tsbDisplayFormat.Text = "Format";
            this.ctl_tsbDisplayFormat.Click += new System.EventHandler(this.Evn_tsbDisplayFormat_Click);
            // 
            // toolStripTextBox1
            // 
            this.toolStripTextBox1.Name = "toolStripTextBox1";
            this.toolStripTextBox1.Size = new System.Drawing.Size(30, 25);
            this.toolStripTextBox1.Text = "1";
            // 
            // ctl_tsbRepeatItems
            // 
            this.ctl_tsbRepeatItems.Image = ((System.Drawing.Image)(resources.GetObject("ctl_tsbRepeatItems.Image")));
            this.ctl_tsbRepeatItems.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_tsbRepeatItems.Name = "ctl_tsbRepeatItems";
            this.ctl_tsbRepeatItems.Size = new System.Drawing.Size(124, 22);
            this.ctl_tsbRepeatItems.Text = "Επανάληψη Στοιχ.";
            this.ctl_tsbRepeatItems.Click += new System.EventHandler(this.Evn_tsbRepeatItems_Click);
            // 
            // toolStripTextBoxRepeatHeight
            // 
            this.toolStripTextBoxRepeatHeight.Name = "toolStripTextBoxRepeatHeight";
            this.toolStripTextBoxRepeatHeight.Size = new System.Drawing.Size(40, 25);
            this.toolStripTextBoxRepeatHeight.Text = "2";
            this.toolStripTextBoxRepeatHeight.ToolTipText = "Οι γραμμές σε Pixel που θα απέχουν μεταξύ τους τα επαναλαμβανόμενα στοιχεία, προκ" +
                "αθορισμένη τιμή 2.";
            // 
            // ctl_tobSaveReport
            // 
            this.ctl_tobSaveReport.Image = ((System.Drawing.Image)(resources.GetObject("ctl_tobSaveReport.Image")));
            this.ctl_tobSaveReport.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_tobSaveReport.Name = "ctl_tobSaveReport";
            this.ctl_tobSaveReport.Size = new System.Drawing.Size(96, 22);
            this.ctl_tobSaveReport.Text = "Αποθήκευση";
            this.ctl_tobSaveReport.Click += new System.EventHandler(this.Evn_SaveReport_Click);
            // 
            // ctl_tobLoadReport
            // 
            this.ctl_tobLoadReport.Image = ((System.Drawing.Image)(resources.GetObject("ctl_tobLoadReport.Image")));
            this.ctl_tobLoadReport.ImageTransparentColor = System.Drawing.Color.Magenta;
            this.ctl_tobLoadReport.Name = "ctl_tobLoadReport";
            this.ctl_tobLoadReport.Size = new System.Drawing.Size(71, 22);
            this.ctl_tobLoadReport.Text = "Άνοιγμα";
            this.ctl_tobLoadReport.Click += new System.EventHandler(this.Evn_LoadReport_Click);
            // 
            // Frm_PrintReport
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(734, 514);
            this.Controls.Add(this.ctl_tstBase);
            this.Controls.Add(this.ctl_splBaseSpliter);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.KeyPreview = true;
            this.Name = "Frm_PrintReport";
            this.Text = "Δημιουργία – Μεταβολή Φόρμας Εκτύπωσης";
            this.KeyDown += new System.Windows.Forms.KeyEventHandler(this.Evn_Form_KeyDown);
            this.KeyUp += new System.Windows.Forms.KeyEventHandler(this.Evn_Form_KeyUp);
            this.ctl_splBaseSpliter.Panel1.ResumeLayout(false);
            this.ctl_splBaseSpliter.Panel2.ResumeLayout(false);
            this.ctl_splBaseSpliter.Panel2.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.ctl_splBaseSpliter)).EndInit();
            this.ctl_splBaseSpliter.ResumeLayout(false);
            this.ctl_pnlP2PicPanel.ResumeLayout(false);
            ((System.ComponentModel.ISupportInitialize)(this.ctl_picP2Picture)).EndInit();
            this.ctl_sstP2Status.ResumeLayout(false);
            this.ctl_sstP2Status.PerformLayout();
            this.ctl_tstBase.ResumeLayout(false);
            this.ctl_tstBase.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
		#endregion
		
		/// Το "Καθαρισμός" όλων των ενεργών πόρων.
		protected override void Dispose( bool disposing )
		{
			// The designer components are released only on an explicit Dispose, not on the
			// finalizer path.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion
		#region Βασικοί αποδέκτες Συμβάντων και μέθοδοι χειρισμού.

		#region private void button1_Click(object sender, System.EventArgs e)
		/// <summary>
		/// The "Εικόνα" button opens the background image picker.
		/// </summary>
		private void button1_Click(object sender, System.EventArgs e)
		{
			Solbetor_SelectAndOpenImageFile();
		}
		#endregion
		#region private void button2_Click(object sender, System.EventArgs e)
		/// <summary>
		/// The "Βάση" button loads a database structure into the tree.
		/// </summary>
		private void button2_Click(object sender, System.EventArgs e)
		{
			Solbetor_SetDBStructure();
		}
		#endregion
		#region private void Evn_tsbDisplayFormat_Click(object sender, System.EventArgs e)
		/// <summary>
		/// Toggles the label display format for all items, using the inverse of the first item's
		/// flag. Items with mixed flags therefore all end up with the same value. The Count check
		/// keeps index 0 from being read on an empty collection.
		/// </summary>
		private void Evn_tsbDisplayFormat_Click(object sender, System.EventArgs e)
		{
			if(m_PropWin.Solbetor_ReportItems.Count > 0)
			{
				m_PropWin.Solbetor_ReportItems.LabelsDisplayFormat(!m_PropWin.Solbetor_ReportItems[0].LabelDisplayFormat);
			}
		}
		#endregion
		#region private void Evn_tsbRepeatItems_Click(object sender, System.EventArgs e)
		/// <summary>
		/// For each selected item, makes kli_nRepeat copies stacked downward, each one item height
		/// plus the gap below the one before. Example: top 100, height 15, gap 2, repeat 3 gives
		/// copies at 117, 134 and 151. A repeat count of 0 or less makes no copies. The copies are
		/// added to the properties window's collection and the picture, but they get no tree node
		/// and do not join the selection.
		/// </summary>
		private void Evn_tsbRepeatItems_Click(object sender, System.EventArgs e)
		{
			int kli_nRepeat =		Field.ToInt32(toolStripTextBox1.Text);
			int kli_nHeight =		Field.ToInt32(toolStripTextBoxRepeatHeight.Text);
			int kli_nPos =			0;
			int kli_nDetailLine =	0;
			int kli_nSelected =		0;
			while(kli_nSelected < m_SelectedReportItems.Count)
			{
				// The detail line carries over: if a selected item's DetailLine is 0, its copies
				// continue numbering from the value left by an earlier selected item.
				if(m_SelectedReportItems[kli_nSelected].DetailLine > 0)
				{
					kli_nDetailLine =	m_SelectedReportItems[kli_nSelected].DetailLine;
				}
				// Each selected item starts stacking from its own top, not from the last copy of
				// the previous item.
				kli_nPos =				m_SelectedReportItems[kli_nSelected].Location.VerticalActual;
				int kli_Rep=0;
				while(kli_Rep < kli_nRepeat)
				{
					// The position advances before the copy is created, so the first copy sits
					// below the original rather than on top of it.
					kli_nPos += m_SelectedReportItems[kli_nSelected].Size.VerticalActual + kli_nHeight;
					ReportItem kli_Rp =		m_PropWin.Solbetor_ReportItems.Add();
					kli_Rp.Location.HorizontalActual =		m_SelectedReportItems[kli_nSelected].Location.HorizontalActual;
					kli_Rp.Location.VerticalActual =		kli_nPos;
					kli_Rp.Size.HorizontalActual =			m_SelectedReportItems[kli_nSelected].Size.HorizontalActual;
					kli_Rp.Size.VerticalActual =			m_SelectedReportItems[kli_nSelected].Size.VerticalActual;
					kli_Rp.Source =			m_SelectedReportItems[kli_nSelected].Source;
					kli_Rp.TableName =		m_SelectedReportItems[kli_nSelected].TableName;
					kli_Rp.SourceValue =	m_SelectedReportItems[kli_nSelected].SourceValue;
					// The increment comes before the assignment, so an original with DetailLine 4
					// and three copies gives the copies 5, 6 and 7. Copies stay at 0 when no
					// detail line is in play.
					if(kli_nDetailLine > 0) kli_nDetailLine++;
					kli_Rp.DetailLine =		kli_nDetailLine;
					kli_Rp.Print =			m_SelectedReportItems[kli_nSelected].Print;
					kli_Rp.Format =			m_SelectedReportItems[kli_nSelected].Format;
					kli_Rp.Lenght =			m_SelectedReportItems[kli_nSelected].Lenght;
					kli_Rp.TextAlign =		m_SelectedReportItems[kli_nSelected].TextAlign;
					kli_Rp.FontName =		m_SelectedReportItems[kli_nSelected].FontName;
					kli_Rp.FontSize =		m_SelectedReportItems[kli_nSelected].FontSize;
					kli_Rp.ForeColor =		m_SelectedReportItems[kli_nSelected].ForeColor;
					kli_Rp.FontRegular =	m_SelectedReportItems[kli_nSelected].FontRegular;
					kli_Rp.FontBold =		m_SelectedReportItems[kli_nSelected].FontBold;
					kli_Rp.FontItalic =		m_SelectedReportItems[kli_nSelected].FontItalic;
					kli_Rp.FontStrikeout =	m_SelectedReportItems[kli_nSelected].FontStrikeout;
					kli_Rp.FontUnderline =	m_SelectedReportItems[kli_nSelected].FontUnderline;

					// The copy's label is wired exactly like a dropped item, so it can be hovered
					// and clicked into the selection.
					kli_Rp.ViewLabel.Parent =		ctl_picP2Picture;
					kli_Rp.ViewLabel.BringToFront();
					kli_Rp.ViewLabel.Show();
					kli_Rp.ViewLabel.MouseEnter +=	new System.EventHandler(Evn_ViewLabel_MouseEnter);
					kli_Rp.ViewLabel.MouseDown +=	new MouseEventHandler(Evn_ViewLabel_MouseDown);

					kli_Rep++;
				}
				kli_nSelected++;
			}
		}
		#endregion
		#region private void Evn_ReadXml_Click(object sender, System.EventArgs e)
		private void Evn_ReadXml_Click(object sender, System.EventArgs e)
		{
			Solbetor_SelectAndReadXMLStrusture();
		}
		#endregion
		#region private void Evn_SaveReport_Click(object sender, System.EventArgs e)
		private void Evn_SaveReport_Click(object sender, System.EventArgs e)
		{
			Solbetor_SaveReport();
		}
		#endregion
		#region private void Evn_LoadReport_Click(object sender, System.EventArgs e)
		private void Evn_LoadReport_Click(object sender, System.EventArgs e)
		{
			Solbetor_LoadReport();
		}
		#endregion
		#endregion

		//Ιδιότητες και Μέλη.

		#region Ιδιότητες - Αλλαγή Metric εμφάνισης μεγέθους Pixel.

		#region Members

		private ReportItemsCollection m_SelectedReportItems;
		/// <summary>
		/// The properties window is the single store for the page, the report items, the user
		/// columns and the metric unit. Every layout value this form shows or changes is read from
		/// it or written through it.
		/// </summary>
		private Frm_Properties m_PropWin;

		#endregion

		#region private void Evn_PropWin_butPageApply_Click(object sender, System.EventArgs e)
		/// <summary>
		/// Runs after the page settings are applied in the properties window, so the picture box
		/// size follows page size changes.
		/// </summary>
		private void Evn_PropWin_butPageApply_Click(object sender, System.EventArgs e)
		{
			Solbetor_SetPictureBoxClientSizeFromPageSize();
		}
		#endregion

		#endregion
		#region Συμβάντα Φόρμας, του ctl_picP2Picture και άλλων και μέθοδοι χειρισμού.
		
		#region private void Evn_Form_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		/// <summary>
		/// Set on any key down with Shift held and cleared on a key up without Shift.
		/// Evn_ViewLabel_MouseDown reads it to decide between toggling and replacing the selection.
		/// KeyPreview lets the form see these keys before the focused control.
		/// </summary>
		private bool m_IsShiftPressed = false;
		private void Evn_Form_KeyDown(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if(e.Shift)
			{
				m_IsShiftPressed = true;
			}
			// Handled becomes true only when Ctrl or Shift was combined with an arrow key, so
			// other keys still reach the focused control.
			e.Handled = Solbetor_FormKeyDown(e);
		}
		#endregion
		#region private void Evn_Form_KeyUp(object sender, System.Windows.Forms.KeyEventArgs e)
		/// <summary>
		/// Delete removes every selected item: its tree node, its label and its entries in both
		/// collections.
		/// </summary>
		private void Evn_Form_KeyUp(object sender, System.Windows.Forms.KeyEventArgs e)
		{
			if(!e.Shift)
			{
				m_IsShiftPressed = false;
			}
			if(e.KeyCode == Keys.Delete)
			{
				// The loop runs backwards because each pass removes the current entry from
				// m_SelectedReportItems. Counting forward would skip items as later indices shift
				// down.
				for(int kli_Itm = m_SelectedReportItems.Count - 1; kli_Itm > -1; kli_Itm--)
				{
					string kli_ItmN = m_SelectedReportItems[kli_Itm].Name;
					// The item's Source is read from the properties window's entry before that
					// entry is removed, because it decides which group node to search.
					Solbetor_DeleteNode(m_PropWin.Solbetor_ReportItems[kli_ItmN].Source, kli_ItmN);
					m_SelectedReportItems[kli_ItmN].Dispose();
					m_SelectedReportItems.Remove(kli_ItmN);
					m_PropWin.Solbetor_ReportItems[kli_ItmN].Dispose();
					m_PropWin.Solbetor_ReportItems.Remove(kli_ItmN);
				}
				e.Handled = true;
				// Repaints the remaining labels now that the selection is empty.
				Solbetor_BruseLabels();
			}
		}
		#endregion
		#region private void Evn_picP2Picture_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		/// <summary>
		/// Shows the pointer position twice. First it is converted from picture pixels to the
		/// chosen metric unit, using the page image's resolution. Second it is shown as a text-mode
		/// line and column worked out by a temporary Dimension.
		/// </summary>
		private void Evn_picP2Picture_MouseMove(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			PointF 	kli_Ptm =					new PointF(e.X, e.Y);
			kli_Ptm =							Dimension.CalcDimension(kli_Ptm, m_PropWin.Solbetor_Page.PageSize.ImageFromResolution, GraphicsMetricUnit.PixelsToImage, m_PropWin.Solbetor_MetricUnit);
			Solbetor_DisplayLocation(kli_Ptm);
			Dimension	kli_DosDim =			new Dimension(0, 0, m_PropWin.Solbetor_Page.PageSize.ImageFromResolution);
			kli_DosDim.HorizontalPixelsToImage=	e.X;
			kli_DosDim.VerticalPixelsToImage =	e.Y;
			Solbetor_DisplayDOSLocation(kli_DosDim.GetDosLine(), kli_DosDim.GetDosColumn());
			// The temporary Dimension is disposed on every mouse move, so none are left over
			// between events.
			kli_DosDim.Dispose();
			kli_DosDim = null;
		}
		#endregion
		#region private void Evn_ssiMetricUnit_DropDownItemClicked(object sender, System.Windows.Forms.ToolStripItemClickedEventArgs e)
		/// <summary>
		/// Each dropdown item's Text must be the exact, case-sensitive name of a GraphicsMetricUnit
		/// member ("PixelsToImage", "Millimeters" or "Inches"). If it is not, Enum.Parse throws
		/// ArgumentException.
		/// </summary>
		private void Evn_ssiMetricUnit_DropDownItemClicked(object sender, System.Windows.Forms.ToolStripItemClickedEventArgs e)
		{
			ctl_ssiMetricUnit.Text =	e.ClickedItem.Text;
			m_PropWin.Solbetor_MetricUnit =	(GraphicsMetricUnit)Enum.Parse(typeof(GraphicsMetricUnit), e.ClickedItem.Text);
		}
		#endregion
		#endregion
		#region Ανοιγμα εικόνας από αρχείο και μέθοδοι χειρισμού.
		
		#region private void Solbetor_SelectAndOpenImageFile(string pm_ImageToLoad)
		/// <summary>
		/// Replaces the background image with the file at pm_ImageToLoad and updates the page,
		/// every item and the selection to match. The path must not be null. An empty or blank
		/// path, a missing file or a read failure all leave the picture with no image.
		/// </summary>
		private void Solbetor_SelectAndOpenImageFile(string pm_ImageToLoad)
		{
			// The old image is disposed first, because Image.FromFile keeps its file locked and
			// holds memory until disposal.
			if(ctl_picP2Picture.Image != null)
			{
				ctl_picP2Picture.Image.Dispose();
				ctl_picP2Picture.Image = null;
			}
			if(pm_ImageToLoad.Trim().Length > 0)
			{
				if(File.Exists(pm_ImageToLoad))
				{
					try
					{
						ctl_picP2Picture.Image =	Image.FromFile(pm_ImageToLoad);
					}
					catch(Exception a)
					{
						MessageBox.Show(a.Message, "Ανοιγμα Αρχείου", MessageBoxButtons.OK, MessageBoxIcon.Hand);
					}
				}
				else
				{
					MessageBox.Show(String.Format("Το αρχείο '{0}' δεν υπάρχει.\r\n" + "Η εικόνα φόντου δεν φορτώθηκε.", pm_ImageToLoad), "Ανοιγμα Αρχείου", MessageBoxButtons.OK, MessageBoxIcon.Information);
				}
			}
			// With no image, the page, all items and the selection drop their image reference, and
			// the background path is blanked so a save records no image.
			if(ctl_picP2Picture.Image == null)
			{
				m_PropWin.Solbetor_Page.PageSize.ImageFromResolution =	null;
				m_PropWin.Solbetor_Page.BackgroundImage =				"";
				m_PropWin.Solbetor_ReportItems.ImageFromResolution =		null;
				m_SelectedReportItems.ImageFromResolution =			null;
			}
			else
			{
				// Loading an image always sets the page orientation to vertical.
				m_PropWin.Solbetor_Page.Orientation =					Orientation.Vertical;
				m_PropWin.Solbetor_Page.PageSize.ImageFromResolution =	ctl_picP2Picture.Image;
				// When SizeFromImage is set, the page takes the image's pixel size. A 2480×3508
				// image gives a page of 2480 by 3508 pixels.
				if(m_PropWin.Solbetor_Page.SizeFromImage)
				{
					m_PropWin.Solbetor_Page.PageSize.HorizontalPixelsToImage =	ctl_picP2Picture.Image.Size.Width;
					m_PropWin.Solbetor_Page.PageSize.VerticalPixelsToImage =	ctl_picP2Picture.Image.Size.Height;
				}
				// The path is stored on the page so that Solbetor_SaveReport writes it and
				// Solbetor_LoadReport can reopen it.
				m_PropWin.Solbetor_Page.BackgroundImage =					pm_ImageToLoad;
				m_PropWin.Solbetor_ReportItems.ImageFromResolution =			ctl_picP2Picture.Image;
				m_SelectedReportItems.ImageFromResolution =				ctl_picP2Picture.Image;
			}
			// The page display is refreshed before the picture is resized, so both reflect the new
			// image and page size.
			m_PropWin.Solbetor_DisplayPage();
			Solbetor_SetPictureBoxClientSizeFromPageSize();
		}
		#endregion
		#region private void Solbetor_SelectAndOpenImageFile()
		/// <summary>
		/// Filter index 1 selects the image-file group. The chosen path goes to the overload above,
		/// and the dialog is disposed whether or not it was accepted.
		/// </summary>
		private void Solbetor_SelectAndOpenImageFile()
		{
			//Displays an OpenFileDialog so the user can select an image file.  
			OpenFileDialog	kli_OpenFileDialog1 =			new OpenFileDialog(); 
			kli_OpenFileDialog1.Title =						"Επιλογή Εικόνας για Άνοιγμα";
			kli_OpenFileDialog1.Filter =					"Αρχεία Εικόνας " +
															"(*.bmp, *.gif, *.jpg, *.jpeg, *.tif)" +
															"|*.bmp; *.gif; *.jpg; *.jpeg; *.tif" +
															"|Όλα τα Αρχεία (*.*)|*.*";
			kli_OpenFileDialog1.FilterIndex =				1;
			kli_OpenFileDialog1.RestoreDirectory =			true;
			if (kli_OpenFileDialog1.ShowDialog() == DialogResult.OK) 
			{ 
				Solbetor_SelectAndOpenImageFile(kli_OpenFileDialog1.FileName);
			} 
			kli_OpenFileDialog1.Dispose();
			kli_OpenFileDialog1=null;
		}
		#endregion
		#region private void Solbetor_DisplayLocation()
		/// <summary>
		/// The "000.00" format pads to three integer digits and two decimals, so X 12.5 shows as
		/// "012.50". Values of 1000 or more simply show more digits.
		/// </summary>
		private void Solbetor_DisplayLocation(PointF pmLocation)
		{
			ctl_ssiLocationDsp.Text =	String.Format("Στ.: {0}, Γρ.: {1}", pmLocation.X.ToString("000.00"), pmLocation.Y.ToString("000.00"));
		}
		#endregion
		#region private void Solbetor_DisplayDOSLocation()
		private void Solbetor_DisplayDOSLocation(int pmLine, int pmColumn)
		{
			ctl_ssiDosLocationDsp.Text =	String.Format("DOS (Γρ.: {0}, Στ.: {1})", pmLine, pmColumn);
		}
		#endregion
		#region private void Solbetor_SetPictureBoxClientSizeFromPageSize()
		/// <summary>
		/// The picture box client size equals the page's pixel size. Because the panel scrolls
		/// automatically, a page larger than the panel can be reached by scrolling.
		/// </summary>
		private void Solbetor_SetPictureBoxClientSizeFromPageSize()
		{
			ctl_picP2Picture.ClientSize	= new Size(m_PropWin.Solbetor_Page.PageSize.HorizontalPixelsToImage, m_PropWin.Solbetor_Page.PageSize.VerticalPixelsToImage);
		}
		#endregion
		#region private bool Solbetor_FormKeyDown(KeyEventArgs e)
		/// <summary>
		/// With Ctrl, an arrow key moves each selected item by one actual unit. With Shift, it
		/// changes the item's width or height by one. When both are held, both happen. A step is
		/// applied only when the item's IsOkItem check against the page size accepts the new value,
		/// so items at the edge stay put while the others move. The return value is true only when
		/// an arrow key matched.
		/// </summary>
		private bool Solbetor_FormKeyDown(KeyEventArgs e)
		{
			bool kli_Record =	false;
			if(e.Control)
			{
				if(e.KeyCode == Keys.Left)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						// Only the name is taken from the selection entry. Position and size are
						// read from and written to the properties window's entry with that name.
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						// An item at horizontal 50 is tested at 49, and it is moved only if that
						// passes the page-width check.
						int kli_PosH =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.HorizontalActual - 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemLocationHorizontal(kli_PosH, m_PropWin.Solbetor_Page.PageSize.HorizontalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.HorizontalActual =	kli_PosH;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Right)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						int kli_PosH =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.HorizontalActual + 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemLocationHorizontal(kli_PosH, m_PropWin.Solbetor_Page.PageSize.HorizontalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.HorizontalActual =	kli_PosH;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Up)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						// Up lowers the vertical value, moving the item toward the top of the
						// page.
						int kli_PosV =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.VerticalActual - 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemLocationVertical(kli_PosV, m_PropWin.Solbetor_Page.PageSize.VerticalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.VerticalActual =	kli_PosV;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Down)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						int kli_PosV =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.VerticalActual + 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemLocationVertical(kli_PosV, m_PropWin.Solbetor_Page.PageSize.VerticalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Location.VerticalActual =	kli_PosV;
						}
					}
					kli_Record = true;
				}
			}
			if(e.Shift)
			{
				if(e.KeyCode == Keys.Left)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						int kli_PosH =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.HorizontalActual - 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemSizeHorizontal(kli_PosH, m_PropWin.Solbetor_Page.PageSize.HorizontalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.HorizontalActual =		kli_PosH;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Right)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						int kli_PosH =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.HorizontalActual + 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemSizeHorizontal(kli_PosH, m_PropWin.Solbetor_Page.PageSize.HorizontalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.HorizontalActual =		kli_PosH;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Up)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						// Shift+Up lowers the height and Shift+Down raises it. The item's top
						// stays fixed.
						int kli_PosV =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.VerticalActual - 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemSizeVertical(kli_PosV, m_PropWin.Solbetor_Page.PageSize.VerticalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.VerticalActual =		kli_PosV;
						}
					}
					kli_Record = true;
				}
				else if(e.KeyCode == Keys.Down)
				{
					for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
					{
						string kli_ItmN =	m_SelectedReportItems[kli_Itm].Name;
						int kli_PosV =		m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.VerticalActual + 1;
						if(m_PropWin.Solbetor_ReportItems[kli_ItmN].IsOkItemSizeVertical(kli_PosV, m_PropWin.Solbetor_Page.PageSize.VerticalActual))
						{
							m_PropWin.Solbetor_ReportItems[kli_ItmN].Size.VerticalActual =		kli_PosV;
						}
					}
					kli_Record = true;
				}
			}
			// Runs on every key down, even when no arrow matched, so the properties window and the
			// label colours are refreshed on each keystroke.
			m_PropWin.Solbetor_SelectReportItem();
			Solbetor_BruseLabels();
			return kli_Record;
		}
		#endregion
		#region private void Solbetor_DeleteNode(ReportItemSource pm_ReportItemSource, String pm_TextToDelOfLevel_1)
		/// <summary>
		/// Maps an item source to its group root: Text, UserItem and ReportItem go to their own
		/// groups, and every other value goes to the field group. It then removes the item's node
		/// from that group.
		/// </summary>
		private void Solbetor_DeleteNode(ReportItemSource pm_ReportItemSource, String pm_TextToDelOfLevel_1)
		{
			string pm_TextOfLevel_0 = "";
			switch(pm_ReportItemSource)
			{
				case ReportItemSource.Text:
						pm_TextOfLevel_0 = Solbetor_cnstNodeForText;
					break;
				case ReportItemSource.UserItem:
						pm_TextOfLevel_0 = Solbetor_cnstNodeForUserCol;
					break;
				case ReportItemSource.ReportItem:
						pm_TextOfLevel_0 = Solbetor_cnstNodeForRepCols;
					break;
				default:
						pm_TextOfLevel_0 = Solbetor_cnstNodeForField;
					break; 
			}
			Solbetor_DeleteNode(pm_TextOfLevel_0, pm_TextToDelOfLevel_1);
		}
		#endregion
		#region private void Solbetor_DeleteNode(String pm_TextOfLevel_0, String pm_TextToDelOfLevel_1)
		/// <summary>
		/// Removes the first child under the named root whose text equals pm_TextToDelOfLevel_1. If
		/// either the root or the child is missing, nothing happens. If two items share a name,
		/// only the first node is removed.
		/// </summary>
		private void Solbetor_DeleteNode(String pm_TextOfLevel_0, String pm_TextToDelOfLevel_1)
		{
			TreeNode	kli_NodeOfLevel_0 = Solbetor_FindNodeLevel_0(pm_TextOfLevel_0);
			TreeNode	kli_NodeOfLevel_1 = Solbetor_FindNodeLevel_1(pm_TextOfLevel_0, pm_TextToDelOfLevel_1);
			if(!(kli_NodeOfLevel_0 == null || kli_NodeOfLevel_1 == null))
			{
				kli_NodeOfLevel_0.Nodes.Remove(kli_NodeOfLevel_1);
			}
		}
		#endregion
		#endregion
		#region Δομή Βάσης Δεδομένων στο treeview και μέθοδοι χειρισμού.
		
		#region private void Solbetor_SetDBStructure()
		/// <summary>
		/// Asks for a login, then adds a root named after the chosen database, with one node per
		/// table and one per column beneath it. A database whose name is already a root node is
		/// refused with a message.
		/// </summary>
		private void Solbetor_SetDBStructure()            
		{
            SqlConnectionString kli_SqlLoc = new SqlConnectionString();
            kli_SqlLoc.Server = "sqlhost.example\\SQLINSTANCE";
            kli_SqlLoc.DataBase = "Work001_2004";
			kli_SqlLoc.CanSelectDBase = true;
			kli_SqlLoc.GetUserDBasesOnly = true;
			// The login form is owned by this form, so it opens over it.
			kli_SqlLoc.LoginForm.Owner = this;

			// A cancelled or failed login, or a null connection, returns before the tree is
			// touched.
			if(!kli_SqlLoc.ShowLoginForm()) return;
			System.Data.SqlClient.SqlConnection kli_SqlConn = kli_SqlLoc.GetSqlConnection(true);
			if(kli_SqlConn == null) return;
			// kli_SqlLoc.DataBase is read after the login form returns, and it both names the new
			// root and is checked for duplicates.
			TreeNode kli_Node = Solbetor_FindNodeLevel_0(kli_SqlLoc.DataBase);
			if(kli_Node != null)
			{
				MessageBox.Show(this, "Η Βάση Δεδομένων αυτή έχει ήδη επιλεγεί.", "Εισαγωγή δομής βάσης δεδομένων", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
			}
			else
			{
				// The current cursor is saved so it can be restored once the structure has loaded.
				Cursor kli_Pointer = ProgramUtils.SetFormCursor(Cursors.WaitCursor);
			
				kli_Node = ctl_trvDBStructure.Nodes.Add(kli_SqlLoc.DataBase);
				
				int kli_nTableCount =			0;
				string kli_sTable =				"";
				System.Data.DataTable kli_DBTable = null;
				// One schema table and one adapter are reused for every table. The adapter starts
				// with empty command text, which is set per table below.
				System.Data.DataTable kli_Schema =	new System.Data.DataTable();
				System.Data.SqlClient.SqlDataAdapter kli_DBAAdap =	new System.Data.SqlClient.SqlDataAdapter("", kli_SqlConn);
				DBTableTypeOption kli_DBTableType = DBTableTypeOption.UserTable;
				// Two passes: the first lists user tables, and the second lists system tables,
				// because the type is switched at the end of the first pass. Both kinds end up
				// under the same root.
				for(int ndbt = 0; ndbt < 2; ndbt++)
				{
					kli_DBTable =		AlnoLin.Data.SqlClient.SqlDBUtils.DBTables(kli_SqlConn, kli_DBTableType);
					kli_nTableCount =	kli_DBTable.Rows.Count;
				
					for(int ntc = 0; ntc < kli_nTableCount; ntc++)
					{
						kli_sTable =						(string)kli_DBTable.Rows[ntc]["TABLE_NAME"];
						TreeNode kli_NodeT =				kli_Node.Nodes.Add(kli_sTable);
						// The table name is put in square brackets with every "]" doubled, so a
						// table named a]b gives SELECT * FROM [a]]b].
						kli_sTable =						String.Format("SELECT * FROM [{0}]", kli_sTable.Replace("]", "]]"));
						kli_DBAAdap.SelectCommand.CommandText =	kli_sTable;
						// FillSchema with SchemaType.Source reads only the column definitions,
						// with no rows, so listing large tables stays cheap.
						kli_DBAAdap.FillSchema(kli_Schema, SchemaType.Source);
						for(int nfc = 0; nfc < kli_Schema.Columns.Count; nfc++)
						{
							kli_NodeT.Nodes.Add(kli_Schema.Columns[nfc].ColumnName);
						}
						// Reset empties the reused schema table. Without it, each table's node
						// would also list the columns of the tables read before it.
						kli_Schema.Reset();
						kli_Schema.AcceptChanges();
					}
					kli_DBTableType = DBTableTypeOption.SystemTable;
				}

				kli_DBAAdap.Dispose();
				kli_DBAAdap = null;
				kli_DBTable.Dispose();
				kli_DBTable = null;
				kli_Schema.Dispose();
				kli_Schema = null;

				// GetNodeCount(true) counts nodes at every level, including the four fixed groups
				// and their children.
				this.ctl_trvDBStructure.Enabled = this.ctl_trvDBStructure.GetNodeCount(true) > 1;
				ProgramUtils.SetFormCursor(kli_Pointer);
			}
		}
		#endregion
		#region private void Solbetor_SelectAndReadXMLStrusture()
		/// <summary>
		/// Reads an XML file into a DataSet and adds a root named after DataSetName, with a node
		/// per table and a node per column beneath it. That gives the same three levels as a
		/// database, so column nodes can be dropped as fields. A DataSetName that is already a root
		/// is refused.
		/// </summary>
		private void Solbetor_SelectAndReadXMLStrusture()
		{
			DataSet kli_Xml =					null;
			//Displays an OpenFileDialog so the user can select an xml file.  
			OpenFileDialog kli_OpenFileDialog1 =	new OpenFileDialog(); 
			kli_OpenFileDialog1.Title =				"Επιλογή Αρχείου XML για Άνοιγμα";
			kli_OpenFileDialog1.Filter =			"Αρχεία xml" + "|*.xml" +
													"|Όλα τα Αρχεία (*.*)|*.*";
			kli_OpenFileDialog1.FilterIndex =		1;
			kli_OpenFileDialog1.RestoreDirectory =	true;
			if (kli_OpenFileDialog1.ShowDialog() == DialogResult.OK)
			{
				Cursor 		kli_Pointer =	ProgramUtils.SetFormCursor(Cursors.WaitCursor);
				string		kli_FileName =	kli_OpenFileDialog1.FileName;
				bool		kli_ReadOk =	true;
				kli_Xml =					new DataSet();
				try
				{
					XmlReaderSettings kli_XmlSettings =	new XmlReaderSettings();
					// With DTD processing set to Ignore and no resolver, the reader neither
					// processes a DTD nor fetches any external resource while loading the file.
					kli_XmlSettings.DtdProcessing =		DtdProcessing.Ignore;
					kli_XmlSettings.XmlResolver =		null;
					using(XmlReader kli_XmlReader = XmlReader.Create(kli_FileName, kli_XmlSettings))
					{
						kli_Xml.ReadXml(kli_XmlReader);
					}
				}
				catch(Exception a)
				{
					// On failure the cursor is set to Default rather than the saved one, and
					// kli_ReadOk skips the tree update.
					ProgramUtils.SetFormCursor(Cursors.Default);
					MessageBox.Show(a.Message, "Δεν μπορεί να διαβαστεί η δομή του XML αρχείου.", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
					kli_ReadOk = false;
				}

				if(kli_ReadOk)
				{
					TreeNode kli_Node = Solbetor_FindNodeLevel_0(kli_Xml.DataSetName);
					if(kli_Node != null)
					{
						ProgramUtils.SetFormCursor(Cursors.Default);
						MessageBox.Show(this, "Αυτό το αρχείο XML έχει ήδη επιλεγεί.", "Εισαγωγή δομής από XML αρχείο", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
					}
					else
					{
						kli_Node = ctl_trvDBStructure.Nodes.Add(kli_Xml.DataSetName);
						
						for(int ntc = 0; ntc < kli_Xml.Tables.Count; ntc++)
						{
							TreeNode kli_NodeT =		kli_Node.Nodes.Add(kli_Xml.Tables[ntc].TableName);
							for(int npc = 0; npc < kli_Xml.Tables[ntc].Columns.Count; npc++)
							{
								kli_NodeT.Nodes.Add(kli_Xml.Tables[ntc].Columns[npc].ColumnName);
							}
						}
						this.ctl_trvDBStructure.Enabled = this.ctl_trvDBStructure.GetNodeCount(true) > 1;
						ProgramUtils.SetFormCursor(kli_Pointer);
					}
				}
			} 
			// The dialog and the DataSet are disposed on every path, including a cancelled dialog
			// and a failed read.
			if(kli_OpenFileDialog1 != null)
			{
				kli_OpenFileDialog1.Dispose();
				kli_OpenFileDialog1 = null;
			}
			if(kli_Xml != null)
			{
				kli_Xml.Dispose();
				kli_Xml=null;
			}
		}
		#endregion
		#region private void Solbetor_SaveReport()
		/// <summary>
		/// Builds a DataSet named "PrintReport" from the page, the items and the user columns, then
		/// writes it with its schema to the chosen file. Solbetor_LoadReport looks these tables up
		/// as "Page", "ReportItems" and "UserColumns", so the tables returned here must carry those
		/// names. A cancelled dialog writes nothing.
		/// </summary>
		private void Solbetor_SaveReport()
		{
			DataSet		kli_PrnDataSet = new DataSet("PrintReport");
			kli_PrnDataSet.Tables.Add(m_PropWin.Solbetor_Page.GetPageDataTable(true));
			kli_PrnDataSet.Tables.Add(m_PropWin.Solbetor_ReportItems.GetItemsDataTable(true));
			kli_PrnDataSet.Tables.Add(m_PropWin.Solbetor_UserColumns.GetUserColumnsDataTable(true));
			//Displays a SaveFileDialog so the user can select the print file to save.  
			SaveFileDialog kli_SaveFileDialog1 =	new SaveFileDialog(); 
			kli_SaveFileDialog1.Title =			"Αποθήκευση Αρχείου Εκτύπωσης.";
			kli_SaveFileDialog1.Filter =			"Αρχεία Εκτύπωσης Rpt" + "|*.rpt" +
													"|Όλα τα Αρχεία (*.*)|*.*";
			kli_SaveFileDialog1.FilterIndex =		1;
			kli_SaveFileDialog1.RestoreDirectory =	true;
			kli_SaveFileDialog1.AddExtension =		true;
			// With AddExtension set, a file name typed without an extension is saved with the
			// default extension.
			kli_SaveFileDialog1.DefaultExt =		"Rpt";
			kli_SaveFileDialog1.OverwritePrompt =	true;
			if (kli_SaveFileDialog1.ShowDialog() == DialogResult.OK)
			{
				Cursor 	kli_Pointer =	ProgramUtils.SetFormCursor(Cursors.WaitCursor);
				string	kli_FileName =	kli_SaveFileDialog1.FileName;
				// XmlWriteMode.WriteSchema stores the column types with the data, so reading the
				// file back restores typed columns instead of strings.
				kli_PrnDataSet.WriteXml(kli_FileName, XmlWriteMode.WriteSchema);
				ProgramUtils.SetFormCursor(kli_Pointer);
			} 
			if(kli_SaveFileDialog1 != null)
			{
				kli_SaveFileDialog1.Dispose();
				kli_SaveFileDialog1 = null;
			}
			if(kli_PrnDataSet != null)
			{
				kli_PrnDataSet.Dispose();
				kli_PrnDataSet=null;
			}
		}
		#endregion
		#region private void Solbetor_LoadReport()
		/// <summary>
		/// Loads a saved print form. The order is: read the page and size the picture, remove the
		/// old items' nodes and dispose them, read the new items and wire them, read the user
		/// columns, select the first item, reopen the background image, then apply the saved page a
		/// second time. A read failure leaves the current layout untouched.
		/// </summary>
		private void Solbetor_LoadReport()
		{
			DataSet kli_PrnDataSet =					new DataSet("PrintReport");
			//Displays an OpenFileDialog so the user can select a print file.  
			OpenFileDialog kli_OpenFileDialog1 =	new OpenFileDialog(); 
			kli_OpenFileDialog1.Title =				"Άνοιγμα Αρχείου Εκτύπωσης.";
			kli_OpenFileDialog1.Filter =			"Αρχεία Εκτύπωσης Rpt" + "|*.rpt" +
													"|Όλα τα Αρχεία (*.*)|*.*";
			kli_OpenFileDialog1.FilterIndex =		1;
			kli_OpenFileDialog1.RestoreDirectory =	true;
			if (kli_OpenFileDialog1.ShowDialog() == DialogResult.OK)
			{
				Cursor 		kli_Pointer =	ProgramUtils.SetFormCursor(Cursors.WaitCursor);
				string		kli_FileName =	kli_OpenFileDialog1.FileName;
				bool		kli_ReadOk =	true;
				try
				{
					XmlReaderSettings kli_XmlSettings =	new XmlReaderSettings();
					kli_XmlSettings.DtdProcessing =		DtdProcessing.Ignore;
					kli_XmlSettings.XmlResolver =		null;
					using(XmlReader kli_XmlReader = XmlReader.Create(kli_FileName, kli_XmlSettings))
					{
						kli_PrnDataSet.ReadXml(kli_XmlReader);
					}
				}
				catch(Exception a)
				{
					ProgramUtils.SetFormCursor(Cursors.Default);
					MessageBox.Show(a.Message, "Το αρχείο εκτύπωσης δεν μπορεί να διαβαστεί.", MessageBoxButtons.OK, MessageBoxIcon.Hand, MessageBoxDefaultButton.Button1);
					kli_ReadOk = false;
				}
				if(kli_ReadOk)
				{
					this.Text =	String.Format("Φόρμα εκτύπωσης : {0}", kli_FileName);
					// The selection is emptied before the old items are disposed, so it never
					// holds an item that has been disposed.
					m_SelectedReportItems.Clear();
					
					m_PropWin.Solbetor_Page.SetPageFromDataTable(kli_PrnDataSet.Tables["Page"]);
					m_PropWin.Solbetor_DisplayPage();
					Solbetor_SetPictureBoxClientSizeFromPageSize();

					// Each old item's node is removed by its source and name before the item is
					// disposed, while both values can still be read.
					foreach(ReportItem kli_RepItem in m_PropWin.Solbetor_ReportItems)
					{
						Solbetor_DeleteNode(kli_RepItem.Source, kli_RepItem.Name);
						kli_RepItem.Dispose();
					}
					m_PropWin.Solbetor_ReportItems.SetItemsFromDataTable(kli_PrnDataSet.Tables["ReportItems"]);
					// Gives every item just read its tree node, puts its label on the picture and
					// attaches the hover and click handlers.
					Solbetor_SetPictueEventsAndNodesToLoadItems();

					m_PropWin.Solbetor_UserColumns.SetUserColumnsFromDataTable(kli_PrnDataSet.Tables["UserColumns"]);
					//Επιλέγουμε το πρώτο αντικείμενο έτσι ώστε να μεταβολή αλλαγή σε μέγεθος pixel, εικόνα
					//και άλλα να είναι εμφανής.
					if(m_PropWin.Solbetor_ReportItems.Count > 0)
					{
						m_PropWin.Solbetor_SelectReportItem(m_PropWin.Solbetor_ReportItems[0]);
					}
					// The background path comes from the page just read. An empty path clears the
					// picture.
					Solbetor_SelectAndOpenImageFile(m_PropWin.Solbetor_Page.BackgroundImage);
					// Opening the image can force the orientation to vertical, change the page
					// size to the image size, or blank a missing background path. Applying the
					// saved page again puts the stored values back.
					m_PropWin.Solbetor_Page.SetPageFromDataTable(kli_PrnDataSet.Tables["Page"]);
					m_PropWin.Solbetor_DisplayPage();
					ProgramUtils.SetFormCursor(kli_Pointer);
				}
			} 
			if(kli_OpenFileDialog1 != null)
			{
				kli_OpenFileDialog1.Dispose();
				kli_OpenFileDialog1 = null;
			}
			if(kli_PrnDataSet != null)
			{
				kli_PrnDataSet.Dispose();
				kli_PrnDataSet = null;
			}
		}
		#endregion
		#region private void Solbetor_SetPictueEventsAndNodesToLoadItems()
		/// <summary>
		/// Uses the same source-to-group mapping as Solbetor_DeleteNode. The group is looked up by
		/// its fixed text, which InitializeClass adds as a root.
		/// </summary>
		private void Solbetor_SetPictueEventsAndNodesToLoadItems()
		{
			foreach(ReportItem kli_RepItem in m_PropWin.Solbetor_ReportItems)
			{
				string kli_NodeN = Solbetor_cnstNodeForField;
				switch(kli_RepItem.Source)
				{
					case	ReportItemSource.Text:
							kli_NodeN = Solbetor_cnstNodeForText;
						break;
					case	ReportItemSource.UserItem:
							kli_NodeN = Solbetor_cnstNodeForUserCol;
						break;
					case	ReportItemSource.ReportItem:
							kli_NodeN = Solbetor_cnstNodeForRepCols;
						break;
					default:
							kli_NodeN = Solbetor_cnstNodeForField;
						break;
				}
				TreeNode kli_Node = Solbetor_FindNodeLevel_0(kli_NodeN);
				
				kli_Node.Nodes.Add(kli_RepItem.Name);
				kli_RepItem.ViewLabel.Parent = ctl_picP2Picture;
				kli_RepItem.ViewLabel.BringToFront();
				kli_RepItem.ViewLabel.Show();
				kli_RepItem.ViewLabel.MouseEnter += new System.EventHandler(Evn_ViewLabel_MouseEnter);
				kli_RepItem.ViewLabel.MouseDown += new MouseEventHandler(Evn_ViewLabel_MouseDown);
			}
		}
		#endregion
		#region private TreeNode Solbetor_FindNodeLevel_0(string pm_NameOfLevel0)
		/// <summary>
		/// Searches only the top-level nodes for an exact, case-sensitive text match and returns
		/// the first one found, or null when none matches.
		/// </summary>
		private TreeNode Solbetor_FindNodeLevel_0(string pm_NameOfLevel0)
		{
			TreeNode kli_NodeOfLevel_0 = null;
			for(int Nl0 = 0; Nl0 < this.ctl_trvDBStructure.GetNodeCount(false); Nl0++)
			{
				if(this.ctl_trvDBStructure.Nodes[Nl0].Text == pm_NameOfLevel0)
				{
					kli_NodeOfLevel_0 = this.ctl_trvDBStructure.Nodes[Nl0];
					break;
				}
			}
			return kli_NodeOfLevel_0;
		}
		#endregion
		#region private TreeNode Solbetor_FindNodeLevel_1(TreeNode pm_NodeOfLevel0, string pm_NameOfLevel1)
		/// <summary>
		/// Searches only the direct children of the given node and returns the first exact text
		/// match, or null.
		/// </summary>
		private TreeNode Solbetor_FindNodeLevel_1(TreeNode pm_NodeOfLevel0, string pm_NameOfLevel1)
		{
			TreeNode kli_NodeOfLevel_1 = null;
			for(int Nl1 = 0; Nl1 < pm_NodeOfLevel0.GetNodeCount(false); Nl1++)
			{
				if(pm_NodeOfLevel0.Nodes[Nl1].Text == pm_NameOfLevel1)
				{
					kli_NodeOfLevel_1 = pm_NodeOfLevel0.Nodes[Nl1];
					break;
				}
			}
			return kli_NodeOfLevel_1;
		}
		#endregion
		#region private TreeNode Solbetor_FindNodeLevel_1(string pm_NameOfLevel0, string pm_NameOfLevel1)
		/// <summary>
		/// Finds the root with the first name, then a direct child of it with the second name. It
		/// returns null when either one is missing.
		/// </summary>
		private TreeNode Solbetor_FindNodeLevel_1(string pm_NameOfLevel0, string pm_NameOfLevel1)
		{
			TreeNode kli_NodeOfLevel_0 = null;
			TreeNode kli_NodeOfLevel_1 = null;
			for(int Nl0 = 0; Nl0 < this.ctl_trvDBStructure.GetNodeCount(false); Nl0++)
			{
				if(this.ctl_trvDBStructure.Nodes[Nl0].Text == pm_NameOfLevel0)
				{
					kli_NodeOfLevel_0 = this.ctl_trvDBStructure.Nodes[Nl0];
					break;
				}
			}
			if(kli_NodeOfLevel_0 == null) return kli_NodeOfLevel_1;
			for(int Nl1 = 0; Nl1 < kli_NodeOfLevel_0.GetNodeCount(false); Nl1++)
			{
				if(kli_NodeOfLevel_0.Nodes[Nl1].Text == pm_NameOfLevel1)
				{
					kli_NodeOfLevel_1 = kli_NodeOfLevel_0.Nodes[Nl1];
					break;
				}
			}
			return kli_NodeOfLevel_1;
		}
		#endregion
		#region private TreeNode Solbetor_FindNodeLevel_2(string pm_NameOfLevel0, string pm_NameOfLevel1, string pm_NameOfLevel2)
		/// <summary>
		/// Walks root, child and grandchild by exact text, and returns null as soon as a level is
		/// not found.
		/// </summary>
		private TreeNode Solbetor_FindNodeLevel_2(string pm_NameOfLevel0, string pm_NameOfLevel1, string pm_NameOfLevel2)
		{
			TreeNode kli_NodeOfLevel_0 = null;
			TreeNode kli_NodeOfLevel_1 = null;
			TreeNode kli_NodeOfLevel_2 = null;
			for(int Nl0 = 0; Nl0 < this.ctl_trvDBStructure.GetNodeCount(false); Nl0++)
			{
				if(this.ctl_trvDBStructure.Nodes[Nl0].Text == pm_NameOfLevel0)
				{
					kli_NodeOfLevel_0 = this.ctl_trvDBStructure.Nodes[Nl0];
					break;
				}
			}
			if(kli_NodeOfLevel_0 == null) return kli_NodeOfLevel_2;
			for(int Nl1 = 0; Nl1 < kli_NodeOfLevel_0.GetNodeCount(false); Nl1++)
			{
				if(kli_NodeOfLevel_0.Nodes[Nl1].Text == pm_NameOfLevel1)
				{
					kli_NodeOfLevel_1 = kli_NodeOfLevel_0.Nodes[Nl1];
					break;
				}
			}
			if(kli_NodeOfLevel_1 == null) return kli_NodeOfLevel_2;
			for(int Nl2 = 0; Nl2 < kli_NodeOfLevel_1.GetNodeCount(false); Nl2++)
			{
				if(kli_NodeOfLevel_1.Nodes[Nl2].Text == pm_NameOfLevel2)
				{
					kli_NodeOfLevel_2 = kli_NodeOfLevel_1.Nodes[Nl2];
					break;
				}
			}
			return kli_NodeOfLevel_2;
		}
		#endregion

		#region Drag, Drop από treeview πάνω στο picPicture.

		#region private void Evn_trvDBStructure_ItemDrag(object sender, System.Windows.Forms.ItemDragEventArgs e)
		/// <summary>
		/// The dragged TreeNode itself is the drag data, and only a copy is offered.
		/// </summary>
		private void Evn_trvDBStructure_ItemDrag(object sender, System.Windows.Forms.ItemDragEventArgs e)
		{
			ctl_trvDBStructure.DoDragDrop(e.Item as TreeNode, DragDropEffects.Copy);
		}
		#endregion
		#region private void Evn_pnlP2PicPanel_DragOver(object sender, System.Windows.Forms.DragEventArgs e)
		/// <summary>
		/// Shared by the tree and the panel. A drop is allowed for the Text, User and Report group
		/// roots, or for any node that has both a parent and a grandparent, such as a column under
		/// a table under a database root. Table nodes, dataset roots, the field group root and
		/// item-name children of the groups are all refused.
		/// </summary>
		private void Evn_pnlP2PicPanel_DragOver(object sender, System.Windows.Forms.DragEventArgs e)
		{
			e.Effect = DragDropEffects.None;
			if(!(e.Data.GetDataPresent(typeof(System.Windows.Forms.TreeNode)))) return;
			TreeNode	kli_Source =			(TreeNode)e.Data.GetData(typeof(System.Windows.Forms.TreeNode));
			// Nodes are told apart by their text, so any node whose text equals one of these group
			// names is treated as that group.
			if(kli_Source.Text == Solbetor_cnstNodeForText || kli_Source.Text == Solbetor_cnstNodeForUserCol || kli_Source.Text == Solbetor_cnstNodeForRepCols)
			{
				e.Effect =			DragDropEffects.Copy;
			}
			else
			{
				TreeNode kli_Parent =	kli_Source.Parent;
				TreeNode kli_Grandpa =	null;
				if(kli_Parent != null)
				{
					kli_Grandpa =		kli_Parent.Parent;
				}
				if(!(kli_Parent == null || kli_Grandpa == null))
				{
					e.Effect =			DragDropEffects.Copy;
				}
				else
				{
					e.Effect =			DragDropEffects.None;
				}
			}
		}
		#endregion
		#region private void Evn_pnlP2PicPanel_DragDrop(object sender, System.Windows.Forms.DragEventArgs e)
		/// <summary>
		/// Creates a report item at the drop point according to the dragged node. Text, User and
		/// Report groups create items of those sources. A column node creates a Field item whose
		/// table is its parent node's text. Each new item gets a node under its group, a label on
		/// the picture, becomes the only selected item, and is sent to the properties window.
		/// </summary>
		private void Evn_pnlP2PicPanel_DragDrop(object sender, System.Windows.Forms.DragEventArgs e)
		{
			if(!(e.Data.GetDataPresent(typeof(System.Windows.Forms.TreeNode)))) return;
			// The drop coordinates are screen coordinates. They are converted relative to the
			// picture box, not the panel, so the panel's scroll offset is already included.
			Point		kli_Location =			ctl_picP2Picture.PointToClient(new Point(e.X, e.Y));
			TreeNode	kli_Source =			(TreeNode)e.Data.GetData(typeof(System.Windows.Forms.TreeNode));
			ReportItem	kli_RprItem =			null;
			if(kli_Source.Text == Solbetor_cnstNodeForText)
			{
				kli_RprItem =					m_PropWin.Solbetor_ReportItems.Add(kli_Location, ReportItemSource.Text);
				kli_RprItem.TableName =			"";				
				kli_RprItem.SourceValue =		Solbetor_cnstNodeForText;		
				TreeNode	kli_CrtOrDelNode =	Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForText);
				kli_CrtOrDelNode.Nodes.Add(kli_RprItem.Name);
			}
			else if(kli_Source.Text == Solbetor_cnstNodeForUserCol)
			{
				kli_RprItem =					m_PropWin.Solbetor_ReportItems.Add(kli_Location, ReportItemSource.UserItem);
				kli_RprItem.TableName =			"";				
				kli_RprItem.SourceValue =		Solbetor_cnstNodeForUserCol;		
				TreeNode	kli_CrtOrDelNode =	Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForUserCol);
				kli_CrtOrDelNode.Nodes.Add(kli_RprItem.Name);
			}
			else if(kli_Source.Text == Solbetor_cnstNodeForRepCols)
			{
				kli_RprItem =					m_PropWin.Solbetor_ReportItems.Add(kli_Location, ReportItemSource.ReportItem);
				kli_RprItem.TableName =			"";				
				// Report-column items start with PrintPage as their source value.
				kli_RprItem.SourceValue =		ReportDefColums.PrintPage.ToString();		
				TreeNode	kli_CrtOrDelNode =	Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForRepCols);
				kli_CrtOrDelNode.Nodes.Add(kli_RprItem.Name);
			}
			else
			{
				TreeNode kli_Parent =			kli_Source.Parent;
				TreeNode kli_Grandpa =			null;
				if(kli_Parent != null)
				{
					kli_Grandpa =				kli_Parent.Parent;
				}
				if(!(kli_Parent == null || kli_Grandpa == null))
				{
					kli_RprItem =				m_PropWin.Solbetor_ReportItems.Add(kli_Location, ReportItemSource.Field);
					// For a column three levels deep, the parent node is the table name and the
					// node itself is the column name.
					kli_RprItem.TableName =		kli_Parent.Text;
					kli_RprItem.SourceValue =	kli_Source.Text;
					TreeNode kli_CrtOrDelNode =	Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForField);
					kli_CrtOrDelNode.Nodes.Add(kli_RprItem.Name);
				}
				else
				{
					// Returns here because no item was created, so the label code below must not
					// run.
					return;
				}
			}
			kli_RprItem.ViewLabel.Parent =	ctl_picP2Picture;
			kli_RprItem.ViewLabel.BringToFront();
			kli_RprItem.ViewLabel.Show();
			// The new item replaces the whole selection and is highlighted before the properties
			// window shows it.
			m_SelectedReportItems.Clear();
			m_SelectedReportItems.Add(kli_RprItem);
			Solbetor_BruseLabels();
			m_PropWin.Solbetor_SelectReportItem(kli_RprItem);
			kli_RprItem.ViewLabel.MouseEnter +=	new System.EventHandler(Evn_ViewLabel_MouseEnter);
			kli_RprItem.ViewLabel.MouseDown +=	new MouseEventHandler(Evn_ViewLabel_MouseDown);
		}
		#endregion

		#endregion
		#endregion
		#region Νέα Αντικείμενα – ViewLabels ή Label και μέθοδοι χειρισμού.

		#region private Label Solbetor_CreateAndShowLabel(Point pLocation)
		/// <summary>
		/// Creates a 100×15 bordered label on the picture at pLocation. Its name and text are
		/// "Label" plus the number of the form's own direct controls, so with the toolbar and the
		/// splitter it is "Label2".
		/// </summary>
		private Label Solbetor_CreateAndShowLabel(Point pLocation)
		{
			Size				kli_LblSize =	new Size(100, 15);
			System.Windows.Forms.Label
								kli_Label =		new System.Windows.Forms.Label();
			kli_Label.BorderStyle=				BorderStyle.FixedSingle;
			kli_Label.Name =					"Label" + this.Controls.Count.ToString();
			kli_Label.Text =					kli_Label.Name;
			kli_Label.Size =					kli_LblSize;
			kli_Label.Location =				pLocation;
			kli_Label.Parent =					ctl_picP2Picture;
			kli_Label.BringToFront();
			kli_Label.Show();
			return kli_Label;
		}
		#endregion
		#region private void Evn_ViewLabel_MouseEnter(object sender, EventArgs e)
		/// <summary>
		/// Hover highlight: every label is first reset to its stored or selection colours, then the
		/// hovered label turns blue on light gray. The label is cast from sender, and its report
		/// item is found by ContainsViewLabel. The highlight lasts until the next repaint.
		/// </summary>
		private void Evn_ViewLabel_MouseEnter(object sender, EventArgs e)
		{
			Solbetor_BruseLabels();
			ReportItem		kli_RprItm =	m_PropWin.Solbetor_ReportItems.ContainsViewLabel((Label)sender);
			kli_RprItm.ViewLabel.ForeColor =	Color.Blue;
			kli_RprItm.ViewLabel.BackColor =	Color.LightGray;
		}
		#endregion
		#region private void Evn_ViewLabel_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		/// <summary>
		/// A left click with Shift held (as tracked by m_IsShiftPressed) toggles the clicked item
		/// in the selection. A plain left click makes it the only selected item. Other buttons
		/// leave the selection as it is. In every case the labels are repainted and the properties
		/// window is given the clicked item.
		/// </summary>
		private void Evn_ViewLabel_MouseDown(object sender, System.Windows.Forms.MouseEventArgs e)
		{
			ReportItem					kli_RprItm =				m_PropWin.Solbetor_ReportItems.ContainsViewLabel((Label)sender);
			if(m_IsShiftPressed && e.Button == MouseButtons.Left)
			{
				if(kli_RprItm != null)
				{
					if(m_SelectedReportItems.ContainsViewLabel(kli_RprItm.ViewLabel) == null)
					{
						m_SelectedReportItems.Add(kli_RprItm);
					}
					else
					{
						m_SelectedReportItems.Remove(kli_RprItm);
					}
				}
			}
			else
			{
				if(e.Button == MouseButtons.Left)
				{
					if(kli_RprItm != null)
					{
						m_SelectedReportItems.Clear();
						m_SelectedReportItems.Add(kli_RprItm);
					}
				}
			}
			Solbetor_BruseLabels();
			m_PropWin.Solbetor_SelectReportItem(kli_RprItm);
		}
		#endregion
		#region private void Solbetor_BruseLabels()
		/// <summary>
		/// Two passes, in a fixed order. The first resets every label to its item's own colours.
		/// The second paints the selected labels orange on light gray, so the selection colours are
		/// not overwritten by the reset.
		/// </summary>
		private void Solbetor_BruseLabels()
		{
			for(int kli_Itm = 0; kli_Itm < m_PropWin.Solbetor_ReportItems.Count; kli_Itm++)
			{
				m_PropWin.Solbetor_ReportItems[kli_Itm].ViewLabel.ForeColor =	m_PropWin.Solbetor_ReportItems[kli_Itm].ForeColor;
				m_PropWin.Solbetor_ReportItems[kli_Itm].ViewLabel.BackColor =	m_PropWin.Solbetor_ReportItems[kli_Itm].BackColor;
			}
			for(int kli_Itm = 0; kli_Itm < m_SelectedReportItems.Count; kli_Itm++)
			{
				m_SelectedReportItems[kli_Itm].ViewLabel.ForeColor =	Color.Orange;
				m_SelectedReportItems[kli_Itm].ViewLabel.BackColor =	Color.LightGray;
			}
		}
		#endregion

		#region Συμβάντα αντικειμένων Label και διαχείρισης στην αποθηκευμένη κλάση στοιχείων report.

		#region private void Evn_PropWin_Solbetor_ItemSelected(object sender, ValuesStoreEventArgs e)
		/// <summary>
		/// Raised when the properties window selects an item. An item already in the selection
		/// keeps a multi-selection intact, while any other item becomes the only selection. A null
		/// item is ignored.
		/// </summary>
		private void Evn_PropWin_Solbetor_ItemSelected(object sender, ValuesStoreEventArgs e)
		{
			if(e.FirstValueToStore == null) return;

			ReportItem kli_RpI = (ReportItem)e.FirstValueToStore;
			if(!m_SelectedReportItems.Contains(kli_RpI.Name))
			{
				m_SelectedReportItems.Clear();
				m_SelectedReportItems.Add(kli_RpI);
			}
			Solbetor_BruseLabels();
		}
		#endregion
		#region private void Evn_PropWin_Solbetor_ItemNameChanged(object sender, AlnoLin.General.ValuesStoreEventArgs e)
		/// <summary>
		/// The event args carry the old name, the new name and the item, in that order. The first
		/// node under the item's group whose text is the old name is renamed. If no node matches,
		/// nothing changes.
		/// </summary>
		private void Evn_PropWin_Solbetor_ItemNameChanged(object sender, ValuesStoreEventArgs e)
		{
			if(e.ThirdValueToStore == null) return;
			ReportItem kli_RepItem = (ReportItem)e.ThirdValueToStore;
			//Ενημέρωση ονόματος στο treeview.
			string		kli_OldNameNode =		Field.ToString(e.FirstValueToStore);
			string		kli_NewNameNode =		Field.ToString(e.SecondValueToStore);
			if(kli_RepItem.Source == ReportItemSource.Text)
			{
				TreeNode kli_FindNode = Solbetor_FindNodeLevel_1(Solbetor_cnstNodeForText, kli_OldNameNode);
				if(kli_FindNode != null)
				{
					kli_FindNode.Text = kli_NewNameNode;
				}
			}
			else if(kli_RepItem.Source == ReportItemSource.UserItem)
			{
				TreeNode kli_FindNode = Solbetor_FindNodeLevel_1(Solbetor_cnstNodeForUserCol, kli_OldNameNode);
				if(kli_FindNode != null)
				{
					kli_FindNode.Text = kli_NewNameNode;
				}
			}
			else if(kli_RepItem.Source == ReportItemSource.ReportItem)
			{
				TreeNode kli_FindNode = Solbetor_FindNodeLevel_1(Solbetor_cnstNodeForRepCols, kli_OldNameNode);
				if(kli_FindNode != null)
				{
					kli_FindNode.Text = kli_NewNameNode;
				}
			}
			else
			{
				TreeNode kli_FindNode = Solbetor_FindNodeLevel_1(Solbetor_cnstNodeForField, kli_OldNameNode);
				if(kli_FindNode != null)
				{
					kli_FindNode.Text = kli_NewNameNode;
				}
			}
		}
		#endregion
		#region private void Evn_PropWin_Solbetor_ItemSourceChanged(object sender, AlnoLin.General.ValuesStoreEventArgs e)
		/// <summary>
		/// The event args carry the item name, the old source and the new source. Both sources are
		/// unboxed as ReportItemSource, so they must be non-null values of that enum. The node is
		/// recreated at the end of the new group, holding only the item name.
		/// </summary>
		private void Evn_PropWin_Solbetor_ItemSourceChanged(object sender, ValuesStoreEventArgs e)
		{
			string 				kli_ItemName =				Field.ToString(e.FirstValueToStore);
			ReportItemSource	kli_OldSource =				(ReportItemSource)e.SecondValueToStore;
			ReportItemSource 	kli_NewSource =				(ReportItemSource)e.ThirdValueToStore;

			// Moves the item's tree node from the old source's group to the new one. The mapping
			// matches Solbetor_DeleteNode, with every other source going to the field group.
			Solbetor_DeleteNode(kli_OldSource, kli_ItemName);
			if(kli_NewSource == ReportItemSource.Text)
			{
				TreeNode kli_CrtNode = Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForText);
				if(kli_CrtNode != null)
				{
					kli_CrtNode.Nodes.Add(kli_ItemName);
				}
			}
			else if(kli_NewSource == ReportItemSource.UserItem)
			{
				TreeNode kli_CrtNode = Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForUserCol);
				if(kli_CrtNode != null)
				{
					kli_CrtNode.Nodes.Add(kli_ItemName);
				}
			}
			else if(kli_NewSource == ReportItemSource.ReportItem)
			{
				TreeNode kli_CrtNode = Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForRepCols);
				if(kli_CrtNode != null)
				{
					kli_CrtNode.Nodes.Add(kli_ItemName);
				}
			}
			else
			{
				TreeNode kli_CrtNode = Solbetor_FindNodeLevel_0(Solbetor_cnstNodeForField);
				if(kli_CrtNode != null)
				{
					kli_CrtNode.Nodes.Add(kli_ItemName);
				}
			}
		}
		#endregion
		#endregion
		#endregion
	}
}
