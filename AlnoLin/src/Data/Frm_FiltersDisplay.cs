/*
 * Shows the filters held by a BindDataSet as a three-level tree of tables, named filters and their
 * single conditions, and lets the user delete one condition, one whole filter or every filter of a
 * table. The current selection lives in three fields (table name, filter name, condition index):
 * the tree's AfterSelect handler writes them, and the delete handlers, CheckDeleteControls and
 * ExpandFilterNodes read them. Each activation rebuilds the tree from the data set and re-expands
 * the saved selection, so BindDataSet must be set, and the Active properties optionally, before
 * the form is shown. Closing only hides the window, so one instance can be shown again and again.
 */
namespace AlnoLin.Data
{
    using global::AlnoLin.Program;
    using System;
    using System.ComponentModel;
    using System.Drawing;
    using System.Resources;
    using System.Windows.Forms;

    public class Frm_FiltersDisplay : Form
    {
        private Label lbl_Filters;
        private TreeView tre_Filters;
        private ContextMenu mnuc_DisplayFilters;
        private MenuItem mnui_DisplayFiltrs5;
        private MenuItem mnui_DisplayFiltrs4;
        private MenuItem mnui_DisplayFiltrs3;
        private Button but_Diagrafi;
        private Button but_DiagrafiOlon;
        private Button but_Exodos;
        private Container components = null;
        private BindDataSet roBindDataSet = null;
        /// <summary>
        /// When true, the Load handler places the form next to the data set's other forms; when
        /// false, the position set by the caller stays, since StartPosition is Manual.
        /// </summary>
        private bool rbCalculatePosistion = true;
        /// <summary>
        /// An empty string means no table is selected; the same holds for the filter name below.
        /// </summary>
        private string rcActiveTableName = "";
        private string rcActiveFilterName = "";
        /// <summary>
        /// Position of the selected condition inside its filter; -1 means the selection is a table
        /// or filter node, or nothing.
        /// </summary>
        private int riActiveFilterIndex = -1;

