<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Formy overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose, not from the finalizer. The
        ' field stays Nothing when the designer added no components, hence the null check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form must always be disposed, whether or not a component container exists.
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno návrhářem formulářů systému Windows
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses follow these fields, so assigning a different control to one
    ''' moves its handlers to the new instance.
    ''' </summary>
    Friend WithEvents _searchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _primarySearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView10 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _secondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents _refreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUpEdit2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SearchLookUpEdit3 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _customerSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView6 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GroupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _periodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _startTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TimeEdit2 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents btnRefreshGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSaveGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDelGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnCopyGrid As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ButtonO As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView7 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem

    Dim _selectedIndex As integer = 0
    ''' <summary>
    ''' _selectedId starts at 0, the Integer default.
    ''' </summary>
    Dim _selectedId As Integer
    Dim _isSpecialMode As Boolean = False
    ''' <summary>
    ''' _currentKey is Nothing until assigned.
    ''' </summary>
    Dim _currentKey As String
    ''' <summary>
    ''' All six flags start False.
    ''' </summary>
    Dim _isLoading, _isSaving, _isDirty, _isRefreshing, _isInitialized, _isClosing As Boolean
    ''' <summary>
    ''' These four repository editors are declared without New, so they stay Nothing until assigned,
    ''' unlike the lookup editors below, which exist as soon as the form is constructed.
    ''' </summary>
    Private _textEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _numberEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _dateTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _timeTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Dim _filterText As String
    Dim _statusEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _customerEditor As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Dim _categoryEdit As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _regionEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _userEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _priorityEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _columnLists As New ProcessingState.ColumnLists
    Dim _columnNames As New List(Of String)
    Dim _captions As New List(Of String)
    Dim _fieldNames As New List(Of String)
    ''' <summary>
    ''' These names start as Nothing, not empty strings, until assigned.
    ''' </summary>
    Dim _tableName, _keyColumn, _sortColumn, _filterColumn As String
    ''' <summary>
    ''' Each of the three names gets its own separate list, because VB runs New once per variable in
    ''' a multi-name declaration.
    ''' </summary>
    Dim _filterValues, _filterColumns, _filterOperators As New List(Of String)
    Dim _totalValue As Decimal
    Private _previousValue As Decimal
    Private _isFilterActive As Boolean = False
    Dim _selectedKeys As New List(Of String)
    Private _currentRow As DataRow

    ''' <summary>
    ''' InitializeComponent must run before any control field is touched, since it creates every
    ''' control declared above.
    ''' </summary>
    Public Sub New(Optional specialMode As Boolean = False)

        ' To wywołanie jest wymagane przez projektanta.
        InitializeComponent()

        ' This is stored only after InitializeComponent returns, so any handler raised while the
        ' designer code runs still sees False.
        _isSpecialMode = specialMode

        ' Instrukcja inicjująca jest wymagana po wywołaniu funkcji InitializeComponent().

    End Sub
End Class
