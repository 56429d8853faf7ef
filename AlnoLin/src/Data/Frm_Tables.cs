/*
 * Shows one table at a time from a BindDataSet in a read-only DataGrid, with toolbar drop-down
 * menus to pick a table, open a related table in a separate Frm_Relation window, switch the filter
 * mode, open the filter and sort dialogs and choose a grid color scheme. The BindDataSet property
 * has to be set first, since activation, resize, closing and the FormatInfo setter all dereference
 * it. Picking a table goes through StartReadIfRequired, which rebinds the grid, reads only when
 * the query changed and enables the remaining toolbar buttons. Closing only hides the form, so its
 * bindings and state persist between showings.
 */
using System;
using System.Collections.Specialized;
using System.Data;
using System.Data.SqlClient;
using System.Drawing;
using System.ComponentModel;
using System.Windows.Forms;

using AlnoLin.General;
using AlnoLin.General.Format;
using AlnoLin.Program;

namespace AlnoLin.Data
{
	public class Frm_Tables : Form
	{
		private DataGrid grdTables;
		private ImageList iml_Images;
		private ToolBar tbr_Tables;
		private ToolBarButton tbb_Arxia;
		private ToolBarButton tbb_Sep1;
		private ToolBarButton tbb_Sxesis;
		private ToolBarButton tbb_Sep2;
		private ToolBarButton tbb_Filtra;
		private ContextMenu mnuc_Arxia;
		private ContextMenu mnuc_Sxesis;
		private ContextMenu mnuc_Filtra;
		private MenuItem mnui_Filtra0;
		private MenuItem mnui_Filtra1;
		private MenuItem mnui_Filtra2;
		private ToolBarButton tbb_Sep3;
		private ToolBarButton tbb_Ritmisis;
		private ContextMenu mnuc_Ritmisis;
		private MenuItem mnui_Ritmisis00;
		private MenuItem menuItem01;
		private MenuItem mnui_Ritmisis02;
		private MenuItem mnui_Ritmisis03;
		private MenuItem mnui_Ritmisis04;
		private MenuItem mnui_Ritmisis05;
		private MenuItem mnui_Ritmisis0500;
		private MenuItem mnui_Ritmisis0501;
		private MenuItem mnui_Ritmisis0502;
		private MenuItem mnui_Ritmisis0503;
		private MenuItem mnui_Ritmisis0504;
		private MenuItem mnui_Ritmisis0505;
		private MenuItem mnui_Ritmisis0506;
		private MenuItem mnui_Ritmisis0507;
		private MenuItem mnui_Ritmisis0508;

		/// <summary>
		/// Bind table names left out of the table and relation menus; exposed through
		/// Solbetor_UnVisibleTables and copied into every Frm_Relation opened from here.
		/// </summary>
		private System.Collections.Specialized.StringCollection m_UnVisibleTables = new StringCollection();

		/// <summary>
		/// These two flags record whether each filter dialog was visible when
		/// ControlsEnabled(false) hid it, so ControlsEnabled(true) can show it again.
		/// </summary>
		private bool        rbFormFilterForVisible;
		private bool        rbFormFilterFromToForVisible;
		/// <summary>
		/// These two flags are set on a header MouseDown and cleared in MouseUp, which activates
		/// the dialog only after the button is released.
		/// </summary>
		private bool        rbFormFilterForActivate;
		private bool        rbFormFilterFromToForActivate;
		private MenuItem    mnui_Ritmisis0509;
		private MenuItem    mnui_Ritmisis0510;
		private MenuItem    mnui_Ritmisis0511;
		private MenuItem    mnui_Ritmisis0512;

		/// <summary>
		/// Its integer value doubles as the Index of an entry in the color submenu; the code casts
		/// in both directions.
		/// </summary>
		private DataGridColors	renuDataGridColors;
		private BindDataSet	roBindDataSet;
		private BindTable   roActiveBindTable;
		private FormatInfo	roFormatInfo;
		/// <summary>
		/// The tiny button is the form's CancelButton, so Escape reaches Close and then the hiding
		/// logic in Frm_Tables_Closing.
		/// </summary>
		private Button but_Exodos;
		private System.ComponentModel.IContainer components;

