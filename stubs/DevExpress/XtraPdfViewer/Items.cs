// Stand-in for DevExpress the PDF viewer (not served here): the designer-only ribbon and command items, plain classes on
// the bar, ribbon and editor base types, with only what the designer code sets.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraPdfViewer.Bars
{
    // Links the command items to the control they act on.
    public class PdfBarController : Component, ISupportInitialize
    {
        public PdfBarController() { }
        public PdfBarController(IContainer container) { if (container != null) container.Add(this); }
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
        /// <summary>
        /// The empty BeginInit and EndInit do nothing, and the items below add nothing to their bar
        /// and ribbon bases. Clicking them runs no PDF command, unlike DevExpress, where each item
        /// acts on the viewer held in Control.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class PdfCommentRibbonPage : RibbonPage { }
    public class PdfExactZoomListBarSubItem : BarSubItem { }
    public class PdfExportFormDataBarItem : BarButtonItem { }
    public class PdfFileOpenBarItem : BarButtonItem { }
    public class PdfFilePrintBarItem : BarButtonItem { }
    public class PdfFileRibbonPageGroup : RibbonPageGroup { }
    public class PdfFileSaveAsBarItem : BarButtonItem { }
    public class PdfFindRibbonPageGroup : RibbonPageGroup { }
    public class PdfFindTextBarItem : BarButtonItem { }
    public class PdfFormDataBarPageGroup : RibbonPageGroup { }
    public class PdfFormDataRibbonPage : RibbonPage { }
    public class PdfImportFormDataBarItem : BarButtonItem { }
    public class PdfNavigationRibbonPageGroup : RibbonPageGroup { }
    public class PdfNextPageBarItem : BarButtonItem { }
    public class PdfPreviousPageBarItem : BarButtonItem { }
    public class PdfRibbonPage : RibbonPage { }
    public class PdfSetActualSizeZoomModeCheckItem : BarCheckItem { }
    public class PdfSetFitVisibleZoomModeCheckItem : BarCheckItem { }
    public class PdfSetFitWidthZoomModeCheckItem : BarCheckItem { }
    public class PdfSetPageLevelZoomModeCheckItem : BarCheckItem { }
    public class PdfSetPageNumberBarItem : BarEditItem { }
    public class PdfTextCommentPageGroup : RibbonPageGroup { }
    public class PdfTextHighlightBarItem : BarButtonItem { }
    public class PdfTextStrikethroughBarItem : BarButtonItem { }
    public class PdfTextUnderlineBarItem : BarButtonItem { }
    public class PdfZoom100CheckItem : BarCheckItem { }
    public class PdfZoom10CheckItem : BarCheckItem { }
    public class PdfZoom125CheckItem : BarCheckItem { }
    public class PdfZoom150CheckItem : BarCheckItem { }
    public class PdfZoom200CheckItem : BarCheckItem { }
    public class PdfZoom25CheckItem : BarCheckItem { }
    public class PdfZoom400CheckItem : BarCheckItem { }
    public class PdfZoom500CheckItem : BarCheckItem { }
    public class PdfZoom50CheckItem : BarCheckItem { }
    public class PdfZoom75CheckItem : BarCheckItem { }
    public class PdfZoomInBarItem : BarButtonItem { }
    public class PdfZoomOutBarItem : BarButtonItem { }
    public class PdfZoomRibbonPageGroup : RibbonPageGroup { }
}