        public Frm_FiltersDisplay()
        {
            InitializeComponent();
        }

        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        /// <summary>
        /// CheckDeleteControls reaches the context menu items by position, so the AddRange order
        /// (single delete at 0, delete all at 1) must be kept. The first two menu items share their
        /// click handlers with the two delete buttons. The exit item shares its handler with the
        /// exit button.
        /// </summary>
        private void InitializeComponent()
        {
            ResourceManager manager = new ResourceManager(typeof(Frm_FiltersDisplay));
            this.lbl_Filters = new Label();
            this.tre_Filters = new TreeView();
            this.but_Diagrafi = new Button();
            this.but_DiagrafiOlon = new Button();
            this.but_Exodos = new Button();
            this.mnuc_DisplayFilters = new ContextMenu();
            this.mnui_DisplayFiltrs3 = new MenuItem();
            this.mnui_DisplayFiltrs4 = new MenuItem();
            this.mnui_DisplayFiltrs5 = new MenuItem();
            base.SuspendLayout();
            this.lbl_Filters.Font = new Font("Microsoft Sans Serif", 8.25f, FontStyle.Bold, GraphicsUnit.Point, 0xa1);
            this.lbl_Filters.Location = new Point(0, 0);
            this.lbl_Filters.Name = "lbl_Filters";
            this.lbl_Filters.Size = new Size(300, 15);
            this.lbl_Filters.TabIndex = 0;
            this.lbl_Filters.Text = "Καταχωρημένα Φίλτρα";
            this.lbl_Filters.TextAlign = ContentAlignment.MiddleCenter;
            this.tre_Filters.ImageIndex = -1;
            this.tre_Filters.Location = new Point(2, 0x10);
            this.tre_Filters.Name = "tre_Filters";
            this.tre_Filters.SelectedImageIndex = -1;
            this.tre_Filters.Size = new Size(300, 0xa5);
            this.tre_Filters.TabIndex = 1;
            this.tre_Filters.AfterSelect += new TreeViewEventHandler(this.tre_Filters_AfterSelect);
            this.but_Diagrafi.Enabled = false;
            this.but_Diagrafi.Image = (Image)manager.GetObject("but_Diagrafi.Image");
            this.but_Diagrafi.ImageAlign = ContentAlignment.MiddleLeft;
            this.but_Diagrafi.Location = new Point(0x131, 0x10);
            this.but_Diagrafi.Name = "but_Diagrafi";
            this.but_Diagrafi.Size = new Size(0x58, 0x18);
            this.but_Diagrafi.TabIndex = 2;
            this.but_Diagrafi.Text = "&Διαγραφή";
            this.but_Diagrafi.TextAlign = ContentAlignment.MiddleRight;
            this.but_Diagrafi.Click += new EventHandler(this.but_Diagrafi_Click);
            this.but_DiagrafiOlon.Enabled = false;
            this.but_DiagrafiOlon.Image = (Image)manager.GetObject("but_DiagrafiOlon.Image");
            this.but_DiagrafiOlon.ImageAlign = ContentAlignment.MiddleLeft;
            this.but_DiagrafiOlon.Location = new Point(0x131, 60);
            this.but_DiagrafiOlon.Name = "but_DiagrafiOlon";
            this.but_DiagrafiOlon.Size = new Size(0x58, 0x18);
            this.but_DiagrafiOlon.TabIndex = 3;
            this.but_DiagrafiOlon.Text = "Διαγ. &Ολων";
            this.but_DiagrafiOlon.TextAlign = ContentAlignment.MiddleRight;
            this.but_DiagrafiOlon.Click += new EventHandler(this.but_DiagrafiOlon_Click);
            this.but_Exodos.DialogResult = DialogResult.Cancel;
            this.but_Exodos.Image = (Image)manager.GetObject("but_Exodos.Image");
            this.but_Exodos.ImageAlign = ContentAlignment.MiddleLeft;
            this.but_Exodos.Location = new Point(0x131, 0x9c);
            this.but_Exodos.Name = "but_Exodos";
            this.but_Exodos.Size = new Size(0x58, 0x18);
            this.but_Exodos.TabIndex = 4;
            this.but_Exodos.Text = "Έ&ξοδος";
            this.but_Exodos.TextAlign = ContentAlignment.MiddleRight;
            this.but_Exodos.Click += new EventHandler(this.but_Exodos_Click);
            this.mnuc_DisplayFilters.MenuItems.AddRange(new MenuItem[] { this.mnui_DisplayFiltrs3, this.mnui_DisplayFiltrs4, this.mnui_DisplayFiltrs5 });
            this.mnui_DisplayFiltrs3.Enabled = false;
            this.mnui_DisplayFiltrs3.Index = 0;
            this.mnui_DisplayFiltrs3.Shortcut = Shortcut.F9;
            this.mnui_DisplayFiltrs3.Text = "Διαγραφή Φίλτρου";
            this.mnui_DisplayFiltrs3.Click += new EventHandler(this.but_Diagrafi_Click);
            this.mnui_DisplayFiltrs4.Enabled = false;
            this.mnui_DisplayFiltrs4.Index = 1;
            this.mnui_DisplayFiltrs4.Shortcut = Shortcut.ShiftF9;
            this.mnui_DisplayFiltrs4.Text = "Διαγραφή όλων των Φίλτρων";
            this.mnui_DisplayFiltrs4.Click += new EventHandler(this.but_DiagrafiOlon_Click);
            this.mnui_DisplayFiltrs5.Index = 2;
            this.mnui_DisplayFiltrs5.Shortcut = Shortcut.AltF4;
            this.mnui_DisplayFiltrs5.Text = "Έξοδος";
            this.mnui_DisplayFiltrs5.Click += new EventHandler(this.but_Exodos_Click);
            base.AutoScaleBaseSize = new Size(5, 13);
            this.CancelButton = this.but_Exodos;
            base.ClientSize = new Size(0x18c, 0xb8);
            base.ContextMenu = this.mnuc_DisplayFilters;
            base.Controls.Add(this.but_Exodos);
            base.Controls.Add(this.but_DiagrafiOlon);
            base.Controls.Add(this.but_Diagrafi);
            base.Controls.Add(this.lbl_Filters);
            base.Controls.Add(this.tre_Filters);
            base.FormBorderStyle = FormBorderStyle.FixedToolWindow;
            base.MaximizeBox = false;
            base.MinimizeBox = false;
            base.Name = "Frm_FiltersDisplay";
            base.ShowInTaskbar = false;
            base.StartPosition = FormStartPosition.Manual;
            this.Text = "Παρουσίαση, Διαγραφή Φίλτρων";
            base.Closing += new CancelEventHandler(this.Frm_FiltresDisplay_Closing);
            base.Load += new EventHandler(this.Frm_FiltersDisplay_Load);
            base.Activated += new EventHandler(this.Frm_FiltresDisplay_Activated);
            base.ResumeLayout(false);
        }

