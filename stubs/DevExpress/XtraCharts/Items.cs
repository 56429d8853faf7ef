// Stand-in for DevExpress charts (not served here): the designer-only ribbon and command items, plain classes on
// the bar, ribbon and editor base types, with only what the designer code sets.
using System.Collections.Generic;
using System.ComponentModel;
using System.Windows.Forms;
using DevExpress.XtraBars;
using DevExpress.XtraBars.Ribbon;
using DevExpress.XtraEditors.Repository;

namespace DevExpress.XtraCharts.UI
{
    /// <summary>
    /// Empty subclasses of the bar, ribbon, gallery and editor types, so that a chart ribbon built
    /// in the designer compiles and lays out. Only UseCommandCaption, the controller's BarItems and
    /// Control, and the category's Control are added. Clicking any of these items does nothing in
    /// this stub, whereas in DevExpress each one runs its chart command (create a chart type,
    /// export, print, add an annotation, and so on).
    /// </summary>
    public class AddHorizontalConstantLineBarItem : BarButtonItem { }
    public class AddImageAnnotationBarItem : BarButtonItem { }
    public class AddIndicatorBarItem : BarButtonItem { }
    public class AddTextAnnotationBarItem : BarButtonItem { }
    public class AddVerticalConstantLineBarItem : BarButtonItem { }
    public class ChangeAppearanceGalleryBaseItem : RibbonGalleryBarItem { }
    public class ChangePaletteGalleryBaseItem : BarButtonItem { }
    public class ChangeSeriesViewBarItem : BarEditItem { public bool UseCommandCaption { get; set; } }
    public class ChangeSeriesViewRepositoryItemComboBox : RepositoryItemComboBox { }
    public class ChartAnnotationsRibbonPageGroup : RibbonPageGroup { }
    public class ChartAppearanceRibbonPageGroup : RibbonPageGroup { }
    // Links the command items to the control they act on.
    public class ChartBarController : Component, ISupportInitialize
    {
        public ChartBarController() { }
        public ChartBarController(IContainer container) { container?.Add(this); }
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
        /// <summary>
        /// BeginInit and EndInit do nothing, and nothing reads BarItems or Control. So no item is
        /// bound to the chart. In DevExpress the controller links each item in BarItems to the
        /// chart control, so clicking runs its command and the item's enabled and checked state
        /// follows the chart.
        /// </summary>
        public void BeginInit() { }
        public void EndInit() { }
    }
    public class ChartConstantLinesRibbonPageGroup : RibbonPageGroup { }
    public class ChartControlCommandGalleryItemGroup2DArea : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup2DBar : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup2DColumn : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup2DLine : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup2DPie : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup3DArea : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup3DColumn : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup3DLine : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroup3DPie : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupBoxPlot : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupConeColumn : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupCylinderColumn : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupFinancial : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupFunnel : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupGantt : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupPoint : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupPolar : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupPyramidColumn : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupRadar : GalleryItemGroup { }
    public class ChartControlCommandGalleryItemGroupRange : GalleryItemGroup { }
    public class ChartFinancialAxisRibbonPageGroup : RibbonPageGroup { }
    public class ChartFinancialIndicatorsRibbonPageGroup : RibbonPageGroup { }
    public class ChartFinancialSeriesRibbonPageGroup : RibbonPageGroup { }
    public class ChartPrintExportRibbonPageGroup : RibbonPageGroup { }
    public class ChartRibbonPageCategory : RibbonPageCategory { public Control Control { get; set; } }
    public class ChartTemplatesRibbonPageGroup : RibbonPageGroup { }
    public class ChartTypeRibbonPageGroup : RibbonPageGroup { }
    public class ChartWizardRibbonPageGroup : RibbonPageGroup { }
    public class CreateArea3DChartItem : GalleryItem { }
    public class CreateAreaBaseItem : BarButtonItem { }
    public class CreateAreaChartItem : GalleryItem { }
    public class CreateBar3DChartItem : GalleryItem { }
    public class CreateBarBaseItem : BarButtonItem { }
    public class CreateBarChartItem : GalleryItem { }
    public class CreateBoxPlotChartItem : GalleryItem { }
    public class CreateBubbleChartItem : GalleryItem { }
    public class CreateCandleStickChartItem : GalleryItem { }
    public class CreateChartOtherRibbonPage : RibbonPage { }
    public class CreateChartRibbonPage : RibbonPage { }
    public class CreateConeBar3DChartItem : GalleryItem { }
    public class CreateConeFullStackedBar3DChartItem : GalleryItem { }
    public class CreateConeManhattanBarChartItem : GalleryItem { }
    public class CreateConeSideBySideFullStackedBar3DChartItem : GalleryItem { }
    public class CreateConeSideBySideStackedBar3DChartItem : GalleryItem { }
    public class CreateConeStackedBar3DChartItem : GalleryItem { }
    public class CreateCylinderBar3DChartItem : GalleryItem { }
    public class CreateCylinderFullStackedBar3DChartItem : GalleryItem { }
    public class CreateCylinderManhattanBarChartItem : GalleryItem { }
    public class CreateCylinderSideBySideFullStackedBar3DChartItem : GalleryItem { }
    public class CreateCylinderSideBySideStackedBar3DChartItem : GalleryItem { }
    public class CreateCylinderStackedBar3DChartItem : GalleryItem { }
    public class CreateDoughnut3DChartItem : GalleryItem { }
    public class CreateDoughnutChartItem : GalleryItem { }
    public class CreateExportBaseItem : BarSubItem { }
    public class CreateExportToImageBaseItem : BarSubItem { }
    public class CreateFinancialChartRibbonPage : RibbonPage { }
    public class CreateFullStackedArea3DChartItem : GalleryItem { }
    public class CreateFullStackedAreaChartItem : GalleryItem { }
    public class CreateFullStackedBar3DChartItem : GalleryItem { }
    public class CreateFullStackedBarChartItem : GalleryItem { }
    public class CreateFullStackedLine3DChartItem : GalleryItem { }
    public class CreateFullStackedLineChartItem : GalleryItem { }
    public class CreateFullStackedSplineArea3DChartItem : GalleryItem { }
    public class CreateFullStackedSplineAreaChartItem : GalleryItem { }
    public class CreateFullStackedStepAreaChartItem : GalleryItem { }
    public class CreateFunnel3DChartItem : GalleryItem { }
    public class CreateFunnelChartItem : GalleryItem { }
    public class CreateGanttChartItem : GalleryItem { }
    public class CreateLine3DChartItem : GalleryItem { }
    public class CreateLineBaseItem : BarButtonItem { }
    public class CreateLineChartItem : GalleryItem { }
    public class CreateManhattanBarChartItem : GalleryItem { }
    public class CreateNestedDoughnutChartItem : GalleryItem { }
    public class CreateOtherSeriesTypesBaseItem : BarButtonItem { }
    public class CreatePie3DChartItem : GalleryItem { }
    public class CreatePieBaseItem : BarButtonItem { }
    public class CreatePieChartItem : GalleryItem { }
    public class CreatePointChartItem : GalleryItem { }
    public class CreatePolarAreaChartItem : GalleryItem { }
    public class CreatePolarLineChartItem : GalleryItem { }
    public class CreatePolarPointChartItem : GalleryItem { }
    public class CreatePolarRangeAreaChartItem : GalleryItem { }
    public class CreatePyramidBar3DChartItem : GalleryItem { }
    public class CreatePyramidFullStackedBar3DChartItem : GalleryItem { }
    public class CreatePyramidManhattanBarChartItem : GalleryItem { }
    public class CreatePyramidSideBySideFullStackedBar3DChartItem : GalleryItem { }
    public class CreatePyramidSideBySideStackedBar3DChartItem : GalleryItem { }
    public class CreatePyramidStackedBar3DChartItem : GalleryItem { }
    public class CreateRadarAreaChartItem : GalleryItem { }
    public class CreateRadarLineChartItem : GalleryItem { }
    public class CreateRadarPointChartItem : GalleryItem { }
    public class CreateRadarRangeAreaChartItem : GalleryItem { }
    public class CreateRangeArea3DChartItem : GalleryItem { }
    public class CreateRangeAreaChartItem : GalleryItem { }
    public class CreateRangeBarChartItem : GalleryItem { }
    public class CreateRotatedBarBaseItem : BarButtonItem { }
    public class CreateRotatedBarChartItem : GalleryItem { }
    public class CreateRotatedFullStackedBarChartItem : GalleryItem { }
    public class CreateRotatedSideBySideFullStackedBarChartItem : GalleryItem { }
    public class CreateRotatedSideBySideStackedBarChartItem : GalleryItem { }
    public class CreateRotatedStackedBarChartItem : GalleryItem { }
    public class CreateScatterLineChartItem : GalleryItem { }
    public class CreateScatterPolarLineChartItem : GalleryItem { }
    public class CreateScatterRadarLineChartItem : GalleryItem { }
    public class CreateSideBySideFullStackedBar3DChartItem : GalleryItem { }
    public class CreateSideBySideFullStackedBarChartItem : GalleryItem { }
    public class CreateSideBySideGanttChartItem : GalleryItem { }
    public class CreateSideBySideRangeBarChartItem : GalleryItem { }
    public class CreateSideBySideStackedBar3DChartItem : GalleryItem { }
    public class CreateSideBySideStackedBarChartItem : GalleryItem { }
    public class CreateSpline3DChartItem : GalleryItem { }
    public class CreateSplineArea3DChartItem : GalleryItem { }
    public class CreateSplineAreaChartItem : GalleryItem { }
    public class CreateSplineChartItem : GalleryItem { }
    public class CreateStackedArea3DChartItem : GalleryItem { }
    public class CreateStackedAreaChartItem : GalleryItem { }
    public class CreateStackedBar3DChartItem : GalleryItem { }
    public class CreateStackedBarChartItem : GalleryItem { }
    public class CreateStackedLine3DChartItem : GalleryItem { }
    public class CreateStackedLineChartItem : GalleryItem { }
    public class CreateStackedSplineArea3DChartItem : GalleryItem { }
    public class CreateStackedSplineAreaChartItem : GalleryItem { }
    public class CreateStackedStepAreaChartItem : GalleryItem { }
    public class CreateStepArea3DChartItem : GalleryItem { }
    public class CreateStepAreaChartItem : GalleryItem { }
    public class CreateStepLine3DChartItem : GalleryItem { }
    public class CreateStepLineChartItem : GalleryItem { }
    public class CreateStockChartItem : GalleryItem { }
    public class CreateWaterfallChartItem : GalleryItem { }
    public class DrawFibonacciArcsIndicatorBarItem : BarButtonItem { }
    public class DrawFibonacciFansIndicatorBarItem : BarButtonItem { }
    public class DrawFibonacciRetracementIndicatorBarItem : BarButtonItem { }
    public class DrawTrendLineIndicatorBarItem : BarButtonItem { }
    public class ExportToBMPChartItem : BarButtonItem { }
    public class ExportToGIFChartItem : BarButtonItem { }
    public class ExportToHTMLChartItem : BarButtonItem { }
    public class ExportToJPEGChartItem : BarButtonItem { }
    public class ExportToMHTChartItem : BarButtonItem { }
    public class ExportToPDFChartItem : BarButtonItem { }
    public class ExportToPNGChartItem : BarButtonItem { }
    public class ExportToRTFChartItem : BarButtonItem { }
    public class ExportToTIFFChartItem : BarButtonItem { }
    public class ExportToXLSChartItem : BarButtonItem { }
    public class ExportToXLSXChartItem : BarButtonItem { }
    public class LoadTemplateChartItem : BarButtonItem { }
    public class PrintChartItem : BarButtonItem { }
    public class PrintPreviewChartItem : BarButtonItem { }
    public class RemoveIndicatorBarItem : BarButtonItem { }
    public class RunDesignerChartItem : BarButtonItem { }
    public class SaveAsTemplateChartItem : BarButtonItem { }
    public class SelectAxisMeasureUnitBarItem : BarEditItem { public bool UseCommandCaption { get; set; } }
    public class SelectAxisMeasureUnitRepositoryItemComboBox : RepositoryItemComboBox { }
    public class SelectPeriodBarItem : BarEditItem { public bool UseCommandCaption { get; set; } }
    public class SelectPeriodRepositoryItemComboBox : RepositoryItemComboBox { }
    public class SelectSeriesBarItem : BarEditItem { public bool UseCommandCaption { get; set; } }
    public class SelectSeriesRepositoryItemComboBox : RepositoryItemComboBox { }
}
