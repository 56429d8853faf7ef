Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class DataEntryForm2
    Inherits XtraForm

    Private _queryText As String = CallerVerifier.GetString2(-1144242247)
    Private _controls As New List(Of Control)
    Private _keyList As New List(Of String)
    Private KeyFieldNames As New List(Of String)
    Private KeyFieldValues As New List(Of String)
    Private SaveCompleted As Boolean = False
    Private _gridControl As GridControl
    Private _autoClose As Boolean = True
    Private TableName As String = CallerVerifier.GetString2(-1144405830)
    Private MainColumnLists As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' The main and child key field names come from the same GetString2 argument.
    ''' </summary>
    Private MainKeyFieldName As String = CallerVerifier.GetString2(-1144101327)
    Private MainValueBuffer As New List(Of String)
    Private MainUpdateKeys As New List(Of String)
    Private MainDeletedKeys As New List(Of String)
    Private MainFieldList As New List(Of String)
    Private SaveParameters As New List(Of String)
    Private MainParameterNames As New List(Of String)
    Private MainTypeNames As New List(Of String)
    Public LookupEdit1 As New RepositoryItemLookUpEdit
    Public LookupEdit2 As New RepositoryItemLookUpEdit
    Public LookupEdit3 As New RepositoryItemLookUpEdit
    Private ChildTableName As String = CallerVerifier.GetString2(-1142040745)
    Private ChildKeyFieldName As String = CallerVerifier.GetString2(-1144101327)
    Private ChildValueBuffer As New List(Of String)
    Private ChildUpdateKeys As New List(Of String)
    Private DeletedKeys As New List(Of String)
    Private ChildFieldList As New List(Of String)
    Private _changedFields As New List(Of String)
    Private ChildParameterNames As New List(Of String)
    Private ChildTypeNames As New List(Of String)
    Private _footerLookup As New RepositoryItemLookUpEdit
    Private ClearOnSave As Boolean = False
    Private _isAdmin As Boolean = False
    Private _closeConfirmed As Boolean = False

    ''' <summary>
    ''' Arguments are only stored here and nothing is loaded. Every parent-form argument may be
    ''' Nothing, and recordId defaults to 0, so code that uses these fields must check them first.
    ''' </summary>
    Public Sub New(ByVal forceSynchronization As Boolean,
                    Optional ByVal recordId As Integer = 0,
                    Optional ByVal hasParentOffset As Boolean = False,
                    Optional ByVal ownerForm As Form = Nothing,
                    Optional ByVal gridControl As GridControl = Nothing,
                    Optional ByVal filterText As String = "",
                    Optional ByVal statusLabel As ToolStripLabel = Nothing,
                    Optional ByVal gridView As GridView = Nothing,
                    Optional ByVal lookupSelector As SearchLookUpEdit = Nothing,
                    Optional ByVal searchValue As String = "Id")
        ' This call is required by the designer.
        InitializeComponent()
        ' InitializeComponent runs before these assignments, so designer code cannot see any of
        ' these values yet.
        ForceSync = forceSynchronization
        _recordId = recordId
        ' The column to search on is "Id" unless the caller passes another name.
        SearchText = searchValue
        _lookupSelector = lookupSelector
        _hasParentOffset = hasParentOffset
        _ownerForm = ownerForm
        _gridControl = gridControl
        _filterText2 = filterText
        _statusLabel2 = statusLabel
        _gridView = gridView
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only when disposing is True, not during finalization, and only
        ' if it was created.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call always runs so the form's own resources are released even without a
        ' container.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.GetLookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetDateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me.startDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.emailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetXtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.attachButton = New DevExpress.XtraEditors.SimpleButton()
        Me.attachmentsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.removeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.typeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.uploadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.statusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.exportPdfButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPrimaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.streetTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.streetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.houseNumberTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.houseNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.lookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.lookupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetXtraTabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.additionalTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.summaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.mailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.headerLabel = New System.Windows.Forms.Label()
        Me.infoLabel = New System.Windows.Forms.Label()
        Me.GetDateEdit2 = New DevExpress.XtraEditors.DateEdit()
        Me.dueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.dateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.minAmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.maxAmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.minAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.maxAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.totalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.resetFilterButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.filterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.moreMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.sortAscButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.sortDescButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.groupButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ungroupButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.sortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.exportExcelButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.gridTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._gridTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me._gridGroup = New DevExpress.XtraEditors.GroupControl()
        Me._gridPanel = New DevExpress.XtraEditors.PanelControl()
        Me._gridRefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me._gridPrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetMainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetMainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._historyTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._historyGroup = New DevExpress.XtraEditors.GroupControl()
        Me._historyPanel = New DevExpress.XtraEditors.PanelControl()
        Me._historyRefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyCloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me._historyGrid = New DevExpress.XtraGrid.GridControl()
        Me.GetSecondGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._historyFilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._historyFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me._historySearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._detailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetTextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me._detailLabel = New DevExpress.XtraEditors.LabelControl()
        Me._detailValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetDifferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._detailSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me._detailStatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._detailStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me._detailCancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me._validationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider()
        Me.GetPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.GetSeventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._vatLabel = New DevExpress.XtraEditors.LabelControl()
        Me._licenseLabel = New DevExpress.XtraEditors.LabelControl()
        Me._websiteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._faxLabel = New DevExpress.XtraEditors.LabelControl()
        Me._websiteLabel = New DevExpress.XtraEditors.LabelControl()
        Me._bankTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._ibanTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._bankLabel = New DevExpress.XtraEditors.LabelControl()
        Me._swiftTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._swiftLabel = New DevExpress.XtraEditors.LabelControl()
        Me._closeButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetToggleItem = New DevExpress.XtraEditors.CheckEdit()
        Me._gridContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me._copyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._commitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._deleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._contextSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me._contextRefreshMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._okButton = New DevExpress.XtraEditors.SimpleButton()
        Me._cancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me._commentLabel = New DevExpress.XtraEditors.LabelControl()
        Me._commentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._expiryLabel = New DevExpress.XtraEditors.LabelControl()
        Me._expiryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._reportsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me._reportButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.detailGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.categoryLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetNameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.firstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.firstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.secondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.secondEdit = New DevExpress.XtraEditors.TextEdit()
        Me.secondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorStatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.sectorStatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.fourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.sectorCloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.fifthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.fourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.sectorSizeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFourthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.fourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.fifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.eighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.fifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorEmailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.eighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ninthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLastDateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sectorPhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetTenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.eleventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetEighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ninthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.isActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.reportButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.toolsMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.GetCountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.keywordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.balanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.balanceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.countryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCodeLookUpEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.unitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.importButton = New DevExpress.XtraEditors.SimpleButton()
        Me.limitTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.optionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.applyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.optionCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.viewMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.showButton = New DevExpress.XtraEditors.SimpleButton()
        Me.documentButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.aliasTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.aliasLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSourceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.sourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.detailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.noteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.noteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.settingsButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.recordButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.pauseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.recordButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.recordButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.recordButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.loadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.trayOpenMenuItem = New ToolStripMenuItem()
        Me.recordButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.extraLabel = New DevExpress.XtraEditors.LabelControl()
        Me.extraTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.filterMenuItem = New DevExpress.XtraBars.BarSubItem()
        Me.filterAllButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.filterNoneButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.filterInvertButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.searchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.searchResultLabel = New DevExpress.XtraEditors.LabelControl()
        Me.regionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.regionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.regionButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.regionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.zoneButton = New DevExpress.XtraEditors.SimpleButton()
        Me.zoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetDirectorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.sectorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.sectorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCompanyLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._barManager = New DevExpress.XtraBars.BarManager()
        Me._mainBar = New DevExpress.XtraBars.Bar()
        Me._saveButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._printButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._exportButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._refreshButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._filterBar = New DevExpress.XtraBars.Bar()
        Me._clearFilterButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._applyFilterButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._activeCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._topDock = New DevExpress.XtraBars.BarDockControl()
        Me._bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me._leftDock = New DevExpress.XtraBars.BarDockControl()
        Me._rightDock = New DevExpress.XtraBars.BarDockControl()
        Me._statusItem = New DevExpress.XtraBars.BarStaticItem()
        Me._selectionCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._recordCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me._userItem = New DevExpress.XtraBars.BarStaticItem()
        Me._dateItem = New DevExpress.XtraBars.BarStaticItem()
        Me._newRecordButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._deleteButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._copyButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._searchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._searchLabel = New DevExpress.XtraEditors.LabelControl()
        Me._codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._codeLabel = New DevExpress.XtraEditors.LabelControl()
        Me._nameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._nameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpBox = New DevExpress.XtraEditors.LookUpEdit()
        Me._categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me._browseButton = New DevExpress.XtraEditors.SimpleButton()
        Me._pathTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._pathLabel = New DevExpress.XtraEditors.LabelControl()
        Me._openButton = New DevExpress.XtraEditors.SimpleButton()
        Me._descriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._ownerLabel = New DevExpress.XtraEditors.LabelControl()
        Me._noteLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me._generalTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._detailsTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me._notesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TextBox6 = New DevExpress.XtraEditors.TextEdit()
        Me._referenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me._quantityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._quantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me._priceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._priceLabel = New DevExpress.XtraEditors.LabelControl()
        Me._totalTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._totalLabel = New DevExpress.XtraEditors.LabelControl()
        Me._taxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._taxLabel = New DevExpress.XtraEditors.LabelControl()
        Me._currencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me._currencyTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._rateLabel = New DevExpress.XtraEditors.LabelControl()
        Me._calculateButton = New DevExpress.XtraEditors.SimpleButton()
        Me._resetButton = New DevExpress.XtraEditors.SimpleButton()
        Me._groupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._referenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._editMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me._limitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._mainBar, Me._filterBar})
        Me._barManager.DockControls.Add(Me._topDock)
        Me._barManager.DockControls.Add(Me._bottomDock)
        Me._barManager.DockControls.Add(Me._leftDock)
        Me._barManager.DockControls.Add(Me._rightDock)
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ButtonItem5, Me.exportPdfButtonItem, Me.resetFilterButtonItem, Me.moreMenuItem, Me.sortAscButtonItem, Me.sortDescButtonItem, _
            Me.groupButtonItem, Me.ungroupButtonItem, Me.exportExcelButtonItem, Me._closeButtonItem, Me._reportsMenuItem, Me._reportButtonItem2, _
            Me.reportButtonItem, Me.toolsMenuItem, Me.optionCheckItem, Me.viewMenuItem, Me.documentButtonItem, Me.settingsButtonItem, _
            Me.filterMenuItem, Me.filterAllButtonItem, Me.filterNoneButtonItem, Me.filterInvertButtonItem, Me.regionButtonItem, Me._saveButtonItem, _
            Me._printButtonItem, Me._exportButtonItem, Me._refreshButtonItem, Me._clearFilterButtonItem, Me._applyFilterButtonItem, Me._statusItem, _
            Me._recordCountItem, Me._userItem, Me._dateItem, Me._newRecordButtonItem, Me._deleteButtonItem, Me._copyButtonItem})
        Me._barManager.Form = Me
        Me._mainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.exportPdfButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.resetFilterButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.moreMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.sortAscButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.sortDescButtonItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.groupButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ungroupButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.exportExcelButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._closeButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._reportsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._reportButtonItem2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.reportButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.toolsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.optionCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.viewMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.documentButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.settingsButtonItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.filterMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterAllButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterNoneButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.filterInvertButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.regionButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._saveButtonItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._printButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._exportButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._refreshButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._clearFilterButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._applyFilterButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._statusItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._recordCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me._userItem), New DevExpress.XtraBars.LinkPersistInfo(Me._dateItem), New DevExpress.XtraBars.LinkPersistInfo(Me._newRecordButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._deleteButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me._copyButtonItem)})
        Me._topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me._topDock.Manager = Me._barManager
        Me._bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._bottomDock.Manager = Me._barManager
        Me._leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me._leftDock.Manager = Me._barManager
        Me._rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me._rightDock.Manager = Me._barManager
        Me._mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetXtraTabPage2, Me.GetXtraTabPage4, Me.additionalTabPage, Me.gridTabPage, Me._gridTabPage2, Me._historyTabPage, Me._generalTabPage, Me._detailsTabPage2})
        Me.GetMainGrid.MainView = Me.GetMainGridView
        Me.GetMainGridView.GridControl = Me.GetMainGrid
        Me._historyGrid.MainView = Me.GetSecondGridView
        Me.GetSecondGridView.GridControl = Me._historyGrid
        Me._gridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me._copyMenuItem, Me._commitMenuItem, Me._deleteMenuItem, Me._contextSeparator, Me._contextRefreshMenuItem, Me.trayOpenMenuItem, Me._editMenuItem})
        Me.GetLookUpEdit2.Name = "regionLookUp"
        Me.GetDateEdit3.Name = "startDateEdit"
        Me.startDateLabel.Name = "startDateLabel"
        Me.GetTextEdit4.Name = "phoneTextEdit"
        Me.GetLookUpEdit1.Name = "countryLookUp"
        Me.GetTextEdit1.Name = "emailTextEdit"
        Me.emailLabel.Name = "emailLabel"
        Me.attachButton.Name = "attachButton"
        Me.attachmentsLabel.Name = "attachmentsLabel"
        Me.GetLookUpEdit4.Name = "typeLookUp"
        Me.removeButton.Name = "removeButton"
        Me.typeLabel.Name = "typeLabel"
        Me.GetLookUpEdit5.Name = "statusLookUp"
        Me.uploadButton.Name = "uploadButton"
        Me.statusLabel.Name = "statusLabel"
        Me.GetLookUpEdit3.Name = "priorityLookUp"
        Me.GetTextEdit5.Name = "zipTextEdit"
        Me.GetPrimaryTextEdit.Name = "cityTextEdit"
        Me.cityLabel.Name = "cityLabel"
        Me.streetTextEdit.Name = "streetTextEdit"
        Me.streetLabel.Name = "streetLabel"
        Me.houseNumberTextEdit.Name = "houseNumberTextEdit"
        Me.houseNumberLabel.Name = "houseNumberLabel"
        Me.lookupButton.Name = "lookupButton"
        Me.lookupLabel.Name = "lookupLabel"
        Me.GetLookUpEdit6.Name = "provinceLookUp"
        Me.GetGroupControl2.Name = "mainGroup"
        Me.summaryButton.Name = "summaryButton"
        Me.mailButton.Name = "mailButton"
        Me.headerLabel.Name = "headerLabel"
        Me.infoLabel.Name = "infoLabel"
        Me.GetDateEdit2.Name = "endDateEdit"
        Me.dueDateEdit.Name = "dueDateEdit"
        Me.dateLabel.Name = "dateLabel"
        Me.minAmountTextEdit.Name = "minAmountTextEdit"
        Me.maxAmountTextEdit.Name = "maxAmountTextEdit"
        Me.minAmountLabel.Name = "minAmountLabel"
        Me.maxAmountLabel.Name = "maxAmountLabel"
        Me.totalTextEdit.Name = "totalTextEdit"
        Me.filterGroup.Name = "filterGroup"
        Me.GetLookUpEdit7.Name = "sortLookUp"
        Me.sortLabel.Name = "sortLabel"
        Me._gridGroup.Name = "_gridGroup"
        Me._gridPanel.Name = "_gridPanel"
        Me._gridRefreshButton.Name = "_gridRefreshButton"
        Me._gridExportButton.Name = "_gridExportButton"
        Me._gridPrintButton.Name = "_gridPrintButton"
        Me._historyGroup.Name = "_historyGroup"
        Me._historyPanel.Name = "_historyPanel"
        Me._historyRefreshButton.Name = "_historyRefreshButton"
        Me._historyExportButton.Name = "_historyExportButton"
        Me._historyCloseButton.Name = "_historyCloseButton"
        Me._historyFilterLookUp.Name = "_historyFilterLookUp"
        Me._historyFilterLabel.Name = "_historyFilterLabel"
        Me._historySearchTextEdit.Name = "_historySearchTextEdit"
        Me._detailGroup.Name = "_detailGroup"
        Me.GetTextEdit9.Name = "_detailTextEdit"
        Me._detailLabel.Name = "_detailLabel"
        Me._detailValueLabel.Name = "_detailValueLabel"
        Me.GetDifferenceTextEdit.Name = "_detailNoteTextEdit"
        Me._detailSaveButton.Name = "_detailSaveButton"
        Me._detailStatusLookUp.Name = "_detailStatusLookUp"
        Me._detailStatusLabel.Name = "_detailStatusLabel"
        Me._detailCancelButton.Name = "_detailCancelButton"
        Me.GetPicture.Name = "_logoPicture"
        Me.GetSeventhTextEdit.Name = "_licenseTextEdit"
        Me.GetSixthTextEdit.Name = "_vatTextEdit"
        Me._vatLabel.Name = "_vatLabel"
        Me._licenseLabel.Name = "_licenseLabel"
        Me._websiteTextEdit.Name = "_websiteTextEdit"
        Me._faxTextEdit.Name = "_faxTextEdit"
        Me._faxLabel.Name = "_faxLabel"
        Me._websiteLabel.Name = "_websiteLabel"
        Me._bankTextEdit.Name = "_bankTextEdit"
        Me._ibanTextEdit.Name = "_ibanTextEdit"
        Me._bankLabel.Name = "_bankLabel"
        Me._swiftTextEdit.Name = "_swiftTextEdit"
        Me._swiftLabel.Name = "_swiftLabel"
        Me.GetToggleItem.Name = "_activeCheckEdit"
        Me._okButton.Name = "_okButton"
        Me._cancelButton.Name = "_cancelButton"
        Me._commentLabel.Name = "_commentLabel"
        Me._commentTextEdit.Name = "_commentTextEdit"
        Me._expiryLabel.Name = "_expiryLabel"
        Me._expiryTextEdit.Name = "_expiryTextEdit"
        Me.detailGroup2.Name = "detailGroup2"
        Me.categoryLabel2.Name = "categoryLabel2"
        Me.GetNameTextEdit.Name = "nameEdit"
        Me.firstButton.Name = "firstButton"
        Me.firstLabel.Name = "firstLabel"
        Me.GetSecondLookUp.Name = "secondLookUp"
        Me.secondLabel.Name = "secondLabel"
        Me.secondEdit.Name = "secondEdit"
        Me.secondButton.Name = "secondButton"
        Me.sectorStatusLabel.Name = "sectorStatusLabel"
        Me.sectorStatusLookUp.Name = "sectorStatusLookUp"
        Me.fourthLabel.Name = "fourthLabel"
        Me.GetTextEdit8.Name = "sectorRegionTextEdit"
        Me.sectorCloseButton.Name = "sectorCloseButton"
        Me.fifthLabel.Name = "fifthLabel"
        Me.fourthLookUp.Name = "fourthLookUp"
        Me.sectorSizeLabel.Name = "sectorSizeLabel"
        Me.GetFourthTextEdit.Name = "fourthEdit"
        Me.fourthButton.Name = "fourthButton"
        Me.sectorDateLabel.Name = "sectorDateLabel"
        Me.fifthLookUp.Name = "fifthLookUp"
        Me.eighthLabel.Name = "eighthLabel"
        Me.GetFifthTextEdit.Name = "fifthEdit"
        Me.fifthButton.Name = "fifthButton"
        Me.sectorExportButton.Name = "sectorExportButton"
        Me.sectorEmailButton.Name = "sectorEmailButton"
        Me.eighthButton.Name = "eighthButton"
        Me.ninthLabel.Name = "ninthLabel"
        Me.GetLastDateTextEdit.Name = "sectorFaxTextEdit"
        Me.sectorPhoneLabel.Name = "sectorPhoneLabel"
        Me.GetTenthTextEdit.Name = "sectorPhoneTextEdit"
        Me.eleventhLabel.Name = "eleventhLabel"
        Me.GetEighthTextEdit.Name = "eighthEdit"
        Me.ninthButton.Name = "ninthButton"
        Me.sectorInfoButton.Name = "sectorInfoButton"
        Me.isActiveCheck.Name = "isActiveCheck"
        Me.GetCountryEdit.Name = "keywordTextEdit"
        Me.keywordLabel.Name = "keywordLabel"
        Me.balanceLabel.Name = "balanceLabel"
        Me.balanceTextEdit.Name = "balanceTextEdit"
        Me.countryLabel.Name = "countryLabel"
        Me.GetCodeLookUpEdit.Name = "unitLookUp"
        Me.unitLabel.Name = "unitLabel"
        Me.importButton.Name = "importButton"
        Me.limitTextEdit.Name = "limitTextEdit"
        Me.optionCheckEdit.Name = "optionCheckEdit"
        Me.applyButton.Name = "applyButton"
        Me.showButton.Name = "showButton"
        Me.aliasTextEdit.Name = "aliasTextEdit"
        Me.aliasLabel.Name = "aliasLabel"
        Me.GetSourceTextEdit.Name = "sourceTextEdit"
        Me.sourceLabel.Name = "sourceLabel"
        Me.detailButton.Name = "detailButton"
        Me.noteTextEdit.Name = "noteTextEdit"
        Me.noteLabel.Name = "noteLabel"
        Me.recordButton1.Name = "recordButton1"
        Me.pauseButton.Name = "pauseButton"
        Me.recordButton3.Name = "recordButton3"
        Me.recordButton2.Name = "recordButton2"
        Me.recordButton5.Name = "recordButton5"
        Me.loadButton.Name = "loadButton"
        Me.recordButton7.Name = "recordButton7"
        Me.extraLabel.Name = "extraLabel"
        Me.extraTextEdit.Name = "extraTextEdit"
        Me.searchButton.Name = "searchButton"
        Me.searchResultLabel.Name = "searchResultLabel"
        Me.regionTextEdit.Name = "regionTextEdit"
        Me.regionButton.Name = "regionButton"
        Me.regionGroup.Name = "regionGroup"
        Me.zoneButton.Name = "zoneButton"
        Me.zoneLabel.Name = "zoneLabel"
        Me.GetDirectorLookUp.Name = "zoneLookUp"
        Me.sectorButton.Name = "sectorButton"
        Me.sectorLabel.Name = "sectorLabel"
        Me.GetCompanyLookUp.Name = "categoryLookUp"
        Me._searchTextEdit.Name = "_searchTextEdit"
        Me._searchLabel.Name = "_searchLabel"
        Me._codeTextEdit.Name = "_codeTextEdit"
        Me._codeLabel.Name = "_codeLabel"
        Me._nameTextEdit.Name = "_nameTextEdit"
        Me._nameLabel.Name = "_nameLabel"
        Me.LookUpBox.Name = "LookUpBox"
        Me._categoryLabel.Name = "_categoryLabel"
        Me._browseButton.Name = "_browseButton"
        Me._pathTextEdit.Name = "_pathTextEdit"
        Me._pathLabel.Name = "_pathLabel"
        Me._openButton.Name = "_openButton"
        Me._descriptionLabel.Name = "_descriptionLabel"
        Me.DescriptionTextEdit.Name = "_descriptionTextEdit"
        Me._ownerLabel.Name = "_ownerLabel"
        Me._noteLabel2.Name = "_noteLabel2"
        Me._notesMemo.Name = "_notesMemo"
        Me.TextBox6.Name = "TextBox6"
        Me._referenceLabel.Name = "_referenceLabel"
        Me._quantityTextEdit.Name = "_quantityTextEdit"
        Me._quantityLabel.Name = "_quantityLabel"
        Me._priceTextEdit.Name = "_priceTextEdit"
        Me._priceLabel.Name = "_priceLabel"
        Me._totalTextEdit2.Name = "_totalTextEdit2"
        Me._totalLabel.Name = "_totalLabel"
        Me._taxTextEdit.Name = "_taxTextEdit"
        Me._taxLabel.Name = "_taxLabel"
        Me._currencyLabel.Name = "_currencyLabel"
        Me._currencyTextEdit.Name = "_currencyTextEdit"
        Me._rateLabel.Name = "_rateLabel"
        Me._calculateButton.Name = "_calculateButton"
        Me._resetButton.Name = "_resetButton"
        Me._groupLookUp.Name = "_groupLookUp"
        Me._referenceTextEdit.Name = "_referenceTextEdit"
        Me._limitLabel.Name = "_limitLabel"
        Me.GetMainGrid.Name = "_mainGrid"
        Me._historyGrid.Name = "_historyGrid"
        Me._mainTabs.Name = "_mainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetLookUpEdit2, Me.GetDateEdit3, Me.startDateLabel, Me.GetTextEdit4, Me.GetLookUpEdit1, Me.GetTextEdit1, _
            Me.emailLabel, Me.attachButton, Me.attachmentsLabel, Me.GetLookUpEdit4, Me.removeButton, Me.typeLabel, _
            Me.GetLookUpEdit5, Me.uploadButton, Me.statusLabel, Me.GetLookUpEdit3, Me.GetTextEdit5, Me.GetPrimaryTextEdit, _
            Me.cityLabel, Me.streetTextEdit, Me.streetLabel, Me.houseNumberTextEdit, Me.houseNumberLabel, Me.lookupButton, _
            Me.lookupLabel, Me.GetLookUpEdit6, Me.GetGroupControl2, Me.summaryButton, Me.mailButton, Me.headerLabel, _
            Me.infoLabel, Me.GetDateEdit2, Me.dueDateEdit, Me.dateLabel, Me.minAmountTextEdit, Me.maxAmountTextEdit, _
            Me.minAmountLabel, Me.maxAmountLabel, Me.totalTextEdit, Me.filterGroup, Me.GetLookUpEdit7, Me.sortLabel, _
            Me._gridGroup, Me._gridPanel, Me._gridRefreshButton, Me._gridExportButton, Me._gridPrintButton, Me._historyGroup, _
            Me._historyPanel, Me._historyRefreshButton, Me._historyExportButton, Me._historyCloseButton, Me._historyFilterLookUp, Me._historyFilterLabel, _
            Me._historySearchTextEdit, Me._detailGroup, Me.GetTextEdit9, Me._detailLabel, Me._detailValueLabel, Me.GetDifferenceTextEdit, _
            Me._detailSaveButton, Me._detailStatusLookUp, Me._detailStatusLabel, Me._detailCancelButton, Me.GetPicture, Me.GetSeventhTextEdit, _
            Me.GetSixthTextEdit, Me._vatLabel, Me._licenseLabel, Me._websiteTextEdit, Me._faxTextEdit, Me._faxLabel, _
            Me._websiteLabel, Me._bankTextEdit, Me._ibanTextEdit, Me._bankLabel, Me._swiftTextEdit, Me._swiftLabel, _
            Me.GetToggleItem, Me._okButton, Me._cancelButton, Me._commentLabel, Me._commentTextEdit, Me._expiryLabel, _
            Me._expiryTextEdit, Me.detailGroup2, Me.categoryLabel2, Me.GetNameTextEdit, Me.firstButton, Me.firstLabel, _
            Me.GetSecondLookUp, Me.secondLabel, Me.secondEdit, Me.secondButton, Me.sectorStatusLabel, Me.sectorStatusLookUp, _
            Me.fourthLabel, Me.GetTextEdit8, Me.sectorCloseButton, Me.fifthLabel, Me.fourthLookUp, Me.sectorSizeLabel, _
            Me.GetFourthTextEdit, Me.fourthButton, Me.sectorDateLabel, Me.fifthLookUp, Me.eighthLabel, Me.GetFifthTextEdit, _
            Me.fifthButton, Me.sectorExportButton, Me.sectorEmailButton, Me.eighthButton, Me.ninthLabel, Me.GetLastDateTextEdit, _
            Me.sectorPhoneLabel, Me.GetTenthTextEdit, Me.eleventhLabel, Me.GetEighthTextEdit, Me.ninthButton, Me.sectorInfoButton, _
            Me.isActiveCheck, Me.GetCountryEdit, Me.keywordLabel, Me.balanceLabel, Me.balanceTextEdit, Me.countryLabel, _
            Me.GetCodeLookUpEdit, Me.unitLabel, Me.importButton, Me.limitTextEdit, Me.optionCheckEdit, Me.applyButton, _
            Me.showButton, Me.aliasTextEdit, Me.aliasLabel, Me.GetSourceTextEdit, Me.sourceLabel, Me.detailButton, _
            Me.noteTextEdit, Me.noteLabel, Me.recordButton1, Me.pauseButton, Me.recordButton3, Me.recordButton2, _
            Me.recordButton5, Me.loadButton, Me.recordButton7, Me.extraLabel, Me.extraTextEdit, Me.searchButton, _
            Me.searchResultLabel, Me.regionTextEdit, Me.regionButton, Me.regionGroup, Me.zoneButton, Me.zoneLabel, _
            Me.GetDirectorLookUp, Me.sectorButton, Me.sectorLabel, Me.GetCompanyLookUp, Me._searchTextEdit, Me._searchLabel, _
            Me._codeTextEdit, Me._codeLabel, Me._nameTextEdit, Me._nameLabel, Me.LookUpBox, Me._categoryLabel, _
            Me._browseButton, Me._pathTextEdit, Me._pathLabel, Me._openButton, Me._descriptionLabel, Me.DescriptionTextEdit, _
            Me._ownerLabel, Me._noteLabel2, Me._notesMemo, Me.TextBox6, Me._referenceLabel, Me._quantityTextEdit, _
            Me._quantityLabel, Me._priceTextEdit, Me._priceLabel, Me._totalTextEdit2, Me._totalLabel, Me._taxTextEdit, _
            Me._taxLabel, Me._currencyLabel, Me._currencyTextEdit, Me._rateLabel, Me._calculateButton, Me._resetButton, _
            Me._groupLookUp, Me._referenceTextEdit, Me._limitLabel, Me.GetMainGrid, Me._historyGrid, Me._mainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._topDock)
        Me.Controls.Add(Me._bottomDock)
        Me.Controls.Add(Me._leftDock)
        Me.Controls.Add(Me._rightDock)
        Me.Name = "DataEntryForm2"
        Me.ResumeLayout(False)
    End Sub
End Class
