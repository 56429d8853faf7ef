// Stand-in for DevExpress.XtraGrid (not served here): the find panel, the column chooser window and the
// split container that holds a grid, written from the program's callers.
using System.ComponentModel;
using System.Linq;
using System.Windows.Forms;

namespace DevExpress.XtraGrid.Controls
{
    // The find panel above the rows; its text filters them.
    public class FindControl : Panel
    {
        public FindControl()
        {
            Name = "FindControl";
            Height = 26;
            FindEdit = new TextBox { Dock = DockStyle.Fill };
            Controls.Add(FindEdit);
        }
        public TextBox FindEdit { get; private set; }
    }
}

namespace DevExpress.XtraGrid.Views.Grid.Customization
{
    public class CustomizationForm : Form { }
}

namespace DevExpress.XtraGrid
{
    // A grid and an optional second pane; the second pane stays hidden until the split view is shown.
    public class GridSplitContainer : ContainerControl, ISupportInitialize
    {
        void ISupportInitialize.BeginInit() { }
        void ISupportInitialize.EndInit() { }
        public GridSplitContainer()
        {
            Panel2 = new GridSplitPanel { Dock = DockStyle.Bottom, Visible = false };
            Panel1 = new GridSplitPanel { Dock = DockStyle.Fill };
            Controls.Add(Panel1);
            Controls.Add(Panel2);
        }
        public GridSplitPanel Panel1 { get; private set; }
        public GridSplitPanel Panel2 { get; private set; }
        public GridControl Grid
        {
            get { return Panel1.Controls.OfType<GridControl>().FirstOrDefault(); }
            set { if (value != null && value.Parent != Panel1) Panel1.Controls.Add(value); }
        }
        public bool IsSplitViewVisible { get { return Panel2.Visible; } }
        public void ShowSplitView() { Panel2.Visible = true; }
        public void HideSplitView() { Panel2.Visible = false; }
        public void Initialize() { }
    }

    public class GridSplitPanel : Panel, ISupportInitialize
    {
        public void BeginInit() { }
        public void EndInit() { }
    }
}
