<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ChartDesignerForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim chartControlCommandGalleryItemGroup2DColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DColumn()
        Dim createBarChartItem1 As DevExpress.XtraCharts.UI.CreateBarChartItem = New DevExpress.XtraCharts.UI.CreateBarChartItem()
        Dim createFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedBarChartItem()
        Dim createSideBySideFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBarChartItem()
        Dim createSideBySideStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBarChartItem()
        Dim createStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateStackedBarChartItem()
        Dim createWaterfallChartItem1 As DevExpress.XtraCharts.UI.CreateWaterfallChartItem = New DevExpress.XtraCharts.UI.CreateWaterfallChartItem()
        Dim chartControlCommandGalleryItemGroup3DColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DColumn()
        Dim createBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateBar3DChartItem = New DevExpress.XtraCharts.UI.CreateBar3DChartItem()
        Dim createFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedBar3DChartItem()
        Dim createManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateManhattanBarChartItem()
        Dim createSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideFullStackedBar3DChartItem()
        Dim createSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideStackedBar3DChartItem()
        Dim createStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedBar3DChartItem()
        Dim chartControlCommandGalleryItemGroupCylinderColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupCylinderColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupCylinderColumn()
        Dim createCylinderBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderBar3DChartItem()
        Dim createCylinderFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderFullStackedBar3DChartItem()
        Dim createCylinderManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateCylinderManhattanBarChartItem()
        Dim createCylinderSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideFullStackedBar3DChartItem()
        Dim createCylinderSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderSideBySideStackedBar3DChartItem()
        Dim createCylinderStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateCylinderStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateCylinderStackedBar3DChartItem()
        Dim chartControlCommandGalleryItemGroupConeColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupConeColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupConeColumn()
        Dim createConeBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeBar3DChartItem()
        Dim createConeFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeFullStackedBar3DChartItem()
        Dim createConeManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreateConeManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreateConeManhattanBarChartItem()
        Dim createConeSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideFullStackedBar3DChartItem()
        Dim createConeSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeSideBySideStackedBar3DChartItem()
        Dim createConeStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreateConeStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreateConeStackedBar3DChartItem()
        Dim chartControlCommandGalleryItemGroupPyramidColumn1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPyramidColumn = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPyramidColumn()
        Dim createPyramidBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidBar3DChartItem()
        Dim createPyramidFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidFullStackedBar3DChartItem()
        Dim createPyramidManhattanBarChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidManhattanBarChartItem = New DevExpress.XtraCharts.UI.CreatePyramidManhattanBarChartItem()
        Dim createPyramidSideBySideFullStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidSideBySideFullStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideFullStackedBar3DChartItem()
        Dim createPyramidSideBySideStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidSideBySideStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidSideBySideStackedBar3DChartItem()
        Dim createPyramidStackedBar3DChartItem1 As DevExpress.XtraCharts.UI.CreatePyramidStackedBar3DChartItem = New DevExpress.XtraCharts.UI.CreatePyramidStackedBar3DChartItem()
        Dim chartControlCommandGalleryItemGroup2DLine1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DLine = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DLine()
        Dim createLineChartItem1 As DevExpress.XtraCharts.UI.CreateLineChartItem = New DevExpress.XtraCharts.UI.CreateLineChartItem()
        Dim createFullStackedLineChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedLineChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedLineChartItem()
        Dim createScatterLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterLineChartItem()
        Dim createSplineChartItem1 As DevExpress.XtraCharts.UI.CreateSplineChartItem = New DevExpress.XtraCharts.UI.CreateSplineChartItem()
        Dim createStackedLineChartItem1 As DevExpress.XtraCharts.UI.CreateStackedLineChartItem = New DevExpress.XtraCharts.UI.CreateStackedLineChartItem()
        Dim createStepLineChartItem1 As DevExpress.XtraCharts.UI.CreateStepLineChartItem = New DevExpress.XtraCharts.UI.CreateStepLineChartItem()
        Dim chartControlCommandGalleryItemGroup3DLine1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DLine = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DLine()
        Dim createLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateLine3DChartItem = New DevExpress.XtraCharts.UI.CreateLine3DChartItem()
        Dim createFullStackedLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedLine3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedLine3DChartItem()
        Dim createSpline3DChartItem1 As DevExpress.XtraCharts.UI.CreateSpline3DChartItem = New DevExpress.XtraCharts.UI.CreateSpline3DChartItem()
        Dim createStackedLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedLine3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedLine3DChartItem()
        Dim createStepLine3DChartItem1 As DevExpress.XtraCharts.UI.CreateStepLine3DChartItem = New DevExpress.XtraCharts.UI.CreateStepLine3DChartItem()
        Dim chartControlCommandGalleryItemGroup2DPie1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DPie = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DPie()
        Dim createPieChartItem1 As DevExpress.XtraCharts.UI.CreatePieChartItem = New DevExpress.XtraCharts.UI.CreatePieChartItem()
        Dim createDoughnutChartItem1 As DevExpress.XtraCharts.UI.CreateDoughnutChartItem = New DevExpress.XtraCharts.UI.CreateDoughnutChartItem()
        Dim createNestedDoughnutChartItem1 As DevExpress.XtraCharts.UI.CreateNestedDoughnutChartItem = New DevExpress.XtraCharts.UI.CreateNestedDoughnutChartItem()
        Dim chartControlCommandGalleryItemGroup3DPie1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DPie = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DPie()
        Dim createPie3DChartItem1 As DevExpress.XtraCharts.UI.CreatePie3DChartItem = New DevExpress.XtraCharts.UI.CreatePie3DChartItem()
        Dim createDoughnut3DChartItem1 As DevExpress.XtraCharts.UI.CreateDoughnut3DChartItem = New DevExpress.XtraCharts.UI.CreateDoughnut3DChartItem()
        Dim chartControlCommandGalleryItemGroup2DBar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DBar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DBar()
        Dim createRotatedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedBarChartItem()
        Dim createRotatedFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedFullStackedBarChartItem()
        Dim createRotatedSideBySideFullStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedSideBySideFullStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideFullStackedBarChartItem()
        Dim createRotatedSideBySideStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedSideBySideStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedSideBySideStackedBarChartItem()
        Dim createRotatedStackedBarChartItem1 As DevExpress.XtraCharts.UI.CreateRotatedStackedBarChartItem = New DevExpress.XtraCharts.UI.CreateRotatedStackedBarChartItem()
        Dim chartControlCommandGalleryItemGroup2DArea1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup2DArea()
        Dim createAreaChartItem1 As DevExpress.XtraCharts.UI.CreateAreaChartItem = New DevExpress.XtraCharts.UI.CreateAreaChartItem()
        Dim createFullStackedAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedAreaChartItem()
        Dim createFullStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineAreaChartItem()
        Dim createFullStackedStepAreaChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedStepAreaChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedStepAreaChartItem()
        Dim createSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateSplineAreaChartItem()
        Dim createStackedAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedAreaChartItem()
        Dim createStackedStepAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedStepAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedStepAreaChartItem()
        Dim createStackedSplineAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineAreaChartItem()
        Dim createStepAreaChartItem1 As DevExpress.XtraCharts.UI.CreateStepAreaChartItem = New DevExpress.XtraCharts.UI.CreateStepAreaChartItem()
        Dim chartControlCommandGalleryItemGroup3DArea1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroup3DArea()
        Dim createArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateArea3DChartItem = New DevExpress.XtraCharts.UI.CreateArea3DChartItem()
        Dim createFullStackedArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedArea3DChartItem()
        Dim createFullStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateFullStackedSplineArea3DChartItem()
        Dim createSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateSplineArea3DChartItem()
        Dim createStackedArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedArea3DChartItem()
        Dim createStackedSplineArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStackedSplineArea3DChartItem()
        Dim createStepArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateStepArea3DChartItem = New DevExpress.XtraCharts.UI.CreateStepArea3DChartItem()
        Dim chartControlCommandGalleryItemGroupPoint1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPoint()
        Dim createPointChartItem1 As DevExpress.XtraCharts.UI.CreatePointChartItem = New DevExpress.XtraCharts.UI.CreatePointChartItem()
        Dim createBubbleChartItem1 As DevExpress.XtraCharts.UI.CreateBubbleChartItem = New DevExpress.XtraCharts.UI.CreateBubbleChartItem()
        Dim chartControlCommandGalleryItemGroupFunnel1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFunnel()
        Dim createFunnelChartItem1 As DevExpress.XtraCharts.UI.CreateFunnelChartItem = New DevExpress.XtraCharts.UI.CreateFunnelChartItem()
        Dim createFunnel3DChartItem1 As DevExpress.XtraCharts.UI.CreateFunnel3DChartItem = New DevExpress.XtraCharts.UI.CreateFunnel3DChartItem()
        Dim chartControlCommandGalleryItemGroupFinancial1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupFinancial()
        Dim createStockChartItem1 As DevExpress.XtraCharts.UI.CreateStockChartItem = New DevExpress.XtraCharts.UI.CreateStockChartItem()
        Dim createCandleStickChartItem1 As DevExpress.XtraCharts.UI.CreateCandleStickChartItem = New DevExpress.XtraCharts.UI.CreateCandleStickChartItem()
        Dim chartControlCommandGalleryItemGroupRadar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRadar()
        Dim createRadarPointChartItem1 As DevExpress.XtraCharts.UI.CreateRadarPointChartItem = New DevExpress.XtraCharts.UI.CreateRadarPointChartItem()
        Dim createRadarLineChartItem1 As DevExpress.XtraCharts.UI.CreateRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateRadarLineChartItem()
        Dim createRadarAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRadarAreaChartItem = New DevExpress.XtraCharts.UI.CreateRadarAreaChartItem()
        Dim createRadarRangeAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRadarRangeAreaChartItem = New DevExpress.XtraCharts.UI.CreateRadarRangeAreaChartItem()
        Dim createScatterRadarLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterRadarLineChartItem()
        Dim chartControlCommandGalleryItemGroupPolar1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupPolar()
        Dim createPolarPointChartItem1 As DevExpress.XtraCharts.UI.CreatePolarPointChartItem = New DevExpress.XtraCharts.UI.CreatePolarPointChartItem()
        Dim createPolarLineChartItem1 As DevExpress.XtraCharts.UI.CreatePolarLineChartItem = New DevExpress.XtraCharts.UI.CreatePolarLineChartItem()
        Dim createPolarAreaChartItem1 As DevExpress.XtraCharts.UI.CreatePolarAreaChartItem = New DevExpress.XtraCharts.UI.CreatePolarAreaChartItem()
        Dim createPolarRangeAreaChartItem1 As DevExpress.XtraCharts.UI.CreatePolarRangeAreaChartItem = New DevExpress.XtraCharts.UI.CreatePolarRangeAreaChartItem()
        Dim createScatterPolarLineChartItem1 As DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem = New DevExpress.XtraCharts.UI.CreateScatterPolarLineChartItem()
        Dim chartControlCommandGalleryItemGroupRange1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupRange()
        Dim createRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateRangeBarChartItem()
        Dim createSideBySideRangeBarChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideRangeBarChartItem()
        Dim createRangeAreaChartItem1 As DevExpress.XtraCharts.UI.CreateRangeAreaChartItem = New DevExpress.XtraCharts.UI.CreateRangeAreaChartItem()
        Dim createRangeArea3DChartItem1 As DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem = New DevExpress.XtraCharts.UI.CreateRangeArea3DChartItem()
        Dim chartControlCommandGalleryItemGroupGantt1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupGantt()
        Dim createGanttChartItem1 As DevExpress.XtraCharts.UI.CreateGanttChartItem = New DevExpress.XtraCharts.UI.CreateGanttChartItem()
        Dim createSideBySideGanttChartItem1 As DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem = New DevExpress.XtraCharts.UI.CreateSideBySideGanttChartItem()
        Dim chartControlCommandGalleryItemGroupBoxPlot1 As DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupBoxPlot = New DevExpress.XtraCharts.UI.ChartControlCommandGalleryItemGroupBoxPlot()
        Dim createBoxPlotChartItem1 As DevExpress.XtraCharts.UI.CreateBoxPlotChartItem = New DevExpress.XtraCharts.UI.CreateBoxPlotChartItem()
        Dim skinPaddingEdges1 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim skinPaddingEdges2 As DevExpress.Skins.SkinPaddingEdges = New DevExpress.Skins.SkinPaddingEdges()
        Dim chartIntervalItem1 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Dim chartIntervalItem2 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Dim chartIntervalItem3 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Dim chartIntervalItem4 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Dim chartIntervalItem5 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Dim chartIntervalItem6 As DevExpress.XtraCharts.ChartIntervalItem = New DevExpress.XtraCharts.ChartIntervalItem()
        Me.ChartControl = New DevExpress.XtraCharts.ChartControl()
        Me.RibbonControl = New DevExpress.XtraBars.Ribbon.RibbonControl()
        Me.BarBaseItem = New DevExpress.XtraCharts.UI.CreateBarBaseItem()
        Me.BarGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.LineBaseItem = New DevExpress.XtraCharts.UI.CreateLineBaseItem()
        Me.LineGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.PieBaseItem = New DevExpress.XtraCharts.UI.CreatePieBaseItem()
        Me.PieGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.RotatedBarBaseItem = New DevExpress.XtraCharts.UI.CreateRotatedBarBaseItem()
        Me.RotatedBarGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.AreaBaseItem = New DevExpress.XtraCharts.UI.CreateAreaBaseItem()
        Me.AreaGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.OtherSeriesTypesBaseItem = New DevExpress.XtraCharts.UI.CreateOtherSeriesTypesBaseItem()
        Me.OtherSeriesTypesGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.PaletteGalleryItem = New DevExpress.XtraCharts.UI.ChangePaletteGalleryBaseItem()
        Me.PaletteGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.AppearanceGalleryItem = New DevExpress.XtraCharts.UI.ChangeAppearanceGalleryBaseItem()
        Me.RunDesignerItem = New DevExpress.XtraCharts.UI.RunDesignerChartItem()
        Me.SaveAsTemplateItem = New DevExpress.XtraCharts.UI.SaveAsTemplateChartItem()
        Me.LoadTemplateItem = New DevExpress.XtraCharts.UI.LoadTemplateChartItem()
        Me.PrintPreviewItem = New DevExpress.XtraCharts.UI.PrintPreviewChartItem()
        Me.PrintItem = New DevExpress.XtraCharts.UI.PrintChartItem()
        Me.ExportBaseItem = New DevExpress.XtraCharts.UI.CreateExportBaseItem()
        Me.ExportToPdfItem = New DevExpress.XtraCharts.UI.ExportToPDFChartItem()
        Me.ExportToHtmlItem = New DevExpress.XtraCharts.UI.ExportToHTMLChartItem()
        Me.ExportToMhtItem = New DevExpress.XtraCharts.UI.ExportToMHTChartItem()
        Me.ExportToXlsItem = New DevExpress.XtraCharts.UI.ExportToXLSChartItem()
        Me.ExportToXlsxItem = New DevExpress.XtraCharts.UI.ExportToXLSXChartItem()
        Me.ExportToRtfItem = New DevExpress.XtraCharts.UI.ExportToRTFChartItem()
        Me.ExportToImageBaseItem = New DevExpress.XtraCharts.UI.CreateExportToImageBaseItem()
        Me.ExportToBmpItem = New DevExpress.XtraCharts.UI.ExportToBMPChartItem()
        Me.ExportToGifItem = New DevExpress.XtraCharts.UI.ExportToGIFChartItem()
        Me.ExportToJpegItem = New DevExpress.XtraCharts.UI.ExportToJPEGChartItem()
        Me.ExportToPngItem = New DevExpress.XtraCharts.UI.ExportToPNGChartItem()
        Me.ExportToTiffItem = New DevExpress.XtraCharts.UI.ExportToTIFFChartItem()
        Me.SelectSeriesItem = New DevExpress.XtraCharts.UI.SelectSeriesBarItem()
        Me.SelectSeriesComboBox = New DevExpress.XtraCharts.UI.SelectSeriesRepositoryItemComboBox()
        Me.ChangeSeriesViewItem = New DevExpress.XtraCharts.UI.ChangeSeriesViewBarItem()
        Me.ChangeSeriesViewComboBox = New DevExpress.XtraCharts.UI.ChangeSeriesViewRepositoryItemComboBox()
        Me.TrendLineIndicatorItem = New DevExpress.XtraCharts.UI.DrawTrendLineIndicatorBarItem()
        Me.FibonacciArcsIndicatorItem = New DevExpress.XtraCharts.UI.DrawFibonacciArcsIndicatorBarItem()
        Me.FibonacciFansIndicatorItem = New DevExpress.XtraCharts.UI.DrawFibonacciFansIndicatorBarItem()
        Me.FibonacciRetracementIndicatorItem = New DevExpress.XtraCharts.UI.DrawFibonacciRetracementIndicatorBarItem()
        Me.RemoveIndicatorItem = New DevExpress.XtraCharts.UI.RemoveIndicatorBarItem()
        Me.AddIndicatorItem = New DevExpress.XtraCharts.UI.AddIndicatorBarItem()
        Me.IndicatorGalleryDropDown = New DevExpress.XtraBars.Commands.CommandBarGalleryDropDown(Me.components)
        Me.AddTextAnnotationItem = New DevExpress.XtraCharts.UI.AddTextAnnotationBarItem()
        Me.AddImageAnnotationItem = New DevExpress.XtraCharts.UI.AddImageAnnotationBarItem()
        Me.SelectAxisMeasureUnitItem = New DevExpress.XtraCharts.UI.SelectAxisMeasureUnitBarItem()
        Me.SelectAxisMeasureUnitComboBox = New DevExpress.XtraCharts.UI.SelectAxisMeasureUnitRepositoryItemComboBox()
        Me.SelectPeriodItem = New DevExpress.XtraCharts.UI.SelectPeriodBarItem()
        Me.SelectPeriodComboBox = New DevExpress.XtraCharts.UI.SelectPeriodRepositoryItemComboBox()
        Me.AddVerticalConstantLineItem = New DevExpress.XtraCharts.UI.AddVerticalConstantLineBarItem()
        Me.AddHorizontalConstantLineItem = New DevExpress.XtraCharts.UI.AddHorizontalConstantLineBarItem()
        Me.ChartRibbonPageCategory = New DevExpress.XtraCharts.UI.ChartRibbonPageCategory()
        Me.ChartRibbonPage = New DevExpress.XtraCharts.UI.CreateChartRibbonPage()
        Me.ChartTypeGroup = New DevExpress.XtraCharts.UI.ChartTypeRibbonPageGroup()
        Me.ChartAppearanceGroup = New DevExpress.XtraCharts.UI.ChartAppearanceRibbonPageGroup()
        Me.ChartOtherRibbonPage = New DevExpress.XtraCharts.UI.CreateChartOtherRibbonPage()
        Me.ChartWizardGroup = New DevExpress.XtraCharts.UI.ChartWizardRibbonPageGroup()
        Me.ChartTemplatesGroup = New DevExpress.XtraCharts.UI.ChartTemplatesRibbonPageGroup()
        Me.ChartPrintExportGroup = New DevExpress.XtraCharts.UI.ChartPrintExportRibbonPageGroup()
        Me.FinancialChartRibbonPage = New DevExpress.XtraCharts.UI.CreateFinancialChartRibbonPage()
        Me.FinancialSeriesGroup = New DevExpress.XtraCharts.UI.ChartFinancialSeriesRibbonPageGroup()
        Me.FinancialIndicatorsGroup = New DevExpress.XtraCharts.UI.ChartFinancialIndicatorsRibbonPageGroup()
        Me.AnnotationsGroup = New DevExpress.XtraCharts.UI.ChartAnnotationsRibbonPageGroup()
        Me.FinancialAxisGroup = New DevExpress.XtraCharts.UI.ChartFinancialAxisRibbonPageGroup()
        Me.ConstantLinesGroup = New DevExpress.XtraCharts.UI.ChartConstantLinesRibbonPageGroup()
        Me.ChartBarController = New DevExpress.XtraCharts.UI.ChartBarController(Me.components)
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LineGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PieGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RotatedBarGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AreaGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OtherSeriesTypesGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaletteGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectSeriesComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChangeSeriesViewComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IndicatorGalleryDropDown, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAxisMeasureUnitComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectPeriodComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChartBarController, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ChartControl
        '
        Me.ChartControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ChartControl.Legend.Name = CallerVerifier.GetString2(-1144698045)
        Me.ChartControl.Location = New System.Drawing.Point(0, 150)
        Me.ChartControl.Name = CallerVerifier.GetString2(-1144698026)
        Me.ChartControl.SeriesSerializable = New DevExpress.XtraCharts.Series(-1) {}
        Me.ChartControl.Size = New System.Drawing.Size(967, 523)
        Me.ChartControl.TabIndex = 0
        '
        'RibbonControl
        '
        Me.RibbonControl.AutoSizeItems = True
        Me.RibbonControl.ExpandCollapseItem.Id = 0
        Me.RibbonControl.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.RibbonControl.ExpandCollapseItem, Me.RibbonControl.SearchEditItem, Me.BarBaseItem, Me.LineBaseItem, Me.PieBaseItem, Me.RotatedBarBaseItem, Me.AreaBaseItem, Me.OtherSeriesTypesBaseItem, Me.PaletteGalleryItem, Me.AppearanceGalleryItem, Me.RunDesignerItem, Me.SaveAsTemplateItem, Me.LoadTemplateItem, Me.PrintPreviewItem, Me.PrintItem, Me.ExportBaseItem, Me.ExportToPdfItem, Me.ExportToHtmlItem, Me.ExportToMhtItem, Me.ExportToXlsItem, Me.ExportToXlsxItem, Me.ExportToRtfItem, Me.ExportToBmpItem, Me.ExportToGifItem, Me.ExportToJpegItem, Me.ExportToPngItem, Me.ExportToTiffItem, Me.ExportToImageBaseItem, Me.SelectSeriesItem, Me.ChangeSeriesViewItem, Me.TrendLineIndicatorItem, Me.FibonacciArcsIndicatorItem, Me.FibonacciFansIndicatorItem, Me.FibonacciRetracementIndicatorItem, Me.RemoveIndicatorItem, Me.AddIndicatorItem, Me.AddTextAnnotationItem, Me.AddImageAnnotationItem, Me.SelectAxisMeasureUnitItem, Me.SelectPeriodItem, Me.AddVerticalConstantLineItem, Me.AddHorizontalConstantLineItem})
        Me.RibbonControl.Location = New System.Drawing.Point(0, 0)
        Me.RibbonControl.MaxItemId = 41
        Me.RibbonControl.Name = CallerVerifier.GetString2(-1144698054)
        Me.RibbonControl.PageCategories.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageCategory() {Me.ChartRibbonPageCategory})
        Me.RibbonControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.SelectSeriesComboBox, Me.ChangeSeriesViewComboBox, Me.SelectAxisMeasureUnitComboBox, Me.SelectPeriodComboBox})
        Me.RibbonControl.Size = New System.Drawing.Size(967, 150)
        '
        'BarBaseItem
        '
        Me.BarBaseItem.DropDownControl = Me.BarGalleryDropDown
        Me.BarBaseItem.Id = 1
        Me.BarBaseItem.Name = CallerVerifier.GetString2(-1144698099)
        '
        'BarGalleryDropDown
        '
        Me.BarGalleryDropDown.Gallery.AllowFilter = False
        Me.BarGalleryDropDown.Gallery.ColumnCount = 4
        chartControlCommandGalleryItemGroup2DColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createBarChartItem1, createFullStackedBarChartItem1, createSideBySideFullStackedBarChartItem1, createSideBySideStackedBarChartItem1, createStackedBarChartItem1, createWaterfallChartItem1})
        chartControlCommandGalleryItemGroup3DColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createBar3DChartItem1, createFullStackedBar3DChartItem1, createManhattanBarChartItem1, createSideBySideFullStackedBar3DChartItem1, createSideBySideStackedBar3DChartItem1, createStackedBar3DChartItem1})
        chartControlCommandGalleryItemGroupCylinderColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createCylinderBar3DChartItem1, createCylinderFullStackedBar3DChartItem1, createCylinderManhattanBarChartItem1, createCylinderSideBySideFullStackedBar3DChartItem1, createCylinderSideBySideStackedBar3DChartItem1, createCylinderStackedBar3DChartItem1})
        chartControlCommandGalleryItemGroupConeColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createConeBar3DChartItem1, createConeFullStackedBar3DChartItem1, createConeManhattanBarChartItem1, createConeSideBySideFullStackedBar3DChartItem1, createConeSideBySideStackedBar3DChartItem1, createConeStackedBar3DChartItem1})
        chartControlCommandGalleryItemGroupPyramidColumn1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createPyramidBar3DChartItem1, createPyramidFullStackedBar3DChartItem1, createPyramidManhattanBarChartItem1, createPyramidSideBySideFullStackedBar3DChartItem1, createPyramidSideBySideStackedBar3DChartItem1, createPyramidStackedBar3DChartItem1})
        Me.BarGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroup2DColumn1, chartControlCommandGalleryItemGroup3DColumn1, chartControlCommandGalleryItemGroupCylinderColumn1, chartControlCommandGalleryItemGroupConeColumn1, chartControlCommandGalleryItemGroupPyramidColumn1})
        Me.BarGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.BarGalleryDropDown.Gallery.RowCount = 10
        Me.BarGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.BarGalleryDropDown.Name = CallerVerifier.GetString2(-1144698092)
        Me.BarGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'LineBaseItem
        '
        Me.LineBaseItem.DropDownControl = Me.LineGalleryDropDown
        Me.LineBaseItem.Id = 2
        Me.LineBaseItem.Name = CallerVerifier.GetString2(-1144697653)
        '
        'LineGalleryDropDown
        '
        Me.LineGalleryDropDown.Gallery.AllowFilter = False
        Me.LineGalleryDropDown.Gallery.ColumnCount = 3
        chartControlCommandGalleryItemGroup2DLine1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createLineChartItem1, createFullStackedLineChartItem1, createScatterLineChartItem1, createSplineChartItem1, createStackedLineChartItem1, createStepLineChartItem1})
        chartControlCommandGalleryItemGroup3DLine1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createLine3DChartItem1, createFullStackedLine3DChartItem1, createSpline3DChartItem1, createStackedLine3DChartItem1, createStepLine3DChartItem1})
        Me.LineGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroup2DLine1, chartControlCommandGalleryItemGroup3DLine1})
        Me.LineGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.LineGalleryDropDown.Gallery.RowCount = 4
        Me.LineGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.LineGalleryDropDown.Name = CallerVerifier.GetString2(-1144697647)
        Me.LineGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'PieBaseItem
        '
        Me.PieBaseItem.DropDownControl = Me.PieGalleryDropDown
        Me.PieBaseItem.Id = 3
        Me.PieBaseItem.Name = CallerVerifier.GetString2(-1144697680)
        '
        'PieGalleryDropDown
        '
        Me.PieGalleryDropDown.Gallery.AllowFilter = False
        Me.PieGalleryDropDown.Gallery.ColumnCount = 3
        chartControlCommandGalleryItemGroup2DPie1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createPieChartItem1, createDoughnutChartItem1, createNestedDoughnutChartItem1})
        chartControlCommandGalleryItemGroup3DPie1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createPie3DChartItem1, createDoughnut3DChartItem1})
        Me.PieGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroup2DPie1, chartControlCommandGalleryItemGroup3DPie1})
        Me.PieGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.PieGalleryDropDown.Gallery.RowCount = 2
        Me.PieGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.PieGalleryDropDown.Name = CallerVerifier.GetString2(-1144697697)
        Me.PieGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'RotatedBarBaseItem
        '
        Me.RotatedBarBaseItem.DropDownControl = Me.RotatedBarGalleryDropDown
        Me.RotatedBarBaseItem.Id = 4
        Me.RotatedBarBaseItem.Name = CallerVerifier.GetString2(-1144697730)
        '
        'RotatedBarGalleryDropDown
        '
        Me.RotatedBarGalleryDropDown.Gallery.AllowFilter = False
        Me.RotatedBarGalleryDropDown.Gallery.ColumnCount = 3
        chartControlCommandGalleryItemGroup2DBar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createRotatedBarChartItem1, createRotatedFullStackedBarChartItem1, createRotatedSideBySideFullStackedBarChartItem1, createRotatedSideBySideStackedBarChartItem1, createRotatedStackedBarChartItem1})
        Me.RotatedBarGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroup2DBar1})
        Me.RotatedBarGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.RotatedBarGalleryDropDown.Gallery.RowCount = 2
        Me.RotatedBarGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.RotatedBarGalleryDropDown.Name = CallerVerifier.GetString2(-1144697762)
        Me.RotatedBarGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'AreaBaseItem
        '
        Me.AreaBaseItem.DropDownControl = Me.AreaGalleryDropDown
        Me.AreaBaseItem.Id = 5
        Me.AreaBaseItem.Name = CallerVerifier.GetString2(-1144697795)
        '
        'AreaGalleryDropDown
        '
        Me.AreaGalleryDropDown.Gallery.AllowFilter = False
        Me.AreaGalleryDropDown.Gallery.ColumnCount = 4
        chartControlCommandGalleryItemGroup2DArea1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createAreaChartItem1, createFullStackedAreaChartItem1, createFullStackedSplineAreaChartItem1, createFullStackedStepAreaChartItem1, createSplineAreaChartItem1, createStackedAreaChartItem1, createStackedStepAreaChartItem1, createStackedSplineAreaChartItem1, createStepAreaChartItem1})
        chartControlCommandGalleryItemGroup3DArea1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createArea3DChartItem1, createFullStackedArea3DChartItem1, createFullStackedSplineArea3DChartItem1, createSplineArea3DChartItem1, createStackedArea3DChartItem1, createStackedSplineArea3DChartItem1, createStepArea3DChartItem1})
        Me.AreaGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroup2DArea1, chartControlCommandGalleryItemGroup3DArea1})
        Me.AreaGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.AreaGalleryDropDown.Gallery.RowCount = 5
        Me.AreaGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.AreaGalleryDropDown.Name = CallerVerifier.GetString2(-1144697829)
        Me.AreaGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'OtherSeriesTypesBaseItem
        '
        Me.OtherSeriesTypesBaseItem.DropDownControl = Me.OtherSeriesTypesGalleryDropDown
        Me.OtherSeriesTypesBaseItem.Id = 6
        Me.OtherSeriesTypesBaseItem.Name = CallerVerifier.GetString2(-1144697350)
        '
        'OtherSeriesTypesGalleryDropDown
        '
        Me.OtherSeriesTypesGalleryDropDown.Gallery.AllowFilter = False
        Me.OtherSeriesTypesGalleryDropDown.Gallery.ColumnCount = 4
        chartControlCommandGalleryItemGroupPoint1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createPointChartItem1, createBubbleChartItem1})
        chartControlCommandGalleryItemGroupFunnel1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createFunnelChartItem1, createFunnel3DChartItem1})
        chartControlCommandGalleryItemGroupFinancial1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createStockChartItem1, createCandleStickChartItem1})
        chartControlCommandGalleryItemGroupRadar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createRadarPointChartItem1, createRadarLineChartItem1, createRadarAreaChartItem1, createRadarRangeAreaChartItem1, createScatterRadarLineChartItem1})
        chartControlCommandGalleryItemGroupPolar1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createPolarPointChartItem1, createPolarLineChartItem1, createPolarAreaChartItem1, createPolarRangeAreaChartItem1, createScatterPolarLineChartItem1})
        chartControlCommandGalleryItemGroupRange1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createRangeBarChartItem1, createSideBySideRangeBarChartItem1, createRangeAreaChartItem1, createRangeArea3DChartItem1})
        chartControlCommandGalleryItemGroupGantt1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createGanttChartItem1, createSideBySideGanttChartItem1})
        chartControlCommandGalleryItemGroupBoxPlot1.Items.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItem() {createBoxPlotChartItem1})
        Me.OtherSeriesTypesGalleryDropDown.Gallery.Groups.AddRange(New DevExpress.XtraBars.Ribbon.GalleryItemGroup() {chartControlCommandGalleryItemGroupPoint1, chartControlCommandGalleryItemGroupFunnel1, chartControlCommandGalleryItemGroupFinancial1, chartControlCommandGalleryItemGroupRadar1, chartControlCommandGalleryItemGroupPolar1, chartControlCommandGalleryItemGroupRange1, chartControlCommandGalleryItemGroupGantt1, chartControlCommandGalleryItemGroupBoxPlot1})
        Me.OtherSeriesTypesGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.OtherSeriesTypesGalleryDropDown.Gallery.RowCount = 9
        Me.OtherSeriesTypesGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.OtherSeriesTypesGalleryDropDown.Name = CallerVerifier.GetString2(-1144697380)
        Me.OtherSeriesTypesGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'PaletteGalleryItem
        '
        Me.PaletteGalleryItem.DropDownControl = Me.PaletteGalleryDropDown
        Me.PaletteGalleryItem.Id = 7
        Me.PaletteGalleryItem.Name = CallerVerifier.GetString2(-1144697421)
        '
        'PaletteGalleryDropDown
        '
        Me.PaletteGalleryDropDown.Gallery.AllowFilter = False
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Hovered.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Normal.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseFont = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Pressed.Options.UseTextOptions = True
        Me.PaletteGalleryDropDown.Gallery.Appearance.ItemDescriptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.PaletteGalleryDropDown.Gallery.ColumnCount = 1
        Me.PaletteGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(160, 10)
        Me.PaletteGalleryDropDown.Gallery.ItemImageLayout = CType(3, DevExpress.Utils.Drawing.ImageLayoutMode)
        Me.PaletteGalleryDropDown.Gallery.ItemImageLocation = CType(2, DevExpress.Utils.Locations)
        skinPaddingEdges1.Bottom = -3
        skinPaddingEdges1.Top = -3
        Me.PaletteGalleryDropDown.Gallery.ItemImagePadding = skinPaddingEdges1
        skinPaddingEdges2.Bottom = -3
        skinPaddingEdges2.Top = -3
        Me.PaletteGalleryDropDown.Gallery.ItemTextPadding = skinPaddingEdges2
        Me.PaletteGalleryDropDown.Gallery.RowCount = 10
        Me.PaletteGalleryDropDown.Gallery.ShowGroupCaption = False
        Me.PaletteGalleryDropDown.Gallery.ShowItemText = True
        Me.PaletteGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.PaletteGalleryDropDown.Name = CallerVerifier.GetString2(-1144697449)
        Me.PaletteGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'AppearanceGalleryItem
        '
        Me.AppearanceGalleryItem.Gallery.ColumnCount = 7
        Me.AppearanceGalleryItem.Gallery.ImageSize = New System.Drawing.Size(80, 50)
        Me.AppearanceGalleryItem.Gallery.RowCount = 4
        Me.AppearanceGalleryItem.Id = 8
        Me.AppearanceGalleryItem.Name = CallerVerifier.GetString2(-1144697482)
        '
        'RunDesignerItem
        '
        Me.RunDesignerItem.Id = 9
        Me.RunDesignerItem.Name = CallerVerifier.GetString2(-1144697553)
        '
        'SaveAsTemplateItem
        '
        Me.SaveAsTemplateItem.Id = 10
        Me.SaveAsTemplateItem.Name = CallerVerifier.GetString2(-1144697589)
        '
        'LoadTemplateItem
        '
        Me.LoadTemplateItem.Id = 11
        Me.LoadTemplateItem.Name = CallerVerifier.GetString2(-1144697580)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144697097)
        '
        'PrintItem
        '
        Me.PrintItem.Id = 13
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144697134)
        '
        'ExportBaseItem
        '
        Me.ExportBaseItem.Id = 14
        Me.ExportBaseItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToPdfItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToHtmlItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToMhtItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToXlsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToXlsxItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToRtfItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToImageBaseItem)})
        Me.ExportBaseItem.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.ExportBaseItem.Name = CallerVerifier.GetString2(-1144697180)
        Me.ExportBaseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ExportToPdfItem
        '
        Me.ExportToPdfItem.Id = 15
        Me.ExportToPdfItem.Name = CallerVerifier.GetString2(-1144697216)
        '
        'ExportToHtmlItem
        '
        Me.ExportToHtmlItem.Id = 16
        Me.ExportToHtmlItem.Name = CallerVerifier.GetString2(-1144697236)
        '
        'ExportToMhtItem
        '
        Me.ExportToMhtItem.Id = 17
        Me.ExportToMhtItem.Name = CallerVerifier.GetString2(-1144697265)
        '
        'ExportToXlsItem
        '
        Me.ExportToXlsItem.Id = 18
        Me.ExportToXlsItem.Name = CallerVerifier.GetString2(-1144697301)
        '
        'ExportToXlsxItem
        '
        Me.ExportToXlsxItem.Id = 19
        Me.ExportToXlsxItem.Name = CallerVerifier.GetString2(-1144697289)
        '
        'ExportToRtfItem
        '
        Me.ExportToRtfItem.Id = 20
        Me.ExportToRtfItem.Name = CallerVerifier.GetString2(-1144697326)
        '
        'ExportToImageBaseItem
        '
        Me.ExportToImageBaseItem.Id = 26
        Me.ExportToImageBaseItem.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToBmpItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToGifItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToJpegItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToPngItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportToTiffItem)})
        Me.ExportToImageBaseItem.MenuDrawMode = DevExpress.XtraBars.MenuDrawMode.SmallImagesText
        Me.ExportToImageBaseItem.Name = CallerVerifier.GetString2(-1144696834)
        '
        'ExportToBmpItem
        '
        Me.ExportToBmpItem.Id = 21
        Me.ExportToBmpItem.Name = CallerVerifier.GetString2(-1144696877)
        '
        'ExportToGifItem
        '
        Me.ExportToGifItem.Id = 22
        Me.ExportToGifItem.Name = CallerVerifier.GetString2(-1144696897)
        '
        'ExportToJpegItem
        '
        Me.ExportToJpegItem.Id = 23
        Me.ExportToJpegItem.Name = CallerVerifier.GetString2(-1144696933)
        '
        'ExportToPngItem
        '
        Me.ExportToPngItem.Id = 24
        Me.ExportToPngItem.Name = CallerVerifier.GetString2(-1144696986)
        '
        'ExportToTiffItem
        '
        Me.ExportToTiffItem.Id = 25
        Me.ExportToTiffItem.Name = CallerVerifier.GetString2(-1144697022)
        '
        'SelectSeriesItem
        '
        Me.SelectSeriesItem.Edit = Me.SelectSeriesComboBox
        Me.SelectSeriesItem.EditValue = ""
        Me.SelectSeriesItem.Id = 27
        Me.SelectSeriesItem.Name = CallerVerifier.GetString2(-1144697043)
        Me.SelectSeriesItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.SelectSeriesItem.UseCommandCaption = True
        '
        'SelectSeriesComboBox
        '
        Me.SelectSeriesComboBox.AutoHeight = False
        Me.SelectSeriesComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectSeriesComboBox.Name = CallerVerifier.GetString2(-1144697078)
        Me.SelectSeriesComboBox.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        '
        'ChangeSeriesViewItem
        '
        Me.ChangeSeriesViewItem.Edit = Me.ChangeSeriesViewComboBox
        Me.ChangeSeriesViewItem.EditValue = DevExpress.XtraCharts.ViewType.Bar
        Me.ChangeSeriesViewItem.Id = 28
        Me.ChangeSeriesViewItem.Name = CallerVerifier.GetString2(-1144696608)
        Me.ChangeSeriesViewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.ChangeSeriesViewItem.UseCommandCaption = True
        '
        'ChangeSeriesViewComboBox
        '
        Me.ChangeSeriesViewComboBox.AutoHeight = False
        Me.ChangeSeriesViewComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChangeSeriesViewComboBox.Items.AddRange(New Object() {CType(28, DevExpress.XtraCharts.ViewType), CType(29, DevExpress.XtraCharts.ViewType), CType(18, DevExpress.XtraCharts.ViewType), CType(11, DevExpress.XtraCharts.ViewType), DevExpress.XtraCharts.ViewType.Bar})
        Me.ChangeSeriesViewComboBox.Name = CallerVerifier.GetString2(-1144696639)
        Me.ChangeSeriesViewComboBox.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        '
        'TrendLineIndicatorItem
        '
        Me.TrendLineIndicatorItem.Id = 29
        Me.TrendLineIndicatorItem.Name = CallerVerifier.GetString2(-1144696653)
        Me.TrendLineIndicatorItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FibonacciArcsIndicatorItem
        '
        Me.FibonacciArcsIndicatorItem.Id = 30
        Me.FibonacciArcsIndicatorItem.Name = CallerVerifier.GetString2(-1144696682)
        Me.FibonacciArcsIndicatorItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FibonacciFansIndicatorItem
        '
        Me.FibonacciFansIndicatorItem.Id = 31
        Me.FibonacciFansIndicatorItem.Name = CallerVerifier.GetString2(-1144696755)
        Me.FibonacciFansIndicatorItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'FibonacciRetracementIndicatorItem
        '
        Me.FibonacciRetracementIndicatorItem.Id = 32
        Me.FibonacciRetracementIndicatorItem.Name = CallerVerifier.GetString2(-1144696796)
        Me.FibonacciRetracementIndicatorItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'RemoveIndicatorItem
        '
        Me.RemoveIndicatorItem.Id = 33
        Me.RemoveIndicatorItem.Name = CallerVerifier.GetString2(-1144696812)
        Me.RemoveIndicatorItem.RibbonStyle = DevExpress.XtraBars.Ribbon.RibbonItemStyles.Large
        '
        'AddIndicatorItem
        '
        Me.AddIndicatorItem.DropDownControl = Me.IndicatorGalleryDropDown
        Me.AddIndicatorItem.Id = 34
        Me.AddIndicatorItem.Name = CallerVerifier.GetString2(-1144696330)
        '
        'IndicatorGalleryDropDown
        '
        Me.IndicatorGalleryDropDown.Gallery.AllowFilter = False
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseFont = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.Options.UseTextOptions = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Hovered.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseTextOptions = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Normal.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseFont = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.Options.UseTextOptions = True
        Me.IndicatorGalleryDropDown.Gallery.Appearance.ItemCaptionAppearance.Pressed.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
        Me.IndicatorGalleryDropDown.Gallery.ColumnCount = 1
        Me.IndicatorGalleryDropDown.Gallery.ImageSize = New System.Drawing.Size(32, 32)
        Me.IndicatorGalleryDropDown.Gallery.RowCount = 10
        Me.IndicatorGalleryDropDown.Gallery.ShowGroupCaption = False
        Me.IndicatorGalleryDropDown.Gallery.ShowItemImage = False
        Me.IndicatorGalleryDropDown.Gallery.ShowItemText = True
        Me.IndicatorGalleryDropDown.Gallery.ShowScrollBar = DevExpress.XtraBars.Ribbon.Gallery.ShowScrollBar.Auto
        Me.IndicatorGalleryDropDown.Name = CallerVerifier.GetString2(-1144696365)
        Me.IndicatorGalleryDropDown.Ribbon = Me.RibbonControl
        '
        'AddTextAnnotationItem
        '
        Me.AddTextAnnotationItem.Id = 35
        Me.AddTextAnnotationItem.Name = CallerVerifier.GetString2(-1144696398)
        '
        'AddImageAnnotationItem
        '
        Me.AddImageAnnotationItem.Id = 36
        Me.AddImageAnnotationItem.Name = CallerVerifier.GetString2(-1144696430)
        '
        'SelectAxisMeasureUnitItem
        '
        Me.SelectAxisMeasureUnitItem.Edit = Me.SelectAxisMeasureUnitComboBox
        Me.SelectAxisMeasureUnitItem.EditValue = chartIntervalItem1
        Me.SelectAxisMeasureUnitItem.Id = 37
        Me.SelectAxisMeasureUnitItem.Name = CallerVerifier.GetString2(-1144696463)
        Me.SelectAxisMeasureUnitItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.SelectAxisMeasureUnitItem.UseCommandCaption = True
        '
        'SelectAxisMeasureUnitComboBox
        '
        Me.SelectAxisMeasureUnitComboBox.AutoHeight = False
        Me.SelectAxisMeasureUnitComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        chartIntervalItem1.Caption = CallerVerifier.GetString2(-1144696491)
        chartIntervalItem1.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Day
        chartIntervalItem2.Caption = CallerVerifier.GetString2(-1144696543)
        chartIntervalItem2.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Week
        chartIntervalItem3.Caption = CallerVerifier.GetString2(-1144696516)
        chartIntervalItem3.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Month
        Me.SelectAxisMeasureUnitComboBox.Items.AddRange(New Object() {chartIntervalItem1, chartIntervalItem2, chartIntervalItem3})
        Me.SelectAxisMeasureUnitComboBox.Name = CallerVerifier.GetString2(-1144696562)
        Me.SelectAxisMeasureUnitComboBox.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        '
        'SelectPeriodItem
        '
        Me.SelectPeriodItem.Edit = Me.SelectPeriodComboBox
        Me.SelectPeriodItem.EditValue = chartIntervalItem4
        Me.SelectPeriodItem.Id = 38
        Me.SelectPeriodItem.Name = CallerVerifier.GetString2(-1144696077)
        Me.SelectPeriodItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        Me.SelectPeriodItem.UseCommandCaption = True
        '
        'SelectPeriodComboBox
        '
        Me.SelectPeriodComboBox.AutoHeight = False
        Me.SelectPeriodComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        chartIntervalItem4.Caption = CallerVerifier.GetString2(-1144696104)
        chartIntervalItem4.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Month
        chartIntervalItem4.MeasureUnitMultiplier = 6
        chartIntervalItem5.Caption = CallerVerifier.GetString2(-1144696150)
        chartIntervalItem5.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Year
        chartIntervalItem6.Caption = CallerVerifier.GetString2(-1144696155)
        chartIntervalItem6.MeasureUnit = DevExpress.XtraCharts.DateTimeMeasureUnit.Year
        chartIntervalItem6.MeasureUnitMultiplier = 2
        Me.SelectPeriodComboBox.Items.AddRange(New Object() {chartIntervalItem4, chartIntervalItem5, chartIntervalItem6})
        Me.SelectPeriodComboBox.Name = CallerVerifier.GetString2(-1144696137)
        Me.SelectPeriodComboBox.TextEditStyle = CType(2, DevExpress.XtraEditors.Controls.TextEditStyles)
        '
        'AddVerticalConstantLineItem
        '
        Me.AddVerticalConstantLineItem.Id = 39
        Me.AddVerticalConstantLineItem.Name = CallerVerifier.GetString2(-1144696211)
        '
        'AddHorizontalConstantLineItem
        '
        Me.AddHorizontalConstantLineItem.Id = 40
        Me.AddHorizontalConstantLineItem.Name = CallerVerifier.GetString2(-1144696249)
        '
        'ChartRibbonPageCategory
        '
        Me.ChartRibbonPageCategory.Control = Me.ChartControl
        Me.ChartRibbonPageCategory.Name = CallerVerifier.GetString2(-1144696257)
        Me.ChartRibbonPageCategory.Pages.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPage() {Me.ChartRibbonPage, Me.ChartOtherRibbonPage, Me.FinancialChartRibbonPage})
        '
        'ChartRibbonPage
        '
        Me.ChartRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ChartTypeGroup, Me.ChartAppearanceGroup})
        Me.ChartRibbonPage.Name = CallerVerifier.GetString2(-1144696296)
        '
        'ChartTypeGroup
        '
        Me.ChartTypeGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartTypeGroup.ItemLinks.Add(Me.BarBaseItem)
        Me.ChartTypeGroup.ItemLinks.Add(Me.LineBaseItem)
        Me.ChartTypeGroup.ItemLinks.Add(Me.PieBaseItem)
        Me.ChartTypeGroup.ItemLinks.Add(Me.RotatedBarBaseItem)
        Me.ChartTypeGroup.ItemLinks.Add(Me.AreaBaseItem)
        Me.ChartTypeGroup.ItemLinks.Add(Me.OtherSeriesTypesBaseItem)
        Me.ChartTypeGroup.Name = CallerVerifier.GetString2(-1144695813)
        '
        'ChartAppearanceGroup
        '
        Me.ChartAppearanceGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartAppearanceGroup.ItemLinks.Add(Me.PaletteGalleryItem)
        Me.ChartAppearanceGroup.ItemLinks.Add(Me.AppearanceGalleryItem)
        Me.ChartAppearanceGroup.Name = CallerVerifier.GetString2(-1144695845)
        '
        'ChartOtherRibbonPage
        '
        Me.ChartOtherRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.ChartWizardGroup, Me.ChartTemplatesGroup, Me.ChartPrintExportGroup})
        Me.ChartOtherRibbonPage.Name = CallerVerifier.GetString2(-1144695875)
        '
        'ChartWizardGroup
        '
        Me.ChartWizardGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartWizardGroup.ItemLinks.Add(Me.RunDesignerItem)
        Me.ChartWizardGroup.Name = CallerVerifier.GetString2(-1144695917)
        '
        'ChartTemplatesGroup
        '
        Me.ChartTemplatesGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartTemplatesGroup.ItemLinks.Add(Me.SaveAsTemplateItem)
        Me.ChartTemplatesGroup.ItemLinks.Add(Me.LoadTemplateItem)
        Me.ChartTemplatesGroup.Name = CallerVerifier.GetString2(-1144695951)
        '
        'ChartPrintExportGroup
        '
        Me.ChartPrintExportGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ChartPrintExportGroup.ItemLinks.Add(Me.PrintPreviewItem)
        Me.ChartPrintExportGroup.ItemLinks.Add(Me.PrintItem)
        Me.ChartPrintExportGroup.ItemLinks.Add(Me.ExportBaseItem)
        Me.ChartPrintExportGroup.Name = CallerVerifier.GetString2(-1144695980)
        '
        'FinancialChartRibbonPage
        '
        Me.FinancialChartRibbonPage.Groups.AddRange(New DevExpress.XtraBars.Ribbon.RibbonPageGroup() {Me.FinancialSeriesGroup, Me.FinancialIndicatorsGroup, Me.AnnotationsGroup, Me.FinancialAxisGroup, Me.ConstantLinesGroup})
        Me.FinancialChartRibbonPage.Name = CallerVerifier.GetString2(-1144696051)
        '
        'FinancialSeriesGroup
        '
        Me.FinancialSeriesGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FinancialSeriesGroup.ItemLinks.Add(Me.SelectSeriesItem)
        Me.FinancialSeriesGroup.ItemLinks.Add(Me.ChangeSeriesViewItem)
        Me.FinancialSeriesGroup.Name = CallerVerifier.GetString2(-1144695577)
        '
        'FinancialIndicatorsGroup
        '
        Me.FinancialIndicatorsGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.TrendLineIndicatorItem)
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.FibonacciArcsIndicatorItem)
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.FibonacciFansIndicatorItem)
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.FibonacciRetracementIndicatorItem)
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.RemoveIndicatorItem)
        Me.FinancialIndicatorsGroup.ItemLinks.Add(Me.AddIndicatorItem, True)
        Me.FinancialIndicatorsGroup.Name = CallerVerifier.GetString2(-1144695588)
        '
        'AnnotationsGroup
        '
        Me.AnnotationsGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.AnnotationsGroup.ItemLinks.Add(Me.AddTextAnnotationItem)
        Me.AnnotationsGroup.ItemLinks.Add(Me.AddImageAnnotationItem)
        Me.AnnotationsGroup.Name = CallerVerifier.GetString2(-1144695667)
        '
        'FinancialAxisGroup
        '
        Me.FinancialAxisGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.FinancialAxisGroup.ItemLinks.Add(Me.SelectAxisMeasureUnitItem)
        Me.FinancialAxisGroup.ItemLinks.Add(Me.SelectPeriodItem)
        Me.FinancialAxisGroup.Name = CallerVerifier.GetString2(-1144695706)
        '
        'ConstantLinesGroup
        '
        Me.ConstantLinesGroup.CaptionButtonVisible = DevExpress.Utils.DefaultBoolean.[False]
        Me.ConstantLinesGroup.ItemLinks.Add(Me.AddVerticalConstantLineItem)
        Me.ConstantLinesGroup.ItemLinks.Add(Me.AddHorizontalConstantLineItem)
        Me.ConstantLinesGroup.Name = CallerVerifier.GetString2(-1144695715)
        '
        'ChartBarController
        '
        Me.ChartBarController.BarItems.Add(Me.BarBaseItem)
        Me.ChartBarController.BarItems.Add(Me.LineBaseItem)
        Me.ChartBarController.BarItems.Add(Me.PieBaseItem)
        Me.ChartBarController.BarItems.Add(Me.RotatedBarBaseItem)
        Me.ChartBarController.BarItems.Add(Me.AreaBaseItem)
        Me.ChartBarController.BarItems.Add(Me.OtherSeriesTypesBaseItem)
        Me.ChartBarController.BarItems.Add(Me.PaletteGalleryItem)
        Me.ChartBarController.BarItems.Add(Me.AppearanceGalleryItem)
        Me.ChartBarController.BarItems.Add(Me.RunDesignerItem)
        Me.ChartBarController.BarItems.Add(Me.SaveAsTemplateItem)
        Me.ChartBarController.BarItems.Add(Me.LoadTemplateItem)
        Me.ChartBarController.BarItems.Add(Me.PrintPreviewItem)
        Me.ChartBarController.BarItems.Add(Me.PrintItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToPdfItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToHtmlItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToMhtItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToXlsItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToXlsxItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToRtfItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToBmpItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToGifItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToJpegItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToPngItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToTiffItem)
        Me.ChartBarController.BarItems.Add(Me.ExportToImageBaseItem)
        Me.ChartBarController.BarItems.Add(Me.ExportBaseItem)
        Me.ChartBarController.BarItems.Add(Me.SelectSeriesItem)
        Me.ChartBarController.BarItems.Add(Me.ChangeSeriesViewItem)
        Me.ChartBarController.BarItems.Add(Me.TrendLineIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.FibonacciArcsIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.FibonacciFansIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.FibonacciRetracementIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.RemoveIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.AddIndicatorItem)
        Me.ChartBarController.BarItems.Add(Me.AddTextAnnotationItem)
        Me.ChartBarController.BarItems.Add(Me.AddImageAnnotationItem)
        Me.ChartBarController.BarItems.Add(Me.SelectAxisMeasureUnitItem)
        Me.ChartBarController.BarItems.Add(Me.SelectPeriodItem)
        Me.ChartBarController.BarItems.Add(Me.AddVerticalConstantLineItem)
        Me.ChartBarController.BarItems.Add(Me.AddHorizontalConstantLineItem)
        Me.ChartBarController.Control = Me.ChartControl
        '
        'ChartDesignerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0F, 13.0F)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 673)
        Me.Controls.Add(Me.ChartControl)
        Me.Controls.Add(Me.RibbonControl)
        Me.Name = CallerVerifier.GetString2(-1144695756)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144310595)
        CType(Me.ChartControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RibbonControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LineGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PieGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RotatedBarGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AreaGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OtherSeriesTypesGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaletteGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectSeriesComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChangeSeriesViewComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IndicatorGalleryDropDown, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAxisMeasureUnitComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectPeriodComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChartBarController, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ChartControl As DevExpress.XtraCharts.ChartControl
    Friend WithEvents RibbonControl As DevExpress.XtraBars.Ribbon.RibbonControl
    Friend WithEvents BarBaseItem As DevExpress.XtraCharts.UI.CreateBarBaseItem
    Friend WithEvents BarGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents LineBaseItem As DevExpress.XtraCharts.UI.CreateLineBaseItem
    Friend WithEvents LineGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents PieBaseItem As DevExpress.XtraCharts.UI.CreatePieBaseItem
    Friend WithEvents PieGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents RotatedBarBaseItem As DevExpress.XtraCharts.UI.CreateRotatedBarBaseItem
    Friend WithEvents RotatedBarGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents AreaBaseItem As DevExpress.XtraCharts.UI.CreateAreaBaseItem
    Friend WithEvents AreaGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents OtherSeriesTypesBaseItem As DevExpress.XtraCharts.UI.CreateOtherSeriesTypesBaseItem
    Friend WithEvents OtherSeriesTypesGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents PaletteGalleryItem As DevExpress.XtraCharts.UI.ChangePaletteGalleryBaseItem
    Friend WithEvents PaletteGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents AppearanceGalleryItem As DevExpress.XtraCharts.UI.ChangeAppearanceGalleryBaseItem
    Friend WithEvents RunDesignerItem As DevExpress.XtraCharts.UI.RunDesignerChartItem
    Friend WithEvents SaveAsTemplateItem As DevExpress.XtraCharts.UI.SaveAsTemplateChartItem
    Friend WithEvents LoadTemplateItem As DevExpress.XtraCharts.UI.LoadTemplateChartItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraCharts.UI.PrintPreviewChartItem
    Friend WithEvents PrintItem As DevExpress.XtraCharts.UI.PrintChartItem
    Friend WithEvents ExportBaseItem As DevExpress.XtraCharts.UI.CreateExportBaseItem
    Friend WithEvents ExportToPdfItem As DevExpress.XtraCharts.UI.ExportToPDFChartItem
    Friend WithEvents ExportToHtmlItem As DevExpress.XtraCharts.UI.ExportToHTMLChartItem
    Friend WithEvents ExportToMhtItem As DevExpress.XtraCharts.UI.ExportToMHTChartItem
    Friend WithEvents ExportToXlsItem As DevExpress.XtraCharts.UI.ExportToXLSChartItem
    Friend WithEvents ExportToXlsxItem As DevExpress.XtraCharts.UI.ExportToXLSXChartItem
    Friend WithEvents ExportToRtfItem As DevExpress.XtraCharts.UI.ExportToRTFChartItem
    Friend WithEvents ExportToImageBaseItem As DevExpress.XtraCharts.UI.CreateExportToImageBaseItem
    Friend WithEvents ExportToBmpItem As DevExpress.XtraCharts.UI.ExportToBMPChartItem
    Friend WithEvents ExportToGifItem As DevExpress.XtraCharts.UI.ExportToGIFChartItem
    Friend WithEvents ExportToJpegItem As DevExpress.XtraCharts.UI.ExportToJPEGChartItem
    Friend WithEvents ExportToPngItem As DevExpress.XtraCharts.UI.ExportToPNGChartItem
    Friend WithEvents ExportToTiffItem As DevExpress.XtraCharts.UI.ExportToTIFFChartItem
    Friend WithEvents ChartRibbonPageCategory As DevExpress.XtraCharts.UI.ChartRibbonPageCategory
    Friend WithEvents ChartRibbonPage As DevExpress.XtraCharts.UI.CreateChartRibbonPage
    Friend WithEvents ChartTypeGroup As DevExpress.XtraCharts.UI.ChartTypeRibbonPageGroup
    Friend WithEvents ChartAppearanceGroup As DevExpress.XtraCharts.UI.ChartAppearanceRibbonPageGroup
    Friend WithEvents ChartOtherRibbonPage As DevExpress.XtraCharts.UI.CreateChartOtherRibbonPage
    Friend WithEvents ChartWizardGroup As DevExpress.XtraCharts.UI.ChartWizardRibbonPageGroup
    Friend WithEvents ChartTemplatesGroup As DevExpress.XtraCharts.UI.ChartTemplatesRibbonPageGroup
    Friend WithEvents ChartPrintExportGroup As DevExpress.XtraCharts.UI.ChartPrintExportRibbonPageGroup
    Friend WithEvents ChartBarController As DevExpress.XtraCharts.UI.ChartBarController
    Friend WithEvents SelectSeriesItem As DevExpress.XtraCharts.UI.SelectSeriesBarItem
    Friend WithEvents SelectSeriesComboBox As DevExpress.XtraCharts.UI.SelectSeriesRepositoryItemComboBox
    Friend WithEvents ChangeSeriesViewItem As DevExpress.XtraCharts.UI.ChangeSeriesViewBarItem
    Friend WithEvents ChangeSeriesViewComboBox As DevExpress.XtraCharts.UI.ChangeSeriesViewRepositoryItemComboBox
    Friend WithEvents TrendLineIndicatorItem As DevExpress.XtraCharts.UI.DrawTrendLineIndicatorBarItem
    Friend WithEvents FibonacciArcsIndicatorItem As DevExpress.XtraCharts.UI.DrawFibonacciArcsIndicatorBarItem
    Friend WithEvents FibonacciFansIndicatorItem As DevExpress.XtraCharts.UI.DrawFibonacciFansIndicatorBarItem
    Friend WithEvents FibonacciRetracementIndicatorItem As DevExpress.XtraCharts.UI.DrawFibonacciRetracementIndicatorBarItem
    Friend WithEvents RemoveIndicatorItem As DevExpress.XtraCharts.UI.RemoveIndicatorBarItem
    Friend WithEvents AddIndicatorItem As DevExpress.XtraCharts.UI.AddIndicatorBarItem
    Friend WithEvents IndicatorGalleryDropDown As DevExpress.XtraBars.Commands.CommandBarGalleryDropDown
    Friend WithEvents AddTextAnnotationItem As DevExpress.XtraCharts.UI.AddTextAnnotationBarItem
    Friend WithEvents AddImageAnnotationItem As DevExpress.XtraCharts.UI.AddImageAnnotationBarItem
    Friend WithEvents SelectAxisMeasureUnitItem As DevExpress.XtraCharts.UI.SelectAxisMeasureUnitBarItem
    Friend WithEvents SelectAxisMeasureUnitComboBox As DevExpress.XtraCharts.UI.SelectAxisMeasureUnitRepositoryItemComboBox
    Friend WithEvents SelectPeriodItem As DevExpress.XtraCharts.UI.SelectPeriodBarItem
    Friend WithEvents SelectPeriodComboBox As DevExpress.XtraCharts.UI.SelectPeriodRepositoryItemComboBox
    Friend WithEvents AddVerticalConstantLineItem As DevExpress.XtraCharts.UI.AddVerticalConstantLineBarItem
    Friend WithEvents AddHorizontalConstantLineItem As DevExpress.XtraCharts.UI.AddHorizontalConstantLineBarItem
    Friend WithEvents FinancialChartRibbonPage As DevExpress.XtraCharts.UI.CreateFinancialChartRibbonPage
    Friend WithEvents FinancialSeriesGroup As DevExpress.XtraCharts.UI.ChartFinancialSeriesRibbonPageGroup
    Friend WithEvents FinancialIndicatorsGroup As DevExpress.XtraCharts.UI.ChartFinancialIndicatorsRibbonPageGroup
    Friend WithEvents AnnotationsGroup As DevExpress.XtraCharts.UI.ChartAnnotationsRibbonPageGroup
    Friend WithEvents FinancialAxisGroup As DevExpress.XtraCharts.UI.ChartFinancialAxisRibbonPageGroup
    Friend WithEvents ConstantLinesGroup As DevExpress.XtraCharts.UI.ChartConstantLinesRibbonPageGroup
End Class
