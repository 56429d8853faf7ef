/*
 * A tool window that lists, for every BindTable in a BindDataSet that has sorts, a tree node with
 * one child node per sort column. An ascending or descending icon marks each sort. The user can
 * delete a single sort or all sorts of a table. The selection is tracked as two names,
 * rcActiveTableName and rcActiveSortName, rather than as nodes, so it survives the tree being
 * rebuilt on every activation. Closing only hides the window, so the same instance and its
 * selection are reused. On load it can place itself beside the Tables form and any visible filter
 * forms.
 */
using System;
using System.Collections.Generic;
using System.Windows.Forms;
using System.Drawing;

namespace AlnoLin.Data
{
	/// <summary>
	/// Displaying, Deleting Sorts.
	/// </summary>
	public class Frm_SortsDisplay : System.Windows.Forms.Form
	{
		private System.Windows.Forms.Button but_Exodos;
		private System.Windows.Forms.Button but_DiagrafiOlon;
		private System.Windows.Forms.Button but_Diagrafi;
		private System.Windows.Forms.Label lbl_Filters;
		private System.Windows.Forms.ContextMenu mnuc_DisplaySorts;
		private System.Windows.Forms.MenuItem mnui_DisplayFiltrs3;
		private System.Windows.Forms.MenuItem mnui_DisplayFiltrs4;
		private System.Windows.Forms.MenuItem mnui_DisplayFiltrs5;
		private System.Windows.Forms.TreeView tre_Sorts;
		private System.Windows.Forms.ImageList img_AscDesc;
		private System.ComponentModel.IContainer components;

		/// <summary>
		///  The BindDataSet to which 'form' belongs.
		/// </summary>
		private	BindDataSet 	roBindDataSet;  
		/// <summary>
		///  Set to true if it will change the postistion of the form.
		/// </summary>
		private bool 			rbCalculatePosistion = true;
		/// <summary>
		///  Name of active table.
		/// </summary>
		private string 			rcActiveTableName = "";
		/// <summary>
		///  Name of active Sort.
		/// </summary>
		private	string 			rcActiveSortName = "";
		
		public Frm_SortsDisplay()
		{
			InitializeComponent();
		}