        public BindDataSet BindDataSet
        {
            get
            {
                return this.roBindDataSet;
            }
            set
            {
                this.roBindDataSet = value;
            }
        }

        public string ActiveTableName
        {
            get
            {
                return this.rcActiveTableName;
            }
            set
            {
                this.rcActiveTableName = value;
            }
        }

        public string ActiveFilterName
        {
            get
            {
                return this.rcActiveFilterName;
            }
            set
            {
                this.rcActiveFilterName = value;
            }
        }

        public int ActiveFilterIndex
        {
            get
            {
                return this.riActiveFilterIndex;
            }
            set
            {
                this.riActiveFilterIndex = value;
            }
        }

        /// <summary>
        /// Rebuilding the tree can move the selection, and AfterSelect resets the three selection
        /// fields when it does. So they are saved before the rebuild and restored afterwards, and
        /// ExpandFilterNodes can then find the same item again.
        /// </summary>
        public void DisplayFilters()
        {
            string rcActiveTableName = this.rcActiveTableName;
            string rcActiveFilterName = this.rcActiveFilterName;
            int riActiveFilterIndex = this.riActiveFilterIndex;
            this.UpDateTreeNodes();
            this.rcActiveTableName = rcActiveTableName;
            this.rcActiveFilterName = rcActiveFilterName;
            this.riActiveFilterIndex = riActiveFilterIndex;
            this.ExpandFilterNodes();
        }

        public bool CalculatePosistion
        {
            get
            {
                return this.rbCalculatePosistion;
            }
            set
            {
                this.rbCalculatePosistion = value;
            }
        }

        /// <summary>
        /// Builds the tree as table, then filter, then one text line per condition from
        /// FilterToString(k, true, false). Tables with no filters and filters with no conditions
        /// get no node. A table whose filters are all empty still gets a node with no children.
        /// BeginUpdate/EndUpdate stop the control from repainting once per added node.
        /// </summary>
        private void UpDateTreeNodes()
        {
            int count = this.roBindDataSet.BindTables.Count;
            this.tre_Filters.BeginUpdate();
            this.tre_Filters.Nodes.Clear();
            for (int i = 0; i < count; i++)
            {
                if (this.roBindDataSet.BindTables[i].BindFilters.Count != 0)
                {
                    TreeNode node = this.tre_Filters.Nodes.Add(this.roBindDataSet.BindTables[i].BindTableName);
                    for (int j = 0; j < this.roBindDataSet.BindTables[i].BindFilters.Count; j++)
                    {
                        if (this.roBindDataSet.BindTables[i].BindFilters[j].Count != 0)
                        {
                            TreeNode node2 = node.Nodes.Add(this.roBindDataSet.BindTables[i].BindFilters[j].FilterName);
                            for (int k = 0; k < this.roBindDataSet.BindTables[i].BindFilters[j].Count; k++)
                            {
                                node2.Nodes.Add(this.roBindDataSet.BindTables[i].BindFilters[j].FilterToString(k, true, false));
                            }
                        }
                    }
                }
            }
            this.tre_Filters.EndUpdate();
        }

