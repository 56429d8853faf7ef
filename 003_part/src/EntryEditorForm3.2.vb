Partial Public NotInheritable Class EntryEditorForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private _pendingCount As Integer = 0
    Private Mode As Byte = 0

    Public Caption As String = String.Empty
    Private _leftControls As New List(Of Control)
    Private _rightControls As New List(Of Control)
    ''' <summary>
    ''' VB array bounds are upper limits, so this holds 11 names, indices 0 through 10.
    ''' </summary>
    Private _columnNames(10) As String
    Private _codeList As New List(Of String)
    Private _hasChanges As Boolean = False

    ''' <summary>
    ''' Only allowEdit is required. The other arguments default to a footer of "Id", record 0, no
    ''' grid or view, and an empty filter.
    ''' </summary>
    Public Sub New(ByVal allowEdit As Boolean, Optional ByVal footerText As String = "Id", Optional ByVal recordId As Integer = 0, Optional ByVal dataGrid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal dataView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal filterExpression As String = "")

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        'xử lý
        Me._dataGrid = dataGrid
        Me._dataView = dataView
        Me._filterExpression = filterExpression
        Me._allowEdit2 = allowEdit
        Me._footerText = footerText
        Me._recordId = recordId
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When disposing is False, as
        ' from the finalizer, they are left alone. The base class is disposed in both cases.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Dim DisplayMode As Integer = 0
    Dim _rowIndex As Integer = 0
    Public BatchNumber As Integer = 0
    Dim _activeRowIndex As Integer = 0
    Dim FirstItemId As Integer = 0
    Public FirstTag As Integer = 0
    Dim SecondItemId As Integer = 0
    Public RateIndex As Integer = 0


    Dim ThirdItemId As Integer = 0
    Public HeaderCount As Integer = 0
    Dim FourthItemId As Integer = 0
    Public FourthTag As Integer = 0

    Dim _closeRequested As Boolean = False

    Private _caption As String = ""
    Private _actionControls As New List(Of Control)
    Private _isDeleted As Boolean = False
    Private _isLoading As Boolean = True
    Private _captionEdited As Boolean = False

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.GetLookUpEdit06 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit05 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetNoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetInputTextBox08 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit02 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit04 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit06 = New DevExpress.XtraEditors.TextEdit()
        Me.GetReferenceCodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit03 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit09 = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.GetNotesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetExtraTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit08 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit04 = New DevExpress.XtraEditors.TextEdit()
        Me.GetInputTextBox07 = New DevExpress.XtraEditors.TextEdit()
        Me.GetInputTextBox06 = New DevExpress.XtraEditors.TextEdit()
        Me.GetInputTextBox05 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit03 = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetRegionDetailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUpEdit07 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetInfoLabel03 = New DevExpress.XtraEditors.LabelControl()
        Me.GetInputTextBox02 = New DevExpress.XtraEditors.TextEdit()
        Me.GetGroupControl01 = New DevExpress.XtraEditors.GroupControl()
        Me.GetReferenceValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.GetInfoLabel05 = New DevExpress.XtraEditors.LabelControl()
        Me.GetInputTextBox04 = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShippingEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GrandTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriorityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReasonLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CommentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SupplierGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SupplierCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RegionGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetTextEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.RegionCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ZoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ZoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AreaLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AreaEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AreaNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AreaNoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AreaNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BranchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchContactEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BranchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BranchNoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarksMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.RemarksLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarksEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountLookup = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.AccountGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountEdit = New DevExpress.XtraEditors.TextEdit()
        Me._extraTextEditFourteen = New DevExpress.XtraEditors.TextEdit()
        Me._extraLabelSeventeen = New DevExpress.XtraEditors.LabelControl()
        Me._extraSearchLookUpFour = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._extraGridViewFour = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._extraTextEditFifteen = New DevExpress.XtraEditors.TextEdit()
        Me._extraLabelEighteen = New DevExpress.XtraEditors.LabelControl()
        Me._extraLabelNineteen = New DevExpress.XtraEditors.LabelControl()
        Me._extraLabelTwenty = New DevExpress.XtraEditors.LabelControl()
        Me.GetOptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetArchivedCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.GetClearFilterItem = New DevExpress.XtraBars.BarButtonItem()
        Me._cancelMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetToolbarButton09 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetEditItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me._helpButton = New DevExpress.XtraEditors.SimpleButton()
        Me._statusBarItem = New DevExpress.XtraBars.BarStaticItem()
        Me._fileSubItem = New DevExpress.XtraBars.BarSubItem()
        Me._copyMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._pasteMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._undoMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._redoMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._editSubItem = New DevExpress.XtraBars.BarSubItem()
        Me._findMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._replaceMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._sortMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._filterMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me._viewSubItem = New DevExpress.XtraBars.BarSubItem()
        Me._toolsSubItem = New DevExpress.XtraBars.BarSubItem()
        Me._optionsMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._aboutMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._lockMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._unlockMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._approveMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._rejectMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._archiveMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._restoreMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._historyMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._auditMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._reportMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._chartMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._mailMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._attachMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me._detachMenuItem = New BarButtonItem()
        Me._linkMenuItem = New BarButtonItem()
        Me._unlinkMenuItem = New BarButtonItem()
        Me._shareMenuItem = New BarButtonItem()
        Me._printPreviewMenuItem = New BarButtonItem()
        Me._logMenuItem = New BarButtonItem()
        Me._closeButton = New SimpleButton()
        Me._closeLabel = New LabelControl()
        Me._closeTextEdit = New TextEdit()
        Me._closeMenuItem = New BarButtonItem()
        Me.GetPriceTextBox = New TextEdit()
        Me._browseButton = New SimpleButton()
        Me._browseMenuItem = New BarButtonItem()
        Me._addButton = New SimpleButton()
        Me._editButton = New SimpleButton()
        Me._removeButton = New SimpleButton()
        Me._moveUpButton = New SimpleButton()
        Me._moveDownButton = New SimpleButton()
        Me._pickMenuItem = New BarButtonItem()
        Me._copyButton = New SimpleButton()
        Me._pasteButton = New SimpleButton()
        Me._undoButton = New SimpleButton()
        Me.GetActiveCheckEdit = New CheckEdit()
        Me.GetOptionCheck03 = New CheckEdit()
        Me.GetOptionCheck02 = New CheckEdit()
        Me.GetOptionCheck05 = New CheckEdit()
        Me.GetOptionCheck04 = New CheckEdit()
        Me._applyFilterButton = New SimpleButton()
        Me._applyMenuItem = New BarButtonItem()
        Me._visibleCheck = New CheckEdit()
        Me._previousButton = New SimpleButton()
        Me._nextButton = New SimpleButton()
        Me._firstButton = New SimpleButton()
        Me._pageLabel = New LabelControl()
        Me._totalPagesLabel = New LabelControl()
        Me.GetChannelLookUp = New LookUpEdit()
        Me._pageInfoLabel = New LabelControl()
        Me._pageTextEdit = New TextEdit()
        Me._moreSubItem = New BarSubItem()
        Me._moreMenuItemOne = New BarButtonItem()
        Me._moreMenuItemTwo = New BarButtonItem()
        Me._moreStatusItem = New BarStaticItem()
        Me._summaryTextEditOne = New TextEdit()
        Me._summaryTextEditTwo = New TextEdit()
        Me.GetFirstLineEdit = New TextEdit()
        Me.GetInputTextBox03 = New TextEdit()
        Me._summaryTextEditFive = New TextEdit()
        Me._summaryLabel = New LabelControl()
        Me._barManager = New DevExpress.XtraBars.BarManager()
        Me._mainBar = New DevExpress.XtraBars.Bar()
        Me._secondBar = New DevExpress.XtraBars.Bar()
        Me._topDock = New DevExpress.XtraBars.BarDockControl()
        Me._bottomDock = New DevExpress.XtraBars.BarDockControl()
        Me._leftDock = New DevExpress.XtraBars.BarDockControl()
        Me._rightDock = New DevExpress.XtraBars.BarDockControl()
        Me.GetGroupControl02 = New DevExpress.XtraEditors.GroupControl()
        Me._refreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me._resetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetNameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetStartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GetRegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._regionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._dateLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._searchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetStatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._statusLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._nameLabel = New DevExpress.XtraEditors.LabelControl()
        Me._codeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._detailGroup = New DevExpress.XtraEditors.GroupControl()
        Me._codeLabel = New DevExpress.XtraEditors.LabelControl()
        Me._amountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetOwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._ownerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetNoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetTypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetReferenceTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._referenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me._typeLabel = New DevExpress.XtraEditors.LabelControl()
        Me._saveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetUnitLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._unitLabel = New DevExpress.XtraEditors.LabelControl()
        Me._cancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetLookUpEdit01 = New DevExpress.XtraEditors.LookUpEdit()
        Me._currencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me._rateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._rateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetListGroup = New DevExpress.XtraEditors.GroupControl()
        Me._itemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._itemGridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._partSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._partGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetQuantityTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._quantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me._totalLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTotalTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._taxLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me._discountLabel = New DevExpress.XtraEditors.LabelControl()
        Me._shippingLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSetupEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetDiscountTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetTaxTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetSummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me._linesGroup = New DevExpress.XtraEditors.GroupControl()
        Me._lineSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._lineGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._lineNoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._lineCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._valueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._mainBar, Me._secondBar})
        Me._barManager.DockControls.Add(Me._topDock)
        Me._barManager.DockControls.Add(Me._bottomDock)
        Me._barManager.DockControls.Add(Me._leftDock)
        Me._barManager.DockControls.Add(Me._rightDock)
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.GetClearFilterItem, Me._cancelMenuItem, Me.GetToolbarButton09, Me.GetSaveItem, Me.GetImportItem, Me.GetEditItem, _
            Me.GetExportItem, Me._statusBarItem, Me._fileSubItem, Me._copyMenuItem, Me._pasteMenuItem, Me._undoMenuItem, _
            Me._redoMenuItem, Me._editSubItem, Me._findMenuItem, Me._replaceMenuItem, Me._sortMenuItem, Me._filterMenuItem, _
            Me.GetRefreshItem, Me._viewSubItem, Me._toolsSubItem, Me._optionsMenuItem, Me._aboutMenuItem, Me._lockMenuItem, _
            Me._unlockMenuItem, Me._approveMenuItem, Me._rejectMenuItem, Me._archiveMenuItem, Me._restoreMenuItem, Me._historyMenuItem, _
            Me._auditMenuItem, Me._reportMenuItem, Me._chartMenuItem, Me._mailMenuItem, Me._attachMenuItem, Me._detachMenuItem, _
            Me._linkMenuItem, Me._unlinkMenuItem, Me._shareMenuItem, Me._printPreviewMenuItem, Me._logMenuItem, Me._closeMenuItem, _
            Me._browseMenuItem, Me._pickMenuItem, Me._applyMenuItem, Me._moreSubItem, Me._moreMenuItemOne, Me._moreMenuItemTwo, _
            Me._moreStatusItem})
        Me._barManager.Form = Me
        Me._mainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.GetClearFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me._cancelMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetToolbarButton09), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetImportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetEditItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me._statusBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me._fileSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me._copyMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._pasteMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._undoMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._redoMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._editSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me._findMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._replaceMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._sortMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._filterMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.GetRefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me._viewSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me._toolsSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me._optionsMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._aboutMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._lockMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._unlockMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._approveMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._rejectMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._archiveMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._restoreMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._historyMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._auditMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._reportMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._chartMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._mailMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._attachMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._detachMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._linkMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._unlinkMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._shareMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._printPreviewMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._logMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._closeMenuItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._browseMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._pickMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._applyMenuItem), New DevExpress.XtraBars.LinkPersistInfo(Me._moreSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me._moreMenuItemOne), New DevExpress.XtraBars.LinkPersistInfo(Me._moreMenuItemTwo), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._moreStatusItem)})
        Me._topDock.Dock = System.Windows.Forms.DockStyle.Top
        Me._topDock.Manager = Me._barManager
        Me._bottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._bottomDock.Manager = Me._barManager
        Me._leftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me._leftDock.Manager = Me._barManager
        Me._rightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me._rightDock.Manager = Me._barManager
        Me.GetLookUpEdit06.Name = "_lineUnitLookUp"
        Me.GetTextEdit33.Name = "_lineQuantityTextEdit"
        Me.GetLookUpEdit05.Name = "_linePriceLookUp"
        Me.GetNoteTextBox.Name = "_linePriceTextEdit"
        Me.GetInputTextBox08.Name = "_lineTotalTextEdit"
        Me.GetTextEdit32.Name = "_lineTaxTextEdit"
        Me.GetCustomerLookUp.Name = "_lineTaxLookUp"
        Me.GetTextEdit02.Name = "_lineDiscountTextEdit"
        Me.GetLookUpEdit04.Name = "_lineDiscountLookUp"
        Me.GetTextEdit10.Name = "_lineWeightTextEdit"
        Me.GetTextEdit06.Name = "_lineVolumeTextEdit"
        Me.GetReferenceCodeTextBox.Name = "_lineReferenceTextEdit"
        Me.GetLookUpEdit03.Name = "_lineStatusLookUp"
        Me.GetTextEdit09.Name = "_lineDueTextEdit"
        Me.GetLookUpEdit02.Name = "_lineOwnerLookUp"
        Me.GetTextEdit05.Name = "_lineExtraTextEdit"
        Me.GetNotesGroup.Name = "_footerGroup"
        Me.GetExtraTextBox.Name = "_footerTextEdit"
        Me.GetTextEdit08.Name = "_footerNoteTextEdit"
        Me.GetTextEdit04.Name = "_footerCodeTextEdit"
        Me.GetInputTextBox07.Name = "_footerAmountTextEdit"
        Me.GetInputTextBox06.Name = "_footerTaxTextEdit"
        Me.GetInputTextBox05.Name = "_footerTotalTextEdit"
        Me.GetTextEdit27.Name = "_footerDiscountTextEdit"
        Me.GetTextEdit29.Name = "_footerShippingTextEdit"
        Me.GetTextEdit25.Name = "_footerRateTextEdit"
        Me.GetTextEdit21.Name = "_footerQuantityTextEdit"
        Me.GetTextEdit19.Name = "_footerWeightTextEdit"
        Me.GetTextEdit17.Name = "_footerVolumeTextEdit"
        Me.GetTextEdit15.Name = "_footerDueTextEdit"
        Me.GetTextEdit13.Name = "_footerExtraTextEdit"
        Me.GetTextEdit34.Name = "_footerRefTextEdit"
        Me.GetTextEdit11.Name = "_footerCurrencyTextEdit"
        Me.GetTextEdit07.Name = "_footerUnitTextEdit"
        Me.GetTextEdit03.Name = "_footerOwnerTextEdit"
        Me.ThirdAmountEdit.Name = "_footerStatusTextEdit"
        Me.GetRegionDetailEdit.Name = "_footerTypeTextEdit"
        Me.GetLookUpEdit07.Name = "_footerRegionLookUp"
        Me.GetInfoLabel03.Name = "_footerRegionLabel"
        Me.GetInputTextBox02.Name = "_footerPeriodTextEdit"
        Me.GetGroupControl01.Name = "_headerGroup"
        Me.GetReferenceValueEdit.Name = "_headerTextEdit"
        Me.GetTextEdit23.Name = "PrimaryEdit"
        Me.GetInfoLabel05.Name = "TitleLabel"
        Me.GetInputTextBox04.Name = "HeaderCodeTextEdit"
        Me.CodeEdit.Name = "CodeEdit"
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.NoteEdit.Name = "NoteEdit"
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.SubtitleLabel.Name = "SubtitleLabel"
        Me.FooterLabel.Name = "FooterLabel"
        Me.AmountEdit.Name = "AmountEdit"
        Me.QuantityEdit.Name = "QuantityEdit"
        Me.PriceEdit.Name = "PriceEdit"
        Me.DiscountEdit.Name = "DiscountEdit"
        Me.TotalLabel.Name = "TotalLabel"
        Me.TaxLabel.Name = "TaxLabel"
        Me.ShippingEdit.Name = "ShippingEdit"
        Me.GrandTotalLabel.Name = "GrandTotalLabel"
        Me.DateLabel.Name = "DateLabel"
        Me.TimeLabel.Name = "TimeLabel"
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.OwnerEdit.Name = "OwnerEdit"
        Me.ContactEdit.Name = "ContactEdit"
        Me.StatusLabel.Name = "StatusLabel"
        Me.PriorityLabel.Name = "PriorityLabel"
        Me.CategoryEdit.Name = "CategoryEdit"
        Me.ReasonLabel.Name = "ReasonLabel"
        Me.ItemLookup.Name = "ItemLookup"
        Me.ItemCountLabel.Name = "ItemCountLabel"
        Me.ItemTotalLabel.Name = "ItemTotalLabel"
        Me.CommentMemo.Name = "CommentMemo"
        Me.CommentLabel.Name = "CommentLabel"
        Me.SupplierEdit.Name = "SupplierEdit"
        Me.SupplierLabel.Name = "SupplierLabel"
        Me.SupplierLookup.Name = "SupplierLookup"
        Me.SupplierCodeLabel.Name = "SupplierCodeLabel"
        Me.SupplierContactEdit.Name = "SupplierContactEdit"
        Me.SupplierNoteLabel.Name = "SupplierNoteLabel"
        Me.RegionLookup.Name = "RegionLookup"
        Me.GetTextEdit12.Name = "RegionEdit"
        Me.RegionCodeEdit.Name = "RegionCodeEdit"
        Me.RegionNameEdit.Name = "RegionNameEdit"
        Me.RegionLabel.Name = "RegionLabel"
        Me.ZoneEdit.Name = "ZoneEdit"
        Me.ZoneLabel.Name = "ZoneLabel"
        Me.AreaLabel.Name = "AreaLabel"
        Me.AreaEdit.Name = "AreaEdit"
        Me.AreaNoteLabel.Name = "AreaNoteLabel"
        Me.AreaNoteEdit.Name = "AreaNoteEdit"
        Me.AreaNameLabel.Name = "AreaNameLabel"
        Me.BranchEdit.Name = "BranchEdit"
        Me.BranchCodeEdit.Name = "BranchCodeEdit"
        Me.BranchNameEdit.Name = "BranchNameEdit"
        Me.BranchContactEdit.Name = "BranchContactEdit"
        Me.BranchLabel.Name = "BranchLabel"
        Me.BranchNoteLabel.Name = "BranchNoteLabel"
        Me.RemarksMemo.Name = "RemarksMemo"
        Me.RemarksLabel.Name = "RemarksLabel"
        Me.RemarksEdit.Name = "RemarksEdit"
        Me.RemarksTitleLabel.Name = "RemarksTitleLabel"
        Me.AccountLookup.Name = "AccountLookup"
        Me.AccountLabel.Name = "AccountLabel"
        Me.AccountEdit.Name = "AccountEdit"
        Me._extraTextEditFourteen.Name = "_extraTextEditFourteen"
        Me._extraLabelSeventeen.Name = "_extraLabelSeventeen"
        Me._extraSearchLookUpFour.Name = "_extraSearchLookUpFour"
        Me._extraTextEditFifteen.Name = "_extraTextEditFifteen"
        Me._extraLabelEighteen.Name = "_extraLabelEighteen"
        Me._extraLabelNineteen.Name = "_extraLabelNineteen"
        Me._extraLabelTwenty.Name = "_extraLabelTwenty"
        Me.GetOptionCheck06.Name = "_isActiveCheck"
        Me.GetArchivedCheckEdit.Name = "_isDefaultCheck"
        Me._helpButton.Name = "_helpButton"
        Me._closeButton.Name = "_closeButton"
        Me._closeLabel.Name = "_closeLabel"
        Me._closeTextEdit.Name = "_closeTextEdit"
        Me.GetPriceTextBox.Name = "_closeNoteTextEdit"
        Me._browseButton.Name = "_browseButton"
        Me._addButton.Name = "_addButton"
        Me._editButton.Name = "_editButton"
        Me._removeButton.Name = "_removeButton"
        Me._moveUpButton.Name = "_moveUpButton"
        Me._moveDownButton.Name = "_moveDownButton"
        Me._copyButton.Name = "_copyButton"
        Me._pasteButton.Name = "_pasteButton"
        Me._undoButton.Name = "_undoButton"
        Me.GetActiveCheckEdit.Name = "_activeCheck"
        Me.GetOptionCheck03.Name = "_requiredCheck"
        Me.GetOptionCheck02.Name = "_lockedCheck"
        Me.GetOptionCheck05.Name = "_printCheck"
        Me.GetOptionCheck04.Name = "_exportCheck"
        Me._applyFilterButton.Name = "_applyFilterButton"
        Me._visibleCheck.Name = "_visibleCheck"
        Me._previousButton.Name = "_previousButton"
        Me._nextButton.Name = "_nextButton"
        Me._firstButton.Name = "_firstButton"
        Me._pageLabel.Name = "_pageLabel"
        Me._totalPagesLabel.Name = "_totalPagesLabel"
        Me.GetChannelLookUp.Name = "_pageLookUp"
        Me._pageInfoLabel.Name = "_pageInfoLabel"
        Me._pageTextEdit.Name = "_pageTextEdit"
        Me._summaryTextEditOne.Name = "_summaryTextEditOne"
        Me._summaryTextEditTwo.Name = "_summaryTextEditTwo"
        Me.GetFirstLineEdit.Name = "_summaryTextEditThree"
        Me.GetInputTextBox03.Name = "_summaryTextEditFour"
        Me._summaryTextEditFive.Name = "_summaryTextEditFive"
        Me._summaryLabel.Name = "_summaryLabel"
        Me.GetGroupControl02.Name = "_filterGroup"
        Me._refreshButton.Name = "_refreshButton"
        Me.GetCategoryLookUp.Name = "_categoryLookUp"
        Me._categoryLabel.Name = "_categoryLabel"
        Me._resetButton.Name = "_resetButton"
        Me.GetNameTextBox.Name = "_nameTextEdit"
        Me.GetStartDateEdit.Name = "_startDateEdit2"
        Me.GetRegionLookUp.Name = "_regionLookUp2"
        Me._regionLabel2.Name = "_regionLabel2"
        Me._dateLabel2.Name = "_dateLabel2"
        Me._searchButton.Name = "_searchButton"
        Me.GetStatusLookUp.Name = "_statusLookUp"
        Me._statusLabel2.Name = "_statusLabel2"
        Me._nameLabel.Name = "_nameLabel"
        Me._codeTextEdit.Name = "_codeTextEdit"
        Me._detailGroup.Name = "_detailGroup"
        Me._codeLabel.Name = "_codeLabel"
        Me._amountLabel.Name = "_amountLabel"
        Me.GetOwnerLookUp.Name = "_ownerLookUp"
        Me._ownerLabel.Name = "_ownerLabel"
        Me.AmountTextEdit.Name = "_amountTextEdit"
        Me.GetNoteTextEdit.Name = "_noteTextEdit"
        Me.GetTypeLookUp.Name = "_typeLookUp"
        Me.GetReferenceTextBox.Name = "_referenceTextEdit"
        Me._referenceLabel.Name = "_referenceLabel"
        Me._typeLabel.Name = "_typeLabel"
        Me._saveButton.Name = "_saveButton"
        Me.GetUnitLookUp.Name = "_unitLookUp"
        Me._unitLabel.Name = "_unitLabel"
        Me._cancelButton.Name = "_cancelButton"
        Me.GetLookUpEdit01.Name = "_currencyLookUp"
        Me._currencyLabel.Name = "_currencyLabel"
        Me._rateTextEdit.Name = "_rateTextEdit"
        Me._rateLabel.Name = "_rateLabel"
        Me.GetListGroup.Name = "_listGroup"
        Me._itemSearchLookUp.Name = "_itemSearchLookUp"
        Me._partSearchLookUp.Name = "_partSearchLookUp"
        Me.GetQuantityTextBox.Name = "_quantityTextEdit"
        Me._quantityLabel.Name = "_quantityLabel"
        Me._totalLabel2.Name = "_totalLabel2"
        Me.GetTotalTextBox.Name = "_totalTextEdit"
        Me._taxLabel2.Name = "_taxLabel2"
        Me._discountLabel.Name = "_discountLabel"
        Me._shippingLabel.Name = "_shippingLabel"
        Me.GetSetupEdit.Name = "_shippingTextEdit"
        Me.GetDiscountTextBox.Name = "_discountTextEdit"
        Me.GetTaxTextBox.Name = "_taxTextEdit"
        Me.GetSummaryGroup.Name = "_summaryGroup"
        Me._linesGroup.Name = "_linesGroup"
        Me._lineSearchLookUp.Name = "_lineSearchLookUp"
        Me._lineNoteTextEdit.Name = "_lineNoteTextEdit"
        Me._lineCodeTextEdit.Name = "_lineCodeTextEdit"
        Me._valueLabel.Name = "_valueLabel"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetLookUpEdit06, Me.GetTextEdit33, Me.GetLookUpEdit05, Me.GetNoteTextBox, Me.GetInputTextBox08, Me.GetTextEdit32, _
            Me.GetCustomerLookUp, Me.GetTextEdit02, Me.GetLookUpEdit04, Me.GetTextEdit10, Me.GetTextEdit06, Me.GetReferenceCodeTextBox, _
            Me.GetLookUpEdit03, Me.GetTextEdit09, Me.GetLookUpEdit02, Me.GetTextEdit05, Me.GetNotesGroup, Me.GetExtraTextBox, _
            Me.GetTextEdit08, Me.GetTextEdit04, Me.GetInputTextBox07, Me.GetInputTextBox06, Me.GetInputTextBox05, Me.GetTextEdit27, _
            Me.GetTextEdit29, Me.GetTextEdit25, Me.GetTextEdit21, Me.GetTextEdit19, Me.GetTextEdit17, Me.GetTextEdit15, _
            Me.GetTextEdit13, Me.GetTextEdit34, Me.GetTextEdit11, Me.GetTextEdit07, Me.GetTextEdit03, Me.ThirdAmountEdit, _
            Me.GetRegionDetailEdit, Me.GetLookUpEdit07, Me.GetInfoLabel03, Me.GetInputTextBox02, Me.GetGroupControl01, Me.GetReferenceValueEdit, _
            Me.GetTextEdit23, Me.GetInfoLabel05, Me.GetInputTextBox04, Me.CodeEdit, Me.ReferenceEdit, Me.NoteEdit, _
            Me.HeaderLabel, Me.SubtitleLabel, Me.FooterLabel, Me.AmountEdit, Me.QuantityEdit, Me.PriceEdit, _
            Me.DiscountEdit, Me.TotalLabel, Me.TaxLabel, Me.ShippingEdit, Me.GrandTotalLabel, Me.DateLabel, _
            Me.TimeLabel, Me.StartDateEdit, Me.EndDateEdit, Me.OwnerEdit, Me.ContactEdit, Me.StatusLabel, _
            Me.PriorityLabel, Me.CategoryEdit, Me.ReasonLabel, Me.ItemLookup, Me.ItemCountLabel, Me.ItemTotalLabel, _
            Me.CommentMemo, Me.CommentLabel, Me.SupplierEdit, Me.SupplierLabel, Me.SupplierLookup, Me.SupplierCodeLabel, _
            Me.SupplierContactEdit, Me.SupplierNoteLabel, Me.RegionLookup, Me.GetTextEdit12, Me.RegionCodeEdit, Me.RegionNameEdit, _
            Me.RegionLabel, Me.ZoneEdit, Me.ZoneLabel, Me.AreaLabel, Me.AreaEdit, Me.AreaNoteLabel, _
            Me.AreaNoteEdit, Me.AreaNameLabel, Me.BranchEdit, Me.BranchCodeEdit, Me.BranchNameEdit, Me.BranchContactEdit, _
            Me.BranchLabel, Me.BranchNoteLabel, Me.RemarksMemo, Me.RemarksLabel, Me.RemarksEdit, Me.RemarksTitleLabel, _
            Me.AccountLookup, Me.AccountLabel, Me.AccountEdit, Me._extraTextEditFourteen, Me._extraLabelSeventeen, Me._extraSearchLookUpFour, _
            Me._extraTextEditFifteen, Me._extraLabelEighteen, Me._extraLabelNineteen, Me._extraLabelTwenty, Me.GetOptionCheck06, Me.GetArchivedCheckEdit, _
            Me._helpButton, Me._closeButton, Me._closeLabel, Me._closeTextEdit, Me.GetPriceTextBox, Me._browseButton, _
            Me._addButton, Me._editButton, Me._removeButton, Me._moveUpButton, Me._moveDownButton, Me._copyButton, _
            Me._pasteButton, Me._undoButton, Me.GetActiveCheckEdit, Me.GetOptionCheck03, Me.GetOptionCheck02, Me.GetOptionCheck05, _
            Me.GetOptionCheck04, Me._applyFilterButton, Me._visibleCheck, Me._previousButton, Me._nextButton, Me._firstButton, _
            Me._pageLabel, Me._totalPagesLabel, Me.GetChannelLookUp, Me._pageInfoLabel, Me._pageTextEdit, Me._summaryTextEditOne, _
            Me._summaryTextEditTwo, Me.GetFirstLineEdit, Me.GetInputTextBox03, Me._summaryTextEditFive, Me._summaryLabel, Me.GetGroupControl02, _
            Me._refreshButton, Me.GetCategoryLookUp, Me._categoryLabel, Me._resetButton, Me.GetNameTextBox, Me.GetStartDateEdit, _
            Me.GetRegionLookUp, Me._regionLabel2, Me._dateLabel2, Me._searchButton, Me.GetStatusLookUp, Me._statusLabel2, _
            Me._nameLabel, Me._codeTextEdit, Me._detailGroup, Me._codeLabel, Me._amountLabel, Me.GetOwnerLookUp, _
            Me._ownerLabel, Me.AmountTextEdit, Me.GetNoteTextEdit, Me.GetTypeLookUp, Me.GetReferenceTextBox, Me._referenceLabel, _
            Me._typeLabel, Me._saveButton, Me.GetUnitLookUp, Me._unitLabel, Me._cancelButton, Me.GetLookUpEdit01, _
            Me._currencyLabel, Me._rateTextEdit, Me._rateLabel, Me.GetListGroup, Me._itemSearchLookUp, Me._partSearchLookUp, _
            Me.GetQuantityTextBox, Me._quantityLabel, Me._totalLabel2, Me.GetTotalTextBox, Me._taxLabel2, Me._discountLabel, _
            Me._shippingLabel, Me.GetSetupEdit, Me.GetDiscountTextBox, Me.GetTaxTextBox, Me.GetSummaryGroup, Me._linesGroup, _
            Me._lineSearchLookUp, Me._lineNoteTextEdit, Me._lineCodeTextEdit, Me._valueLabel})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._topDock)
        Me.Controls.Add(Me._bottomDock)
        Me.Controls.Add(Me._leftDock)
        Me.Controls.Add(Me._rightDock)
        Me.Name = "EntryEditorForm3"
        Me.ResumeLayout(False)
    End Sub
End Class