		public Frm_Tables()
		{
			InitializeComponent();
		}
		protected override void Dispose( bool disposing )
		{
			if( disposing )
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Frm_Tables));
			this.grdTables = new System.Windows.Forms.DataGrid();
			this.iml_Images = new System.Windows.Forms.ImageList(this.components);
			this.tbr_Tables = new System.Windows.Forms.ToolBar();
			this.tbb_Arxia = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Arxia = new System.Windows.Forms.ContextMenu();
			this.tbb_Sep1 = new System.Windows.Forms.ToolBarButton();
			this.tbb_Sxesis = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Sxesis = new System.Windows.Forms.ContextMenu();
			this.tbb_Sep2 = new System.Windows.Forms.ToolBarButton();
			this.tbb_Filtra = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Filtra = new System.Windows.Forms.ContextMenu();
			this.mnui_Filtra0 = new System.Windows.Forms.MenuItem();
			this.mnui_Filtra1 = new System.Windows.Forms.MenuItem();
			this.mnui_Filtra2 = new System.Windows.Forms.MenuItem();
			this.tbb_Sep3 = new System.Windows.Forms.ToolBarButton();
			this.tbb_Ritmisis = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Ritmisis = new System.Windows.Forms.ContextMenu();
			this.mnui_Ritmisis00 = new System.Windows.Forms.MenuItem();
			this.menuItem01 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis02 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis03 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis04 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis05 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0500 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0501 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0502 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0503 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0504 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0505 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0506 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0511 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0512 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0509 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0510 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0507 = new System.Windows.Forms.MenuItem();
			this.mnui_Ritmisis0508 = new System.Windows.Forms.MenuItem();
			this.but_Exodos = new System.Windows.Forms.Button();
			((System.ComponentModel.ISupportInitialize)(this.grdTables)).BeginInit();
			this.SuspendLayout();
			// 
			// grdTables
			// 
			this.grdTables.AllowSorting = false;
			this.grdTables.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.grdTables.CaptionVisible = false;
			this.grdTables.CausesValidation = false;
			this.grdTables.DataMember = "";
			this.grdTables.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.grdTables.Location = new System.Drawing.Point(0, 30);
			this.grdTables.Name = "grdTables";
			this.grdTables.ReadOnly = true;
			this.grdTables.Size = new System.Drawing.Size(543, 175);
			this.grdTables.TabIndex = 1;
			this.grdTables.TabStop = false;
			this.grdTables.MouseUp += new System.Windows.Forms.MouseEventHandler(this.grdTables_MouseUp);
			this.grdTables.MouseDown += new System.Windows.Forms.MouseEventHandler(this.grdTables_MouseDown);
			// 
			// iml_Images
			// 
			this.iml_Images.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("iml_Images.ImageStream")));
			this.iml_Images.TransparentColor = System.Drawing.Color.Transparent;
			this.iml_Images.Images.SetKeyName(0, "");
			this.iml_Images.Images.SetKeyName(1, "");
			this.iml_Images.Images.SetKeyName(2, "");
			this.iml_Images.Images.SetKeyName(3, "");
			// 
			// tbr_Tables
			// 
			this.tbr_Tables.Appearance = System.Windows.Forms.ToolBarAppearance.Flat;
			this.tbr_Tables.AutoSize = false;
			this.tbr_Tables.Buttons.AddRange(new System.Windows.Forms.ToolBarButton[] {
																						  this.tbb_Arxia,
																						  this.tbb_Sep1,
																						  this.tbb_Sxesis,
																						  this.tbb_Sep2,
																						  this.tbb_Filtra,
																						  this.tbb_Sep3,
																						  this.tbb_Ritmisis});
			this.tbr_Tables.CausesValidation = false;
			this.tbr_Tables.DropDownArrows = true;
			this.tbr_Tables.ImageList = this.iml_Images;
			this.tbr_Tables.Location = new System.Drawing.Point(0, 0);
			this.tbr_Tables.Name = "tbr_Tables";
			this.tbr_Tables.ShowToolTips = true;
			this.tbr_Tables.Size = new System.Drawing.Size(544, 30);
			this.tbr_Tables.TabIndex = 0;
			this.tbr_Tables.TabStop = true;
			this.tbr_Tables.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right;
			this.tbr_Tables.ButtonClick += new System.Windows.Forms.ToolBarButtonClickEventHandler(this.tbr_Tables_Button_EventClick);
			// 
			// tbb_Arxia
			// 
			this.tbb_Arxia.DropDownMenu = this.mnuc_Arxia;
			this.tbb_Arxia.Enabled = false;
			this.tbb_Arxia.ImageIndex = 0;
			this.tbb_Arxia.Name = "tbb_Arxia";
			this.tbb_Arxia.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Arxia.Text = "&1.Αρχεία";
			this.tbb_Arxia.ToolTipText = "Επιλογή Αρχείου για Παρουσίαση.";
			this.mnuc_Arxia.Popup += new System.EventHandler(this.mnuc_Arxia_Popup);
			// 
			// tbb_Sep1
			// 
			this.tbb_Sep1.Name = "tbb_Sep1";
			this.tbb_Sep1.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// tbb_Sxesis
			// 
			this.tbb_Sxesis.DropDownMenu = this.mnuc_Sxesis;
			this.tbb_Sxesis.Enabled = false;
			this.tbb_Sxesis.ImageIndex = 1;
			this.tbb_Sxesis.Name = "tbb_Sxesis";
			this.tbb_Sxesis.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Sxesis.Text = "&2.Σχέσεις";
			this.tbb_Sxesis.ToolTipText = "Επιλογή Σχεσιακού Αρχείου για Παρουσίαση.";
			this.mnuc_Sxesis.Popup += new System.EventHandler(this.mnuc_Sxesis_Popup);
			// 
			// tbb_Sep2
			// 
			this.tbb_Sep2.Name = "tbb_Sep2";
			this.tbb_Sep2.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// tbb_Filtra
			// 
			this.tbb_Filtra.DropDownMenu = this.mnuc_Filtra;
			this.tbb_Filtra.Enabled = false;
			this.tbb_Filtra.ImageIndex = 2;
			this.tbb_Filtra.Name = "tbb_Filtra";
			this.tbb_Filtra.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Filtra.Text = "&3.Φίλτρα";
			this.tbb_Filtra.ToolTipText = "Επιλογή Φίλτρου Εγγραφών.";
			this.mnuc_Filtra.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						this.mnui_Filtra0,
																						this.mnui_Filtra1,
																						this.mnui_Filtra2});
			this.mnuc_Filtra.Popup += new System.EventHandler(this.mnuc_Filtra_Popup);
			// 
			// mnui_Filtra0
			// 
			this.mnui_Filtra0.Index = 0;
			this.mnui_Filtra0.Text = "&1. Χωρίς Εφαρμογή Φίλτρων";
			this.mnui_Filtra0.Click += new System.EventHandler(this.mnuc_Filtra_Items_Click);
			// 
			// mnui_Filtra1
			// 
			this.mnui_Filtra1.Index = 1;
			this.mnui_Filtra1.Text = "&2. Εφαρμογή Φίλτρων Αρχείου";
			this.mnui_Filtra1.Click += new System.EventHandler(this.mnuc_Filtra_Items_Click);
			// 
			// mnui_Filtra2
			// 
			this.mnui_Filtra2.Index = 2;
			this.mnui_Filtra2.Text = "&3. Εφαρμογή Φίλτρων Αρ.και Θυγ.Σχέσεων";
			this.mnui_Filtra2.Click += new System.EventHandler(this.mnuc_Filtra_Items_Click);
			// 
			// tbb_Sep3
			// 
			this.tbb_Sep3.Name = "tbb_Sep3";
			this.tbb_Sep3.Style = System.Windows.Forms.ToolBarButtonStyle.Separator;
			// 
			// tbb_Ritmisis
			// 
			this.tbb_Ritmisis.DropDownMenu = this.mnuc_Ritmisis;
			this.tbb_Ritmisis.Enabled = false;
			this.tbb_Ritmisis.ImageIndex = 3;
			this.tbb_Ritmisis.Name = "tbb_Ritmisis";
			this.tbb_Ritmisis.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Ritmisis.Text = "&4.Ρυθμίσεις";
			this.tbb_Ritmisis.ToolTipText = "Διαχείριση Φίλτρων, Ταξινομήσεων και Ρυθμίσεις.";
			this.mnuc_Ritmisis.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						  this.mnui_Ritmisis00,
																						  this.menuItem01,
																						  this.mnui_Ritmisis02,
																						  this.mnui_Ritmisis03,
																						  this.mnui_Ritmisis04,
																						  this.mnui_Ritmisis05});
			// 
			// mnui_Ritmisis00
			// 
			this.mnui_Ritmisis00.Index = 0;
			this.mnui_Ritmisis00.Text = "&1. Εισαγωγή Φίλτρου";
			this.mnui_Ritmisis00.Click += new System.EventHandler(this.mnuc_Ritmisis_Items_Click);
			// 
			// menuItem01
			// 
			this.menuItem01.Index = 1;
			this.menuItem01.Text = "&2. Εισαγωγή Φίλτρου με Όρια";
			this.menuItem01.Click += new System.EventHandler(this.mnuc_Ritmisis_Items_Click);
			// 
			// mnui_Ritmisis02
			// 
			this.mnui_Ritmisis02.Index = 2;
			this.mnui_Ritmisis02.Text = "&3. Παρουσίαση Φίλτρων";
			this.mnui_Ritmisis02.Click += new System.EventHandler(this.mnuc_Ritmisis_Items_Click);
			// 
			// mnui_Ritmisis03
			// 
			this.mnui_Ritmisis03.Index = 3;
			this.mnui_Ritmisis03.Text = "&4. Παρουσίαση Ταξινομήσεων";
			this.mnui_Ritmisis03.Click += new System.EventHandler(this.mnuc_Ritmisis_Items_Click);
			// 
			// mnui_Ritmisis04
			// 
			this.mnui_Ritmisis04.Index = 4;
			this.mnui_Ritmisis04.Text = "&5. Ρυθμίσεις Προβολής Εγγραφών";
			this.mnui_Ritmisis04.Click += new System.EventHandler(this.mnuc_Ritmisis_Items_Click);
			// 
			// mnui_Ritmisis05
			// 
			this.mnui_Ritmisis05.Index = 5;
			this.mnui_Ritmisis05.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																							this.mnui_Ritmisis0500,
																							this.mnui_Ritmisis0501,
																							this.mnui_Ritmisis0502,
																							this.mnui_Ritmisis0503,
																							this.mnui_Ritmisis0504,
																							this.mnui_Ritmisis0505,
																							this.mnui_Ritmisis0506,
																							this.mnui_Ritmisis0511,
																							this.mnui_Ritmisis0512,
																							this.mnui_Ritmisis0509,
																							this.mnui_Ritmisis0510,
																							this.mnui_Ritmisis0507,
																							this.mnui_Ritmisis0508});
			this.mnui_Ritmisis05.Text = "&6.Επιλογή Μορφής Παρουσίασης";
			this.mnui_Ritmisis05.Select += new System.EventHandler(this.mnui_Ritmisis05_Select);
			// 
			// mnui_Ritmisis0500
			// 
			this.mnui_Ritmisis0500.Index = 0;
			this.mnui_Ritmisis0500.Text = "Προκαθορισμένη";
			this.mnui_Ritmisis0500.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0501
			// 
			this.mnui_Ritmisis0501.Index = 1;
			this.mnui_Ritmisis0501.Text = "Επαγγελματική 1η";
			this.mnui_Ritmisis0501.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0502
			// 
			this.mnui_Ritmisis0502.Index = 2;
			this.mnui_Ritmisis0502.Text = "Επαγγελματική 2η";
			this.mnui_Ritmisis0502.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0503
			// 
			this.mnui_Ritmisis0503.Index = 3;
			this.mnui_Ritmisis0503.Text = "Επαγγελματική 3η";
			this.mnui_Ritmisis0503.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0504
			// 
			this.mnui_Ritmisis0504.Index = 4;
			this.mnui_Ritmisis0504.Text = "Επαγγελματική 4η";
			this.mnui_Ritmisis0504.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0505
			// 
			this.mnui_Ritmisis0505.Index = 5;
			this.mnui_Ritmisis0505.Text = "Κλασική";
			this.mnui_Ritmisis0505.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0506
			// 
			this.mnui_Ritmisis0506.Index = 6;
			this.mnui_Ritmisis0506.Text = "Απλή";
			this.mnui_Ritmisis0506.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0511
			// 
			this.mnui_Ritmisis0511.Index = 7;
			this.mnui_Ritmisis0511.Text = "Χρωματιστή 1η";
			this.mnui_Ritmisis0511.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0512
			// 
			this.mnui_Ritmisis0512.Index = 8;
			this.mnui_Ritmisis0512.Text = "Χρωματιστή 2η";
			this.mnui_Ritmisis0512.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0509
			// 
			this.mnui_Ritmisis0509.Index = 9;
			this.mnui_Ritmisis0509.Text = "Χρωματιστή 3η";
			this.mnui_Ritmisis0509.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0510
			// 
			this.mnui_Ritmisis0510.Index = 10;
			this.mnui_Ritmisis0510.Text = "Χρωματιστή 4η";
			this.mnui_Ritmisis0510.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0507
			// 
			this.mnui_Ritmisis0507.Index = 11;
			this.mnui_Ritmisis0507.Text = "Παραστατική 1η";
			this.mnui_Ritmisis0507.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// mnui_Ritmisis0508
			// 
			this.mnui_Ritmisis0508.Index = 12;
			this.mnui_Ritmisis0508.Text = "Παραστατική 2η";
			this.mnui_Ritmisis0508.Click += new System.EventHandler(this.mnui_Ritmisis05_Items_Click);
			// 
			// but_Exodos
			// 
			this.but_Exodos.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.but_Exodos.Location = new System.Drawing.Point(480, 8);
			this.but_Exodos.Name = "but_Exodos";
			this.but_Exodos.Size = new System.Drawing.Size(10, 10);
			this.but_Exodos.TabIndex = 2;
			this.but_Exodos.Click += new System.EventHandler(this.but_Exodos_Click);
			// 
			// Frm_Tables
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.but_Exodos;
			this.CausesValidation = false;
			this.ClientSize = new System.Drawing.Size(544, 206);
			this.Controls.Add(this.tbr_Tables);
			this.Controls.Add(this.grdTables);
			this.Controls.Add(this.but_Exodos);
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MinimumSize = new System.Drawing.Size(470, 160);
			this.Name = "Frm_Tables";
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Resize += new System.EventHandler(this.Frm_Tables_Resize);
			this.Activated += new System.EventHandler(this.Frm_Tables_Activated);
			this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_Tables_Closing);
			((System.ComponentModel.ISupportInitialize)(this.grdTables)).EndInit();
			this.ResumeLayout(false);

		}

		private void Frm_Tables_Activated(object sender, System.EventArgs e)
		{
			CheckForBindTables();
			// Page size is the visible row count minus one, e.g. a grid showing 8 rows gives 7;
			// Resize keeps it current and Closing resets it to 10.
			roBindDataSet.FormFilter.RecordsPage = grdTables.VisibleRowCount - 1;
		}

		private void Frm_Tables_Resize(object sender, System.EventArgs e)
		{
			roBindDataSet.FormFilter.RecordsPage = grdTables.VisibleRowCount - 1;
		}
		private void Frm_Tables_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			// The close is cancelled and the form hidden, keeping the form and its bindings alive
			// for the next Show.
			e.Cancel = true;
			this.Hide();
			roBindDataSet.FormFilter.RecordsPage = 10;
			if(Owner != null)
			{
				Owner.Activate();
			}
		}
		private void but_Exodos_Click(object sender, System.EventArgs e)
		{
			Close();
		}

		private void tbr_Tables_Button_EventClick(object sender, ToolBarButtonClickEventArgs e)
		{
		    Point         oPoint;
			
		    // The point is the lower-left corner of the clicked button in toolbar coordinates, so
		    // the menu drops just below it.
		    oPoint = new Point(e.Button.Rectangle.Left, 
		                       e.Button.Rectangle.Top + e.Button.Rectangle.Height);
		    // Separators count in the button index, so the drop-down buttons sit at 0, 2, 4 and 6;
		    // reordering the toolbar buttons means changing these cases.
		    switch(tbr_Tables.Buttons.IndexOf(e.Button))
		    {
		        case 0: /*tbb_Arxia*/
		            mnuc_Arxia.Show(tbr_Tables, oPoint);
		            break;
		        case 2: /*tbb_Sxesis*/
		            mnuc_Sxesis.Show(tbr_Tables, oPoint);
		            break;
		        case 4: /*tbb_Filtra*/
		            mnuc_Filtra.Show(tbr_Tables, oPoint);
		            break;
		        case 6: /*tbb_Ritmisis*/
		            mnuc_Ritmisis.Show(tbr_Tables, oPoint);
		            break;
		        default:
		            break;
		    }

		    return;
		}
		private void grdTables_MouseDown(object sender, MouseEventArgs e)
		{
			DataGrid.HitTestInfo      oMyHitTestInfo;
			string                    sColName;
			int                       iColIndex;

			// Only a column header hit acts: the left button opens the plain filter dialog, the
			// right opens the from-to dialog, each targeted at the active table.
			oMyHitTestInfo = grdTables.HitTest(e.X, e.Y);
			if(oMyHitTestInfo.Type == DataGrid.HitTestType.ColumnHeader)
			{
				// Both flags are reset so MouseUp activates only the dialog opened by this press.
				rbFormFilterForActivate = false;
				rbFormFilterFromToForActivate = false;

				sColName = "";
				iColIndex = oMyHitTestInfo.Column;
				// HitTest reports -1 off any column; the grid column index is used directly as a
				// DataTable column index, and when out of range no field is preselected.
				if (iColIndex > -1 && iColIndex < roActiveBindTable.DataTable.Columns.Count)
				{
					sColName = roActiveBindTable.DataTable.Columns[iColIndex].ColumnName;
				}
				if(e.Button == MouseButtons.Left)
				{
					roBindDataSet.FormFilter.BindTable = roActiveBindTable;
					if(sColName.Length > 0)
					{
						roBindDataSet.FormFilter.SelectFieldName(sColName);
					}
					roBindDataSet.FormFilter.Show();
					rbFormFilterForActivate = true;
				}
				if(e.Button == MouseButtons.Right)
				{
					roBindDataSet.FormFilterFromTo.BindTable = roActiveBindTable;
					if(sColName.Length > 0)
					{
						roBindDataSet.FormFilterFromTo.SelectFieldName(sColName);
					}
					roBindDataSet.FormFilterFromTo.Show();
					rbFormFilterFromToForActivate = true;
				}
			}
		}
		private void grdTables_MouseUp(object sender, MouseEventArgs e)
		{
			if(rbFormFilterForActivate)
			{
				rbFormFilterForActivate = false;
				roBindDataSet.FormFilter.Activate();
			}
			if(rbFormFilterFromToForActivate)
			{
				rbFormFilterFromToForActivate = false;
				roBindDataSet.FormFilterFromTo.Activate();
			}
		}

		private void mnuc_Arxia_Popup(object sender, System.EventArgs e)
		{
			// The menu is rebuilt on every popup from the data set's tables, skipping hidden names
			// and checking the active table's entry.
			mnuc_Arxia.MenuItems.Clear();

			string sActiveBindTableName = "";
			if(roActiveBindTable != null)
			{
				sActiveBindTableName = roActiveBindTable.BindTableName;
			}

			string sBindTableName = "";
			for(int i = 0; i<roBindDataSet.BindTables.Count; i++)
			{
				sBindTableName = roBindDataSet.BindTables[i].BindTableName;

				if(m_UnVisibleTables.Contains(sBindTableName))
				{
				}
				else
				{
					mnuc_Arxia.MenuItems.Add(sBindTableName, 
					                         new System.EventHandler(mnuc_Arxia_Items_Click));
					if(sBindTableName == sActiveBindTableName)
					{
						mnuc_Arxia.MenuItems[mnuc_Arxia.MenuItems.Count - 1].Checked = true;
						mnuc_Arxia.MenuItems[mnuc_Arxia.MenuItems.Count - 1].DefaultItem = true;
					}
				}
			}
		}
		private void mnuc_Arxia_Items_Click(object sender, EventArgs e)
		{
			string sBindTableName = ((MenuItem) sender).Text;
			// The item text is the table name and serves as the key back into BindTables.
			roActiveBindTable = roBindDataSet.BindTables[sBindTableName];
			this.StartReadIfRequired(roActiveBindTable);
		}

		private void mnuc_Sxesis_Popup(object sender, EventArgs e)
		{
			mnuc_Sxesis.MenuItems.Clear();

			// Called both as the popup handler and directly from mnuc_Filtra_Items_Click, which
			// only counts the resulting items.
			int iBindRelationTot = roActiveBindTable.ChildBindRelations.Count;
			if(iBindRelationTot > 0)
			{
				string sBindTableName = "";
				for(int i = 0; i<iBindRelationTot; i++)
				{
					// A relation is offered only when neither its parent nor its child table is in
					// the hidden list.
					sBindTableName = roActiveBindTable.ChildBindRelations[i].ParentBindTable.BindTableName;
					if(m_UnVisibleTables.Contains(sBindTableName))
					{
					}
					else
					{
						sBindTableName = roActiveBindTable.ChildBindRelations[i].ChildBindTable.BindTableName;
						if(m_UnVisibleTables.Contains(sBindTableName))
						{
						}
						else
						{
							mnuc_Sxesis.MenuItems.Add(
								roActiveBindTable.ChildBindRelations[i].BindRelationName,
								new System.EventHandler(mnuc_Sxesis_Items_Click));
						}
					}
				}
			}
		}
		private void mnuc_Sxesis_Items_Click(object sender, EventArgs e)
		{
			MenuItem           oMenuItem;
			string             sBindRelationName;
			BindRelation       oBindRelation;
			BindTable          oBindTable;

			oMenuItem = (MenuItem)sender;
			sBindRelationName = oMenuItem.Text;
			// The relation is found by its menu text; if the active table yields no child table
			// for it, nothing opens.
			oBindRelation = roBindDataSet.BindRelations[sBindRelationName];
			oBindTable = roActiveBindTable.GetChildBindTable(oBindRelation);
			if(oBindTable != null)
			{
				// The toolbar and grid are disabled and any filter dialogs hidden before the child
				// window opens.
				ControlsEnabled(false);

				Frm_Relation          oFormRelation;
				oFormRelation = new Frm_Relation();
				oFormRelation.Owner = this;
				oFormRelation.Text = roActiveBindTable.BindTableName + " -> " + oBindRelation.BindRelationName;
				// The hidden-table names are copied item by item into the child window's own
				// collection.
				for(int i=0; i<this.Solbetor_UnVisibleTables.Count; i++)
				{
					oFormRelation.Solbetor_UnVisibleTables.Add(this.Solbetor_UnVisibleTables[i]);
				}
				oFormRelation.FormatInfo = roFormatInfo;
				oFormRelation.DataGridColors = renuDataGridColors;
				oFormRelation.BindTable = oBindTable;

				Rectangle             oCellBounds;
				Point                 oMyPoint;

				// The child window is placed just below the current row's cell in the first
				// visible column, converted to screen coordinates.
				oCellBounds = grdTables.GetCellBounds(roActiveBindTable.CurrencyManager.Position, 
				                                      grdTables.FirstVisibleColumn);
				oMyPoint = new Point(oCellBounds.Left, 
				                     oCellBounds.Top + oCellBounds.Height);
				oMyPoint = grdTables.PointToScreen(oMyPoint);

				oFormRelation.Top = oMyPoint.Y;
				oFormRelation.Left = oMyPoint.X;
				oFormRelation.Show();
			}
		}

		private void mnuc_Filtra_Popup(object sender, System.EventArgs e)
		{
			int iQuery = 0;
			// ActiveQuery maps to a menu index: Original 0, FiltersCurrentTable 1, any other value
			// 2, matching the item order of mnuc_Filtra.
			switch(roActiveBindTable.ActiveQuery)
			{
				case ActiveQuery.Original:
					iQuery = 0;
					break;
				case ActiveQuery.FiltersCurrentTable:
					iQuery = 1;
					break;
				default:
					iQuery = 2;
					break;
			}
			for(int i=0; i<mnuc_Filtra.MenuItems.Count; i++)
			{
				mnuc_Filtra.MenuItems[i].Checked = false;
				mnuc_Filtra.MenuItems[i].DefaultItem = false;
			}
			mnuc_Filtra.MenuItems[iQuery].Checked = true;
			mnuc_Filtra.MenuItems[iQuery].DefaultItem = true;
		}
		private void mnuc_Filtra_Items_Click(object sender, System.EventArgs e)
		{
			MenuItem oMenuItem = (MenuItem)sender;
			// This is the reverse of the popup mapping; after changing the query the table is
			// reread and moved to its first row.
			switch(oMenuItem.Index)
			{
				case 0:
					roActiveBindTable.ActiveQuery = ActiveQuery.Original;
					break;
				case 1:
					roActiveBindTable.ActiveQuery = ActiveQuery.FiltersCurrentTable;
					break;
				default:
					roActiveBindTable.ActiveQuery = ActiveQuery.FiltersCurrentAndChild;
					break;
			}
			this.StartReadAndSetFirstPosition(roActiveBindTable);

			// The relation button is enabled only if at least one visible relation exists and the
			// reread left a current row (Position above -1).
			int iIndex = -1;
			iIndex = roActiveBindTable.CurrencyManager.Position;
			mnuc_Sxesis_Popup(mnuc_Sxesis, EventArgs.Empty);
			if(mnuc_Sxesis.MenuItems.Count > 0 && iIndex > -1)
			{
				tbb_Sxesis.Enabled = true;
			}
			else
			{
				tbb_Sxesis.Enabled = false;
			}
		}

		private void mnuc_Ritmisis_Items_Click(object sender, System.EventArgs e)
		{
			MenuItem oMenuItem = (MenuItem)sender;
			switch(oMenuItem.Index)
			{
				// Both filter dialogs are bound to the active table before being shown.
				case 0: /* Set_Criteria */
					roBindDataSet.FormFilter.BindTable = roActiveBindTable;
					roBindDataSet.FormFilter.Show();
					break;
				case 1: /* Set_Criteria_FromTo */
					roBindDataSet.FormFilterFromTo.BindTable = roActiveBindTable;
					roBindDataSet.FormFilterFromTo.Show();
					break;
				case 2: /* Display_Criteria */
					roBindDataSet.FormFiltersDisplay.Show();
					break;
				case 3: /* Display_Sort */
					roBindDataSet.FormSortsDisplay.Show();
					break;
				default: /* Unknown */
					break;
			}
		}
		private void mnui_Ritmisis05_Select(object sender, System.EventArgs e)
		{
			// All entries are cleared, then the entry whose Index equals the enum's integer value
			// is checked, e.g. value 5 checks the sixth entry; Index order, not the field names,
			// decides this.
			for(int i=0; i<mnui_Ritmisis05.MenuItems.Count; i++)
			{
				mnui_Ritmisis05.MenuItems[i].Checked = false;
				mnui_Ritmisis05.MenuItems[i].DefaultItem = false;
			}
			int index = (int)renuDataGridColors;
			mnui_Ritmisis05.MenuItems[index].Checked = true;
			mnui_Ritmisis05.MenuItems[index].DefaultItem = true;
		}
		private void mnui_Ritmisis05_Items_Click(object sender, System.EventArgs e)
		{
			// The clicked item's Index is cast straight to DataGridColors, so the enum values must
			// follow the submenu order from 0 to 12.
			this.renuDataGridColors = (DataGridColors) ((MenuItem)sender).Index;
			FormatInfo.DataGridFormatColors(grdTables, this.renuDataGridColors);
		}
		public BindDataSet BindDataSet
		{
			set
			{
				// Assigning the data set re-evaluates whether the table menu button can be
				// enabled.
				roBindDataSet = value;
				CheckForBindTables();
			}
			get
			{
				return roBindDataSet;
			}
		}
		public FormatInfo FormatInfo
		{
			set
			{
				roFormatInfo = value;
				if(roFormatInfo != null)
				{
					// Each table's format is applied to the same grid, which needs BindDataSet
					// already assigned.
					for(int i=0; i<roBindDataSet.BindTables.Count; i++)
					{
						roFormatInfo.DataGridFormat(grdTables, roBindDataSet.BindTables[i].DataTable);
					}
				}
			}
			get
			{
				return roFormatInfo;
			}
		}
		public DataGridColors DataGridColors
		{
			set
			{
				renuDataGridColors = value;
				FormatInfo.DataGridFormatColors(grdTables, renuDataGridColors);
			}
			get
			{
				return renuDataGridColors;
			}
		}

		public void ControlsEnabled(bool bEnable)
		{
			// Disabling records which filter dialogs were open and hides them; enabling turns on
			// all four buttons, rechecks the table button and reshows the recorded dialogs.
			tbb_Arxia.Enabled = bEnable;
			tbb_Sxesis.Enabled = bEnable;
			tbb_Filtra.Enabled = bEnable;
			tbb_Ritmisis.Enabled = bEnable;
			tbr_Tables.Enabled = bEnable;
			grdTables.Enabled = bEnable;

			if(bEnable)
			{
				CheckForBindTables();
				if(rbFormFilterForVisible)
				{
					roBindDataSet.FormFilter.Show();
				}
				if(rbFormFilterFromToForVisible)
				{
					roBindDataSet.FormFilterFromTo.Show();
				}
			}
			else
			{
				rbFormFilterForVisible = false;
				rbFormFilterFromToForVisible = false;
				if(roBindDataSet.FormFilter.Visible)
				{
					rbFormFilterForVisible = true;
				}
				if(roBindDataSet.FormFilterFromTo.Visible)
				{
					rbFormFilterFromToForVisible = true;
				}
				roBindDataSet.FormFilter.Hide();
				roBindDataSet.FormFilterFromTo.Hide();
			}
		}
		/// <summary>
		/// With bShiftFromLastCell the cell first jumps to the last column and then to the given
		/// absolute column; otherwise the argument is a step from the current column clamped to the
		/// valid range, e.g. with 6 columns (iColTot 5) a step of +4 from column 3 gives 7, clamped
		/// to 5.
		/// </summary>
		public void GridVisibleColumn(int iColIndexIfShiftOrStepForCurIfNot, bool bShiftFromLastCell)
		{
			if(grdTables.Enabled)
			{
				int iColTot = roActiveBindTable.DataTable.Columns.Count - 1;
				int iColIndex = iColIndexIfShiftOrStepForCurIfNot;
				if(bShiftFromLastCell)
				{
					grdTables.CurrentCell = 
						new DataGridCell(grdTables.CurrentRowIndex, iColTot);
				}
				else
				{
					iColIndex = grdTables.CurrentCell.ColumnNumber + iColIndexIfShiftOrStepForCurIfNot;
					if(iColIndex < 0) iColIndex = 0;
					if(iColIndex > iColTot) iColIndex = iColTot;
				}
				grdTables.CurrentCell = 
					new DataGridCell(grdTables.CurrentRowIndex, iColIndex);
			}
		}
		public void GridSelectRow()
		{
			if(grdTables.Enabled)
			{
				// Position -1 means no current row, so nothing is selected.
				int iIndex = roActiveBindTable.Position;
				if(iIndex > -1)
				{
					grdTables.Select(iIndex);
				}
			}
		}
		public void GridUnSelectRow()
		{
			if(grdTables.Enabled)
			{
				int iIndex = roActiveBindTable.Position;
				if(iIndex > -1)
				{
					grdTables.UnSelect(iIndex);
				}
			}
		}

		public void StartReadIfRequired(BindTable oBindTable)
		{
			this.roActiveBindTable = oBindTable;
			this.Text = this.roActiveBindTable.BindTableName;
			// The grid is detached while the table may be reread or bound, then reattached to the
			// table's DataTable.
			grdTables.SetDataBinding(null, "");

			// The table is read only when its adapter reports a changed query, and bound to this
			// form only the first time, when no CurrencyManager exists yet.
			if(oBindTable.IReadAdapter.IsQueryChanged)
			{
				oBindTable.StartRead();
			}
			if(oBindTable.CurrencyManager == null)
			{
				oBindTable.BindToForm(this);
			}
			grdTables.SetDataBinding(oBindTable.DataTable, "");

			int iIndex = -1;
			iIndex = roActiveBindTable.CurrencyManager.Position;
			// Moving away and back makes the position actually change, since assigning a
			// CurrencyManager the same Position raises no change; e.g. 10 rows at position 4 go to
			// 8 and then back to 4.
			if(iIndex > -1 && roActiveBindTable.DataTable.Rows.Count > iIndex)
			{
				roActiveBindTable.CurrencyManager.Position  = roActiveBindTable.DataTable.Rows.Count - 2;
				roActiveBindTable.CurrencyManager.Position = iIndex;
			}

			// Both filter dialogs follow the new table, and the filter and sort display dialogs
			// are refreshed with its name.
			this.roBindDataSet.FormFilter.BindTable = oBindTable;
			this.roBindDataSet.FormFilterFromTo.BindTable = oBindTable;

			tbb_Filtra.Enabled = true;

			if(this.roActiveBindTable.ChildBindRelations.Count > 0)
			{
				tbb_Sxesis.Enabled = true;
			}
			else
			{
				tbb_Sxesis.Enabled = false;
			}
			tbb_Ritmisis.Enabled = true;
			this.roBindDataSet.FormFiltersDisplay.ActiveTableName = this.roActiveBindTable.BindTableName;
			this.roBindDataSet.FormFiltersDisplay.DisplayFilters();

			this.roBindDataSet.FormSortsDisplay.ActiveTableName = this.roActiveBindTable.BindTableName;
			this.roBindDataSet.FormSortsDisplay.DisplaySorts();
		}
		public void StartReadAndSetFirstPosition(BindTable oBindTable)
		{
			this.roActiveBindTable = oBindTable;
			this.Text = this.roActiveBindTable.BindTableName;
			grdTables.SetDataBinding(null, "");

			// Unlike StartReadIfRequired this always rereads and rebinds, then moves to the first
			// row when there is one; toolbar buttons are left to the caller.
			oBindTable.StartRead();
			oBindTable.BindToForm(this);
			grdTables.SetDataBinding(oBindTable.DataTable, "");

			if(oBindTable.CurrencyManager.Count > 0)
			{
				oBindTable.CurrencyManager.Position = 0;
			}
		}
		public StringCollection Solbetor_UnVisibleTables
		{
			get
			{
				return m_UnVisibleTables;
			}
		}
		private void CheckForBindTables()
		{
			// While the grid is disabled the table button is left alone, since
			// ControlsEnabled(false) set it; otherwise it is enabled only for a data set with at
			// least one table.
			if(grdTables.Enabled)
			{
				if(roBindDataSet == null)
				{
					tbb_Arxia.Enabled = false;
				}
				else
				{
					if(roBindDataSet.BindTables.Count > 0)
					{
						tbb_Arxia.Enabled = true;
					}
					else
					{
						tbb_Arxia.Enabled = false;
					}
				}
			}
		}
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			// Command keys go first to ProgramUtils.FormProcessCmdKey; true means handled, so the
			// key is not passed on to the base form.
			if(ProgramUtils.FormProcessCmdKey(keyData, this))
				return true;
			return base.ProcessCmdKey (ref msg, keyData);
		}
	}
}
