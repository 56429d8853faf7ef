' Declares the controls of a DevExpress form that hosts an end-user report designer: design bars
' and bar items, four bar dock controls, a designer dock manager, and dock panels. Six of the
' designer-specific panels are each paired with a DesignControlContainer field that holds that
' panel's content. The form's Load event is wired to one handler with an empty body.
Partial Class ReportDesignerForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' WithEvents lets any method in this class bind to these controls' events through a Handles
    ''' clause, and Friend makes them reachable from anywhere in the same assembly.
    ''' </summary>
    Friend WithEvents fontNameComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents alignmentBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents secondaryBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents statusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents barCommandItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents zoomBarItem As DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem
    Friend WithEvents secondRepositoryComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents rulerItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    ''' <summary>
    ''' These four BarDockControl fields mark the top, bottom, left and right edges of the form
    ''' where bars can dock.
    ''' </summary>
    Friend WithEvents topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents dockManager As DevExpress.XtraReports.UserDesigner.XRDesignDockManager
    ''' <summary>
    ''' This field uses the general DockPanel type rather than a designer-specific panel type, and
    ''' no container field is paired with it.
    ''' </summary>
    Friend WithEvents firstDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents groupAndSortPanel As DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel
    Friend WithEvents designContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents errorListPanel As DevExpress.XtraReports.UserDesigner.ErrorListDockPanel
    Friend WithEvents errorListContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents outlinePanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents searchPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents reportExplorerPanel As DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel
    Friend WithEvents reportExplorerContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents fieldListPanel As DevExpress.XtraReports.UserDesigner.FieldListDockPanel
    Friend WithEvents fieldListContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents fourthDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents propertyGridPanel As DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel
    Friend WithEvents fifthDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents reportGalleryPanel As DevExpress.XtraReports.UserDesigner.ReportGalleryDockPanel
    Friend WithEvents reportGalleryContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer

    ''' <summary>
    ''' Because it handles MyBase.Load, this runs when the form loads; with an empty body it adds
    ''' nothing to that step.
    ''' </summary>
    Private Sub HandleFormEvent(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