        /// <summary>
        /// At each level the saved value is cleared first and written back only when a matching
        /// node exists, so an item that no longer exists drops the selection to its parent.
        /// Example: after removing condition 2 from a filter that had three, the index 2 is not
        /// below the remaining count 2, so it becomes -1 and the filter node is selected.
        /// </summary>
        private void ExpandFilterNodes()
        {
            TreeNode node = null;
            this.tre_Filters.CollapseAll();
            if (this.rcActiveTableName.Length > 0)
            {
                string rcActiveTableName = this.rcActiveTableName;
                this.rcActiveTableName = "";
                for (int i = 0; i < this.tre_Filters.Nodes.Count; i++)
                {
                    if (this.tre_Filters.Nodes[i].Text == rcActiveTableName)
                    {
                        this.rcActiveTableName = rcActiveTableName;
                        this.tre_Filters.Nodes[i].Expand();
                        node = this.tre_Filters.Nodes[i];
                        if (this.rcActiveFilterName.Length > 0)
                        {
                            string rcActiveFilterName = this.rcActiveFilterName;
                            this.rcActiveFilterName = "";
                            for (int j = 0; j < this.tre_Filters.Nodes[i].Nodes.Count; j++)
                            {
                                if (this.tre_Filters.Nodes[i].Nodes[j].Text == rcActiveFilterName)
                                {
                                    this.rcActiveFilterName = rcActiveFilterName;
                                    this.tre_Filters.Nodes[i].Nodes[j].Expand();
                                    node = this.tre_Filters.Nodes[i].Nodes[j];
                                    if (this.riActiveFilterIndex > -1)
                                    {
                                        int riActiveFilterIndex = this.riActiveFilterIndex;
                                        this.riActiveFilterIndex = -1;
                                        if (riActiveFilterIndex < this.tre_Filters.Nodes[i].Nodes[j].Nodes.Count)
                                        {
                                            this.riActiveFilterIndex = riActiveFilterIndex;
                                            this.tre_Filters.Nodes[i].Nodes[j].Nodes[riActiveFilterIndex].Expand();
                                            node = this.tre_Filters.Nodes[i].Nodes[j].Nodes[riActiveFilterIndex];
                                        }
                                    }
                                    break;
                                }
                            }
                        }
                        break;
                    }
                }
            }
            // Setting SelectedNode raises AfterSelect, which derives the three fields again from
            // the node that was found. When node is null, the selection is cleared.
            this.tre_Filters.SelectedNode = node;
            this.CheckDeleteControls();
        }

        /// <summary>
        /// All delete controls start disabled. A selected table or filter enables only delete-all,
        /// and a selected condition (filter name plus index) enables only the single delete. Menu
        /// item 0 is kept in step with but_Diagrafi and item 1 with but_DiagrafiOlon.
        /// </summary>
        private void CheckDeleteControls()
        {
            this.mnuc_DisplayFilters.MenuItems[0].Enabled = false;
            this.but_Diagrafi.Enabled = false;
            this.mnuc_DisplayFilters.MenuItems[1].Enabled = false;
            this.but_DiagrafiOlon.Enabled = false;
            if (this.rcActiveTableName.Length != 0)
            {
                this.mnuc_DisplayFilters.MenuItems[0].Enabled = false;
                this.but_Diagrafi.Enabled = false;
                this.mnuc_DisplayFilters.MenuItems[1].Enabled = true;
                this.but_DiagrafiOlon.Enabled = true;
                if ((this.rcActiveFilterName.Length != 0) && (this.riActiveFilterIndex != -1))
                {
                    this.mnuc_DisplayFilters.MenuItems[0].Enabled = true;
                    this.but_Diagrafi.Enabled = true;
                    this.mnuc_DisplayFilters.MenuItems[1].Enabled = false;
                    this.but_DiagrafiOlon.Enabled = false;
                }
            }
        }

