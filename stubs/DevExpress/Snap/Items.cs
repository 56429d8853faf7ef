// Stand-in for DevExpress Snap documents (not served here): the designer-only ribbon and command items, plain classes on
// the bar, ribbon and editor base types, with only what the designer code sets.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.Snap.Extensions.UI
{
    public class AppearanceRibbonPage : RibbonPage { }
    public class ChangeEditorRowLimitItem : BarEditItem { }
    public class CommandBarCheckItem : BarCheckItem { }
    public class CommandBarItem : BarButtonItem { }
    public class CommandBarSubItem : BarSubItem { }
    public class DataRibbonPageGroup : RibbonPageGroup { }
    public class DataShapingRibbonPageGroup : RibbonPageGroup { }
    public class DataToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class FilterPopupButtonItem : BarButtonItem { }
    public class FinishAndMergeRibbonPageGroup : RibbonPageGroup { }
    public class GalleryChangeTableCellStyleItem : RibbonGalleryBarItem { }
    public class GroupToolsRibbonPage : RibbonPage { }
    public class GroupingRibbonPageGroup : RibbonPageGroup { }
    public class ListCommandsRibbonPageGroup : RibbonPageGroup { }
    public class ListEditorRowLimitRibbonPageGroup : RibbonPageGroup { }
    public class ListHeaderAndFooterRibbonPageGroup : RibbonPageGroup { }
    public class ListToolsRibbonPage : RibbonPage { }
    public class MailMergeCurrentRecordItem : BarEditItem { }
    public class MailMergeCurrentRecordRibbonPageGroup : RibbonPageGroup { }
    public class MailMergeDataSourceItem : BarButtonItem { }
    public class MailMergeRibbonPage : RibbonPage { }
    public class MailMergeRibbonPageGroup : RibbonPageGroup { }
    public class PropertiesBarButtonItem : BarButtonItem { }
    public class RepositoryItemMailMergeCurrentRecordEdit : RepositoryItem { }
    public class SNMergeFieldPropertiesRibbonPageGroup : RibbonPageGroup { }
    public class SNMergeFieldToolsRibbonPage : RibbonPage { }
    public class SnapBarToolbarsListItem : BarLinkContainerItem { }
    public class TableCellStylesRibbonPageGroup : RibbonPageGroup { }
    public class ThemesGalleryBarItem : RibbonGalleryBarItem { }
    public class ThemesRibbonPageGroup : RibbonPageGroup { }
    public class ToggleFieldHighlightingItem : BarCheckItem { }
    public class ToolboxRibbonPageGroup : RibbonPageGroup { }
    public class ViewFieldsRibbonPageGroup : RibbonPageGroup { }
    public class ViewRibbonPageGroup : RibbonPageGroup { }
    public class FieldListDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
    public class ReportExplorerDockPanel : DevExpress.XtraBars.Docking.DockPanel { }
}

namespace DevExpress.Snap.Extensions
{
    // Links the command items to the control they act on.
    public class SnapBarController : Component, ISupportInitialize
    {
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class SnapDockManager : DevExpress.XtraBars.Docking.DockManager { }
    public class SnapDocumentManager : Component { }
}

namespace DevExpress.Snap.Design
{
    public class RepositoryItemEditorRowLimitEdit : RepositoryItem { public Control Control { get; set; } }
}
