// Stand-in for DevExpress reports (not served here): the end-user report designer's bar items and manager as
// plain classes on the bar base types, with what the designer form's code sets. The designer itself (an editor
// of report layouts) is not rebuilt: its commands do nothing here.
using System.Collections.Generic;
using System.ComponentModel;
using DevExpress.XtraBars;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraReports.UserDesigner
{
    public enum ReportCommand { None, AlignBottom, AlignHorizontalCenters, AlignLeft, AlignRight, AlignToGrid, AlignTop, AlignVerticalCenters, BackColor, BringToFront, CenterHorizontally, CenterVertically, Close, Copy, Cut, Delete, Exit, FontBold, FontItalic, FontUnderline, ForeColor, HorizSpaceConcatenate, HorizSpaceDecrease, HorizSpaceIncrease, HorizSpaceMakeEqual, JustifyCenter, JustifyJustify, JustifyLeft, JustifyRight, MdiCascade, MdiTileHorizontal, MdiTileVertical, NewReport, NewReportWizard, OpenFile, Paste, Redo, SaveAll, SaveFile, SaveFileAs, SelectAll, SendToBack, ShowTabbedInterface, ShowWindowInterface, SizeToControl, SizeToControlHeight, SizeToControlWidth, SizeToGrid, Undo, VertSpaceConcatenate, VertSpaceDecrease, VertSpaceIncrease, VertSpaceMakeEqual, ZoomIn, ZoomOut }
    public enum ToolboxType { None, Standard, Custom }

    public class CommandBarItem : BarButtonItem { public ReportCommand Command { get; set; } }
    public class CommandColorBarItem : BarButtonItem
    {
        public ReportCommand Command { get; set; }
        public DevExpress.Utils.DefaultBoolean CloseSubMenuOnClickMode { get; set; }
    }
    public class CommandBarCheckItem : BarCheckItem
    {
        public ReportCommand CheckedCommand { get; set; }
        public ReportCommand UncheckedCommand { get; set; }
    }
    public class XRZoomBarEditItem : BarEditItem { }
    public class XRBarToolbarsListItem : BarLinkContainerItem { }
    public class BarReportTabButtonsListItem : BarLinkContainerItem { }
    public class BarDockPanelsListItem : BarLinkContainerItem
    {
        public object DockManager { get; set; }
        public bool ShowCustomizationItem { get; set; }
        public bool ShowDockPanels { get; set; }
        public bool ShowToolbars { get; set; }
    }
    public class DesignRepositoryItemComboBox : RepositoryItemComboBox { }
    // Its drop-down list's appearance (the font the recently used fonts show in).
    public class RecentlyUsedItemsComboBox : RepositoryItemComboBox
    {
        public DevExpress.Utils.AppearanceObject AppearanceDropDown { get; } = new DevExpress.Utils.AppearanceObject();
    }
    public class DesignBar : Bar { }
    public class BarInfo
    {
        public Bar Bar { get; set; }
        public ToolboxType ToolboxType { get; set; }
    }

    public class XRDesignBarManager : BarManager
    {
        public XRDesignBarManager() { }
        public XRDesignBarManager(IContainer container) { container?.Add(this); }
        public List<BarInfo> BarInfos { get; } = new List<BarInfo>();
        public XRDesignDockManager DockManager { get; set; }
        public RepositoryItem FontNameBox { get; set; }
        public BarEditItem FontNameEdit { get; set; }
        public RepositoryItem FontSizeBox { get; set; }
        public BarEditItem FontSizeEdit { get; set; }
        public Bar FormattingToolbar { get; set; }
        public Bar LayoutToolbar { get; set; }
        public Bar Toolbar { get; set; }
        public BarStaticItem HintStaticItem { get; set; }
        public BarEditItem ZoomItem { get; set; }
        public List<string> Updates { get; } = new List<string>();
        public DevExpress.Utils.ImageCollectionStreamer ImageStream { get; set; }
        public DevExpress.Utils.DefaultBoolean TransparentEditorsMode { get; set; }
    }

    public class XRDesignPanelListener { public object DesignControl { get; set; } }

    public class XRDesignDockManager : DevExpress.XtraBars.Docking.DockManager
    {
        public XRDesignDockManager() { }
        public XRDesignDockManager(IContainer container) : base(container) { }
    }
    public class DesignControlContainer : DevExpress.XtraBars.Docking.ControlContainer { }
    public class ErrorListDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class FieldListDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class GroupAndSortDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class PropertyGridDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class ReportExplorerDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class ReportGalleryDockPanel : DevExpress.XtraBars.Docking.DockPanel { }

    public class XRDesignMdiController : Component, ISupportInitialize
    {
        public XRDesignMdiController() { }
        public XRDesignMdiController(IContainer container) { container?.Add(this); }
        public object ContainerControl { get; set; }
        public System.Windows.Forms.Form Form { get; set; }
        public List<XRDesignPanelListener> DesignPanelListeners { get; } = new List<XRDesignPanelListener>();
        public void BeginInit() { }
        public void EndInit() { }
    }
}
