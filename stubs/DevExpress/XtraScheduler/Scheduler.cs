// Stand-in for DevExpress (not served here): the scheduler control. No scheduling engine is rebuilt;
// the program's scheduler window (Component76) only places it, so it is a plain empty control.
using System.Windows.Forms;

namespace DevExpress.XtraScheduler
{
    public class SchedulerControl : Control
    {
        // The interval the user has picked: with no views to pick in, it is today's whole day
        // until code sets it. There is no resource picked unless code sets one.
        public TimeInterval SelectedInterval { get; set; } = new TimeInterval(System.DateTime.Today, System.DateTime.Today.AddDays(1));
        public Resource SelectedResource { get; set; }
    }

    public class TimeInterval
    {
        public TimeInterval(System.DateTime start, System.DateTime end) { Start = start; End = end; }
        public System.DateTime Start { get; set; }
        public System.DateTime End { get; set; }
    }

    public class Resource
    {
        public object Id { get; set; }
    }
}
