<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class FilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This holds the components the designer registers, and Dispose frees them with the form.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _topBar As DevExpress.XtraBars.Bar
    Friend WithEvents ExportItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SecondBar As DevExpress.XtraBars.Bar
    Friend WithEvents ToggleItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ResetItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ActiveCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents StatusLabel As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents SelectionCheckRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents CountStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TimeStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents InfoStatus As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents EditItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DeleteItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FilterTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents FilterTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NotesMemo2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateFromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StatusLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TypeLookUp2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CopyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents CustomerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents CustomerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AddCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EditCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RemoveCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProductLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RegionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OkItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents IncludeArchivedCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents HelpItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ViewSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ZoomItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolsSubMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents SettingsItem As DevExpress.XtraBars.BarButtonItem

    Private _isNewRecord As Boolean
    ''' <summary>
    ''' This field initializer runs once per instance, after the base constructor and before
    ''' InitializeComponent, so GetString2 is called before any control exists.
    ''' </summary>
    Private _caption As String = CallerVerifier.GetString2(-1144588418)
    ''' <summary>
    ''' This stays Nothing until assigned, so code that reads it must allow for no filter state.
    ''' </summary>
    Private _filterState As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' These start as empty lists rather than Nothing, so they can be added to straight away.
    ''' </summary>
    Private _editControls As New List(Of Control)
    Private _lastSearchText As String
    Private _lastCategory As String
    Private _lastRegion As String
    Private _currentId As Integer
    Private _filterNames As New List(Of String)
    Private _filterCodes As New List(Of String)
    Private _filterValues As New List(Of String)
    Private _selectedCount As Integer
    Private _hasOwner As Boolean
    Private _ownerForm As Form
    Private _isDeleted As Boolean = False
    Private _dataGrid As DevExpress.XtraGrid.GridControl
    Private _sourceCaption As String
    ''' <summary>
    ''' This is a Windows Forms ToolStripLabel belonging to the list screen, not one of this form's
    ''' BarStaticItem status entries.
    ''' </summary>
    Private _sourceStatusLabel As ToolStripLabel
    Private _isDirty As Boolean
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _searchRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private _searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Private _isInitializing As Boolean
    Private _isFiltering As Boolean = False
    Private _isForceClosed As Boolean = False

    ''' <summary>
    ''' Only isNewRecord is required. Every omitted reference argument stays Nothing, so any code
    ''' that reaches the list screen's grid, view, status label or owner must check for Nothing
    ''' first.
    ''' </summary>
    Public Sub New(ByVal isNewRecord As Boolean, Optional ByVal currentId As Integer = 0, Optional ByVal hasOwner As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal dataGrid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal sourceCaption As String = "", Optional ByVal sourceStatusLabel As ToolStripLabel = Nothing, Optional ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal searchRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)
        InitializeComponent()
        _isNewRecord = isNewRecord
        _currentId = currentId
        _searchLookUp = searchLookUp
        _searchRepository = searchRepository
        _hasOwner = hasOwner
        _ownerForm = ownerForm
        ' Grids, views, forms and labels are classes, so these fields refer to the caller's own
        ' objects. Changing them here changes what the list screen shows.
        _dataGrid = dataGrid
        _sourceCaption = sourceCaption
        _sourceStatusLabel = sourceStatusLabel
        _gridView = gridView
    End Sub

    ''' <summary>
    ''' The debugger steps over this method rather than stopping inside it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True. On the finalizer path
        ' other managed objects may already be gone. The Nothing check covers a form whose
        ' designer registered no components.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' The base call runs on every path, including when the container is Nothing, so the form's
        ' own handles are still released.
        MyBase.Dispose(disposing)
    End Sub
End Class
