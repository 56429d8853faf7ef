/*
 * Provides a window for SQL Server maintenance. It builds a tree of servers, their databases,
 * "Tables" and "Views" groups, tables or views, and their indexes. Each level is loaded from the
 * server only when its node is expanded. Selecting a node picks the context menu for that level
 * and points roCnnCls at the server's entry in roConnects. Each menu handler then sets that
 * object's Server and DataBase from node texts, connects, and calls a SqlDBUtils routine. The
 * start and end messages go to the text box and any returned table goes to the grid. A server must
 * be added through the root menu before anything else works.
 */
using System;
using System.Data;
using System.Data.SqlClient;
using System.Windows.Forms;
using System.Collections;
using System.Collections.Specialized;
using System.Drawing;
using AlnoLin.General.Format;
using AlnoLin.General;

namespace AlnoLin.Data.SqlClient
{
	/// <summary>
	/// The TreeView is the only way to navigate. Its context menu is swapped on every selection, so
	/// each menu handler assumes the selected node sits at the level its menu belongs to. Tag
	/// strings on the nodes decide both which menu appears and how an expansion is loaded.
	/// </summary>
	public class Frm_SqlDBUtils : System.Windows.Forms.Form
	{
		private System.ComponentModel.IContainer components;
		/// <summary>
		/// Nodes carry a Tag of "Servers", "Server", "DataBase", "DBTable", "DBView" or "DBIndex".
		/// Group nodes and placeholder children have none. AfterSelect and BeforeExpand switch on
		/// that Tag, and the handlers rebuild server and database names by walking Parent links.
		/// </summary>
		private System.Windows.Forms.TreeView Tre_Display;
		/// <summary>
		/// Read-only grid. It shows the DataTable from the last load or operation. Handlers set
		/// DataSource to null before they work, so an operation that returns only a bool leaves it
		/// empty.
		/// </summary>
		private System.Windows.Forms.DataGrid Grd_Display;
		/// <summary>
		/// Holds start and end messages for each operation, or the description shown while certain
		/// server menu items are highlighted. AfterSelect empties it on every selection.
		/// </summary>
		private System.Windows.Forms.TextBox Txt_Display;
		/// <summary>
		/// Image slots used by the tree code: 0 for the root, 1 for a server, 2 for a database, 3
		/// for tables and the "Tables" group, 4 for views and the "Views" group, and 5 for an
		/// index.
		/// </summary>
		private System.Windows.Forms.ImageList Img_Display;
		/// <summary>
		/// Menu given to the tree when a "DBIndex" node is selected.
		/// </summary>
		private System.Windows.Forms.ContextMenu Cmu_Index;
		private System.Windows.Forms.MenuItem Cmi_IndexDefrag;
		/// <summary>
		/// Menu given to the tree for both "DBTable" and "DBView" nodes, so its handlers must work
		/// for views as well as tables.
		/// </summary>
		private System.Windows.Forms.ContextMenu Cmu_DBTable;
		private System.Windows.Forms.MenuItem Cmi_DbTableIndexDefrag;
		/// <summary>
		/// Menu given to the tree when a "DataBase" node is selected. Its handlers connect to that
		/// database directly.
		/// </summary>
		private System.Windows.Forms.ContextMenu Cmu_DataBase;
		private System.Windows.Forms.MenuItem Cmi_DBaseIndexDefrag;
		private System.Windows.Forms.MenuItem Cmi_DBaseReindex;
		private System.Windows.Forms.MenuItem Cmi_DBasePacking;
		private System.Windows.Forms.MenuItem Cmi_DBaseUpDateUsage;
		private System.Windows.Forms.MenuItem Cmi_DBaseCheck;
		private System.Windows.Forms.MenuItem Cmi_DBaseOpenMode;
		private System.Windows.Forms.MenuItem Cmi_DBaseCheckOnly;
		private System.Windows.Forms.MenuItem Cmi_DBaseRepairDataLoss;
		private System.Windows.Forms.MenuItem Cmi_DBaseRepairNoDataLoss;
		private System.Windows.Forms.MenuItem Cmi_DBaseRepairRebuild;
		private System.Windows.Forms.MenuItem Cmi_DBaseOpenSingleUser;
		private System.Windows.Forms.MenuItem Cmi_DBaseOpenRestrictedUser;
		private System.Windows.Forms.MenuItem Cmi_DBaseOpenMultiUser;
		private System.Windows.Forms.Label Lbl_Dispaly;
		private System.Windows.Forms.MenuItem Cmi_DbTableReindex;
		/// <summary>
		/// Current connection settings shared by every handler. It starts as a fresh object whose
		/// only role is to be cloned by the first Add_Server. After that, AfterSelect makes it
		/// refer to one of the objects held in roConnects, so writing its Server or DataBase
		/// changes that stored entry.
		/// </summary>
		private SqlConnectionString roCnnCls = new SqlConnectionString();
		/// <summary>
		/// One SqlConnectionString per server node, held in the same order as the server nodes
		/// under the root. AfterSelect relies on that order when it looks an entry up by node
		/// Index.
		/// </summary>
		private ArrayList roConnects = new ArrayList();
		/// <summary>
		/// Menu given to the tree when a "Server" node is selected. Some of its items also have
		/// Select handlers that describe the action before it is clicked.
		/// </summary>
		private System.Windows.Forms.ContextMenu Cmu_Server;
		private System.Windows.Forms.MenuItem Cmi_ServerIndexDefrag;
		private System.Windows.Forms.MenuItem Cmi_ServerReindex;
		private System.Windows.Forms.MenuItem Cmi_ServerPacking;
		private System.Windows.Forms.MenuItem Cmi_ServerUpDateUsage;
		private System.Windows.Forms.MenuItem Cmi_ServerAttachSingleFile;
		private System.Windows.Forms.MenuItem Cmi_ServerDetachDB;
		private System.Windows.Forms.MenuItem Cmi_ServerDataBasesOptions;
		/// <summary>
		/// Menu given to the tree only for the root "Servers" node. It holds just the add-server
		/// item.
		/// </summary>
		private System.Windows.Forms.ContextMenu Cmu_Servers;
		private System.Windows.Forms.MenuItem Cmi_AddServer;
		private System.Windows.Forms.MenuItem Cmi_ServerAttachDataBase;
		private System.Windows.Forms.MenuItem Cmi_ServerRemoveDBReplication;
		#region Φόρμα

		#region Εκτέλεση προγράμματος
		/// <summary>
		/// Builds the controls only. The root tree node is created later, in the Load handler.
		/// </summary>
		public Frm_SqlDBUtils()
		{
			//
			// Required for Windows Form Designer support
			//
			InitializeComponent();
		}
		#endregion Εκτέλεση προγράμματος

		#region Clean up any resources being used
		/// <summary>
		/// Only the designer container is released here. The connection-setting objects are
		/// disposed in the Closing handler instead.
		/// </summary>
		protected override void Dispose( bool disposing )
		{
			// The component container is touched only on an explicit dispose, not when called from
			// a finalizer.
			if( disposing )
			{
				if(components != null)
				{
					components.Dispose();
				}
			}
			base.Dispose( disposing );
		}
		#endregion Clean up any resources being used

