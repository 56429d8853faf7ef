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
        public List<BarItem> BarItems { get; } = new List<BarItem>();
        public Control Control { get; set; }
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
    public class CreateArea3DChartItem : BarButtonItem { }
    public class CreateAreaBaseItem : BarButtonItem { }
    public class CreateAreaChartItem : BarButtonItem { }
    public class CreateBar3DChartItem : BarButtonItem { }
    public class CreateBarBaseItem : BarButtonItem { }
    public class CreateBarChartItem : BarButtonItem { }
    public class CreateBoxPlotChartItem : BarButtonItem { }
    public class CreateBubbleChartItem : BarButtonItem { }
    public class CreateCandleStickChartItem : BarButtonItem { }
    public class CreateChartOtherRibbonPage : RibbonPage { }
    public class CreateChartRibbonPage : RibbonPage { }
    public class CreateConeBar3DChartItem : BarButtonItem { }
    public class CreateConeFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateConeManhattanBarChartItem : BarButtonItem { }
    public class CreateConeSideBySideFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateConeSideBySideStackedBar3DChartItem : BarButtonItem { }
    public class CreateConeStackedBar3DChartItem : BarButtonItem { }
    public class CreateCylinderBar3DChartItem : BarButtonItem { }
    public class CreateCylinderFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateCylinderManhattanBarChartItem : BarButtonItem { }
    public class CreateCylinderSideBySideFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateCylinderSideBySideStackedBar3DChartItem : BarButtonItem { }
    public class CreateCylinderStackedBar3DChartItem : BarButtonItem { }
    public class CreateDoughnut3DChartItem : BarButtonItem { }
    public class CreateDoughnutChartItem : BarButtonItem { }
    public class CreateExportBaseItem : BarSubItem { }
    public class CreateExportToImageBaseItem : BarSubItem { }
    public class CreateFinancialChartRibbonPage : RibbonPage { }
    public class CreateFullStackedArea3DChartItem : BarButtonItem { }
    public class CreateFullStackedAreaChartItem : BarButtonItem { }
    public class CreateFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateFullStackedBarChartItem : BarButtonItem { }
    public class CreateFullStackedLine3DChartItem : BarButtonItem { }
    public class CreateFullStackedLineChartItem : BarButtonItem { }
    public class CreateFullStackedSplineArea3DChartItem : BarButtonItem { }
    public class CreateFullStackedSplineAreaChartItem : BarButtonItem { }
    public class CreateFullStackedStepAreaChartItem : BarButtonItem { }
    public class CreateFunnel3DChartItem : BarButtonItem { }
    public class CreateFunnelChartItem : BarButtonItem { }
    public class CreateGanttChartItem : BarButtonItem { }
    public class CreateLine3DChartItem : BarButtonItem { }
    public class CreateLineBaseItem : BarButtonItem { }
    public class CreateLineChartItem : BarButtonItem { }
    public class CreateManhattanBarChartItem : BarButtonItem { }
    public class CreateNestedDoughnutChartItem : BarButtonItem { }
    public class CreateOtherSeriesTypesBaseItem : BarButtonItem { }
    public class CreatePie3DChartItem : BarButtonItem { }
    public class CreatePieBaseItem : BarButtonItem { }
    public class CreatePieChartItem : BarButtonItem { }
    public class CreatePointChartItem : BarButtonItem { }
    public class CreatePolarAreaChartItem : BarButtonItem { }
    public class CreatePolarLineChartItem : BarButtonItem { }
    public class CreatePolarPointChartItem : BarButtonItem { }
    public class CreatePolarRangeAreaChartItem : BarButtonItem { }
    public class CreatePyramidBar3DChartItem : BarButtonItem { }
    public class CreatePyramidFullStackedBar3DChartItem : BarButtonItem { }
    public class CreatePyramidManhattanBarChartItem : BarButtonItem { }
    public class CreatePyramidSideBySideFullStackedBar3DChartItem : BarButtonItem { }
    public class CreatePyramidSideBySideStackedBar3DChartItem : BarButtonItem { }
    public class CreatePyramidStackedBar3DChartItem : BarButtonItem { }
    public class CreateRadarAreaChartItem : BarButtonItem { }
    public class CreateRadarLineChartItem : BarButtonItem { }
    public class CreateRadarPointChartItem : BarButtonItem { }
    public class CreateRadarRangeAreaChartItem : BarButtonItem { }
    public class CreateRangeArea3DChartItem : BarButtonItem { }
    public class CreateRangeAreaChartItem : BarButtonItem { }
    public class CreateRangeBarChartItem : BarButtonItem { }
    public class CreateRotatedBarBaseItem : BarButtonItem { }
    public class CreateRotatedBarChartItem : BarButtonItem { }
    public class CreateRotatedFullStackedBarChartItem : BarButtonItem { }
    public class CreateRotatedSideBySideFullStackedBarChartItem : BarButtonItem { }
    public class CreateRotatedSideBySideStackedBarChartItem : BarButtonItem { }
    public class CreateRotatedStackedBarChartItem : BarButtonItem { }
    public class CreateScatterLineChartItem : BarButtonItem { }
    public class CreateScatterPolarLineChartItem : BarButtonItem { }
    public class CreateScatterRadarLineChartItem : BarButtonItem { }
    public class CreateSideBySideFullStackedBar3DChartItem : BarButtonItem { }
    public class CreateSideBySideFullStackedBarChartItem : BarButtonItem { }
    public class CreateSideBySideGanttChartItem : BarButtonItem { }
    public class CreateSideBySideRangeBarChartItem : BarButtonItem { }
    public class CreateSideBySideStackedBar3DChartItem : BarButtonItem { }
    public class CreateSideBySideStackedBarChartItem : BarButtonItem { }
    public class CreateSpline3DChartItem : BarButtonItem { }
    public class CreateSplineArea3DChartItem : BarButtonItem { }
    public class CreateSplineAreaChartItem : BarButtonItem { }
    public class CreateSplineChartItem : BarButtonItem { }
    public class CreateStackedArea3DChartItem : BarButtonItem { }
    public class CreateStackedAreaChartItem : BarButtonItem { }
    public class CreateStackedBar3DChartItem : BarButtonItem { }
    public class CreateStackedBarChartItem : BarButtonItem { }
    public class CreateStackedLine3DChartItem : BarButtonItem { }
    public class CreateStackedLineChartItem : BarButtonItem { }
    public class CreateStackedSplineArea3DChartItem : BarButtonItem { }
    public class CreateStackedSplineAreaChartItem : BarButtonItem { }
    public class CreateStackedStepAreaChartItem : BarButtonItem { }
    public class CreateStepArea3DChartItem : BarButtonItem { }
    public class CreateStepAreaChartItem : BarButtonItem { }
    public class CreateStepLine3DChartItem : BarButtonItem { }
    public class CreateStepLineChartItem : BarButtonItem { }
    public class CreateStockChartItem : BarButtonItem { }
    public class CreateWaterfallChartItem : BarButtonItem { }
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
