// Stand-in for DevExpress (not served here): the editor base types that every family shares.
// Part 1 (editors) owns this folder; the other families derive from these names as they stand.
using System.ComponentModel;
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public partial class XtraForm : Form { }
    public partial class XtraUserControl : UserControl { }
    public partial class BaseControl : Control { }
    public partial class BaseEdit : BaseControl { }
}

namespace DevExpress.XtraEditors.Repository
{
    public partial class RepositoryItem : Component, ISupportInitialize
    {
        public virtual void BeginInit() { }
        public virtual void EndInit() { }
    }
}

namespace DevExpress.XtraWaitForm
{
    // The base of the program's own wait form (passed to SplashScreenManager.ShowForm).
    public partial class WaitForm : DevExpress.XtraEditors.XtraForm { }
}
