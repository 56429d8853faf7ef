Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class ConfigurationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    Private _caption As String = CallerVerifier.GetString2(-1144281412)
    Private _controls As New List(Of Control)
    Private _keys As New List(Of String)

    ''' <summary>
    ''' Grid, view and page key are optional; when omitted, _gridControl and _gridView stay Nothing.
    ''' The limit is stored as given, with no range check.
    ''' </summary>
    Public Sub New(allowMultiple As Boolean, limit As Integer, Optional keyColumn As String = "Id", Optional pageIndex As Integer = 0, Optional gridControl As GridControl = Nothing, Optional gridView As GridView = Nothing, Optional pageKey As String = "")
        InitializeComponent()
        _gridControl = gridControl
        _gridView = gridView
        _currentPageKey = pageKey
        _allowMultiple = allowMultiple
        _limit = limit
        ' The key column, "Id" by default, is kept in _currentUser.
        _currentUser = keyColumn
        _pageIndex = pageIndex
    End Sub

    ''' <summary>
    ''' Clean up any resources being used.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the designer container is disposed here; a grid passed to the constructor is left
        ' to its owner.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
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
        Me._groupFilterOptions = New DevExpress.XtraEditors.GroupControl()
        Me._buttonReset = New DevExpress.XtraEditors.SimpleButton()
        Me._textFilterLimit = New DevExpress.XtraEditors.TextEdit()
        Me._labelFilterLimit = New DevExpress.XtraEditors.LabelControl()
        Me._labelFilterSort = New DevExpress.XtraEditors.LabelControl()
        Me._comboSort = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetCheckEdit01 = New DevExpress.XtraEditors.CheckEdit()
        Me._spinCount = New DevExpress.XtraEditors.SpinEdit()
        Me._labelCount = New Label()
        Me._labelRowCount = New DevExpress.XtraEditors.LabelControl()
        Me._memoDescription = New DevExpress.XtraEditors.MemoEdit()
        Me.GetOwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelLanguage = New DevExpress.XtraEditors.LabelControl()
        Me._checkNotify = New DevExpress.XtraEditors.CheckEdit()
        Me._labelTheme = New DevExpress.XtraEditors.LabelControl()
        Me.SecondOwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._tabPageOptions = New DevExpress.XtraTab.XtraTabPage()
        Me._checkOptionOne = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionTwo = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionThree = New DevExpress.XtraEditors.CheckEdit()
        Me.GetLookUpEdit03 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelFormat = New DevExpress.XtraEditors.LabelControl()
        Me._buttonBrowse = New DevExpress.XtraEditors.SimpleButton()
        Me._groupPaths = New DevExpress.XtraEditors.GroupControl()
        Me._checkOptionFour = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionFive = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionSix = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionSeven = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionEight = New DevExpress.XtraEditors.CheckEdit()
        Me._checkOptionNine = New DevExpress.XtraEditors.CheckEdit()
        Me._labelPathHint = New DevExpress.XtraEditors.LabelControl()
        Me._checkOptionTen = New DevExpress.XtraEditors.CheckEdit()
        Me._labelPathLabel = New DevExpress.XtraEditors.LabelControl()
        Me._textHost = New DevExpress.XtraEditors.TextEdit()
        Me._textPort = New DevExpress.XtraEditors.TextEdit()
        Me._textUser = New DevExpress.XtraEditors.TextEdit()
        Me._textPassword = New DevExpress.XtraEditors.TextEdit()
        Me._textDatabase = New DevExpress.XtraEditors.TextEdit()
        Me._textTimeout = New DevExpress.XtraEditors.TextEdit()
        Me._textRetryCount = New DevExpress.XtraEditors.TextEdit()
        Me._comboFormat = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboEncoding = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboUnit = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboMode = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboTimeZone = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._comboCurrency = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._labelUnit = New DevExpress.XtraEditors.LabelControl()
        Me._comboSeverity = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._labelSeverity = New DevExpress.XtraEditors.LabelControl()
        Me._buttonSave = New DevExpress.XtraEditors.SimpleButton()
        Me._labelStatusMessage = New Label()
        Me._buttonCancel = New DevExpress.XtraEditors.SimpleButton()
        Me._textSubject = New DevExpress.XtraEditors.TextEdit()
        Me._buttonTest = New DevExpress.XtraEditors.SimpleButton()
        Me._labelTestResult = New Label()
        Me._buttonCopy = New DevExpress.XtraEditors.SimpleButton()
        Me._textTemplate = New DevExpress.XtraEditors.TextEdit()
        Me._buttonPreview = New DevExpress.XtraEditors.SimpleButton()
        Me._labelPreview = New Label()
        Me._buttonClearAll = New DevExpress.XtraEditors.SimpleButton()
        Me._textEmail = New DevExpress.XtraEditors.TextEdit()
        Me._buttonDelete = New DevExpress.XtraEditors.SimpleButton()
        Me._labelEmail = New Label()
        Me._textSender = New DevExpress.XtraEditors.TextEdit()
        Me._textReplyTo = New DevExpress.XtraEditors.TextEdit()
        Me._labelReplyTo = New Label()
        Me._textServer = New DevExpress.XtraEditors.TextEdit()
        Me._textAlias = New DevExpress.XtraEditors.TextEdit()
        Me._labelAlias = New Label()
        Me._textLocation = New DevExpress.XtraEditors.TextEdit()
        Me._textComment = New DevExpress.XtraEditors.TextEdit()
        Me._labelComment = New Label()
        Me._textUrl = New DevExpress.XtraEditors.TextEdit()
        Me._textKey = New DevExpress.XtraEditors.TextEdit()
        Me._textToken = New DevExpress.XtraEditors.TextEdit()
        Me._textSecret = New DevExpress.XtraEditors.TextEdit()
        Me._textRegion = New DevExpress.XtraEditors.TextEdit()
        Me._labelRegion = New DevExpress.XtraEditors.LabelControl()
        Me._textCustom = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarManager = New DevExpress.XtraBars.BarManager()
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.ColumnCheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.InfoLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PathCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SheetLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeStartEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RangeSeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeEndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.PageTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.FirstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.RefreshBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ActiveCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OptionsLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterToggle = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterOptionCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterSourceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilterSourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ThirdTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdToggle = New DevExpress.XtraEditors.CheckEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchOptionCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me._barManager = New DevExpress.XtraBars.BarManager()
        Me._barButtonOpen = New DevExpress.XtraBars.BarButtonItem()
        Me._mainBar2 = New DevExpress.XtraBars.Bar()
        Me._statusBar2 = New DevExpress.XtraBars.Bar()
        Me._barButtonClose = New DevExpress.XtraBars.BarButtonItem()
        Me._barDockTop = New DevExpress.XtraBars.BarDockControl()
        Me._barDockBottom = New DevExpress.XtraBars.BarDockControl()
        Me._barDockLeft = New DevExpress.XtraBars.BarDockControl()
        Me._barDockRight = New DevExpress.XtraBars.BarDockControl()
        Me._barButtonSave = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonPrint = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonExport = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonHelp = New DevExpress.XtraBars.BarButtonItem()
        Me._repositoryCheckEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._repositoryCheckEdit2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._barStaticStatus = New DevExpress.XtraBars.BarStaticItem()
        Me._barStaticUser = New DevExpress.XtraBars.BarStaticItem()
        Me._labelTitle = New DevExpress.XtraEditors.LabelControl()
        Me._textTitle = New DevExpress.XtraEditors.TextEdit()
        Me._labelName = New DevExpress.XtraEditors.LabelControl()
        Me._labelCode = New DevExpress.XtraEditors.LabelControl()
        Me._labelDate = New DevExpress.XtraEditors.LabelControl()
        Me._labelOwner = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLookUpEdit02 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpSubtype = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpStatus = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelAmount = New DevExpress.XtraEditors.LabelControl()
        Me._textAmount = New DevExpress.XtraEditors.TextEdit()
        Me._labelReference = New DevExpress.XtraEditors.LabelControl()
        Me._textReference = New DevExpress.XtraEditors.TextEdit()
        Me._checkActive = New DevExpress.XtraEditors.CheckEdit()
        Me._checkArchived = New DevExpress.XtraEditors.CheckEdit()
        Me._textNotes = New DevExpress.XtraEditors.TextEdit()
        Me._labelNotes = New DevExpress.XtraEditors.LabelControl()
        Me._labelPriority = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpPriority = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelContact = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpContact = New DevExpress.XtraEditors.LookUpEdit()
        Me._groupGeneral = New DevExpress.XtraEditors.GroupControl()
        Me._groupDetails = New DevExpress.XtraEditors.GroupControl()
        Me._lookUpOwnerGroup = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelOwnerGroup = New DevExpress.XtraEditors.LabelControl()
        Me._openFileDialog = New System.Windows.Forms.OpenFileDialog()
        Me._tabControl = New DevExpress.XtraTab.XtraTabControl()
        Me._tabPageGeneral = New DevExpress.XtraTab.XtraTabPage()
        Me._barButtonAdd = New DevExpress.XtraBars.BarButtonItem()
        Me._checkEnableAlerts = New DevExpress.XtraEditors.CheckEdit()
        Me._groupAlerts = New DevExpress.XtraEditors.GroupControl()
        Me._lookUpAlertLevel = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelAlertLevel = New DevExpress.XtraEditors.LabelControl()
        Me._tabPageAlerts = New DevExpress.XtraTab.XtraTabPage()
        Me._groupSchedule = New DevExpress.XtraEditors.GroupControl()
        Me._checkDaily = New DevExpress.XtraEditors.CheckEdit()
        Me._checkWeekly = New DevExpress.XtraEditors.CheckEdit()
        Me._checkMonthly = New DevExpress.XtraEditors.CheckEdit()
        Me._labelInterval = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpInterval = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpStartDay = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelStartDay = New DevExpress.XtraEditors.LabelControl()
        Me._labelRecipients = New DevExpress.XtraEditors.LabelControl()
        Me._searchLookUpRecipients = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridViewRecipients = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._tabPageRecipients = New DevExpress.XtraTab.XtraTabPage()
        Me._groupFilters = New DevExpress.XtraEditors.GroupControl()
        Me._checkFilterA = New DevExpress.XtraEditors.CheckEdit()
        Me._checkFilterB = New DevExpress.XtraEditors.CheckEdit()
        Me._buttonFilterApply = New DevExpress.XtraEditors.SimpleButton()
        Me._textFilterSearch = New DevExpress.XtraEditors.TextEdit()
        Me._labelFilterSearch = New DevExpress.XtraEditors.LabelControl()
        Me._checkSelectAll = New DevExpress.XtraEditors.CheckEdit()
        Me._checkIncludeInactive = New DevExpress.XtraEditors.CheckEdit()
        Me._groupAdvanced = New DevExpress.XtraEditors.GroupControl()
        Me._autoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._buttonAdvancedRun = New DevExpress.XtraEditors.SimpleButton()
        Me._labelAdvancedOne = New DevExpress.XtraEditors.LabelControl()
        Me._codeLabel = New DevExpress.XtraEditors.LabelControl()
        Me._buttonMoveUp = New DevExpress.XtraEditors.SimpleButton()
        Me._browseButton = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonInsert = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonRemove = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonSort = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonFilter = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonGroup = New DevExpress.XtraEditors.SimpleButton()
        Me._nameEdit = New DevExpress.XtraEditors.TextEdit()
        Me._codeEdit = New DevExpress.XtraEditors.TextEdit()
        Me._descriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me._pathEdit = New DevExpress.XtraEditors.TextEdit()
        Me._sizeEdit = New DevExpress.XtraEditors.TextEdit()
        Me._dateEdit = New DevExpress.XtraEditors.TextEdit()
        Me._commentEdit = New DevExpress.XtraEditors.TextEdit()
        Me._dateLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._categoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpExtra2 = New DevExpress.XtraEditors.LookUpEdit()
        Me._buttonExtraOne = New DevExpress.XtraEditors.SimpleButton()
        Me._applyButton = New DevExpress.XtraEditors.SimpleButton()
        Me._barButtonRun = New DevExpress.XtraBars.BarButtonItem()
        Me._checkRun = New DevExpress.XtraEditors.CheckEdit()
        Me._labelRun = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpRun = New DevExpress.XtraEditors.LookUpEdit()
        Me._activeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._buttonRunOne = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonRunTwo = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonRunThree = New DevExpress.XtraEditors.SimpleButton()
        Me._buttonRunFour = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.ToolbarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me._mainBar2, Me._statusBar2})
        Me.ToolbarManager.DockControls.Add(Me.TopDock)
        Me.ToolbarManager.DockControls.Add(Me.BottomDock)
        Me.ToolbarManager.DockControls.Add(Me.LeftDock)
        Me.ToolbarManager.DockControls.Add(Me.RightDock)
        Me.ToolbarManager.DockControls.Add(Me._barDockTop)
        Me.ToolbarManager.DockControls.Add(Me._barDockBottom)
        Me.ToolbarManager.DockControls.Add(Me._barDockLeft)
        Me.ToolbarManager.DockControls.Add(Me._barDockRight)
        Me.ToolbarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstBarButton, Me.SecondBarButton, Me.ThirdBarButton, Me.FourthBarButton, Me.CloseBarButton, Me.FifthBarButton, _
            Me.ExportBarButton, Me.StatusLabelItem, Me.InfoLabelItem, Me.RefreshBarButton, Me._barButtonOpen, Me._barButtonClose, _
            Me._barButtonSave, Me._barButtonPrint, Me._barButtonExport, Me._barButtonRefresh, Me._barButtonHelp, Me._barStaticStatus, _
            Me._barStaticUser, Me._barButtonAdd, Me._barButtonRun})
        Me.ToolbarManager.Form = Me
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.FirstBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ExportBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.InfoLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonOpen), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonClose), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonSave), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonPrint), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonExport), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonRefresh), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonHelp), New DevExpress.XtraBars.LinkPersistInfo(Me._barStaticStatus), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barStaticUser), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonAdd), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonRun)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.ToolbarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.ToolbarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.ToolbarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.ToolbarManager
        Me._barDockTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDockTop.Manager = Me.ToolbarManager
        Me._barDockBottom.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDockBottom.Manager = Me.ToolbarManager
        Me._barDockLeft.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDockLeft.Manager = Me.ToolbarManager
        Me._barDockRight.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDockRight.Manager = Me.ToolbarManager
        Me.PageTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._tabPageOptions, Me.FirstTabPage, Me.SecondTabPage, Me.ThirdTabPage})
        Me._tabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._tabPageGeneral, Me._tabPageAlerts, Me._tabPageRecipients})
        Me._groupFilterOptions.Name = "_groupFilterOptions"
        Me._buttonReset.Name = "_buttonReset"
        Me._textFilterLimit.Name = "_textFilterLimit"
        Me._labelFilterLimit.Name = "_labelFilterLimit"
        Me._labelFilterSort.Name = "_labelFilterSort"
        Me._comboSort.Name = "_comboSort"
        Me.GetCheckEdit01.Name = "_checkSortDescending"
        Me._spinCount.Name = "_spinCount"
        Me._labelCount.Name = "_labelCount"
        Me._labelRowCount.Name = "_labelRowCount"
        Me._memoDescription.Name = "_memoDescription"
        Me.GetOwnerLookUp.Name = "_lookUpLanguage"
        Me._labelLanguage.Name = "_labelLanguage"
        Me._checkNotify.Name = "_checkNotify"
        Me._labelTheme.Name = "_labelTheme"
        Me.SecondOwnerLookUp.Name = "_lookUpTheme"
        Me._checkOptionOne.Name = "_checkOptionOne"
        Me._checkOptionTwo.Name = "_checkOptionTwo"
        Me._checkOptionThree.Name = "_checkOptionThree"
        Me.GetLookUpEdit03.Name = "_lookUpFormat"
        Me._labelFormat.Name = "_labelFormat"
        Me._buttonBrowse.Name = "_buttonBrowse"
        Me._groupPaths.Name = "_groupPaths"
        Me._checkOptionFour.Name = "_checkOptionFour"
        Me._checkOptionFive.Name = "_checkOptionFive"
        Me._checkOptionSix.Name = "_checkOptionSix"
        Me._checkOptionSeven.Name = "_checkOptionSeven"
        Me._checkOptionEight.Name = "_checkOptionEight"
        Me._checkOptionNine.Name = "_checkOptionNine"
        Me._labelPathHint.Name = "_labelPathHint"
        Me._checkOptionTen.Name = "_checkOptionTen"
        Me._labelPathLabel.Name = "_labelPathLabel"
        Me._textHost.Name = "_textHost"
        Me._textPort.Name = "_textPort"
        Me._textUser.Name = "_textUser"
        Me._textPassword.Name = "_textPassword"
        Me._textDatabase.Name = "_textDatabase"
        Me._textTimeout.Name = "_textTimeout"
        Me._textRetryCount.Name = "_textRetryCount"
        Me._comboFormat.Name = "_comboFormat"
        Me._comboEncoding.Name = "_comboEncoding"
        Me._comboUnit.Name = "_comboUnit"
        Me._comboMode.Name = "_comboMode"
        Me._comboTimeZone.Name = "_comboTimeZone"
        Me._comboCurrency.Name = "_comboCurrency"
        Me._labelUnit.Name = "_labelUnit"
        Me._comboSeverity.Name = "_comboSeverity"
        Me._labelSeverity.Name = "_labelSeverity"
        Me._buttonSave.Name = "_buttonSave"
        Me._labelStatusMessage.Name = "_labelStatusMessage"
        Me._buttonCancel.Name = "_buttonCancel"
        Me._textSubject.Name = "_textSubject"
        Me._buttonTest.Name = "_buttonTest"
        Me._labelTestResult.Name = "_labelTestResult"
        Me._buttonCopy.Name = "_buttonCopy"
        Me._textTemplate.Name = "_textTemplate"
        Me._buttonPreview.Name = "_buttonPreview"
        Me._labelPreview.Name = "_labelPreview"
        Me._buttonClearAll.Name = "_buttonClearAll"
        Me._textEmail.Name = "_textEmail"
        Me._buttonDelete.Name = "_buttonDelete"
        Me._labelEmail.Name = "_labelEmail"
        Me._textSender.Name = "_textSender"
        Me._textReplyTo.Name = "_textReplyTo"
        Me._labelReplyTo.Name = "_labelReplyTo"
        Me._textServer.Name = "_textServer"
        Me._textAlias.Name = "_textAlias"
        Me._labelAlias.Name = "_labelAlias"
        Me._textLocation.Name = "_textLocation"
        Me._textComment.Name = "_textComment"
        Me._labelComment.Name = "_labelComment"
        Me._textUrl.Name = "_textUrl"
        Me._textKey.Name = "_textKey"
        Me._textToken.Name = "_textToken"
        Me._textSecret.Name = "_textSecret"
        Me._textRegion.Name = "_textRegion"
        Me._labelRegion.Name = "_labelRegion"
        Me._textCustom.Name = "_textCustom"
        Me.TitleLabel.Name = "TitleLabel"
        Me.PathTextEdit.Name = "PathTextEdit"
        Me.PathCaptionLabel.Name = "PathCaptionLabel"
        Me.FileCountLabel.Name = "FileCountLabel"
        Me.SheetLabel.Name = "SheetLabel"
        Me.DateLabel.Name = "DateLabel"
        Me.PrimaryLookUp.Name = "PrimaryLookUp"
        Me.SecondaryLookUp.Name = "SecondaryLookUp"
        Me.TertiaryLookUp.Name = "TertiaryLookUp"
        Me.QuaternaryLookUp.Name = "QuaternaryLookUp"
        Me.RangeLabel.Name = "RangeLabel"
        Me.RangeStartEdit.Name = "RangeStartEdit"
        Me.RangeSeparatorLabel.Name = "RangeSeparatorLabel"
        Me.RangeEndEdit.Name = "RangeEndEdit"
        Me.FirstCheckBox.Name = "FirstCheckBox"
        Me.SecondCheckBox.Name = "SecondCheckBox"
        Me.NoteTextEdit.Name = "NoteTextEdit"
        Me.NoteLabel.Name = "NoteLabel"
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitLookUp.Name = "UnitLookUp"
        Me.GroupLabel.Name = "GroupLabel"
        Me.GroupLookUp.Name = "GroupLookUp"
        Me.MainGroup.Name = "MainGroup"
        Me.DetailGroup.Name = "DetailGroup"
        Me.ModeLookUp.Name = "ModeLookUp"
        Me.ModeLabel.Name = "ModeLabel"
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsLookUp.Name = "OptionsLookUp"
        Me.OptionsLabel.Name = "OptionsLabel"
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterCheckBox.Name = "FilterCheckBox"
        Me.FilterToggle.Name = "FilterToggle"
        Me.FilterOptionCheckBox.Name = "FilterOptionCheckBox"
        Me.FilterLabel.Name = "FilterLabel"
        Me.FilterLookUp.Name = "FilterLookUp"
        Me.FilterSourceLookUp.Name = "FilterSourceLookUp"
        Me.FilterSourceLabel.Name = "FilterSourceLabel"
        Me.SearchLabel.Name = "SearchLabel"
        Me.ItemSearchLookUp.Name = "ItemSearchLookUp"
        Me.ThirdGroup.Name = "ThirdGroup"
        Me.ThirdCheckBox.Name = "ThirdCheckBox"
        Me.ThirdToggle.Name = "ThirdToggle"
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextLabel.Name = "SearchTextLabel"
        Me.SearchCheckBox.Name = "SearchCheckBox"
        Me.SearchOptionCheckBox.Name = "SearchOptionCheckBox"
        Me.SearchGroup.Name = "SearchGroup"
        Me._labelTitle.Name = "_labelTitle"
        Me._textTitle.Name = "_textTitle"
        Me._labelName.Name = "_labelName"
        Me._labelCode.Name = "_labelCode"
        Me._labelDate.Name = "_labelDate"
        Me._labelOwner.Name = "_labelOwner"
        Me.GetLookUpEdit01.Name = "_lookUpCategory"
        Me.GetLookUpEdit02.Name = "_lookUpType"
        Me._lookUpSubtype.Name = "_lookUpSubtype"
        Me._lookUpStatus.Name = "_lookUpStatus"
        Me._labelAmount.Name = "_labelAmount"
        Me._textAmount.Name = "_textAmount"
        Me._labelReference.Name = "_labelReference"
        Me._textReference.Name = "_textReference"
        Me._checkActive.Name = "_checkActive"
        Me._checkArchived.Name = "_checkArchived"
        Me._textNotes.Name = "_textNotes"
        Me._labelNotes.Name = "_labelNotes"
        Me._labelPriority.Name = "_labelPriority"
        Me._lookUpPriority.Name = "_lookUpPriority"
        Me._labelContact.Name = "_labelContact"
        Me._lookUpContact.Name = "_lookUpContact"
        Me._groupGeneral.Name = "_groupGeneral"
        Me._groupDetails.Name = "_groupDetails"
        Me._lookUpOwnerGroup.Name = "_lookUpOwnerGroup"
        Me._labelOwnerGroup.Name = "_labelOwnerGroup"
        Me._checkEnableAlerts.Name = "_checkEnableAlerts"
        Me._groupAlerts.Name = "_groupAlerts"
        Me._lookUpAlertLevel.Name = "_lookUpAlertLevel"
        Me._labelAlertLevel.Name = "_labelAlertLevel"
        Me._groupSchedule.Name = "_groupSchedule"
        Me._checkDaily.Name = "_checkDaily"
        Me._checkWeekly.Name = "_checkWeekly"
        Me._checkMonthly.Name = "_checkMonthly"
        Me._labelInterval.Name = "_labelInterval"
        Me._lookUpInterval.Name = "_lookUpInterval"
        Me._lookUpStartDay.Name = "_lookUpStartDay"
        Me._labelStartDay.Name = "_labelStartDay"
        Me._labelRecipients.Name = "_labelRecipients"
        Me._searchLookUpRecipients.Name = "_searchLookUpRecipients"
        Me._groupFilters.Name = "_groupFilters"
        Me._checkFilterA.Name = "_checkFilterA"
        Me._checkFilterB.Name = "_checkFilterB"
        Me._buttonFilterApply.Name = "_buttonFilterApply"
        Me._textFilterSearch.Name = "_textFilterSearch"
        Me._labelFilterSearch.Name = "_labelFilterSearch"
        Me._checkSelectAll.Name = "_checkSelectAll"
        Me._checkIncludeInactive.Name = "_checkIncludeInactive"
        Me._groupAdvanced.Name = "_groupAdvanced"
        Me._autoSaveCheck.Name = "_autoSaveCheck"
        Me._buttonAdvancedRun.Name = "_buttonAdvancedRun"
        Me._labelAdvancedOne.Name = "_labelAdvancedOne"
        Me._codeLabel.Name = "_codeLabel"
        Me._buttonMoveUp.Name = "_buttonMoveUp"
        Me._browseButton.Name = "_browseButton"
        Me._buttonInsert.Name = "_buttonInsert"
        Me._buttonRemove.Name = "_buttonRemove"
        Me._buttonSort.Name = "_buttonSort"
        Me._buttonFilter.Name = "_buttonFilter"
        Me._buttonGroup.Name = "_buttonGroup"
        Me._nameEdit.Name = "_nameEdit"
        Me._codeEdit.Name = "_codeEdit"
        Me._descriptionEdit.Name = "_descriptionEdit"
        Me._pathEdit.Name = "_pathEdit"
        Me._sizeEdit.Name = "_sizeEdit"
        Me._dateEdit.Name = "_dateEdit"
        Me._commentEdit.Name = "_commentEdit"
        Me._dateLabel2.Name = "_dateLabel2"
        Me._categoryLookUp.Name = "_categoryLookUp"
        Me._categoryLabel.Name = "_categoryLabel"
        Me._lookUpExtra2.Name = "_lookUpExtra2"
        Me._buttonExtraOne.Name = "_buttonExtraOne"
        Me._applyButton.Name = "_applyButton"
        Me._checkRun.Name = "_checkRun"
        Me._labelRun.Name = "_labelRun"
        Me._lookUpRun.Name = "_lookUpRun"
        Me._activeCheck.Name = "_activeCheck"
        Me._buttonRunOne.Name = "_buttonRunOne"
        Me._buttonRunTwo.Name = "_buttonRunTwo"
        Me._buttonRunThree.Name = "_buttonRunThree"
        Me._buttonRunFour.Name = "_buttonRunFour"
        Me.PageTabs.Name = "PageTabs"
        Me._tabControl.Name = "_tabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._groupFilterOptions, Me._buttonReset, Me._textFilterLimit, Me._labelFilterLimit, Me._labelFilterSort, Me._comboSort, _
            Me.GetCheckEdit01, Me._spinCount, Me._labelCount, Me._labelRowCount, Me._memoDescription, Me.GetOwnerLookUp, _
            Me._labelLanguage, Me._checkNotify, Me._labelTheme, Me.SecondOwnerLookUp, Me._checkOptionOne, Me._checkOptionTwo, _
            Me._checkOptionThree, Me.GetLookUpEdit03, Me._labelFormat, Me._buttonBrowse, Me._groupPaths, Me._checkOptionFour, _
            Me._checkOptionFive, Me._checkOptionSix, Me._checkOptionSeven, Me._checkOptionEight, Me._checkOptionNine, Me._labelPathHint, _
            Me._checkOptionTen, Me._labelPathLabel, Me._textHost, Me._textPort, Me._textUser, Me._textPassword, _
            Me._textDatabase, Me._textTimeout, Me._textRetryCount, Me._comboFormat, Me._comboEncoding, Me._comboUnit, _
            Me._comboMode, Me._comboTimeZone, Me._comboCurrency, Me._labelUnit, Me._comboSeverity, Me._labelSeverity, _
            Me._buttonSave, Me._labelStatusMessage, Me._buttonCancel, Me._textSubject, Me._buttonTest, Me._labelTestResult, _
            Me._buttonCopy, Me._textTemplate, Me._buttonPreview, Me._labelPreview, Me._buttonClearAll, Me._textEmail, _
            Me._buttonDelete, Me._labelEmail, Me._textSender, Me._textReplyTo, Me._labelReplyTo, Me._textServer, _
            Me._textAlias, Me._labelAlias, Me._textLocation, Me._textComment, Me._labelComment, Me._textUrl, _
            Me._textKey, Me._textToken, Me._textSecret, Me._textRegion, Me._labelRegion, Me._textCustom, _
            Me.TitleLabel, Me.PathTextEdit, Me.PathCaptionLabel, Me.FileCountLabel, Me.SheetLabel, Me.DateLabel, _
            Me.PrimaryLookUp, Me.SecondaryLookUp, Me.TertiaryLookUp, Me.QuaternaryLookUp, Me.RangeLabel, Me.RangeStartEdit, _
            Me.RangeSeparatorLabel, Me.RangeEndEdit, Me.FirstCheckBox, Me.SecondCheckBox, Me.NoteTextEdit, Me.NoteLabel, _
            Me.UnitLabel, Me.UnitLookUp, Me.GroupLabel, Me.GroupLookUp, Me.MainGroup, Me.DetailGroup, _
            Me.ModeLookUp, Me.ModeLabel, Me.ActiveCheckBox, Me.OptionsGroup, Me.OptionsLookUp, Me.OptionsLabel, _
            Me.FilterGroup, Me.FilterCheckBox, Me.FilterToggle, Me.FilterOptionCheckBox, Me.FilterLabel, Me.FilterLookUp, _
            Me.FilterSourceLookUp, Me.FilterSourceLabel, Me.SearchLabel, Me.ItemSearchLookUp, Me.ThirdGroup, Me.ThirdCheckBox, _
            Me.ThirdToggle, Me.ConfirmButton, Me.SearchTextEdit, Me.SearchTextLabel, Me.SearchCheckBox, Me.SearchOptionCheckBox, _
            Me.SearchGroup, Me._labelTitle, Me._textTitle, Me._labelName, Me._labelCode, Me._labelDate, _
            Me._labelOwner, Me.GetLookUpEdit01, Me.GetLookUpEdit02, Me._lookUpSubtype, Me._lookUpStatus, Me._labelAmount, _
            Me._textAmount, Me._labelReference, Me._textReference, Me._checkActive, Me._checkArchived, Me._textNotes, _
            Me._labelNotes, Me._labelPriority, Me._lookUpPriority, Me._labelContact, Me._lookUpContact, Me._groupGeneral, _
            Me._groupDetails, Me._lookUpOwnerGroup, Me._labelOwnerGroup, Me._checkEnableAlerts, Me._groupAlerts, Me._lookUpAlertLevel, _
            Me._labelAlertLevel, Me._groupSchedule, Me._checkDaily, Me._checkWeekly, Me._checkMonthly, Me._labelInterval, _
            Me._lookUpInterval, Me._lookUpStartDay, Me._labelStartDay, Me._labelRecipients, Me._searchLookUpRecipients, Me._groupFilters, _
            Me._checkFilterA, Me._checkFilterB, Me._buttonFilterApply, Me._textFilterSearch, Me._labelFilterSearch, Me._checkSelectAll, _
            Me._checkIncludeInactive, Me._groupAdvanced, Me._autoSaveCheck, Me._buttonAdvancedRun, Me._labelAdvancedOne, Me._codeLabel, _
            Me._buttonMoveUp, Me._browseButton, Me._buttonInsert, Me._buttonRemove, Me._buttonSort, Me._buttonFilter, _
            Me._buttonGroup, Me._nameEdit, Me._codeEdit, Me._descriptionEdit, Me._pathEdit, Me._sizeEdit, _
            Me._dateEdit, Me._commentEdit, Me._dateLabel2, Me._categoryLookUp, Me._categoryLabel, Me._lookUpExtra2, _
            Me._buttonExtraOne, Me._applyButton, Me._checkRun, Me._labelRun, Me._lookUpRun, Me._activeCheck, _
            Me._buttonRunOne, Me._buttonRunTwo, Me._buttonRunThree, Me._buttonRunFour, Me.PageTabs, Me._tabControl})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me._barDockTop)
        Me.Controls.Add(Me._barDockBottom)
        Me.Controls.Add(Me._barDockLeft)
        Me.Controls.Add(Me._barDockRight)
        Me.Name = "ConfigurationForm3"
        Me.ResumeLayout(False)
    End Sub
End Class