		#region Windows Form Designer generated code
		/// <summary>
		/// Creates the controls and menus and wires their events. The context menus are not
		/// attached to any control here; AfterSelect assigns them to Tre_Display.ContextMenu at run
		/// time.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(Frm_SqlDBUtils));
			this.Tre_Display = new System.Windows.Forms.TreeView();
			this.Img_Display = new System.Windows.Forms.ImageList(this.components);
			this.Grd_Display = new System.Windows.Forms.DataGrid();
			this.Txt_Display = new System.Windows.Forms.TextBox();
			this.Cmu_Index = new System.Windows.Forms.ContextMenu();
			this.Cmi_IndexDefrag = new System.Windows.Forms.MenuItem();
			this.Cmu_DBTable = new System.Windows.Forms.ContextMenu();
			this.Cmi_DbTableIndexDefrag = new System.Windows.Forms.MenuItem();
			this.Cmi_DbTableReindex = new System.Windows.Forms.MenuItem();
			this.Cmu_DataBase = new System.Windows.Forms.ContextMenu();
			this.Cmi_DBaseIndexDefrag = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseReindex = new System.Windows.Forms.MenuItem();
			this.Cmi_DBasePacking = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseUpDateUsage = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseCheck = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseCheckOnly = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseRepairDataLoss = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseRepairNoDataLoss = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseRepairRebuild = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseOpenMode = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseOpenSingleUser = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseOpenRestrictedUser = new System.Windows.Forms.MenuItem();
			this.Cmi_DBaseOpenMultiUser = new System.Windows.Forms.MenuItem();
			this.Lbl_Dispaly = new System.Windows.Forms.Label();
			this.Cmu_Server = new System.Windows.Forms.ContextMenu();
			this.Cmi_ServerIndexDefrag = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerReindex = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerPacking = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerUpDateUsage = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerAttachSingleFile = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerAttachDataBase = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerDetachDB = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerRemoveDBReplication = new System.Windows.Forms.MenuItem();
			this.Cmi_ServerDataBasesOptions = new System.Windows.Forms.MenuItem();
			this.Cmu_Servers = new System.Windows.Forms.ContextMenu();
			this.Cmi_AddServer = new System.Windows.Forms.MenuItem();
			((System.ComponentModel.ISupportInitialize)(this.Grd_Display)).BeginInit();
			this.SuspendLayout();
			// 
			// Tre_Display
			// 
			this.Tre_Display.Anchor = ((System.Windows.Forms.AnchorStyles)((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left));
			this.Tre_Display.ImageIndex = 0;
			this.Tre_Display.ImageList = this.Img_Display;
			this.Tre_Display.ItemHeight = 20;
			this.Tre_Display.Location = new System.Drawing.Point(0, 0);
			this.Tre_Display.Name = "Tre_Display";
			this.Tre_Display.SelectedImageIndex = 0;
			this.Tre_Display.Size = new System.Drawing.Size(228, 232);
			this.Tre_Display.TabIndex = 1;
			this.Tre_Display.BeforeExpand += new System.Windows.Forms.TreeViewCancelEventHandler(this.Tre_Display_BeforeExpand);
			this.Tre_Display.AfterSelect += new System.Windows.Forms.TreeViewEventHandler(this.Tre_Display_AfterSelect);
			// 
			// Img_Display
			// 
			this.Img_Display.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("Img_Display.ImageStream")));
			this.Img_Display.TransparentColor = System.Drawing.Color.Transparent;
			this.Img_Display.Images.SetKeyName(0, "");
			this.Img_Display.Images.SetKeyName(1, "");
			this.Img_Display.Images.SetKeyName(2, "");
			this.Img_Display.Images.SetKeyName(3, "");
			this.Img_Display.Images.SetKeyName(4, "");
			this.Img_Display.Images.SetKeyName(5, "");
			// 
			// Grd_Display
			// 
			this.Grd_Display.AllowSorting = false;
			this.Grd_Display.Anchor = ((System.Windows.Forms.AnchorStyles)((((System.Windows.Forms.AnchorStyles.Top | System.Windows.Forms.AnchorStyles.Bottom) 
				| System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.Grd_Display.CaptionVisible = false;
			this.Grd_Display.DataMember = "";
			this.Grd_Display.HeaderForeColor = System.Drawing.SystemColors.ControlText;
			this.Grd_Display.Location = new System.Drawing.Point(236, 4);
			this.Grd_Display.Name = "Grd_Display";
			this.Grd_Display.ReadOnly = true;
			this.Grd_Display.Size = new System.Drawing.Size(312, 228);
			this.Grd_Display.TabIndex = 2;
			// 
			// Txt_Display
			// 
			this.Txt_Display.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.Txt_Display.Location = new System.Drawing.Point(0, 256);
			this.Txt_Display.Multiline = true;
			this.Txt_Display.Name = "Txt_Display";
			this.Txt_Display.ReadOnly = true;
			this.Txt_Display.ScrollBars = System.Windows.Forms.ScrollBars.Vertical;
			this.Txt_Display.Size = new System.Drawing.Size(548, 64);
			this.Txt_Display.TabIndex = 3;
			// 
			// Cmu_Index
			// 
			this.Cmu_Index.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					  this.Cmi_IndexDefrag});
			// 
			// Cmi_IndexDefrag
			// 
			this.Cmi_IndexDefrag.Index = 0;
			this.Cmi_IndexDefrag.Text = "Ανασυγκρότηση χώρου Ευρετηρίου";
			this.Cmi_IndexDefrag.Click += new System.EventHandler(this.Cmi_IndexDefrag_Click);
			// 
			// Cmu_DBTable
			// 
			this.Cmu_DBTable.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						this.Cmi_DbTableIndexDefrag,
																						this.Cmi_DbTableReindex});
			// 
			// Cmi_DbTableIndexDefrag
			// 
			this.Cmi_DbTableIndexDefrag.Index = 0;
			this.Cmi_DbTableIndexDefrag.Text = "Ανασυγκρότηση χώρου Ευρετηρίων";
			this.Cmi_DbTableIndexDefrag.Click += new System.EventHandler(this.Cmi_DbTableIndexDefrag_Click);
			// 
			// Cmi_DbTableReindex
			// 
			this.Cmi_DbTableReindex.Index = 1;
			this.Cmi_DbTableReindex.Text = "Επαναδημιουργία Ευρετηρίων";
			this.Cmi_DbTableReindex.Click += new System.EventHandler(this.Cmi_DbTableReindex_Click);
			// 
			// Cmu_DataBase
			// 
			this.Cmu_DataBase.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						 this.Cmi_DBaseIndexDefrag,
																						 this.Cmi_DBaseReindex,
																						 this.Cmi_DBasePacking,
																						 this.Cmi_DBaseUpDateUsage,
																						 this.Cmi_DBaseCheck,
																						 this.Cmi_DBaseOpenMode});
			// 
			// Cmi_DBaseIndexDefrag
			// 
			this.Cmi_DBaseIndexDefrag.Index = 0;
			this.Cmi_DBaseIndexDefrag.Text = "Ανασυγκρότηση χώρου Ευρετηρίων";
			this.Cmi_DBaseIndexDefrag.Click += new System.EventHandler(this.Cmi_DBaseIndexDefrag_Click);
			// 
			// Cmi_DBaseReindex
			// 
			this.Cmi_DBaseReindex.Index = 1;
			this.Cmi_DBaseReindex.Text = "Επαναδημιουργία Ευρετηρίων";
			this.Cmi_DBaseReindex.Click += new System.EventHandler(this.Cmi_DBaseReindex_Click);
			// 
			// Cmi_DBasePacking
			// 
			this.Cmi_DBasePacking.Index = 2;
			this.Cmi_DBasePacking.Text = "Σύμπτυξη Βάσης Δεδομένων";
			this.Cmi_DBasePacking.Click += new System.EventHandler(this.Cmi_DBasePacking_Click);
			// 
			// Cmi_DBaseUpDateUsage
			// 
			this.Cmi_DBaseUpDateUsage.Index = 3;
			this.Cmi_DBaseUpDateUsage.Text = "Έλεγχος, Ενημ.και Διόρθ. χώρου Αντ.Β.Δ.";
			this.Cmi_DBaseUpDateUsage.Click += new System.EventHandler(this.Cmi_DBaseUpDateUsage_Click);
			// 
			// Cmi_DBaseCheck
			// 
			this.Cmi_DBaseCheck.Index = 4;
			this.Cmi_DBaseCheck.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						   this.Cmi_DBaseCheckOnly,
																						   this.Cmi_DBaseRepairDataLoss,
																						   this.Cmi_DBaseRepairNoDataLoss,
																						   this.Cmi_DBaseRepairRebuild});
			this.Cmi_DBaseCheck.Text = "Έλεγχος και Διόρθωση Βάσης Δεδομένων";
			// 
			// Cmi_DBaseCheckOnly
			// 
			this.Cmi_DBaseCheckOnly.Index = 0;
			this.Cmi_DBaseCheckOnly.Text = "Έλεγχος για Σφάλματα";
			this.Cmi_DBaseCheckOnly.Click += new System.EventHandler(this.Cmi_DBaseCheckOnly_Click);
			// 
			// Cmi_DBaseRepairDataLoss
			// 
			this.Cmi_DBaseRepairDataLoss.Index = 1;
			this.Cmi_DBaseRepairDataLoss.Text = "Διόρθωση έστω και με Απώλεια Δεδομένων";
			this.Cmi_DBaseRepairDataLoss.Click += new System.EventHandler(this.Cmi_DBaseRepairDataLoss_Click);
			// 
			// Cmi_DBaseRepairNoDataLoss
			// 
			this.Cmi_DBaseRepairNoDataLoss.Index = 2;
			this.Cmi_DBaseRepairNoDataLoss.Text = "Γρήγορη Διόρθωση χωρίς Απώλεια Δεδομένων";
			this.Cmi_DBaseRepairNoDataLoss.Click += new System.EventHandler(this.Cmi_DBaseRepairNoDataLoss_Click);
			// 
			// Cmi_DBaseRepairRebuild
			// 
			this.Cmi_DBaseRepairRebuild.Index = 3;
			this.Cmi_DBaseRepairRebuild.Text = "Ανακατασκευή χωρίς Απώλεια Δεδομένων";
			this.Cmi_DBaseRepairRebuild.Click += new System.EventHandler(this.Cmi_DBaseRepairRebuild_Click);
			// 
			// Cmi_DBaseOpenMode
			// 
			this.Cmi_DBaseOpenMode.Index = 5;
			this.Cmi_DBaseOpenMode.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						this.Cmi_DBaseOpenSingleUser,
																						this.Cmi_DBaseOpenRestrictedUser,
																						this.Cmi_DBaseOpenMultiUser});
			this.Cmi_DBaseOpenMode.Text = "Καθορισμός Τρόπου Χρήσης Βάσης Δεδομένων";
			// 
			// Cmi_DBaseOpenSingleUser
			// 
			this.Cmi_DBaseOpenSingleUser.Index = 0;
			this.Cmi_DBaseOpenSingleUser.Text = "Χρήση από Ένα Χρήστη Μόνο";
			this.Cmi_DBaseOpenSingleUser.Click += new System.EventHandler(this.Cmi_DBaseOpenSingleUser_Click);
			// 
			// Cmi_DBaseOpenRestrictedUser
			// 
			this.Cmi_DBaseOpenRestrictedUser.Index = 1;
			this.Cmi_DBaseOpenRestrictedUser.Text = "Χρήση μόνο από Διαχειριστές";
			this.Cmi_DBaseOpenRestrictedUser.Click += new System.EventHandler(this.Cmi_DBaseOpenRestrictedUser_Click);
			// 
			// Cmi_DBaseOpenMultiUser
			// 
			this.Cmi_DBaseOpenMultiUser.Index = 2;
			this.Cmi_DBaseOpenMultiUser.Text = "Χρήση από Όλους τους Χρήστες";
			this.Cmi_DBaseOpenMultiUser.Click += new System.EventHandler(this.Cmi_DBaseOpenMultiUser_Click);
			// 
			// Lbl_Dispaly
			// 
			this.Lbl_Dispaly.Anchor = ((System.Windows.Forms.AnchorStyles)(((System.Windows.Forms.AnchorStyles.Bottom | System.Windows.Forms.AnchorStyles.Left) 
				| System.Windows.Forms.AnchorStyles.Right)));
			this.Lbl_Dispaly.Location = new System.Drawing.Point(0, 236);
			this.Lbl_Dispaly.Name = "Lbl_Dispaly";
			this.Lbl_Dispaly.Size = new System.Drawing.Size(544, 20);
			this.Lbl_Dispaly.TabIndex = 4;
			this.Lbl_Dispaly.Text = "Αποτελέσματα Εκτέλεσης Λειτουργίας";
			this.Lbl_Dispaly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
			// 
			// Cmu_Server
			// 
			this.Cmu_Server.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																					   this.Cmi_ServerIndexDefrag,
																					   this.Cmi_ServerReindex,
																					   this.Cmi_ServerPacking,
																					   this.Cmi_ServerUpDateUsage,
																					   this.Cmi_ServerAttachSingleFile,
																					   this.Cmi_ServerAttachDataBase,
																					   this.Cmi_ServerDetachDB,
																					   this.Cmi_ServerRemoveDBReplication,
																					   this.Cmi_ServerDataBasesOptions});
			// 
			// Cmi_ServerIndexDefrag
			// 
			this.Cmi_ServerIndexDefrag.Index = 0;
			this.Cmi_ServerIndexDefrag.Text = "Ανασυγκρότηση χώρου Ευρετηρίων Βάσεων Δεδομένων";
			this.Cmi_ServerIndexDefrag.Click += new System.EventHandler(this.Cmi_ServerIndexDefrag_Click);
			// 
			// Cmi_ServerReindex
			// 
			this.Cmi_ServerReindex.Index = 1;
			this.Cmi_ServerReindex.Text = "Επαναδημιουργία Ευρετηρίων Βάσεων Δεδομένων";
			this.Cmi_ServerReindex.Click += new System.EventHandler(this.Cmi_ServerReindex_Click);
			// 
			// Cmi_ServerPacking
			// 
			this.Cmi_ServerPacking.Index = 2;
			this.Cmi_ServerPacking.Text = "Σύμπτυξη Βάσεων Δεδομένων";
			this.Cmi_ServerPacking.Click += new System.EventHandler(this.Cmi_ServerPacking_Click);
			// 
			// Cmi_ServerUpDateUsage
			// 
			this.Cmi_ServerUpDateUsage.Index = 3;
			this.Cmi_ServerUpDateUsage.Text = "Έλεγχος, Ενημ.και Διόρθωση χώρου Αντικειμένων Β.Δ.";
			this.Cmi_ServerUpDateUsage.Click += new System.EventHandler(this.Cmi_ServerUpDateUsage_Click);
			// 
			// Cmi_ServerAttachSingleFile
			// 
			this.Cmi_ServerAttachSingleFile.Index = 4;
			this.Cmi_ServerAttachSingleFile.Text = "Προσάρτηση Βάσης Δεδομένων στο Διακομιστή  (.MDF, .LDF αυτόματα)";
			this.Cmi_ServerAttachSingleFile.Select += new System.EventHandler(this.Cmi_ServerAttachSingleFile_Select);
			this.Cmi_ServerAttachSingleFile.Click += new System.EventHandler(this.Cmi_ServerAttachSingleFile_Click);
			// 
			// Cmi_ServerAttachDataBase
			// 
			this.Cmi_ServerAttachDataBase.Index = 5;
			this.Cmi_ServerAttachDataBase.Text = "Προσάρτηση Βάσης που έχει αποσπαστεί (.MDF και αν υπάρχουν τα .LDF, .NDF κλπ)";
			this.Cmi_ServerAttachDataBase.Select += new System.EventHandler(this.Cmi_ServerAttachDataBase_Select);
			this.Cmi_ServerAttachDataBase.Click += new System.EventHandler(this.Cmi_ServerAttachDataBase_Click);
			// 
			// Cmi_ServerDetachDB
			// 
			this.Cmi_ServerDetachDB.Index = 6;
			this.Cmi_ServerDetachDB.Text = "Απόσπαση Βάσης Δεδομένων από τον Διακομιστή";
			this.Cmi_ServerDetachDB.Select += new System.EventHandler(this.Cmi_ServerDetachDB_Select);
			this.Cmi_ServerDetachDB.Click += new System.EventHandler(this.Cmi_ServerDetachDB_Click);
			// 
			// Cmi_ServerRemoveDBReplication
			// 
			this.Cmi_ServerRemoveDBReplication.Index = 7;
			this.Cmi_ServerRemoveDBReplication.Text = "Αφαίρεση των Αντικειμένων Αναπαραγωγής μιας Βάσης (Remove all Replication)";
			this.Cmi_ServerRemoveDBReplication.Select += new System.EventHandler(this.Cmi_ServerRemoveDBReplication_Select);
			this.Cmi_ServerRemoveDBReplication.Click += new System.EventHandler(this.Cmi_ServerRemoveDBReplication_Click);
			// 
			// Cmi_ServerDataBasesOptions
			// 
			this.Cmi_ServerDataBasesOptions.Index = 8;
			this.Cmi_ServerDataBasesOptions.Text = "Προβολή όλων των Ρυθμίσεων των Βάσεων Δεδομένων";
			this.Cmi_ServerDataBasesOptions.Click += new System.EventHandler(this.Cmi_ServerDataBasesOptions_Click);
			// 
			// Cmu_Servers
			// 
			this.Cmu_Servers.MenuItems.AddRange(new System.Windows.Forms.MenuItem[] {
																						this.Cmi_AddServer});
			// 
			// Cmi_AddServer
			// 
			this.Cmi_AddServer.Index = 0;
			this.Cmi_AddServer.Text = "Εισαγωγή Διακομιστή";
			this.Cmi_AddServer.Click += new System.EventHandler(this.Cmi_AddServer_Click);
			// 
			// Frm_SqlDBUtils
			// 
			this.AutoScaleBaseSize = new System.Drawing.Size(5, 13);
			this.ClientSize = new System.Drawing.Size(552, 322);
			this.Controls.Add(this.Lbl_Dispaly);
			this.Controls.Add(this.Txt_Display);
			this.Controls.Add(this.Grd_Display);
			this.Controls.Add(this.Tre_Display);
			this.Name = "Frm_SqlDBUtils";
			this.Text = "Εργασίες Συντήρησης Βάσεων Δεδομένων  του Διακομιστή SQL";
			this.Closing += new System.ComponentModel.CancelEventHandler(this.Frm_SqlDBUtils_Closing);
			this.Load += new System.EventHandler(this.Frm_SqlDBUtils_Load);
			((System.ComponentModel.ISupportInitialize)(this.Grd_Display)).EndInit();
			this.ResumeLayout(false);
			this.PerformLayout();

		}
		#endregion Windows Form Designer generated code
 
		/// <summary>
		/// The root node's "Servers" tag gives it the menu for adding a server. It is never loaded
		/// from a database.
		/// </summary>
		private void Frm_SqlDBUtils_Load(object sender, System.EventArgs e)
		{
			TreeNode roBaseNode;
			// The root is added as the first top-level node. Cmi_AddServer_Click and Add_Server
			// reach it as Tre_Display.Nodes[0].
			roBaseNode = Tre_Display.Nodes.Add("Sql Servers");
			roBaseNode.Tag = "Servers";
			// Image slot 0 is reserved for the root.
			roBaseNode.ImageIndex = 0;
			roBaseNode.SelectedImageIndex = 0;
		}

		/// <summary>
		/// This disposes every stored connection setting when the form closes, then the one
		/// currently in roCnnCls.
		/// </summary>
		private void Frm_SqlDBUtils_Closing(object sender, System.ComponentModel.CancelEventArgs e)
		{
			// Runs once as the form closes. Every stored entry is disposed in list order.
			for (int i=0; i<roConnects.Count;i++)
			{
				((SqlConnectionString)roConnects[i]).Dispose();
				// Nulling the slot leaves the list length unchanged. It only drops the reference.
				roConnects[i] = null;
			}
			// roCnnCls is disposed after the loop whether or not it is also one of the listed
			// entries.
			roCnnCls.Dispose();
		}

		/// <summary>
		/// Chooses the context menu for the selected node and, for any node at or below a server,
		/// reloads roCnnCls from roConnects. The menu handlers later read roCnnCls on the
		/// assumption that this has already happened for the current selection.
		/// </summary>
		private void Tre_Display_AfterSelect(object sender, System.Windows.Forms.TreeViewEventArgs e)
		{
			// Clears any earlier result or menu description, so old text never sits next to a new
			// selection.
			Txt_Display.Text="";
			Txt_Display.Refresh();

			string ItemTag;
			// Group and placeholder nodes have a null Tag. A switch on a null string matches no
			// case and goes to default.
			ItemTag = (string)e.Node.Tag;
			switch (ItemTag)
			{
				// Selecting the root leaves roCnnCls as it was and offers only the add-server
				// menu.
				case "Servers":
					Tre_Display.ContextMenu = Cmu_Servers;
					break;
				case "Server":
					// Server nodes sit directly under the root and are added to the tree and to
					// roConnects together, in the same order, so a server node's Index is also its
					// position in roConnects. Removing or reordering server nodes without doing
					// the same to roConnects would break this lookup.
					roCnnCls = (SqlConnectionString)roConnects[e.Node.Index];
					Tre_Display.ContextMenu = Cmu_Server;
					break;
				case "DataBase":
					// A database node hangs directly under its server node, so one Parent step
					// gives the index into roConnects.
					roCnnCls = (SqlConnectionString)roConnects[e.Node.Parent.Index];
					Tre_Display.ContextMenu = Cmu_DataBase;
					break;
				case "DBTable":
				case "DBView":
					// A table or view node sits under the "Tables" or "Views" group node, then the
					// database, then the server, so three Parent steps reach the server node.
					roCnnCls = (SqlConnectionString)roConnects[e.Node.Parent.Parent.Parent.Index];
					// Tables and views share one menu, so its handlers cannot tell a table from a
					// view except through the node's position.
					Tre_Display.ContextMenu = Cmu_DBTable;
					break;
				case "DBIndex":
					// An index node is one level below its table or view, so four Parent steps
					// reach the server node.
					roCnnCls = (SqlConnectionString)roConnects[e.Node.Parent.Parent.Parent.Parent.Index];
					// The index menu's handler then walks four levels up by itself to set the
					// server and database.
					Tre_Display.ContextMenu = Cmu_Index;
					break;
				default:
					// Group nodes ("Tables", "Views") and the placeholder children have no Tag.
					// They get no menu, and roCnnCls keeps whatever the last selection set.
					Tre_Display.ContextMenu = null;
					break;
			}
		}

		/// <summary>
		/// Each expandable node carries one placeholder child so the tree shows an expand mark.
		/// Every expansion clears the children and reloads them from the server, so a collapse and
		/// expand always shows current data.
		/// </summary>
		private void Tre_Display_BeforeExpand(object sender, System.Windows.Forms.TreeViewCancelEventArgs e)
		{
			// Fires before the node opens. Each case below replaces the placeholder child, or any
			// earlier children, with fresh rows from the server.
			string ItemTag;
			// The "Tables" and "Views" groups have no Tag and match no case, so they open with the
			// children built when their database was loaded.
			ItemTag = (string)e.Node.Tag;
			switch (ItemTag)
			{
				// The root's children are server nodes created by Add_Server and are not fetched
				// from any server.
				case "Servers":
					break;
				case "Server":
					// Server nodes expand into their databases.
					Add_DataBases(e.Node);
					break;
				case "DataBase":
					// Database nodes expand into the "Tables" and "Views" groups.
					Add_TablesAndViews(e.Node);
					break;
				case "DBTable":
				case "DBView":
					// Tables and views both expand into their indexes. Index nodes have no
					// children, so they show no expand mark and reach none of these cases.
					Add_Indexes(e.Node);
					break;
			}
		}

		/// <summary>
		/// roCnnCls is the same object that is stored in roConnects and that AfterSelect reassigns.
		/// The handlers below overwrite its Server and DataBase before every use, so those two
		/// values must always be set before a connection is opened.
		/// </summary>
		private void Add_Server(TreeNode oNode)
		{	
			// The clone copies whatever roCnnCls holds at the moment: the starting template, or
			// the settings of the currently selected server. A new server therefore inherits those
			// settings, and the entry already stored in roConnects stays untouched.
			roCnnCls = roCnnCls.Clone();
			roCnnCls.CanSelectDBase = false;
			// master exists on every SQL Server instance, so the test connection does not depend
			// on any user database.
			roCnnCls.DataBase = "master";
			// The server is cleared here, and its name is read from roCnnCls only after
			// GetSqlConnection returns. The node text and the duplicate check therefore use the
			// name the connection was actually made with.
			roCnnCls.Server = "";
			SqlConnection roCnn;
			// The State check below shows the returned connection may not be open. In that case
			// nothing is added, and roCnnCls is left holding the new clone that is not in
			// roConnects until the next selection replaces it.
			roCnn = roCnnCls.GetSqlConnection(true);
			bool lbExist=false;
			// Only a successful connection creates a server node and a list entry.
			if (roCnn.State == ConnectionState.Open)
			{
				// Scans the root's existing children for a server with the same name.
				for (int i=0; i<oNode.Nodes.Count; i++)
				{
					// The name is compared case-insensitively, so "SRV1" and "srv1" count as one
					// server and get one node.
					if (oNode.Nodes[i].Tag.ToString() == "Server" && 
						oNode.Nodes[i].Text.ToUpper() == roCnnCls.Server.ToUpper())
					{
						lbExist = true;
						break;
					}
					roCnn.Close();
				}
				// The test connection is released before any node is created. Later operations
				// open their own connections.
				roCnn.Dispose();

				// A duplicate name adds nothing: no node and no list entry.
				if (!lbExist)
				{
					TreeNode oNewServerNode;
					// The new node's position under the root must match the roConnects.Add below.
					// AfterSelect depends on that order.
					oNewServerNode = Tre_Display.Nodes[0].Nodes.Add(roCnnCls.Server); 
					// The "Server" Tag is what AfterSelect and BeforeExpand switch on.
					oNewServerNode.Tag = "Server";
					oNewServerNode.ImageIndex = 1;
					oNewServerNode.SelectedImageIndex = 1;
					// This is the placeholder child, replaced by Add_DataBases on the first
					// expansion.
					oNewServerNode.Nodes.Add("Server");

					// The list stores the reference to roCnnCls, not a copy.
					roConnects.Add(roCnnCls);
				}
			}
		}

		/// <summary>
		/// Loads the database list for a server node and also shows that list in the grid.
		/// </summary>
		private void Add_DataBases(TreeNode oNode)
		{
			// The node text is the server name written by Add_Server, so it is the same name the
			// connection was made with.
			roCnnCls.Server = oNode.Text;
			// The listing is taken through master, whatever database roCnnCls held before.
			roCnnCls.DataBase = "master";
			SqlConnection roCnn;
			// roCnnCls here is the server's entry from roConnects, set by the AfterSelect that ran
			// for this node or one of its children.
			roCnn = roCnnCls.GetSqlConnection(true);
			DataTable loTbl;
			// The result must contain a DATABASE_NAME column, which the loop below reads for each
			// node's text.
			loTbl = SqlDBUtils.DataBases(roCnn, false);
			// The connection is closed before the tree is rebuilt. The DataTable stays usable
			// after the close.
			roCnn.Close();
			roCnn.Dispose();

			// This clears the placeholder, or the results of an earlier expansion, before
			// refilling.
			oNode.Nodes.Clear();
			
			// One database node per row. An empty table leaves the server node with no children
			// and no expand mark.
			for (int i=0; i<loTbl.Rows.Count; i++)
			{
				TreeNode oNewDBNode;
				oNewDBNode = oNode.Nodes.Add(loTbl.Rows[i]["DATABASE_NAME"].ToString()); 
				oNewDBNode.Tag = "DataBase";
				oNewDBNode.ImageIndex = 2;
				oNewDBNode.SelectedImageIndex = 2;
				// Placeholder child so the database shows an expand mark. Add_TablesAndViews
				// replaces it.
				oNewDBNode.Nodes.Add("DataBase");
			}

			// Old table styles are removed so the column styles from a previous table do not carry
			// over to this one.
			Grd_Display.TableStyles.Clear();
			// Column formats are built from the column names of loTbl. Every grid in this form
			// uses this mode except the database-options view.
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;
		}
		/// <summary>
		/// Rebuilds a database node as two group nodes, "Tables" then "Views", each filled with one
		/// node per object. Only the table list reaches the grid.
		/// </summary>
		private void Add_TablesAndViews(TreeNode oNode)
		{
			// The parent of a database node is its server node.
			roCnnCls.Server = oNode.Parent.Text;
			roCnnCls.DataBase = oNode.Text;
			SqlConnection roCnn;
			roCnn = roCnnCls.GetSqlConnection(true);
			DataTable loTbl;
			// Asks for base tables only. The TABLE_NAME column of each row names a node.
			loTbl = SqlDBUtils.DBTables(roCnn, DBTableTypeOption.Table);

			// The "Tables" and "Views" group nodes get no Tag, so they never reload on expand and
			// carry no menu.
			oNode.Nodes.Clear();
			TreeNode oTablesNode;
			// "Tables" is added first, so it is child 0 of the database node and "Views" is child
			// 1.
			oTablesNode = oNode.Nodes.Add("Tables");
			oTablesNode.ImageIndex = 3;
			oTablesNode.SelectedImageIndex = 3;
			// An empty table list still leaves the "Tables" group in place, with no children.
			for (int i=0; i<loTbl.Rows.Count; i++)
			{
				TreeNode oNewIndexNode;
				oNewIndexNode = oTablesNode.Nodes.Add(loTbl.Rows[i]["TABLE_NAME"].ToString()); 
				oNewIndexNode.Tag = "DBTable";
				oNewIndexNode.ImageIndex = 3;
				oNewIndexNode.SelectedImageIndex = 3;
				// Placeholder child, replaced by Add_Indexes when the table is expanded.
				oNewIndexNode.Nodes.Add("DBTable");
			}
			// The grid is filled before the view query, so it shows tables and not views.
			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			// The same open connection is reused for the view query. It is closed only after both
			// queries have run.
			loTbl = SqlDBUtils.DBTables(roCnn, DBTableTypeOption.UserView);

			// The connection is closed only after both queries, since the views query reused it.
			roCnn.Close();
			roCnn.Dispose();

			TreeNode oViewsNode;
			// The "Views" group has no Tag either, and uses image slot 4.
			oViewsNode = oNode.Nodes.Add("Views");
			oViewsNode.ImageIndex = 4;
			oViewsNode.SelectedImageIndex = 4;
			// One node per view row, read from the same TABLE_NAME column as the tables.
			for (int i=0; i<loTbl.Rows.Count; i++)
			{
				TreeNode oNewTableNode;
				oNewTableNode = oViewsNode.Nodes.Add(loTbl.Rows[i]["TABLE_NAME"].ToString()); 
				oNewTableNode.Tag = "DBView";
				oNewTableNode.ImageIndex = 4;
				oNewTableNode.SelectedImageIndex = 4;
				// Placeholder child, replaced by Add_Indexes when the view is expanded.
				oNewTableNode.Nodes.Add("DBView");
			}
		}
		/// <summary>
		/// The node is a table or view, so the database is two levels up and the server three.
		/// </summary>
		private void Add_Indexes(TreeNode oNode)
		{
			roCnnCls.Server = oNode.Parent.Parent.Parent.Text;
			roCnnCls.DataBase = oNode.Parent.Parent.Text;
			SqlConnection roCnn;
			roCnn = roCnnCls.GetSqlConnection(true);
		
			DataTable loTbl;
			// The table or view name is the node text. The result must contain an index_name
			// column, which names each child node.
			loTbl = SqlDBUtils.TableIndexes(roCnn, oNode.Text, false);
			roCnn.Close();
			roCnn.Dispose();

			// Removes the placeholder child, or the indexes loaded by an earlier expansion.
			oNode.Nodes.Clear();
			// A table with no indexes ends up with no children and loses its expand mark.
			for (int i=0; i<loTbl.Rows.Count; i++)
			{
				TreeNode oNewNode;
				oNewNode = oNode.Nodes.Add(loTbl.Rows[i]["index_name"].ToString()); 
				oNewNode.Tag = "DBIndex";
				// Index nodes get no placeholder child. They are leaves and have nothing to
				// expand.
				oNewNode.ImageIndex = 5;
				oNewNode.SelectedImageIndex = 5;
			}

			// The grid shows the full index listing, which can have more columns than the node
			// names use.
			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;
		}

		/// <summary>
		/// The root is the only node that carries this menu, so the new server is always added
		/// under Nodes[0].
		/// </summary>
		private void Cmi_AddServer_Click(object sender, System.EventArgs e)
		{
			Add_Server(Tre_Display.Nodes[0]);
		}

		/// <summary>
		/// The tree is disabled while the call runs so the selection, and with it roCnnCls, cannot
		/// change midway. Refresh forces the message to paint before the synchronous server call
		/// blocks the UI thread.
		/// </summary>
		private void Cmi_IndexDefrag_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;
			
			// The grid is emptied before the call so that an old result is not mistaken for this
			// one.
			Grd_Display.DataSource = null;
			Grd_Display.Refresh();

			TreeNode oCurNode;
			// Cmu_Index is attached only for "DBIndex" nodes, so the selection here is an index
			// node.
			oCurNode = Tre_Display.SelectedNode;

			// From an index node, the server is four levels up and the database three. The table
			// name is the direct parent.
			roCnnCls.Server = oCurNode.Parent.Parent.Parent.Parent.Text;
			roCnnCls.DataBase = oCurNode.Parent.Parent.Parent.Text;
		
			SqlConnection roCnn;
			// roCnnCls is the entry for the server four levels up, which AfterSelect set when the
			// index was selected.
			roCnn = roCnnCls.GetSqlConnection(true);
			// The trailing line break puts the end message on the next line of the text box.
			Txt_Display.Text = "Έναρξη Ανασυγκρότησης χώρου του Ευρετηρίου " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();

			DataTable loTbl;
			// The table or view name is the index node's parent text, and the index name is the
			// node's own text.
			loTbl = SqlDBUtils.IndexDefrag(roCnn, oCurNode.Parent.Text, oCurNode.Text);
			Txt_Display.Text += "Τέλος Ανασυγκρότησης χώρου του Ευρετηρίου " + oCurNode.Text;
			// The connection is closed only after the returned table is in hand.
			roCnn.Close();
			roCnn.Dispose();

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			// The tree becomes usable again only after the grid has been filled.
			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// This is for table or view nodes. It clears the grid and points roCnnCls at the node's
		/// database before connecting.
		/// </summary>
		private SqlConnection GetDBTableCnnFromNode(TreeNode oNode)
		{				
			// Every table-level operation starts with an empty grid.
			Grd_Display.DataSource = null;
			Grd_Display.Refresh();

			// For example, with SRV1 > Sales > Tables > Orders selected on Orders, three Parent
			// steps reach SRV1 and two reach Sales.
			roCnnCls.Server = oNode.Parent.Parent.Parent.Text;
			roCnnCls.DataBase = oNode.Parent.Parent.Text;
		
			// The caller owns the returned connection and closes and disposes it.
			return roCnnCls.GetSqlConnection(true);
		}
		/// <summary>
		/// Runs for views as well as tables, because Cmu_DBTable serves both.
		/// </summary>
		private void Cmi_DbTableIndexDefrag_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;

			roCnn  = GetDBTableCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ανασυγκρότησης χώρου των Ευρετηρίων του Πίνακα " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// The node text names the table or view whose indexes are defragmented. The returned
			// table fills the grid afterwards.
			loTbl = SqlDBUtils.TableOrViewIndexesDefrag(roCnn, oCurNode.Text);
			Txt_Display.Text += "Τέλος Ανασυγκρότησης χώρου των Ευρετηρίων του Πίνακα " + oCurNode.Text;

			roCnn.Close();
			roCnn.Dispose();

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// Reports success or failure in text only. The grid stays empty after
		/// GetDBTableCnnFromNode cleared it.
		/// </summary>
		private void Cmi_DbTableReindex_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBTableCnnFromNode(oCurNode);
		
			Txt_Display.Text = "Έναρξη Επαναδημιουργίας Ευρετηρίων του Πίνακα " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// The bool result picks which message is appended.
			lbRet = SqlDBUtils.TableReindex(roCnn, oCurNode.Text);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων του Πίνακα {0} " + 
					"ολοκληρώθηκε με επιτυχία.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων του Πίνακα {0} " + 
					"δεν ολοκληρώθηκε με επιτυχία.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// This is for database nodes. The parent node is the server.
		/// </summary>
		private SqlConnection GetDBaseCnnFromNode(TreeNode oNode)
		{
			// Every database-level operation starts with an empty grid.
			Grd_Display.DataSource = null;
			Grd_Display.Refresh();

			// A database node's parent is its server, so no group level sits in between here.
			roCnnCls.Server = oNode.Parent.Text;
			roCnnCls.DataBase = oNode.Text;
		
			// The connection targets the selected database itself, not master. The caller closes
			// and disposes it.
			return roCnnCls.GetSqlConnection(true);
		}
		/// <summary>
		/// Defragments the indexes of the whole selected database and lists the outcome in the
		/// grid.
		/// </summary>
		private void Cmi_DBaseIndexDefrag_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ανασυγκρότησης χώρου Ευρετηρίων της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// The TablesAndViews option covers indexes on both tables and views.
			loTbl = SqlDBUtils.DataBaseIndexesDefrag(roCnn, IndexesDefragOption.TablesAndViews);
			Txt_Display.Text += "Τέλος Ανασυγκρότησης χώρου Ευρετηρίων της Βάσης Δεδομένων " + 
				oCurNode.Text;

			roCnn.Close();
			roCnn.Dispose();

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// Reports only a success or failure message. The grid stays empty.
		/// </summary>
		private void Cmi_DBaseReindex_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);
		
			Txt_Display.Text = "Έναρξη Επαναδημιουργίας Ευρετηρίων της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// Runs in the selected database through the connection returned by
			// GetDBaseCnnFromNode.
			lbRet = SqlDBUtils.DataBaseReindex(roCnn);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων της Βάσης Δεδομένων {0} " + 
					"ολοκληρώθηκε με επιτυχία.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων της Βάσης Δεδομένων {0} " + 
					"δεν ολοκληρώθηκε με επιτυχία.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Shrinks the selected database and shows the returned table in the grid.
		/// </summary>
		private void Cmi_DBasePacking_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Σύμπτυξης της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// The returned table is formatted and shown after the connection is closed.
			loTbl = SqlDBUtils.DataBasePacking(roCnn);
			Txt_Display.Text += "Τέλος Σύμπτυξης της Βάσης Δεδομένων " + oCurNode.Text;

			roCnn.Close();
			roCnn.Dispose();

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Refreshes the space-usage figures of all objects in the selected database and shows the
		/// returned table.
		/// </summary>
		private void Cmi_DBaseUpDateUsage_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn  = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου, Ενημέρωσης και Διόρθωσης του χώρου που καταλαμβάνουν " + 
				"όλα τα αντικείμενα της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// The result goes to the grid once the connection has been released.
			loTbl = SqlDBUtils.DataBaseUpdateUsage(roCnn);
			Txt_Display.Text += "Τέλος Ελέγχου, Ενημέρωσης και Διόρθωσης του χώρου που καταλαμβάνουν " + 
				"όλα τα αντικείμενα της Βάσης Δεδομένων " + oCurNode.Text;

			roCnn.Close();
			roCnn.Dispose();

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// The four check handlers differ only in the option passed to DataBaseCheck and in their
		/// message text.
		/// </summary>
		private void Cmi_DBaseCheckOnly_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου Aκεραιότητας της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// WithOutRepair only checks. A true result produces the message saying the database
			// has no errors, and false the one saying it may have some.
			lbRet = SqlDBUtils.DataBaseCheck(roCnn, DataBaseCheckRepairOption.WithOutRepair);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Ο έλεγχος ακεραιότητας της Βάσης Δεδομένων {0} " + 
					"πραγματοποιήθηκε με επιτυχία.\r\nΗ βάση δεδομένων δεν έχει σφάλματα.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Ο έλεγχος ακεραιότητας της Βάσης Δεδομένων {0} " + 
					"δεν πραγματοποιήθηκε με επιτυχία.\r\nΗ βάση δεδομένων ίσος έχει σφάλματα.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Runs the check with the option that allows data loss during repair.
		/// </summary>
		private void Cmi_DBaseRepairDataLoss_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου και Διόρθωσης, έστω και με απώλεια δεδομένων, " + 
				"της Aκεραιότητας της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// RepairAllowDataLoss is passed. The messages follow the same true and false split as
			// the plain check.
			lbRet = SqlDBUtils.DataBaseCheck(roCnn, DataBaseCheckRepairOption.RepairAllowDataLoss);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Διόρθωση, έστω και με απώλεια δεδομένων, " + 
					"της ακεραιότητας της Βάσης Δεδομένων {0} πραγματοποιήθηκε με επιτυχία.\r\n" +
					"Η βάση δεδομένων δεν έχει σφάλματα.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Διόρθωση, έστω και με απώλεια δεδομένων, " + 
					"της ακεραιότητας της Βάσης Δεδομένων {0} δεν πραγματοποιήθηκε με επιτυχία.\r\n" +
				    "Η βάση δεδομένων ίσος έχει σφάλματα.",
					oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Runs the check with the fast repair option that keeps data.
		/// </summary>
		private void Cmi_DBaseRepairNoDataLoss_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου και Διόρθωσης, χωρίς την απώλεια δεδομένων," + 
				" της Aκεραιότητας της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// RepairFastNoDataLoss is passed through the same connection to the selected database.
			lbRet = SqlDBUtils.DataBaseCheck(roCnn, DataBaseCheckRepairOption.RepairFastNoDataLoss);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Διόρθωση, χωρίς την απώλεια δεδομένων, " + 
					"της ακεραιότητας της Βάσης Δεδομένων {0} πραγματοποιήθηκε με επιτυχία." + 
					"\r\nΗ βάση δεδομένων δεν έχει σφάλματα.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Διόρθωση, χωρίς την απώλεια δεδομένων, " + 
					"της ακεραιότητας της Βάσης Δεδομένων {0} δεν πραγματοποιήθηκε με επιτυχία." + 
					"\r\nΗ βάση δεδομένων ίσος έχει σφάλματα.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// Runs the check with the rebuild repair option that keeps data.
		/// </summary>
		private void Cmi_DBaseRepairRebuild_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου και Ανακατασκευής, χωρίς την Απώλεια Δεδομένων," + 
				" της Aκεραιότητας της Βάσης Δεδομένων " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// RepairRebuildNoDataLoss is passed. Only the message text changes with the result.
			lbRet = SqlDBUtils.DataBaseCheck(roCnn, DataBaseCheckRepairOption.RepairRebuildNoDataLoss);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Ανακατασκευή, χωρίς την Απώλεια Δεδομένων, " + 
					"της Aκεραιότητας της Βάσης Δεδομένων {0} πραγματοποιήθηκε με επιτυχία." + 
					"\r\nΗ βάση δεδομένων δεν έχει σφάλματα.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Ο Ελέγχος και Ανακατασκευή, χωρίς την Απώλεια Δεδομένων, " + 
					"της ακεραιότητας της Βάσης Δεδομένων {0} δεν πραγματοποιήθηκε με επιτυχία." + 
					"\r\nΗ βάση δεδομένων ίσος έχει σφάλματα.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// The three open-mode handlers differ only in the DataBaseOpenMode value they pass.
		/// </summary>
		private void Cmi_DBaseOpenSingleUser_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = String.Format("Έναρξη ρύθμισης της Βάσης Δεδομένων '{0}' " + 
				"για χρήση από ένα χρήστη μόνο.\r\n", oCurNode.Text);
			Txt_Display.Refresh();
			bool lbRet;
			// The mode is applied over a connection to the very database being changed.
			lbRet = SqlDBUtils.DataBaseSetOpenMode(roCnn, DataBaseOpenMode.SingleUser);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση από ένα χρήστη μόνο, πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση από ένα χρήστη μόνο, δεν πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Sets the selected database to the restricted-user mode and reports the outcome.
		/// </summary>
		private void Cmi_DBaseOpenRestrictedUser_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);


			Txt_Display.Text = String.Format("Έναρξη ρύθμισης της Βάσης Δεδομένων '{0}' " + 
				"για χρήση μόνο από χρήστες με πλήρη δικαιώματα διαχείρισης.\r\n", oCurNode.Text);
			Txt_Display.Refresh();
			bool lbRet;
			// RestrictedUser is passed. The grid stays empty, as for every bool-returning
			// operation.
			lbRet = SqlDBUtils.DataBaseSetOpenMode(roCnn, DataBaseOpenMode.RestrictedUser);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση μόνο από χρήστες με πλήρη δικαιώματα διαχείρισης, " + 
					"πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση μόνο από χρήστες με πλήρη δικαιώματα διαχείρισης, " + 
					"δεν πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// Sets the selected database to the multi-user mode and reports the outcome.
		/// </summary>
		private void Cmi_DBaseOpenMultiUser_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			SqlConnection roCnn;
			roCnn = GetDBaseCnnFromNode(oCurNode);

			Txt_Display.Text = String.Format("Έναρξη ρύθμισης της Βάσης Δεδομένων '{0}' " + 
				"για χρήση από όλους τους χρήστες.\r\n", oCurNode.Text);
			Txt_Display.Refresh();
			bool lbRet;
			// MultiUser is passed through the same kind of connection as the other two modes.
			lbRet = SqlDBUtils.DataBaseSetOpenMode(roCnn, DataBaseOpenMode.MultiUser);
			if (lbRet)
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση από όλους τους χρήστες, πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			} 
			else 
			{
				Txt_Display.Text += String.Format("Η ρύθμιση της Βάσης Δεδομένων '{0}' " + 
					"για χρήση από όλους τους χρήστες, δεν πραγματοποιήθηκε με επιτυχία.", oCurNode.Text);
			}

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
		}

		/// <summary>
		/// This points roCnnCls at the server node's "master" database. Callers that ignore the
		/// returned string still depend on this side effect, because they open roCnnCls right after
		/// it.
		/// </summary>
		private string GetServerCnnStrFromNode(TreeNode oNode)
		{
			// The grid is cleared here, so every server-level handler starts with an empty grid.
			Grd_Display.DataSource = null;
			Grd_Display.Refresh();
			
			// A server node's text is its name, as written by Add_Server.
			roCnnCls.Server = oNode.Text;
			roCnnCls.DataBase = "master";
		
			// The string is built after Server and DataBase have been set, so it names this server
			// and master.
			return roCnnCls.GetConnectionString();
		}


		/// <summary>
		/// The server-wide operations receive a connection string instead of an open connection, so
		/// this method opens and closes nothing itself.
		/// </summary>
		private void Cmi_ServerIndexDefrag_Click(object sender, System.EventArgs e)
		{
			// Defragments indexes across the server's databases and shows the returned table.
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ανασυγκρότησης χώρου Ευρετηρίων των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// The connection string names master on the selected server. The SqlDBUtils routine
			// uses it to run across that server's databases.
			loTbl = SqlDBUtils.ServerIndexesDefrag(lsCnnStr, IndexesDefragOption.TablesAndViews);
			Txt_Display.Text += "Τέλος Ανασυγκρότησης χώρου Ευρετηρίων των Βάσεων Δεδομένων του " + 
					"Διακομιστή " + oCurNode.Text;

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		/// <summary>
		/// Reindexes the server's databases and shows only a success or failure message.
		/// </summary>
		private void Cmi_ServerReindex_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Επαναδημιουργίας Ευρετηρίων των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			bool lbRet;
			// Only the bool result is used. No connection is opened in this method.
			lbRet = SqlDBUtils.ServerReindex(lsCnnStr);
			// Only one statement follows each branch, so no braces are needed.
			if (lbRet)

				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων των Βάσεων Δεδομένων του " + 
					"Διακομιστή {0} ολοκληρώθηκε με επιτυχία.", oCurNode.Text);
			else 
				Txt_Display.Text += String.Format("Η Επαναδημιουργία Ευρετηρίων των Βάσεων Δεδομένων του " + 
					"Διακομιστή {0} δεν ολοκληρώθηκε με επιτυχία.", oCurNode.Text);

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Shrinks the server's databases and shows the returned table.
		/// </summary>
		private void Cmi_ServerPacking_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Σύμπτηξης των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// Receives the master connection string built just before.
			loTbl = SqlDBUtils.ServerPacking(lsCnnStr );
			Txt_Display.Text += "Τέλος Σύμπτηξης των Βάσεων Δεδομένων του " + 
					"Διακομιστή " + oCurNode.Text;

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Updates space usage across the server's databases and shows the returned table.
		/// </summary>
		private void Cmi_ServerUpDateUsage_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Ελέγχου, Ενημέρωσης και Διόρθωσης του χώρου που καταλαμβάνουν " + 
				"όλα τα αντικείμενα των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
			DataTable loTbl;
			// Receives the master connection string. The resulting table goes to the grid.
			loTbl = SqlDBUtils.ServerUpdateUsage(lsCnnStr);
			Txt_Display.Text += "Τέλος Ελέγχου, Ενημέρωσης και Διόρθωσης του χώρου που καταλαμβάνουν " + 
				"όλα τα αντικείμενα των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text;

			Grd_Display.TableStyles.Clear();
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnName);
			Grd_Display.DataSource = loTbl;

			Tre_Display.Enabled = true;
		}
		
		/// <summary>
		/// Select fires while the menu item is highlighted, before any click. It only shows a
		/// description in the text box.
		/// </summary>
		private void Cmi_ServerAttachSingleFile_Select(object sender, System.EventArgs e)
		{
			// Each assignment replaces or extends the text box content, so the description is
			// built from scratch on every highlight.
			Txt_Display.Text = "Δηλώνει μια βάση δεδομένων ενός αρχείου (.MDF) στον SQL Server. ";
			Txt_Display.Text += "Η λειτουργία αναζητά αυτόματα το αρχείο ημερολογίου συναλλαγής ";
			Txt_Display.Text += "(.LDF) και αν δεν το βρει το δημιουργεί. ";
			Txt_Display.Text += "Είναι κατάλληλη για την προσάρτηση μιας βάσης δεδομένων με ";
			Txt_Display.Text += "κανένα ή ένα αρχείο καταγραφής και δεν πρέπει να χρησιμοποιείται ";
			Txt_Display.Text += "για βάσεις δεδομένων με περισσότερα του ενός αρχεία καταγραφής. ";
			Txt_Display.Refresh();
		}

		/// <summary>
		/// Picks one .mdf file, proposes an attach name from it, and attaches it to the selected
		/// server through master.
		/// </summary>
		private void Cmi_ServerAttachSingleFile_Click(object sender, System.EventArgs e)
		{
			// Stays empty unless the dialog returns OK.
			string lsFile = "";
			OpenFileDialog oResXmlFileDialog;
			oResXmlFileDialog = new OpenFileDialog();
			// The file name here lies outside the directory part, but it is passed as
			// InitialDirectory as it stands.
			oResXmlFileDialog.InitialDirectory = @"C:\Program Files\Microsoft SQL Server\MSSQL\Data\SampleDb.mdf";

			// Two filter entries. FilterIndex is 1-based, so 1 selects the .mdf entry.
			oResXmlFileDialog.Filter = "Αρχεία του Sql Server (*.mdf)|*.mdf|Όλα τα Αρχεία (*.*)|*.*";
			oResXmlFileDialog.FilterIndex = 1 ;
			// The process's current directory is put back after the dialog closes.
			oResXmlFileDialog.RestoreDirectory = true;
			oResXmlFileDialog.CheckFileExists = true;
			oResXmlFileDialog.CheckPathExists = true;
			oResXmlFileDialog.Title = "Επιλογή Αρχείου για Προσάρτηση στον Διακομιστή";

			// Any result other than OK leaves lsFile empty.
			if (oResXmlFileDialog.ShowDialog() == DialogResult.OK)
				lsFile = oResXmlFileDialog.FileName;
			
			// lsFile stays empty when the dialog is cancelled, so nothing runs.
			if (lsFile.Length > 0)
			{
				int liPos;
				// The proposed attach name is the file name without its folder and extension. For
				// example, "D:\Data\Sales.mdf" gives "Sales". A name with no dot is kept whole.
				liPos = lsFile.LastIndexOf('\\');
				string lsDBaseName;
				lsDBaseName = lsFile;
				if (liPos > -1)
				{
					// For "D:\Data\Sales.mdf" the last backslash is at 7, so Remove(0, 8) leaves
					// "Sales.mdf".
					lsDBaseName = lsFile.Remove(0, liPos+1);
				}

				liPos = lsDBaseName.LastIndexOf('.');
				if (liPos > -1)
				{
					// In "Sales.mdf" the dot is at 5, so Remove(5, 4) leaves "Sales".
					lsDBaseName = lsDBaseName.Remove(liPos, lsDBaseName.Length-liPos);
				}

				// The derived name is only a default. The text the user returns becomes the attach
				// name.
				lsDBaseName = InputBoxes.InputBoxStr("Όνομα Προσάρτησης", "Παρακαλώ πληκτρολογήστε το όνομα με το θα προσαρτηθεί το επιλεγμένο αρχείο στο διακομηστή SQL.", lsDBaseName);

				// An empty answer from the input box cancels the attach.
				if (lsDBaseName.Length > 0)
				{
					Tre_Display.Enabled = false;
			
					TreeNode oCurNode;
					// Cmu_Server is attached only to server nodes, so the selection here is the
					// server that receives the database.
					oCurNode = Tre_Display.SelectedNode;

					string lsCnnStr;
					// The call is needed for its side effect of aiming roCnnCls at this server's
					// master database. The next line connects through roCnnCls.
					lsCnnStr = GetServerCnnStrFromNode(oCurNode);

					Txt_Display.Text = "Έναρξη Προσάρτησης της Βάσης Δεδομένων στον " + 
						"Διακομιστή " + oCurNode.Text + "\r\n";
					Txt_Display.Refresh();
				
					SqlConnection roCnn;
					// The connection targets master on the selected server.
					roCnn = roCnnCls.GetSqlConnection(true);

					bool lbRet;
					// The file path and the chosen name go to the attach routine. Only its bool
					// result is shown.
					lbRet = SqlDBUtils.ServerAttachSingleFileDB(roCnn, lsDBaseName, lsFile);
					if (lbRet)
						Txt_Display.Text += String.Format("Η Προσάρτηση της Βάσης Δεδομένων στο " + 
							"Διακομιστή {0} με Όνομα {1} πραγματοποιήθηκε με επιτυχία.", oCurNode.Text, lsDBaseName);
					else 
						Txt_Display.Text += String.Format("Η Προσάρτηση της Βάσης Δεδομένων στο " + 
							"Διακομιστή {0} με Όνομα {1} δεν πραγματοποιήθηκε με επιτυχία.", oCurNode.Text, lsDBaseName);

					roCnn.Close();
					roCnn.Dispose();

					Tre_Display.Enabled = true;
					// The tree is collapsed so that the next expansion of the server reloads its
					// list of databases, which now includes the attached one.
					Tre_Display.CollapseAll();
				}
			}
	
		}
	
		private void Cmi_ServerAttachDataBase_Select(object sender, System.EventArgs e)
		{
			Txt_Display.Text = "Δηλώνει μια βασική βάση δεδομένων (.MDF), τα αρχεία ημερολογίου ";
			Txt_Display.Text += "συναλλαγής (.LDF) και τα βοηθητικά δευτερύοντα αρχεία δεδομένων (.NDF), ";
			Txt_Display.Text += "αν υπάρχουν, στον SQL Server. ";
			Txt_Display.Text += "Η λειτουργία χρησιμοποιείται για την προσάρτηση βάσεων δεδομένων που ";
			Txt_Display.Text += "έχουν αποσπαστεί ρητά από τον σέρβερ με την εντολή απόσπασης μιας βάσης ";
			Txt_Display.Text += "δεδομένων. ";
			Txt_Display.Text += "Είναι κατάλληλη για την προσάρτηση μιας βάσης δεδομένων την οποία ";
			Txt_Display.Text += "συνοδεύουν το πολύ άλλα 15 βοηθητικά αρχεία (.LDF ή και .NDF) (1 η κύρια ";
			Txt_Display.Text += "βάση + το πολύ 15 τα βοηθητικά). ";
			Txt_Display.Text += "Για την προσάρτηση, με την επιλογή αυτή,  μιας βάσης σε έναν διακομιστή ";
			Txt_Display.Text += "διαφορετικό από αυτόν τον οποίο αποσπάστηκε, αν η βάση είναι ενεργοποιημένη ";
			Txt_Display.Text += "για αναπαραγωγή (Replication), πρέπει πρώτα να εκτελεστεί στην βάση ";
			Txt_Display.Text += "δεδομένων η εντολή αφαίρεσης της αναπαραγωγής (Remove Replication). ";
			Txt_Display.Refresh();
		}

		/// <summary>
		/// Collects up to 16 files one at a time, asks for confirmation, proposes a name from the
		/// first file, then attaches all of them to the selected server.
		/// </summary>
		private void Cmi_ServerAttachDataBase_Click(object sender, System.EventArgs e)
		{
			// Keeps the chosen paths in selection order. The first one becomes the source of the
			// proposed name.
			StringCollection roFiles = new StringCollection();
			string lsFile = "";
			OpenFileDialog oResXmlFileDialog;
		
			// The user can pick at most 16 files, one per dialog. Cancelling any dialog ends the
			// selection and keeps the files already chosen.
			for (int i=0; i<16; i++)
			{
				// Reset on every pass so a previous choice is not carried into this one.
				lsFile = "";
				// A new dialog is created on each pass, so earlier settings do not carry over.
				oResXmlFileDialog = new OpenFileDialog();
				oResXmlFileDialog.Title = String.Format("Επιλογή αρχείων για προσάρτηση (από 1 έως 16) " +
					"επιλέχθηκαν {0} αρχεία", i);
				oResXmlFileDialog.InitialDirectory = @"C:\Program Files\Microsoft SQL Server\MSSQL\Data\";

				oResXmlFileDialog.Filter = "Βασικά Αρχεία του Sql Server  (*.mdf)|*.mdf" + 
					"|Αρχεία Ημερολογίου Συναλλαγής (*.ldf)|*.ldf" + 
					"|Δευτερεύοντα Αρχεία Δεδομένων (*.ndf)|*.ndf" + 
					"|Όλα τα Αρχεία                 (*.*)|*.*";
				// The default filter follows the expected order: the first file uses .mdf (index
				// 1), the second .ldf (index 2), and every later file .ndf (index 3).
				if (i>1)
					oResXmlFileDialog.FilterIndex = 3 ;
				else
					oResXmlFileDialog.FilterIndex = (i+1) ;
				oResXmlFileDialog.RestoreDirectory = true;
				oResXmlFileDialog.CheckFileExists = true;
				oResXmlFileDialog.CheckPathExists = true;
				oResXmlFileDialog.Title = String.Format("Επιλογή αρχείων για προσάρτηση στον " + 
					"Διακομιστή (από 1 έως 16) " + "επιλέχθηκαν {0} αρχεία", i);
			
				// Cancel stops the loop, but the files already chosen are still used below.
				if (oResXmlFileDialog.ShowDialog() != DialogResult.OK)
					break;
				
				lsFile = oResXmlFileDialog.FileName;
			
				// Only a non-empty FileName is stored.
				if (lsFile.Length > 0)
				{
					roFiles.Add(lsFile);
				}
			}

			// Nothing happens when no file was chosen.
			if (roFiles.Count == 0)
				return;

			// The count shown is the number of files actually collected.
			string lsMessage = String.Format("Θέλετε σίγουρα να προσαρτήσετε τα επιλεγμένα {0} " + 
				"αρχεία στον διακομιστή ;", roFiles.Count);
			DialogResult loRet = MessageBox.Show(lsMessage, "Προσάρτηση αρχείων που έχουν αποσπαστεί", 
				MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1);
			// Only No stops here. Yes goes on to the name prompt.
			if (loRet == DialogResult.No)
				return;

			// The routine below takes an array, so the collection is copied in the same order.
			string[] lsFiles = new string[roFiles.Count];
			roFiles.CopyTo(lsFiles, 0);

			int liPos;
			// The attach name is proposed from the first chosen file, so the primary .mdf is
			// expected to be picked first. For example, "Sales.mdf" gives "Sales".
			liPos = lsFiles[0].LastIndexOf('\\');
			string lsDBaseName;
			lsDBaseName = lsFiles[0];
			if (liPos > -1)
			{
				lsDBaseName = lsFiles[0].Remove(0, liPos+1);
			}

			liPos = lsDBaseName.LastIndexOf('.');
			if (liPos > -1)
			{
				lsDBaseName = lsDBaseName.Remove(liPos, lsDBaseName.Length-liPos);
			}

			lsDBaseName = InputBoxes.InputBoxStr("Όνομα Προσάρτησης", "Παρακαλώ πληκτρολογήστε το όνομα με το θα προσαρτηθεί το επιλεγμένο αρχείο στο διακομηστή SQL.", lsDBaseName);

			// An empty name stops the attach before anything is disabled or opened.
			if (lsDBaseName.Length == 0)
				return;

			Tre_Display.Enabled = false;
			
			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			// The call is needed for its side effect of setting roCnnCls to this server's master
			// database before the connection below.
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Προσάρτησης της Βάσης Δεδομένων στον " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
				
			SqlConnection roCnn;
			// The connection targets master, which GetServerCnnStrFromNode has just set.
			roCnn = roCnnCls.GetSqlConnection(true);

			bool lbRetAtt;
			// All chosen files are passed together, with the first one first.
			lbRetAtt = SqlDBUtils.ServerAttachDataBase(roCnn, lsDBaseName, lsFiles);
			if (lbRetAtt)
				Txt_Display.Text += String.Format("Η Προσάρτηση της Βάσης Δεδομένων στο " + 
					"Διακομιστή {0} με Όνομα {1} πραγματοποιήθηκε με επιτυχία.", oCurNode.Text, lsDBaseName);
			else 
				Txt_Display.Text += String.Format("Η Προσάρτηση της Βάσης Δεδομένων στο " + 
					"Διακομιστή {0} με Όνομα {1} δεν πραγματοποιήθηκε με επιτυχία.", oCurNode.Text, lsDBaseName);

			roCnn.Close();
			roCnn.Dispose();

			Tre_Display.Enabled = true;
			// Collapsing all nodes means the server's database list is reloaded on its next
			// expansion.
			Tre_Display.CollapseAll();
		}
	
		private void Cmi_ServerDetachDB_Select(object sender, System.EventArgs e)
		{
			Txt_Display.Text = "Αποσπά μια βάση δεδομένων από τον Sql Server. ";
			Txt_Display.Text += "Τα αποσπώμενα, από τον Sql Server, αρχεία παραμένουν στον δίσκο και ";
			Txt_Display.Text += "μπορούν να προσαρτηθούν ξανά με την χρήση των εντολών ";
			Txt_Display.Text += "'ServerAttachSingleFileDB' ή 'ServerAttachDataBase'. ";
			Txt_Display.Text += "Επίσης τα αρχεία μπορούν να μετακινηθούν και να προσαρτηθούν σε ";
			Txt_Display.Text += "άλλον Sql Server.";
			Txt_Display.Refresh();
		}

		/// <summary>
		/// Lets the user pick a database of the selected server through a login form, confirm or
		/// edit its name, and then detach it through master.
		/// </summary>
		private void Cmi_ServerDetachDB_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;
			
			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;
			string lsServer;
			// The selected node is a server node, so its text is the server name.
			lsServer = oCurNode.Text;

			// loLogin is a copy of the settings, so changing its server, its database and the Can
			// flags does not touch roCnnCls. The login form is limited here to picking one user
			// database on this server.
			SqlConnectionString loOrigCnn = roCnnCls.Clone();
			SqlConnectionString loLogin = roCnnCls.Clone();
			// The database is cleared on the copy so the login form starts with none chosen.
			loLogin.DataBase = "";
			loLogin.Server = lsServer;
			loLogin.CanChangeAuthentication = false;
			loLogin.CanChangePassword = false;
			loLogin.CanChangeUserName = false;
			loLogin.CanSelectDBase = true;
			loLogin.GetUserDBasesOnly = true;

			// If the login form is cancelled, the tree is re-enabled and nothing is detached.
			if (!loLogin.ShowLoginForm())
			{
				Tre_Display.Enabled = true;
				return;
			}
			string lsDBaseName;
			// The database the user picked in the login form becomes the default offered in the
			// name prompt.
			lsDBaseName = loLogin.DataBase;
			// The copy is released once its database name has been read.
			loLogin.Dispose();
			loLogin = null;
		
			// The database picked in the form is only the default, and the user can type another
			// name. An empty name skips the detach.
			lsDBaseName = InputBoxes.InputBoxStr("Βάση Δεδομένων που θα Αποσπαστεί", "Παρακαλώ πληκτρολογήστε το όνομα με το οποίο είχε προσαρτηθεί η Βάση Δεδομένων στο διακομηστή SQL.", lsDBaseName);

			if (lsDBaseName.Length > 0)
			{
				// The tree is already disabled at this point, and setting it again changes
				// nothing.
				Tre_Display.Enabled = false;
			
				TreeNode oDBNode;
				// The selection has not changed, so this is the same server node as oCurNode.
				oDBNode = Tre_Display.SelectedNode;

				string lsCnnStr;
				// The call is needed for its side effect of aiming roCnnCls at this server's
				// master database, which the next connection uses.
				lsCnnStr = GetServerCnnStrFromNode(oDBNode);

				Txt_Display.Text = "Έναρξη Απόσπασης Βάσης Δεδομένων από τον " + 
					"Διακομιστή " + oDBNode.Text + "\r\n";
				Txt_Display.Refresh();
				
				SqlConnection roCnn;
				// The connection goes to master on the selected server, not to the database being
				// detached.
				roCnn = roCnnCls.GetSqlConnection(true);

				bool lbRet;
				// The database name is passed, and only the bool result is reported.
				lbRet = SqlDBUtils.ServerDetachDB(roCnn, lsDBaseName);
				if (lbRet)
					Txt_Display.Text += String.Format("Η Απόσπαση της Βάσης Δεδομένων {0} από τον " + 
						"Διακομιστή {1} πραγματοποιήθηκε με επιτυχία.", lsDBaseName, oDBNode.Text);
				else 
					Txt_Display.Text += String.Format("Η Απόσπαση της Βάσης Δεδομένων {0} από τον " + 
						"Διακομιστή {1} δεν πραγματοποιήθηκε με επιτυχία.", lsDBaseName, oDBNode.Text);

				roCnn.Close();
				roCnn.Dispose();

				// The tree is collapsed so the detached database drops out when the server is next
				// expanded.
				Tre_Display.CollapseAll();
			}
			// Reached both after a detach and when an empty name skipped it.
			Tre_Display.Enabled = true;
		}
	
		private void Cmi_ServerRemoveDBReplication_Select(object sender, System.EventArgs e)
		{
			Txt_Display.Text = "Αφαιρεί από μια βάση δεδομένων όλα τα αντικείμενα για την ";
			Txt_Display.Text += "αναπαραγωγή της (Replication) τα οποία δηλώνουν ποια στοιχεία ";
			Txt_Display.Text += "της βάσης έχουν αλλάξει (στην δομή και στα δεδομένα) χωρίς ";
			Txt_Display.Text += "όμως να εφαρμόζει αυτές τις αλλαγές στην βάση (αφαιρεί τις ";
			Txt_Display.Text += "πληροφορίες για την αναπαραγωγή (Replication) και αντιγραφή ";
			Txt_Display.Text += "(Backup) της βάσης δεδομένων). ";
			Txt_Display.Text += "Η λειτουργία χρησιμοποιείται κατά την επαναφορά (Restore) μιας ";
			Txt_Display.Text += "βάσης δεδομένων η οποία όμως ασφαλίζει και δεν επιτρέπει την ";
			Txt_Display.Text += "επαναφορά της όταν σε αυτή υπάρχουν τα παραπάνω αντικείμενα ";
			Txt_Display.Text += "αναπαραγωγής. ";
			Txt_Display.Text += "Επίσης η λειτουργία χρησημοποιήται στην περίπτωση που η βάση ";
			Txt_Display.Text += "δεδομένων πρέπει να προσαρτηθεί σε έναν διακομιστή διαφορετικό ";
			Txt_Display.Text += "από αυτόν από τον οποίο αποσπάστηκε. ";
			Txt_Display.Refresh();
		}

		/// <summary>
		/// Removes replication objects from a database the user picks for the selected server. It
		/// follows the same steps as the detach handler: a limited login form, an editable name,
		/// then a master connection.
		/// </summary>
		private void Cmi_ServerRemoveDBReplication_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;
			
			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;
			string lsServer;
			// The server name is taken from the selected server node and set on the login copy.
			lsServer = oCurNode.Text;

			SqlConnectionString loOrigCnn = roCnnCls.Clone();
			// The database is chosen the same way as for a detach: a login form limited to user
			// databases on this server, followed by an editable name.
			SqlConnectionString loLogin = roCnnCls.Clone();
			loLogin.DataBase = "";
			loLogin.Server = lsServer;
			loLogin.CanChangeAuthentication = false;
			loLogin.CanChangePassword = false;
			loLogin.CanChangeUserName = false;
			loLogin.CanSelectDBase = true;
			loLogin.GetUserDBasesOnly = true;

			// Cancelling the login form re-enables the tree and leaves the database untouched.
			if (!loLogin.ShowLoginForm())
			{
				Tre_Display.Enabled = true;
				return;
			}
			string lsDBaseName;
			// The chosen database becomes the default in the name prompt below.
			lsDBaseName = loLogin.DataBase;
			loLogin.Dispose();
			loLogin = null;
		
			// An empty reply skips the removal.
			lsDBaseName = InputBoxes.InputBoxStr("Βάση Δεδομένων για διαγραφή αντικειμένων αναπαραγωγής (Remove Replication)", "Παρακαλώ πληκτρολογήστε το όνομα με το οποίο είχε προσαρτηθεί η Βάση Δεδομένων στο διακομηστή SQL.", lsDBaseName);

			if (lsDBaseName.Length > 0)
			{
				Tre_Display.Enabled = false;
			
				TreeNode oDBNode;
				oDBNode = Tre_Display.SelectedNode;

				string lsCnnStr;
				// The call is needed for its side effect of setting roCnnCls to this server's
				// master database before connecting.
				lsCnnStr = GetServerCnnStrFromNode(oDBNode);

				// The start message shows the server node text, followed by the chosen database
				// name in parentheses.
				Txt_Display.Text = "Έναρξη Διαγραφής Αντικειμένων Αναπαραγωγής (Remove Replication)" + 
					" της Βάσης Δεδομένων " + oDBNode.Text + "(" + lsDBaseName + ")" + "\r\n";
				Txt_Display.Refresh();
				
				SqlConnection roCnn;
				roCnn = roCnnCls.GetSqlConnection(true);

				bool lbRet;
				// The database name is passed over a connection to master on the server.
				lbRet = SqlDBUtils.ServerRemoveDBReplication(roCnn, lsDBaseName);
				if (lbRet)
					Txt_Display.Text += String.Format("Η Διαγραφή των Αντικειμένων Αναπαραγωγής (Remove Replication) " + 
						"της Βάσης Δεδομένων {0} από τον " + 
						"Διακομιστή {1} πραγματοποιήθηκε με επιτυχία.", lsDBaseName, oDBNode.Text);
				else 
					Txt_Display.Text += String.Format("Η Διαγραφή των Αντικειμένων Αναπαραγωγής (Remove Replication) " + 
						"της Βάσης Δεδομένων {0} από τον " + 
						"Διακομιστή {1} δεν πραγματοποιήθηκε με επιτυχία.", lsDBaseName, oDBNode.Text);

				roCnn.Close();
				roCnn.Dispose();

				// Collapses the tree so later expansions load the server's current state.
				Tre_Display.CollapseAll();
			}
			// Reached on both the confirmed and the empty-name path.
			Tre_Display.Enabled = true;
		}

		/// <summary>
		/// Lists the settings of all databases on the selected server. Unlike the other server
		/// operations, it opens a connection itself instead of passing a connection string.
		/// </summary>
		private void Cmi_ServerDataBasesOptions_Click(object sender, System.EventArgs e)
		{
			Tre_Display.Enabled = false;

			TreeNode oCurNode;
			oCurNode = Tre_Display.SelectedNode;

			string lsCnnStr;
			lsCnnStr = GetServerCnnStrFromNode(oCurNode);

			Txt_Display.Text = "Έναρξη Προβολής όλων των Ρυθμίσεων των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text + "\r\n";
			Txt_Display.Refresh();
	
			SqlConnection loCnn;
			// Connects to master on the selected server, which the call above has just set on
			// roCnnCls.
			loCnn = roCnnCls.GetSqlConnection(true);
			DataTable loTbl;
			// The resulting table holds one set of settings per database, as the grid shows it.
			loTbl = SqlDBUtils.ServerDataBasesOptions(loCnn);
			// The connection is released before the grid is built. Only the DataTable is needed
			// from here on.
			loCnn.Close();
			loCnn.Dispose();

			Txt_Display.Text += "Τέλος Προβολής όλων των Ρυθμίσεων των Βάσεων Δεδομένων του " + 
				"Διακομιστή " + oCurNode.Text;

			Grd_Display.TableStyles.Clear();
			// Unlike the other grids, the column formats here are worked out from each column's
			// first value.
			FormatInfo.DataGridFormatFromTable(Grd_Display, loTbl, DataGridFormatFromTableCompute.TableColumnFirstValue);
			Grd_Display.DataSource = loTbl;

			// The tree is re-enabled only after the grid has been filled.
			Tre_Display.Enabled = true;
		}
	}
	#endregion Φόρμα
}