		protected override void Dispose( bool disposing )
		{
			if (disposing && components != null) 
            {
                components.Dispose();
            }
			base.Dispose( disposing );
		}

		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.Resources.ResourceManager resources = new System.Resources.ResourceManager(typeof(Frm_SortsDisplay));
			this.but_Exodos = new System.Windows.Forms.Button();
			this.but_DiagrafiOlon = new System.Windows.Forms.Button();
			this.but_Diagrafi = new System.Windows.Forms.Button();
			this.lbl_Filters = new System.Windows.Forms.Label();
			this.tre_Sorts = new System.Windows.Forms.TreeView();
			this.img_AscDesc = new System.Windows.Forms.ImageList(this.components);
			this.mnuc_DisplaySorts = new System.Windows.Forms.ContextMenu();
			this.mnui_DisplayFiltrs3 = new System.Windows.Forms.MenuItem();
			this.mnui_DisplayFiltrs4 = new System.Windows.Forms.MenuItem();
			this.mnui_DisplayFiltrs5 = new System.Windows.Forms.MenuItem();
			this.SuspendLayout();
			// 
			// but_Exodos
			// 
			this.but_Exodos.DialogResult = System.Windows.Forms.DialogResult.Cancel;
			this.but_Exodos.Image = ((System.Drawing.Image)(resources.GetObject("but_Exodos.Image")));
			this.but_Exodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.but_Exodos.Location = new System.Drawing.Point(205, 156);
			this.but_Exodos.Name = "but_Exodos";
			this.but_Exodos.Size = new System.Drawing.Size(88, 24);
			this.but_Exodos.TabIndex = 9;
			this.but_Exodos.Text = "Έ&ξοδος";
			this.but_Exodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.but_Exodos.Click += new System.EventHandler(this.but_Exodos_Click);
			// 
			// but_DiagrafiOlon
			// 
			this.but_DiagrafiOlon.Enabled = false;
			this.but_DiagrafiOlon.Image = ((System.Drawing.Image)(resources.GetObject("but_DiagrafiOlon.Image")));
			this.but_DiagrafiOlon.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.but_DiagrafiOlon.Location = new System.Drawing.Point(205, 60);
			this.but_DiagrafiOlon.Name = "but_DiagrafiOlon";
			this.but_DiagrafiOlon.Size = new System.Drawing.Size(88, 24);
			this.but_DiagrafiOlon.TabIndex = 8;
			this.but_DiagrafiOlon.Text = "Διαγ. &Ολων";
			this.but_DiagrafiOlon.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.but_DiagrafiOlon.Click += new System.EventHandler(this.but_DiagrafiOlon_Click);
			// 
			// but_Diagrafi
			// 
			this.but_Diagrafi.Enabled = false;
			this.but_Diagrafi.Image = ((System.Drawing.Image)(resources.GetObject("but_Diagrafi.Image")));
			this.but_Diagrafi.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.but_Diagrafi.Location = new System.Drawing.Point(205, 16);
			this.but_Diagrafi.Name = "but_Diagrafi";
			this.but_Diagrafi.Size = new System.Drawing.Size(88, 24);
			this.but_Diagrafi.TabIndex = 7;
			this.but_Diagrafi.Text = "&Διαγραφή";
			this.but_Diagrafi.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
			this.but_Diagrafi.Click += new System.EventHandler(this.but_Diagrafi_Click);
			// 
			// lbl_Filters
			// 
			this.lbl_Filters.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(161)));
			this.lbl_Filters.Location = new System.Drawing.Point(2, 0);
			this.lbl_Filters.Name = "lbl_Filters";
			this.lbl_Filters.Size = new System.Drawing.Size(200, 15);
			this.lbl_Filters.TabIndex = 5;
			this.lbl_Filters.Text = "Καταχωρημένες Ταξινομήσεις";
			this.lbl_Filters.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// tre_Sorts
			// 
			this.tre_Sorts.ImageList = this.img_AscDesc;
			this.tre_Sorts.ItemHeight = 16;
			this.tre_Sorts.Location = new System.Drawing.Point(2, 16);
			this.tre_Sorts.Name = "tre_Sorts";
			this.tre_Sorts.SelectedImageIndex = 1;
			this.tre_Sorts.Size = new System.Drawing.Size(200, 165);
			this.tre_Sorts.TabIndex = 6;
			this.tre_Sorts.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.tre_Sorts_AfterSelect);
			// 
			// img_AscDesc
			// 
			this.img_AscDesc.ImageSize = new System.Drawing.Size(16, 16);
			this.img_AscDesc.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("img_AscDesc.ImageStream")));
			this.img_AscDesc.TransparentColor = System.Drawing.Color.Transparent;
			// 
			// mnuc_DisplaySorts
			// 
			this.mnuc_DisplaySorts.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
            this.mnui_DisplayFiltrs3,
            this.mnui_DisplayFiltrs4,
            this.mnui_DisplayFiltrs5});
			// 
			// mnui_DisplayFiltrs3
			// 
			this.mnui_DisplayFiltrs3.Enabled = false;
			this.mnui_DisplayFiltrs3.Index = 0;
			this.mnui_DisplayFiltrs3.Shortcut = System.Windows.Forms.Shortcut.F9;
			this.mnui_DisplayFiltrs3.Text = "Διαγραφή Ταξινόμησης";
			this.mnui_DisplayFiltrs3.Click += new System.EventHandler(this.but_Diagrafi_Click);
			// 
			// mnui_DisplayFiltrs4
			// 
			this.mnui_DisplayFiltrs4.Enabled = false;
			this.mnui_DisplayFiltrs4.Index = 1;
			this.mnui_DisplayFiltrs4.Shortcut = System.Windows.Forms.Shortcut.ShiftF9;
			this.mnui_DisplayFiltrs4.Text = "Διαγραφή όλων των Ταξινομήσεων";
			this.mnui_DisplayFiltrs4.Click += new System.EventHandler(this.but_DiagrafiOlon_Click);
			// 
			// mnui_DisplayFiltrs5
			// 
			this.mnui_DisplayFiltrs5.Index = 2;
			this.mnui_DisplayFiltrs5.Shortcut = System.Windows.Forms.Shortcut.AltF4;
			this.mnui_DisplayFiltrs5.Text = "Έξοδος";
			this.mnui_DisplayFiltrs5.Click += new System.EventHandler(this.but_Exodos_Click);
			// 
			// Frm_SortsDisplay
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.CancelButton = this.but_Exodos;
			this.ClientSize = new System.Drawing.Size(296, 184);
			this.ContextMenu = this.mnuc_DisplaySorts;
			this.Controls.Add(this.but_Exodos);
			this.Controls.Add(this.but_DiagrafiOlon);
			this.Controls.Add(this.but_Diagrafi);
			this.Controls.Add(this.lbl_Filters);
			this.Controls.Add(this.tre_Sorts);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
			this.MaximizeBox = false;
			this.MinimizeBox = false;
			this.Name = "Frm_SortsDisplay";
			this.ShowInTaskbar = false;
			this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
			this.Text = "Παρουσίαση, Διαγραφή Ταξινομήσεων";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_SortsDisplay_Closing);
			this.Load += new System.EventHandler(this.Frm_SortsDisplay_Load);
			this.Activated += new System.EventHandler(this.Frm_SortsDisplay_Activated);
			this.ResumeLayout(false);

		}

		/// <summary>
		/// 	The BindDataSet to which the form belongs.
		/// </summary>
		public BindDataSet BindDataSet
		{
			get { return this.roBindDataSet;}
			set { this.roBindDataSet = value;}
		} 

		/// <summary>
		/// Table to reselect when the tree is next rebuilt. If no node carries this name,
		/// ExpandSortNodes resets it to empty.
		/// </summary>
		public string ActiveTableName
		{
			get { return this.rcActiveTableName;}
			set { this.rcActiveTableName = value;}
		} 

		public string ActiveSortName
		{
			get { return this.rcActiveSortName;}
			set { this.rcActiveSortName = value;}
		}

		/// <summary>
		/// The two names are saved around UpDateTreeNodes so that rebuilding the nodes cannot lose
		/// them. They are then restored before the matching nodes are expanded and selected.
		/// </summary>
		public void DisplaySorts ()
		{
			string cTableName = this.rcActiveTableName;
			string cSortName  = this.rcActiveSortName;
			this.UpDateTreeNodes();
			this.rcActiveTableName = cTableName;
			this.rcActiveSortName  = cSortName;
			this.ExpandSortNodes();
		}

		/// <summary>
		/// When false, Load leaves the position as the caller set it, since StartPosition is
		/// Manual.
		/// </summary>
		public bool CalculatePosistion
		{
			get {return this.rbCalculatePosistion;}
			set {this.rbCalculatePosistion = value;}
		} 
  
		/// <summary>
		/// Tables without sorts get no node. Image 0/1 marks a table node, image 3 a descending
		/// sort and image 2 any other order. BeginUpdate/EndUpdate make the rebuild repaint only
		/// once.
		/// </summary>
		private void UpDateTreeNodes ()  
		{
			int nCountTables=  this.roBindDataSet.BindTables.Count;
			this.tre_Sorts.BeginUpdate();
			this.tre_Sorts.Nodes.Clear();
			for (int t=0; t<nCountTables; t++)
			{
				if (this.roBindDataSet.BindTables[t].BindSorts.Count > 0)
				{
					TreeNode table = this.tre_Sorts.Nodes.Add(this.roBindDataSet.BindTables[t].BindTableName);
					table.ImageIndex = 0;
					table.SelectedImageIndex = 1;
					for (int f=0; f<this.roBindDataSet.BindTables[t].BindSorts.Count; f++)
					{
						TreeNode fieldName = table.Nodes.Add(this.roBindDataSet.BindTables[t].BindSorts[f].ColumnName);
						if (this.roBindDataSet.BindTables[t].BindSorts[f].SortOrder == SortOrder.SortOrderDesc)
						{
							fieldName.ImageIndex = 3;
							fieldName.SelectedImageIndex = 3;
						}
						else
						{
							fieldName.ImageIndex = 2;
							fieldName.SelectedImageIndex = 2;
						}
					}
				}
			}
			this.tre_Sorts.EndUpdate();
		}
  
		/// <summary>
		/// Matching is by node Text. Each name is cleared first and restored only when a node
		/// matches, so a table or sort that has disappeared leaves an empty name. The sort name is
		/// searched for only under the matched table. If nothing matches, the selection becomes
		/// null.
		/// </summary>
		private void ExpandSortNodes ()
		{
			TreeNode nodSelected = null;
			this.tre_Sorts.CollapseAll();
			if (this.rcActiveTableName.Length > 0)
			{
				string cTempTableName = this.rcActiveTableName;
				this.rcActiveTableName = "";
				for (int t=0; t< this.tre_Sorts.Nodes.Count; t++)
				{
					if (this.tre_Sorts.Nodes[t].Text == cTempTableName)
					{
						this.rcActiveTableName = cTempTableName;
						this.tre_Sorts.Nodes[t].Expand();
						nodSelected = this.tre_Sorts.Nodes[t];
						if (this.rcActiveSortName.Length > 0)
						{
							string cTempSortName = this.rcActiveSortName;
							this.rcActiveSortName = "";
							for (int s=0; s < this.tre_Sorts.Nodes[t].Nodes.Count; s++)
							{
								if (this.tre_Sorts.Nodes[t].Nodes[s].Text == cTempSortName)
								{
									this.rcActiveSortName = cTempSortName;
									this.tre_Sorts.Nodes[t].Nodes[s].Expand();
									nodSelected = this.tre_Sorts.Nodes[t].Nodes[s];
									break;
								}
							}
						}
						break;
					}
				}
			}
			this.tre_Sorts.SelectedNode = nodSelected;
			this.CheckDeleteControls();
		}
  
		/// <summary>
		/// There are three states. With a sort selected, only the single delete is enabled. With
		/// only a table selected, only delete-all is enabled. With nothing selected, both are off.
		/// Menu items 0 and 1 mirror the two buttons.
		/// </summary>
		private void CheckDeleteControls ()
		{
			if (this.rcActiveTableName.Length > 0)
			{
				if (this.rcActiveSortName.Length > 0)
				{
					// Display of the item for deletion.
					this.mnuc_DisplaySorts.MenuItems[0].Enabled = true;
					this.but_Diagrafi.Enabled = true;
					// Display for All-deletion of item.
					this.mnuc_DisplaySorts.MenuItems[1].Enabled = false;
					this.but_DiagrafiOlon.Enabled = false;
				}
				else
				{
					this.mnuc_DisplaySorts.MenuItems[0].Enabled = false;
					this.but_Diagrafi.Enabled = false;
					this.mnuc_DisplaySorts.MenuItems[1].Enabled = true;
					this.but_DiagrafiOlon.Enabled = true;
				}
			}
			else
			{
				this.mnuc_DisplaySorts.MenuItems[0].Enabled = false;
				this.but_Diagrafi.Enabled = false;
				this.mnuc_DisplaySorts.MenuItems[1].Enabled = false;
				this.but_DiagrafiOlon.Enabled = false;
			}
		}

		/// <summary>
		/// The area to avoid is the union of the Tables form and any visible filter forms. If that
		/// area's centre lies in the upper half of the screen, the form tries to go below it,
		/// otherwise above it. If it doesn't fit, it tries right or left by the same test on
		/// widths, and failing that it centres on the area. Example: screen height 768, area Top
		/// 100 and Height 200, so the centre is 200 &lt; 384. If 100 + 200 + form height + 2 ≤ 768,
		/// Top becomes 302 and Left becomes the area's Left + 25.
		/// </summary>
		private void Frm_SortsDisplay_Load(object sender, System.EventArgs e)
		{
			if (this.rbCalculatePosistion)
			{
				// The bounds of the current screen.
				Rectangle oScreenBounds = Screen.FromControl(this.BindDataSet.FormTables).Bounds;
				Rectangle oFormSortBounds = this.Bounds;
				// Start from the surface of the sheet of Tables.
				Rectangle oControlRec = this.roBindDataSet.FormTables.Bounds;
				if (this.roBindDataSet.FormFiltersDisplay.Visible)
				{
					oControlRec = Rectangle.Union(oControlRec,this.roBindDataSet.FormFiltersDisplay.Bounds);
				}
				if (this.roBindDataSet.FormFilter.Visible)
				{
					oControlRec=Rectangle.Union(oControlRec,this.roBindDataSet.FormFilter.Bounds);
				}
				if (this.roBindDataSet.FormFilterFromTo.Visible)
				{
					oControlRec=Rectangle.Union(oControlRec,this.roBindDataSet.FormFilterFromTo.Bounds);
				}
				bool bPainter=false;

				// In order to find the suitable place horizontal or vertically for the current sheet.
				if ((oControlRec.Top + oControlRec.Height/2) < (oScreenBounds.Height / 2))
				{
					if (oControlRec.Top + oControlRec.Height + oFormSortBounds.Height + 2 <= oScreenBounds.Height )
					{
						this.Top = oControlRec.Top + oControlRec.Height + 2 ;
						this.Left = oControlRec.Left + 25 ;
						bPainter = true;
					}
				}
				else
				{
					if (oControlRec.Top > oFormSortBounds.Height + 2 )
					{
						this.Top = oControlRec.Top - (oFormSortBounds.Height + 2);
						this.Left = oControlRec.Left + 25;
						bPainter = true;
					}
				}
				if (!bPainter)
				{
					if ((oControlRec.Left + oControlRec.Width/2 ) < (oScreenBounds.Width / 2))
					{
						if (oControlRec.Left + oControlRec.Width + oFormSortBounds.Width + 2 <= oScreenBounds.Width )
						{
							this.Left = oControlRec.Left + oControlRec.Width + 2 ;
							this.Top = oControlRec.Top ;
							bPainter = true;
						}
					}
					else
					{
						if (oControlRec.Left > oFormSortBounds.Width + 2)
						{
							this.Left = oControlRec.Left - (oFormSortBounds.Width + 2);
							this.Top = oControlRec.Top;
							bPainter = true;
						}
					}
				}
				if (!bPainter)
				{
					this.Top = oControlRec.Top + (oControlRec.Height - oFormSortBounds.Height)/2 ;
					this.Left = oControlRec.Left + (oControlRec.Width - oFormSortBounds.Width)/2 ;
				}
			}
		}

		/// <summary>
		/// The tree is rebuilt each time the window is activated, so sorts changed elsewhere show
		/// up.
		/// </summary>
		private void Frm_SortsDisplay_Activated(object sender, System.EventArgs e)
		{
			this.DisplaySorts();
		}

		/// <summary>
		/// The close is cancelled and the form hidden instead. The Exit button, Escape and the
		/// Alt+F4 menu item all reach here through Close.
		/// </summary>
		private void Frm_SortsDisplay_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			e.Cancel = true;
			this.Hide();
		}
  
		private void but_Exodos_Click(object sender, System.EventArgs e)
		{
			this.Close();
		}

		/// <summary>
		/// A child node yields both names: the parent text is the table and the node text is the
		/// sort. A root node yields only the table name.
		/// </summary>
		private void tre_Sorts_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			this.rcActiveTableName = "";
			this.rcActiveSortName= "";
			this.CheckDeleteControls();
			if (this.tre_Sorts.SelectedNode != null)
			{
				if (this.tre_Sorts.SelectedNode.Parent != null)
				{
					this.rcActiveTableName = this.tre_Sorts.SelectedNode.Parent.Text;
					this.rcActiveSortName = this.tre_Sorts.SelectedNode.Text;
				}
				else
				{
					this.rcActiveTableName = this.tre_Sorts.SelectedNode.Text;
				}
			}
			this.CheckDeleteControls();
		}
 
		/// <summary>
		/// The delete proceeds only if both names are non-empty and still exist in the data set.
		/// The next sibling, else the previous one, becomes the new active sort, so the selection
		/// stays within the same table. For example, with sorts A, B, C, deleting B selects C and
		/// deleting C selects B.
		/// </summary>
		private void but_Diagrafi_Click(object sender, System.EventArgs e)
		{
			if ( this.rcActiveTableName.Length > 0 
				&& this.roBindDataSet.BindTables.Contains(this.rcActiveTableName)
				&&  this.rcActiveSortName.Length > 0 
				&& this.roBindDataSet.BindTables[this.rcActiveTableName].BindSorts.Contains(this.rcActiveSortName))
			{
				this.roBindDataSet.BindTables[this.rcActiveTableName].BindSorts.Remove(this.rcActiveSortName);
				if (this.tre_Sorts.SelectedNode != null)
				{
					if (this.tre_Sorts.SelectedNode.NextNode != null)
					{
						this.rcActiveSortName = this.tre_Sorts.SelectedNode.NextNode.Text;
					}
					else
					{
						if (this.tre_Sorts.SelectedNode.PrevNode != null)
						{
							this.rcActiveSortName = this.tre_Sorts.SelectedNode.PrevNode.Text;
						}
						else
						{
							this.rcActiveSortName = "";
						}
					}
				}
				this.DisplaySorts();
				this.tre_Sorts.Focus();
			}
			this.CheckDeleteControls();
		}
 
		/// <summary>
		/// Once a table's sorts are cleared, the rebuilt tree has no node for that table.
		/// ExpandSortNodes therefore empties the active table name and both delete controls turn
		/// off.
		/// </summary>
		private void but_DiagrafiOlon_Click(object sender, System.EventArgs e)
		{
			if (this.rcActiveTableName.Length > 0 && this.roBindDataSet.BindTables.Contains(this.rcActiveTableName))
			{
				this.roBindDataSet.BindTables[this.rcActiveTableName].BindSorts.Clear();
				this.DisplaySorts();
				this.tre_Sorts.Focus();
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
