// Stand-in for DevExpress (not served here): the scheduler control. No scheduling engine is rebuilt;
// the program's scheduler window (Component76) only places it, so it is a plain empty control.
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    public class SchedulerControl : Control { }
}
