/*
 * Shows the rows of one BindTable in a read-only grid and, from the relations drop-down, opens a
 * further window of the same kind for the child table of the chosen relation, so windows can chain
 * down through related tables. A caller fills the exclusion list, FormatInfo and DataGridColors,
 * then assigns BindTable, whose setter builds the relations menu, formats the grid and reads the
 * data. Opening a child window disables this window's controls, and the child's Closed handler
 * re-enables its owner. The filter menu switches the table's ActiveQuery and rereads the rows.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Collections.Specialized;
using System.Data;
using System.Drawing;

namespace AlnoLin.Data
{
	/// <summary>
	/// Form which displays child records related to current record.
	/// </summary>
	public class Frm_Relation : System.Windows.Forms.Form
	{
		private System.Windows.Forms.ToolBar	tbr_Tables;
		private System.Windows.Forms.ToolBarButton tbb_Sxesis;
		private System.Windows.Forms.ToolBarButton tbb_Sep2;
		private System.Windows.Forms.ToolBarButton tbb_Filtra;
		private System.Windows.Forms.ImageList iml_Images;
		private System.Windows.Forms.ContextMenu mnuc_Sxesis;
		private System.Windows.Forms.ContextMenu mnuc_Filtra;
		private System.Windows.Forms.MenuItem mnui_Filtra0;
		private System.Windows.Forms.MenuItem mnui_Filtra1;
		private System.Windows.Forms.MenuItem mnui_Filtra2;
		private System.Windows.Forms.DataGrid grdTRelation;
		private System.Windows.Forms.Button but_Exodos;
		private System.ComponentModel.IContainer components;

		/// <summary>
		/// They contain the names of the tables<br/>
		/// being excluded from the relative ones.
		/// </summary>
		StringCollection m_UnVisibleTables = new StringCollection();
		/// <summary>
		/// Grid colour scheme applied in the BindTable setter and handed on to child windows.
		/// </summary>
		private AlnoLin.General.DataGridColors renuDataGridColors;
		private BindTable roBindTable;
		private AlnoLin.General.Format.FormatInfo roFormatInfo;
		
		public Frm_Relation()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if( disposing && (components != null) )
				components.Dispose();

			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Frm_Relation));
			this.grdTRelation = new System.Windows.Forms.DataGrid();
			this.tbr_Tables = new System.Windows.Forms.ToolBar();
			this.tbb_Sxesis = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Sxesis = new System.Windows.Forms.ContextMenu();
			this.tbb_Sep2 = new System.Windows.Forms.ToolBarButton();
			this.tbb_Filtra = new System.Windows.Forms.ToolBarButton();
			this.mnuc_Filtra = new System.Windows.Forms.ContextMenu();
			this.mnui_Filtra0 = new System.Windows.Forms.MenuItem();
			this.mnui_Filtra1 = new System.Windows.Forms.MenuItem();
			this.mnui_Filtra2 = new System.Windows.Forms.MenuItem();
			this.iml_Images = new System.Windows.Forms.ImageList(this.components);
			this.but_Exodos = new System.Windows.Forms.Button();
			((System.ComponentModel.ISupportInitialize)(this.grdTRelation)).BeginInit();
			this.SuspendLayout();
			// 
			// grdTRelation
			// 
			this.grdTRelation.AllowSorting = false;
			this.grdTRelation.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
            | System.Windows.Forms.AnchorStyles.Left) 
            | System.Windows.Forms.AnchorStyles.Right)));
			this.grdTRelation.CaptionVisible = false;
			this.grdTRelation.DataMember = "";
			this.grdTRelation.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.grdTRelation.Location = new System.Drawing.Point(0, 30);
			this.grdTRelation.Name = "grdTRelation";
			this.grdTRelation.ReadOnly = true;
			this.grdTRelation.Size = new System.Drawing.Size(543, 175);
			this.grdTRelation.TabIndex = 0;
			// 
			// tbr_Tables
			// 
			this.tbr_Tables.Appearance = System.Windows.Forms.ToolBarAppearance.Flat;
			this.tbr_Tables.AutoSize = false;
			this.tbr_Tables.Buttons.AddRange(new System.Windows.Forms.ToolBarButton[] {
            this.tbb_Sxesis,
            this.tbb_Sep2,
            this.tbb_Filtra});
			this.tbr_Tables.ButtonSize = new System.Drawing.Size(92, 22);
			this.tbr_Tables.DropDownArrows = true;
			this.tbr_Tables.ImageList = this.iml_Images;
			this.tbr_Tables.Location = new System.Drawing.Point(0, 0);
			this.tbr_Tables.Name = "tbr_Tables";
			this.tbr_Tables.ShowToolTips = true;
			this.tbr_Tables.Size = new System.Drawing.Size(544, 30);
			this.tbr_Tables.TabIndex = 9;
			this.tbr_Tables.TabStop = true;
			this.tbr_Tables.TextAlign = System.Windows.Forms.ToolBarTextAlign.Right;
			this.tbr_Tables.ButtonClick += new System.Windows.Forms.ToolBarButtonClickEventHandler(this.tbr_Tables_Button_EventClick);
			// 
			// tbb_Sxesis
			// 
			this.tbb_Sxesis.DropDownMenu = this.mnuc_Sxesis;
			this.tbb_Sxesis.Enabled = false;
			this.tbb_Sxesis.ImageIndex = 0;
			this.tbb_Sxesis.Name = "tbb_Sxesis";
			this.tbb_Sxesis.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Sxesis.Text = "&1.Σχέσεις";
			this.tbb_Sxesis.ToolTipText = "Επιλογή Σχεσιακού Αρχείου για Παρουσίαση.";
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
			this.tbb_Filtra.ImageIndex = 1;
			this.tbb_Filtra.Name = "tbb_Filtra";
			this.tbb_Filtra.Style = System.Windows.Forms.ToolBarButtonStyle.DropDownButton;
			this.tbb_Filtra.Text = "&2.Φίλτρα";
			this.tbb_Filtra.ToolTipText = "Επιλογή Φίλτρου Εγγραφών.";
			// 
			// mnuc_Filtra
			// 
			this.mnuc_Filtra.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mnui_Filtra0,
            this.mnui_Filtra1,
            this.mnui_Filtra2});
			this.mnuc_Filtra.Popup += new System.EventHandler(this.mnuc_Filtra_Popup);
			// 
			// mnui_Filtra0
			// 
			this.mnui_Filtra0.Index = 0;
			this.mnui_Filtra0.Text = "&1. Εφαρμογή Φίλτρων Σχέσης";
			this.mnui_Filtra0.Click += new System.EventHandler(this.mnuc_Filtra_Items_EventClick);
			// 
			// mnui_Filtra1
			// 
			this.mnui_Filtra1.Index = 1;
			this.mnui_Filtra1.Text = "&2.Εφαρμογή Φίλτρων Σχέσης  και Αρχείου";
			this.mnui_Filtra1.Click += new System.EventHandler(this.mnuc_Filtra_Items_EventClick);
			// 
			// mnui_Filtra2
			// 
			this.mnui_Filtra2.Index = 2;
			this.mnui_Filtra2.Text = "&3. Εφ.Φίλτρων Σχέσης, Αρχείου και Θυγ.Σχέσεων";
			this.mnui_Filtra2.Click += new System.EventHandler(this.mnuc_Filtra_Items_EventClick);
			// 
			// iml_Images
			// 
			this.iml_Images.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("iml_Images.ImageStream")));
			this.iml_Images.TransparentColor = System.Drawing.Color.Transparent;
			this.iml_Images.Images.SetKeyName(0, "");
			this.iml_Images.Images.SetKeyName(1, "");
			// 
			// but_Exodos
			// 
			this.but_Exodos.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.but_Exodos.Location = new System.Drawing.Point(380, 8);
			this.but_Exodos.Name = "but_Exodos";
			this.but_Exodos.Size = new System.Drawing.Size(10, 10);
			this.but_Exodos.TabIndex = 10;
			this.but_Exodos.Click += new System.EventHandler(this.but_Exodos_Click);
			// 
			// Frm_Relation
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.but_Exodos;
			this.CausesValidation = false;
			this.ClientSize = new System.Drawing.Size(544, 206);
			this.Controls.Add(this.tbr_Tables);
			this.Controls.Add(this.grdTRelation);
			this.Controls.Add(this.but_Exodos);
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MinimumSize = new System.Drawing.Size(250, 160);
			this.Name = "Frm_Relation";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Closed += new System.EventHandler(this.Frm_Relation_Closed);
			((System.ComponentModel.ISupportInitialize)(this.grdTRelation)).EndInit();
			this.ResumeLayout(false);

		}

		/// <summary>
		/// Retrieves the 'm_UnVisibleTables' StringCollection<br/>
		/// which contain the names of the tables with the unvisible relations.
		/// </summary>
		public StringCollection Solbetor_UnVisibleTables { get { return this.m_UnVisibleTables;} }

		/// <summary>
		/// Releases the table, empties the exclusion list and re-enables the owner, whose controls
		/// were turned off when it opened this window. The owner is either a Frm_Tables or the
		/// parent Frm_Relation.
		/// </summary>
		private void Frm_Relation_Closed(object sender, System.EventArgs e)
		{
			this.roBindTable = null;
			this.m_UnVisibleTables.Clear();
			if (this.Owner is Frm_Tables)
			{
				((Frm_Tables)this.Owner).ControlsEnabled(true);			
				this.Owner.Activate();
			}
			else
			{
				((Frm_Relation)this.Owner).ControlsEnabled(true);
				this.Owner.Activate();
			}
		}

		/// <summary>
		/// Drop-down menus open just below the clicked button. For example, a button with Left 0,
		/// Top 2 and Height 22 shows its menu at (0, 24). Index 0 is the relations button and index
		/// 2 the filters button; the separator at index 1 falls through to default.
		/// </summary>
		private void tbr_Tables_Button_EventClick(object sender, System.Windows.Forms.ToolBarButtonClickEventArgs e)
		{
			Rectangle oRect = e.Button.Rectangle;
			Point oMenusLoc = new Point(oRect.Left, e.Button.Rectangle.Top + e.Button.Rectangle.Height);
			switch (this.tbr_Tables.Buttons.IndexOf(e.Button))
			{
				case 0:
					this.mnuc_Sxesis.Show(this.tbr_Tables, oMenusLoc);
					break;
				case 2:
					this.mnuc_Filtra.Show(this.tbr_Tables, oMenusLoc);
					break;
				default:
					break;
			}
		}

		/// <summary>
		/// The item text is the relation name and serves as the key into BindRelations. The new
		/// window receives the same FormatInfo and colours, but its own exclusion list stays empty,
		/// so its menu lists every child relation. It is placed just under the grid cell of the
		/// current row in the first visible column, converted to screen coordinates.
		/// </summary>
		private void mnuc_Sxesis_Items_EventClick(object sender, System.EventArgs e)
		{
			MenuItem oMenuItem = (MenuItem) sender;
			string cRelationName = oMenuItem.Text;
			BindRelation oBindRelation = this.roBindTable.BindDataSet.BindRelations[cRelationName];
			BindTable oBindTable = this.roBindTable.GetChildBindTable(oBindRelation);
			if (oBindTable != null)
			{
				this.ControlsEnabled(false);
				Frm_Relation formDis = new Frm_Relation();
				formDis.Owner = this;
				formDis.Text = this.roBindTable.BindTableName + " -> " + oBindRelation.BindRelationName;
				formDis.FormatInfo = this.roFormatInfo;
				formDis.DataGridColors = this.renuDataGridColors;
				formDis.BindTable = oBindTable;
				Rectangle oRect = grdTRelation.GetCellBounds(this.roBindTable.CurrencyManager.Position, this.grdTRelation.FirstVisibleColumn);
				Point oFormLoc = new Point(oRect.Left, oRect.Top + oRect.Height);
				oFormLoc = this.grdTRelation.PointToScreen(	oFormLoc);
				formDis.Top = oFormLoc.Y;
				formDis.Left = oFormLoc.X;
				formDis.Show();
			}
		}

		/// <summary>
		/// Checks and bolds the item that matches the current ActiveQuery. Any value other than the
		/// first two maps to item 2.
		/// </summary>
		private void mnuc_Filtra_Popup(object sender, System.EventArgs e)
		{
			int nIndex = 0;

			switch (this.roBindTable.ActiveQuery)
			{
				case ActiveQuery.Relation:
					nIndex = 0;
					break;
				case ActiveQuery.RelationAndFiltersCurTable:
					nIndex = 1;
					break;
				default:
					nIndex = 2;
					break;
			}
			for (int i=0; i <this.mnuc_Filtra.MenuItems.Count; i++)
			{
				this.mnuc_Filtra.MenuItems[i].Checked = false;
				this.mnuc_Filtra.MenuItems[i].DefaultItem = false;
			}
			this.mnuc_Filtra.MenuItems[nIndex].Checked = true;
			this.mnuc_Filtra.MenuItems[nIndex].DefaultItem = true;
		}

		/// <summary>
		/// Reverse of the mapping in mnuc_Filtra_Popup. The rows are then reread under the new
		/// query.
		/// </summary>
		private void mnuc_Filtra_Items_EventClick(object sender, System.EventArgs e)
		{
			MenuItem oMenuItem = (MenuItem) sender;
			switch (oMenuItem.Index)
			{
				case 0:
					this.roBindTable.ActiveQuery = ActiveQuery.Relation;
					break;
				case 1:
					this.roBindTable.ActiveQuery = ActiveQuery.RelationAndFiltersCurTable;
					break;
				default:
					this.roBindTable.ActiveQuery = ActiveQuery.RelAndFiltersCurrentAndChild;
					break;
			}
			this.StartReadAndSetFirstPosition();
		}
		
		/// <summary>
		/// but_Exodos is the form's CancelButton, so Escape also arrives here.
		/// </summary>
		private void but_Exodos_Click(object sender, System.EventArgs e)
		{
			this.Close();	
		}

		/// <summary>
		/// 	The BindTable which is connected to the grid.<br/>
		/// If this method has been called again,<br/>
		/// then the contained tools for the relational children registrations,<br/>
		/// they will be deleted,<br/>
		/// because they concern the previous BindTable.
		/// </summary> 
		public BindTable BindTable
		{
			get { return this.roBindTable;}
			// Set Solbetor_UnVisibleTables, FormatInfo and DataGridColors before assigning this
			// property, because the setter reads all three. The relations menu is rebuilt from the
			// new table.
			set
			{
				// A relation appears in the menu only when neither its parent nor its child table
				// name is in the exclusion list. The schema is filled and the grid formatted only
				// when FormatInfo is set; the colours are always applied.
				this.roBindTable = value;
				this.mnuc_Sxesis.MenuItems.Clear();
				string cRelatedName = "";
				for (int i=0; i< this.roBindTable.ChildBindRelations.Count; i++)
				{
					cRelatedName = this.roBindTable.ChildBindRelations[i].ParentBindTable.BindTableName;
					if (!this.m_UnVisibleTables.Contains(cRelatedName))
					{
						cRelatedName = this.roBindTable.ChildBindRelations[i].ChildBindTable.BindTableName;
						if (!this.m_UnVisibleTables.Contains(cRelatedName))
						{
							this.mnuc_Sxesis.MenuItems.Add(this.roBindTable.ChildBindRelations[i].BindRelationName, new EventHandler(mnuc_Sxesis_Items_EventClick));
						}
					}
				}
				if (this.roFormatInfo != null)
				{
					this.roBindTable.IReadAdapter.FillSchema();
					this.roFormatInfo.DataGridFormat(this.grdTRelation, this.roBindTable.DataTable);
				}
				General.Format.FormatInfo.DataGridFormatColors(this.grdTRelation, this.renuDataGridColors);
				this.StartReadAndSetFirstPosition();
				this.tbb_Filtra.Enabled = true;
			}
		}

		public General.Format.FormatInfo FormatInfo
		{
			get { return this.roFormatInfo;}
			set {this.roFormatInfo = value;}
		}

		public General.DataGridColors DataGridColors
		{ 
			get { return this.renuDataGridColors;} 
			set { this.renuDataGridColors = value;}
		}

		/// <summary>
		/// Sets the state (On / Off) of the toolbar and the grid,<br/>
		/// except the exit button.
		/// </summary>
		public void ControlsEnabled(bool bEnable)
		{
			// The toolbar and the grid are disabled together, so no menu can open while a child
			// window is open.
			this.tbb_Sxesis.Enabled = bEnable;
			this.tbb_Filtra.Enabled = bEnable;
			this.tbr_Tables.Enabled = bEnable;
			this.grdTRelation.Enabled = bEnable;
		}

		/// <summary>
		/// Unbinds the grid, reads the table, rebinds it to this form's CurrencyManager and
		/// reattaches the DataTable.
		/// </summary>
		private void StartReadAndSetFirstPosition()
		{
			// Initially the ,DataSource (Table) detached from Datagrid.
			this.grdTRelation.SetDataBinding(null, "");
			
			// The BindTable is being read.
			this.roBindTable.StartRead();   

			// The BindTable is being rebound and inform CurrencyManager.
			this.roBindTable.BindToForm(this);    
			
			// The DataTable is being attached again to Datagrid.
			this.grdTRelation.SetDataBinding(this.roBindTable.DataTable, "");  

			// If the CurrencyManager contain records.
			if (this.roBindTable.CurrencyManager.Count > 0 )
			{
				// The DataGrid is being confined to the first row record.
				this.roBindTable.CurrencyManager.Position = 0;
				// When the read returns no rows, Position is left alone and the relations button
				// keeps its previous state. That state is disabled for a new window.
				if (this.roBindTable.ChildBindRelations.Count > 0)
				{
					this.tbb_Sxesis.Enabled = true;
				}
				else
				{
					this.tbb_Sxesis.Enabled = false;
				}
			}
		}

		/// <summary>
		/// The shared key handler gets the first chance at the key; a true result marks the key as
		/// handled.
		/// </summary>
		protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
		{
			bool bProcessOk = AlnoLin.Program.ProgramUtils.FormProcessCmdKey(keyData, this as Form);
			if (bProcessOk)
			{
				return bProcessOk;
			}
			return base.ProcessCmdKey(ref msg, keyData);
		}
	}
}