        /// <summary>
        /// Places the form beside the union of the visible data-set forms. If the group's centre is
        /// in the upper half of the screen, the form goes below it when it fits; if the centre is
        /// in the lower half, it goes above when there is room. If neither works, it tries the
        /// right or left side, and it centres over the group as a last resort.
        /// </summary>
        private void Frm_FiltersDisplay_Load(object sender, EventArgs e)
        {
            if (this.rbCalculatePosistion)
            {
                Rectangle screenBounds = Screen.FromControl(this.BindDataSet.FormTables).Bounds;
                Rectangle bounds = this.Bounds;
                Rectangle rectangle3 = this.roBindDataSet.FormTables.Bounds;
                if (this.roBindDataSet.FormSortsDisplay.Visible)
                {
                    rectangle3 = Rectangle.Union(rectangle3, this.roBindDataSet.FormSortsDisplay.Bounds);
                }
                if (this.roBindDataSet.FormFilter.Visible)
                {
                    rectangle3 = Rectangle.Union(rectangle3, this.roBindDataSet.FormFilter.Bounds);
                }
                if (this.roBindDataSet.FormFilterFromTo.Visible)
                {
                    rectangle3 = Rectangle.Union(rectangle3, this.roBindDataSet.FormFilterFromTo.Bounds);
                }
                bool flag = false;
                // Example: a group with top 100 and height 200 on a screen 1024 high has its
                // centre at 200, below 512. If 100+200+form height+2 is at most 1024, Top becomes
                // 302 and Left becomes the group's Left plus 25.
                if ((rectangle3.Top + (rectangle3.Height / 2)) < (screenBounds.Height / 2))
                {
                    if (((rectangle3.Top + rectangle3.Height) + bounds.Height) + 2 <= screenBounds.Height)
                    {
                        this.Top = (rectangle3.Top + rectangle3.Height) + 2;
                        this.Left = rectangle3.Left + 0x19;
                        flag = true;
                    }
                }
                else if (rectangle3.Top > (bounds.Height + 2))
                {
                    this.Top = rectangle3.Top - (bounds.Height + 2);
                    this.Left = rectangle3.Left + 0x19;
                    flag = true;
                }
                if (!flag)
                {
                    if ((rectangle3.Left + (rectangle3.Width / 2)) < (screenBounds.Width / 2))
                    {
                        if (((rectangle3.Left + rectangle3.Width) + bounds.Width) + 2 <= screenBounds.Width)
                        {
                            this.Left = (rectangle3.Left + rectangle3.Width) + 2;
                            this.Top = rectangle3.Top;
                            flag = true;
                        }
                    }
                    else if (rectangle3.Left > (bounds.Width + 2))
                    {
                        this.Left = rectangle3.Left - (bounds.Width + 2);
                        this.Top = rectangle3.Top;
                        flag = true;
                    }
                }
                if (!flag)
                {
                    this.Top = rectangle3.Top + ((rectangle3.Height - bounds.Height) / 2);
                    this.Left = rectangle3.Left + ((rectangle3.Width - bounds.Width) / 2);
                }
            }
        }

        private void Frm_FiltresDisplay_Activated(object sender, EventArgs e)
        {
            this.DisplayFilters();
        }

        /// <summary>
        /// Cancelling the close and hiding the form keeps the instance and its state for the next
        /// Show. This also covers the exit button, whose handler calls Close.
        /// </summary>
        private void Frm_FiltresDisplay_Closing(object sender, CancelEventArgs e)
        {
            e.Cancel = true;
            this.Hide();
        }

        private void but_Exodos_Click(object sender, EventArgs e)
        {
            base.Close();
        }

