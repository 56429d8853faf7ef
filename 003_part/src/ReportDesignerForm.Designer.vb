<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ReportDesignerForm
    Inherits DevExpress.XtraEditors.XtraForm

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraForm overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _designMdiController As DevExpress.XtraReports.UserDesigner.XRDesignMdiController
    Friend WithEvents _designBarManager As DevExpress.XtraReports.UserDesigner.XRDesignBarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _designBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents _fileMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _newFileItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _openFileItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _saveFileItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _saveAllItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _closeFileItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _printItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _printPreviewItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _pageSetupItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _editMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _undoItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _redoItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _cutItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _copyItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _pasteItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _deleteItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _selectAllItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _viewMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _reportTabButtonsListItem As DevExpress.XtraReports.UserDesigner.BarReportTabButtonsListItem
    Friend WithEvents _toolbarsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _toolbarsListItem As DevExpress.XtraReports.UserDesigner.XRBarToolbarsListItem
    Friend WithEvents _panelsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _dockPanelsListItem As DevExpress.XtraReports.UserDesigner.BarDockPanelsListItem
    Friend WithEvents _formatMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _foreColorItem As DevExpress.XtraReports.UserDesigner.CommandColorBarItem
    Friend WithEvents _backColorItem As DevExpress.XtraReports.UserDesigner.CommandColorBarItem
    Friend WithEvents _alignMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _alignLeftItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _alignRightItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _alignTopItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _sizeMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _sameWidthItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _sameHeightItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _sameSizeItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _bringToFrontItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _insertBandItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertControlItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertTableItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertChartItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertPageBreakItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertParameterItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _insertSubreportItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _tableMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _alignTextLeftItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _alignTextCenterItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _alignTextRightItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _alignTextJustifyItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _wizardMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _reportWizardItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _labelWizardItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _crossTabWizardItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _chartWizardItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _toolsMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _optionsItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _scriptsItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _bindingItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _previewItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _helpMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _helpItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _aboutItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _windowMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _cascadeItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _tileItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _zoomMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _showGridItem As DevExpress.XtraReports.UserDesigner.CommandBarCheckItem
    Friend WithEvents _zoomInItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _zoomOutItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _zoomDefaultItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _mdiChildrenListItem As DevExpress.XtraBars.BarMdiChildrenListItem
    Friend WithEvents _standardBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents _textFormattingBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents _recentlyUsedEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _recentlyUsedItemsComboBox As DevExpress.XtraReports.UserDesigner.RecentlyUsedItemsComboBox
    Friend WithEvents _fontNameEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents _fontNameComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents _alignmentBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents _secondaryBar As DevExpress.XtraReports.UserDesigner.DesignBar
    Friend WithEvents _statusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _barCommandItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _zoomBarItem As DevExpress.XtraReports.UserDesigner.XRZoomBarEditItem
    Friend WithEvents _secondRepositoryComboBox As DevExpress.XtraReports.UserDesigner.DesignRepositoryItemComboBox
    Friend WithEvents _rulerItem As DevExpress.XtraReports.UserDesigner.CommandBarItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockManager As DevExpress.XtraReports.UserDesigner.XRDesignDockManager
    Friend WithEvents _firstDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents _groupAndSortPanel As DevExpress.XtraReports.UserDesigner.GroupAndSortDockPanel
    Friend WithEvents _designContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents _errorListPanel As DevExpress.XtraReports.UserDesigner.ErrorListDockPanel
    Friend WithEvents _errorListContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents _outlinePanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents _searchPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents _reportExplorerPanel As DevExpress.XtraReports.UserDesigner.ReportExplorerDockPanel
    Friend WithEvents _reportExplorerContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents _fieldListPanel As DevExpress.XtraReports.UserDesigner.FieldListDockPanel
    Friend WithEvents _fieldListContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents _fourthDockPanel As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents _propertyGridPanel As DevExpress.XtraReports.UserDesigner.PropertyGridDockPanel
    Friend WithEvents _fifthDesignContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
    Friend WithEvents _reportGalleryPanel As DevExpress.XtraReports.UserDesigner.ReportGalleryDockPanel
    Friend WithEvents _reportGalleryContainer As DevExpress.XtraReports.UserDesigner.DesignControlContainer
End Class
