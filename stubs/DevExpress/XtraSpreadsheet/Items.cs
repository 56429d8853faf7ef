// Stand-in for DevExpress spreadsheet (not served here): the designer-only ribbon and command items, plain classes on
// the bar, ribbon and editor base types, with only what the designer code sets.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraSpreadsheet.UI
{
    /// <summary>
    /// These item and group classes add nothing to their bar and ribbon bases, so none runs a
    /// spreadsheet command or fills in its own items and captions, as the DevExpress ones do.
    /// </summary>
    public class AlignmentRibbonPageGroup : RibbonPageGroup { }
    public class ArrangeRibbonPageGroup : RibbonPageGroup { }
    public class CellsRibbonPageGroup : RibbonPageGroup { }
    public class ChangeBorderLineColorItem : BarButtonItem { }
    public class ChangeBorderLineStyleItem : BarButtonItem { }
    public class ChangeCellFillColorItem : BarButtonItem { }
    public class ChangeFontColorItem : BarButtonItem { }
    public class ChangeFontNameItem : BarEditItem { }
    public class ChangeFontSizeItem : BarEditItem { }
    public class ChangeNumberFormatItem : BarEditItem { }
    public class ChangeSheetTabColorItem : BarButtonItem { }
    public class ChangesRibbonPageGroup : RibbonPageGroup { }
    /// <summary>
    /// Control is only stored, here and in each tools category below; in DevExpress such a
    /// contextual category shows itself when the matching object is selected in that control, which
    /// never happens here.
    /// </summary>
    public class ChartToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class ChartsDesignDataRibbonPageGroup : RibbonPageGroup { }
    public class ChartsDesignLayoutsRibbonPageGroup : RibbonPageGroup { }
    public class ChartsDesignLocationRibbonPageGroup : RibbonPageGroup { }
    public class ChartsDesignRibbonPage : RibbonPage { }
    public class ChartsDesignStylesRibbonPageGroup : RibbonPageGroup { }
    public class ChartsDesignTypeRibbonPageGroup : RibbonPageGroup { }
    public class ChartsFormatArrangeRibbonPageGroup : RibbonPageGroup { }
    public class ChartsFormatRibbonPage : RibbonPage { }
    public class ChartsLayoutAnalysisRibbonPageGroup : RibbonPageGroup { }
    public class ChartsLayoutAxesRibbonPageGroup : RibbonPageGroup { }
    public class ChartsLayoutLabelsRibbonPageGroup : RibbonPageGroup { }
    public class ChartsLayoutRibbonPage : RibbonPage { }
    public class ChartsRibbonPageGroup : RibbonPageGroup { }
    public class ClipboardRibbonPageGroup : RibbonPageGroup { }
    public class CommentsRibbonPageGroup : RibbonPageGroup { }
    public class CommonRibbonPageGroup : RibbonPageGroup { }
    public class DataRibbonPage : RibbonPage { }
    public class DataToolsRibbonPageGroup : RibbonPageGroup { }
    public class DefinedNameListItem : BarSubItem { }
    public class DrawingFormatArrangeRibbonPageGroup : RibbonPageGroup { }
    public class DrawingFormatRibbonPage : RibbonPage { }
    public class DrawingToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class EditingRibbonPageGroup : RibbonPageGroup { }
    public class FileRibbonPage : RibbonPage { }
    public class FontRibbonPageGroup : RibbonPageGroup { }
    public class FormulaAuditingRibbonPageGroup : RibbonPageGroup { }
    public class FormulaCalculationRibbonPageGroup : RibbonPageGroup { }
    public class FormulaDefinedNamesRibbonPageGroup : RibbonPageGroup { }
    public class FormulasRibbonPage : RibbonPage { }
    public class FunctionLibraryRibbonPageGroup : RibbonPageGroup { }
    public class FunctionsCompatibilityItem : BarSubItem { }
    public class FunctionsDateAndTimeItem : BarSubItem { }
    public class FunctionsEngineeringItem : BarSubItem { }
    public class FunctionsFinancialItem : BarSubItem { }
    public class FunctionsInformationItem : BarSubItem { }
    public class FunctionsLogicalItem : BarSubItem { }
    public class FunctionsLookupAndReferenceItem : BarSubItem { }
    public class FunctionsMathAndTrigonometryItem : BarSubItem { }
    public class FunctionsStatisticalItem : BarSubItem { }
    public class FunctionsTextItem : BarSubItem { }
    public class FunctionsWebItem : BarSubItem { }
    public class GalleryChangeStyleItem : RibbonGalleryBarItem { }
    public class GalleryChartLayoutItem : RibbonGalleryBarItem { }
    public class GalleryChartStyleItem : RibbonGalleryBarItem { }
    public class GalleryFormatAsTableItem : RibbonGalleryBarItem { }
    public class GalleryPivotStylesItem : RibbonGalleryBarItem { }
    public class GalleryTableStylesItem : RibbonGalleryBarItem { }
    public class HomeRibbonPage : RibbonPage { }
    public class IllustrationsRibbonPageGroup : RibbonPageGroup { }
    public class InfoRibbonPageGroup : RibbonPageGroup { }
    public class InsertRibbonPage : RibbonPage { }
    public class LinksRibbonPageGroup : RibbonPageGroup { }
    public class NumberRibbonPageGroup : RibbonPageGroup { }
    public class OutlineRibbonPageGroup : RibbonPageGroup { }
    public class PageLayoutRibbonPage : RibbonPage { }
    public class PageSetupPaperKindItem : BarSubItem { }
    public class PageSetupPrintRibbonPageGroup : RibbonPageGroup { }
    public class PageSetupRibbonPageGroup : RibbonPageGroup { }
    public class PageSetupShowRibbonPageGroup : RibbonPageGroup { }
    public class PictureFormatArrangeRibbonPageGroup : RibbonPageGroup { }
    public class PictureFormatRibbonPage : RibbonPage { }
    public class PictureToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class PivotTableAnalyzeActionsRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzeActiveFieldRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzeCalculationsRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzeDataRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzeGroupRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzePivotTableRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableAnalyzeRibbonPage : RibbonPage { }
    public class PivotTableAnalyzeShowRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableDesignLayoutRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableDesignPivotTableStyleOptionsRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableDesignPivotTableStylesRibbonPageGroup : RibbonPageGroup { }
    public class PivotTableDesignRibbonPage : RibbonPage { }
    public class PivotTableToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class RenameTableItem : BarEditItem { }
    public class RenameTableItemCaption : BarStaticItem { }
    public class ReviewRibbonPage : RibbonPage { }
    public class ShowRibbonPageGroup : RibbonPageGroup { }
    public class SortAndFilterRibbonPageGroup : RibbonPageGroup { }
    // Links the command items to the control they act on.
    public class SpreadsheetBarController : Component, ISupportInitialize
    {
        /// <summary>
        /// Items put in BarItems are only kept, and BeginInit and EndInit do nothing, so no item is
        /// tied to a spreadsheet command, unlike DevExpress, where the controller binds each item
        /// to the control.
        /// </summary>
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class SpreadsheetCommandBarButtonGalleryDropDownItem : BarButtonItem { }
    public class SpreadsheetCommandBarButtonItem : BarButtonItem { }
    public class SpreadsheetCommandBarCheckItem : BarCheckItem { }
    public class SpreadsheetCommandBarSubItem : BarSubItem { }
    public class StylesRibbonPageGroup : RibbonPageGroup { }
    public class SymbolsRibbonPageGroup : RibbonPageGroup { }
    public class TablePropertiesRibbonPageGroup : RibbonPageGroup { }
    public class TableStyleOptionsRibbonPageGroup : RibbonPageGroup { }
    public class TableStylesRibbonPageGroup : RibbonPageGroup { }
    public class TableToolsDesignRibbonPage : RibbonPage { }
    public class TableToolsRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class TableToolsRibbonPageGroup : RibbonPageGroup { }
    public class TablesRibbonPageGroup : RibbonPageGroup { }
    public class ViewRibbonPage : RibbonPage { }
    public class WindowRibbonPageGroup : RibbonPageGroup { }
    public class ZoomRibbonPageGroup : RibbonPageGroup { }
}

namespace DevExpress.XtraSpreadsheet.Design
{
    public class RepositoryItemSpreadsheetFontSizeEdit : RepositoryItemComboBox { public Control Control { get; set; } }
}