        /// <summary>
        /// The fields are cleared and the controls disabled first, so a null selection leaves
        /// nothing selected. The node's depth then decides what is stored: a root node gives only
        /// the table, a second-level node gives the table and filter, and a leaf gives all three
        /// with its index.
        /// </summary>
        private void tre_Filters_AfterSelect(object sender, TreeViewEventArgs e)
        {
            this.rcActiveTableName = "";
            this.rcActiveFilterName = "";
            this.riActiveFilterIndex = -1;
            this.CheckDeleteControls();
            if (this.tre_Filters.SelectedNode != null)
            {
                if (this.tre_Filters.SelectedNode.Parent != null)
                {
                    if (this.tre_Filters.SelectedNode.Parent.Parent != null)
                    {
                        this.rcActiveTableName = this.tre_Filters.SelectedNode.Parent.Parent.Text;
                        this.rcActiveFilterName = this.tre_Filters.SelectedNode.Parent.Text;
                        this.riActiveFilterIndex = this.tre_Filters.SelectedNode.Index;
                    }
                    else
                    {
                        this.rcActiveTableName = this.tre_Filters.SelectedNode.Parent.Text;
                        this.rcActiveFilterName = this.tre_Filters.SelectedNode.Text;
                    }
                }
                else
                {
                    this.rcActiveTableName = this.tre_Filters.SelectedNode.Text;
                }
            }
            this.CheckDeleteControls();
        }

        /// <summary>
        /// A filter with more than one condition loses only the selected condition. A filter with
        /// one condition (or none) is removed whole, whatever the index, because an empty filter
        /// would show no node in the tree anyway. Each name is checked against the data set, since
        /// the tree text may be out of date.
        /// </summary>
        private void but_Diagrafi_Click(object sender, EventArgs e)
        {
            if ((((this.rcActiveTableName.Length > 0) && this.roBindDataSet.BindTables.Contains(this.rcActiveTableName)) && (this.rcActiveFilterName.Length > 0)) && this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters.Contains(this.rcActiveFilterName))
            {
                if (this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters[this.rcActiveFilterName].Count > 1)
                {
                    if ((this.riActiveFilterIndex > -1) && (this.riActiveFilterIndex < this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters[this.rcActiveFilterName].Count))
                    {
                        this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters[this.rcActiveFilterName].RemoveAt(this.riActiveFilterIndex);
                    }
                }
                else
                {
                    this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters.Remove(this.rcActiveFilterName);
                }
                // Refreshes the tree; the now-missing items make ExpandFilterNodes fall back to
                // the nearest parent that still exists.
                this.DisplayFilters();
                this.tre_Filters.Focus();
            }
            this.CheckDeleteControls();
        }

        /// <summary>
        /// With a filter selected, only that filter is removed. With only a table selected, every
        /// filter of that table is cleared. These are the two cases in which CheckDeleteControls
        /// enables this action.
        /// </summary>
        private void but_DiagrafiOlon_Click(object sender, EventArgs e)
        {
            if ((this.rcActiveTableName.Length > 0) && this.roBindDataSet.BindTables.Contains(this.rcActiveTableName))
            {
                if (this.rcActiveFilterName.Length > 0)
                {
                    if (this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters.Contains(this.rcActiveFilterName))
                    {
                        this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters.Remove(this.rcActiveFilterName);
                    }
                }
                else
                {
                    this.roBindDataSet.BindTables[this.rcActiveTableName].BindFilters.Clear();
                }
                this.DisplayFilters();
                this.tre_Filters.Focus();
            }
        }

        /// <summary>
        /// The program-wide key handler gets the first chance at each key; the form's normal
        /// processing runs only when that handler returns false.
        /// </summary>
        protected override bool ProcessCmdKey(ref Message msg, Keys keyData)
        {
            if (ProgramUtils.FormProcessCmdKey(keyData, this))
            {
                return true;
            }
            return base.ProcessCmdKey(ref msg, keyData);
        }
    }
}
