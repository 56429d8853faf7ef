// Stand-in for DevExpress PDF viewer and Snap (not served here): the controls the program's forms place,
// with what their designer code sets. Showing PDF pages needs a renderer that is not rebuilt here.
using System.Windows.Forms;

namespace DevExpress.XtraPdfViewer
{
    public class PdfViewer : Control
    {
        public object MenuManager { get; set; }
    }
}

namespace DevExpress.Snap
{
    public class SnapControl : DevExpress.XtraRichEdit.RichEditControl { }
}
