' Declares the controls of a DevExpress XtraForm and the form's private working state. Toolbar
' commands and status text are items of one BarManager, which docks its bars into the four
' BarDockControl edges, while the editors sit in GroupControls and on pages of one XtraTabControl.
' Every control field is Friend WithEvents, so methods of this class can bind its events with
' Handles clauses, and assigning a new object to such a field moves those handlers to it. The
' plain fields at the end have no such wiring and hold grid, paging, filter, user and timing
' values. NotInheritable stops other classes from deriving from the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ConfigurationForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Owns the bar items declared below; a BarButtonItem or BarStaticItem appears only once it is
    ''' linked into one of this manager's bars.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _barButtonOpen As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonClose As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The four dock controls are the form edges where the manager's bars can be docked; a bar
    ''' docked to an edge takes its space from that edge's dock control.
    ''' </summary>
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barButtonSave As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonPrint As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonHelp As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Repository items are editor settings, not controls; in-place editors such as bar edit items
    ''' or grid cells use them, and one item can be shared by several of those editors.
    ''' </summary>
    Friend WithEvents _repositoryCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _repositoryCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    ''' <summary>
    ''' Static items show text in a bar without acting as command buttons, so changing their Caption
    ''' is enough to update what they show.
    ''' </summary>
    Friend WithEvents _barStaticStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticUser As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _labelTitle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textTitle As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelName As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelDate As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelOwner As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Each LookUpEdit shows a dropdown list from its data source, and the chosen key comes back
    ''' through EditValue, which stays Nothing until something is chosen.
    ''' </summary>
    Friend WithEvents _lookUpCategory As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpType As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpSubtype As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpStatus As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelAmount As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textAmount As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textReference As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _checkActive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkArchived As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _textNotes As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelNotes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelPriority As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpPriority As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpContact As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _groupGeneral As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _groupDetails As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpOwnerGroup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelOwnerGroup As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A dialog component rather than a visible control; it appears only when ShowDialog is called,
    ''' and its result must be checked before FileName is read.
    ''' </summary>
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' Holds the tab pages declared with it; only the selected page's controls are visible at a
    ''' time, but controls on hidden pages keep their values.
    ''' </summary>
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPageGeneral As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _barButtonAdd As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkEnableAlerts As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupAlerts As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpAlertLevel As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelAlertLevel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabPageAlerts As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupSchedule As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkDaily As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkWeekly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkMonthly As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelInterval As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpInterval As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpStartDay As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelStartDay As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelRecipients As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A SearchLookUpEdit shows its dropdown as a grid with a search box, so the list can be
    ''' narrowed by typing instead of scrolling.
    ''' </summary>
    Friend WithEvents _searchLookUpRecipients As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridViewRecipients As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _tabPageRecipients As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupFilters As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _checkFilterA As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkFilterB As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _buttonFilterApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textFilterSearch As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelFilterSearch As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkSelectAll As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkIncludeInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _groupAdvanced As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _autoSaveCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _buttonAdvancedRun As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelAdvancedOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonMoveUp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonInsert As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRemove As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSort As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonFilter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonGroup As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _nameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _codeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _descriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _pathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _sizeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _dateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _commentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpExtra2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _buttonExtraOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButtonRun As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkRun As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelRun As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpRun As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _activeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _buttonRunOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRunTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRunThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonRunFour As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' These fields are not WithEvents, so no Handles clause can bind to them; any events of the
    ''' grid objects below have to be attached with AddHandler.
    ''' </summary>
    Private _allowMultiple As Boolean
    ''' <summary>
    ''' Stays Nothing until code assigns a GridControl, so members that use it need it set before
    ''' they run.
    ''' </summary>
    Private _gridControl As DevExpress.XtraGrid.GridControl
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _currentPageKey As String
    ''' <summary>
    ''' Keeps a ProcessingState.ColumnLists value between calls; it holds only what code has stored
    ''' in it.
    ''' </summary>
    Private _cachedEntry As ProcessingState.ColumnLists
    Private _lastFilter As String
    Private _dataSourceName As String
    Private _activeSelection As String
    ''' <summary>
    ''' Dim at class level declares private fields, the same access as Private above; each Integer
    ''' starts at 0, the String at Nothing and the Boolean at False until assigned.
    ''' </summary>
    Dim _pageIndex As Integer
    Dim _limit As Integer
    Dim _focusedRowIndex As Integer
    Dim _currentUser As String
    ''' <summary>
    ''' Starts False, so a new form counts as unchanged until code sets this flag.
    ''' </summary>
    Dim _isDirty As Boolean
    ''' <summary>
    ''' The two cached integers both start at 0, so 0 cannot be told apart from a value that was
    ''' never stored.
    ''' </summary>
    Dim _cachedFirstValue As Integer
    Dim _cachedSecondValue As Integer
    Dim _elapsedSeconds As Integer
End Class
