// Stand-in for DevExpress (not served here): the grid base types that the lookup editors use.
// Part 3 (grid) owns this folder; the editors of part 1 refer to these names as they stand.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraGrid
{
    public partial class GridControl : UserControl { }
}

namespace DevExpress.XtraGrid.Views.Base
{
    public partial class BaseView : Component { }
    public partial class ColumnView : BaseView { }
}

namespace DevExpress.XtraGrid.Views.Grid
{
    public partial class GridView : DevExpress.XtraGrid.Views.Base.ColumnView { }
}

namespace DevExpress.XtraGrid.Columns
{
    public partial class GridColumn : Component { }
}
