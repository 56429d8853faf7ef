// Stand-in for DevExpress (not served here): the bar and ribbon base types that other families derive from.
// Part 2 (bars) owns this folder; the report, spreadsheet and rich-text command items derive from these names.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraBars
{
    public partial class BarManager : Component { }
    public partial class Bar { }
    public partial class BarItem : Component { }
    public partial class BarBaseButtonItem : BarItem { }
    public partial class BarButtonItem : BarBaseButtonItem { }
    public partial class BarCheckItem : BarBaseButtonItem { }
    public partial class BarLinkContainerItem : BarItem { }
    public partial class BarSubItem : BarLinkContainerItem { }
    public partial class BarEditItem : BarItem { }
    public partial class BarStaticItem : BarItem { }
    public partial class BarButtonGroup : BarItem { }
}

namespace DevExpress.XtraBars.Ribbon
{
    public partial class RibbonControl : Control { }
    public partial class RibbonPageCategory : Component { }
    public partial class RibbonPage : Component { }
    public partial class RibbonPageGroup : Component { }
    public partial class RibbonGalleryBarItem : BarItem { }
    public partial class RibbonStatusBar : Control { }
    public partial class RibbonForm : DevExpress.XtraEditors.XtraForm { }
    public partial class GalleryItem { }
    public partial class GalleryItemGroup { }
}
