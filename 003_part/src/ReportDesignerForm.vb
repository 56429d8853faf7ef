Partial Class ReportDesignerForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets any Handles clause in this class bind to these fields' events. Assigning a
    ''' new object to a field moves those handlers to it, and setting a field to Nothing detaches
    ''' them.
    ''' </summary>
    Friend WithEvents fontNameComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents LayoutToolbar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents GetSecondaryBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents GetStatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GetStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents GetBarCommandItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents GetZoomBarItem As DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem
    Friend WithEvents GetSecondRepositoryComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents rulerItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    ''' <summary>
    ''' Bars can dock only along form edges that have one of these four dock controls.
    ''' </summary>
    Friend WithEvents GetTopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetBottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetLeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetRightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents GetDockManager As DevExpress.XtraReports.UserDesigner.XRDesignDockManager
    Friend WithEvents GetFirstDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents GetGroupAndSortPanel As DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel
    Friend WithEvents GetDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents GetErrorListPanel As DevExpress.XtraReports.UserDesigner.ErrorListDockPanel
    Friend WithEvents GetThirdDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents GetSecondDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents GetThirdDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents GetReportExplorerPanel As DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel
    Friend WithEvents GetFourthDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents GetFieldListPanel As DevExpress.XtraReports.UserDesigner.FieldListDockPanel
    Friend WithEvents GetSixthDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents GetFourthDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents GetPropertyGridPanel As DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel
    Friend WithEvents GetFifthDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents GetReportGalleryPanel As DevExpress.XtraReports.UserDesigner.ReportGalleryDockPanel
    Friend WithEvents GetSecondDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer

    ''' <summary>
    ''' Load is raised once per form instance, before the window is first shown, so anything placed
    ''' here happens before the user can interact with the designer.
    ''' </summary>
    Private Sub HandleFormEvent(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
