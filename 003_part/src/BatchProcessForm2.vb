Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' This holds the designer-created components that are not child controls, and Dispose releases
    ''' them with the form.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _toolbar As DevExpress.XtraBars.Bar
    Friend WithEvents _addButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _editButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _deleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _refreshButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _secondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents _exportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _printButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkEditor As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _statusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _selectedCheckEditor As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _recordCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _userItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _dateItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _reportButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _cancelButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _titleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _numberTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _numberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _codeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _codeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _categoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _nameTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _closeButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _amountTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _amountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _fromTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _fromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _toTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _toLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _referenceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _referenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _phoneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _phoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _emailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ownerLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _ownerGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _dueDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _mainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _mainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _gridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents _copyMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _pasteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _duplicateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextSeparatorOne As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _sortMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _filterMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _noteTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _noteLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _zipTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _commentMemoEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _commentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _streetTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _addressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _addressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _resetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _printPreviewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _exitButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _contextEditMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextSeparatorTwo As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextDeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextSeparatorThree As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _contextRefreshMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _applyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _transferButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _ownerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _clearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _contextOpenMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextViewMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextPrintMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextExportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextMailMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextArchiveMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _contextCloseMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents _undoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _redoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _gridSplitter As DevExpress.XtraGrid.GridSplitContainer
    Friend WithEvents _contextHelpMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private _captionToggled As Boolean = False
    Private _autoNumberNewRows As Boolean
    ''' <summary>
    ''' Field initializers run before the constructor body, so this call and the two like it below
    ''' run on every construction, before InitializeComponent creates any control.
    ''' </summary>
    Private _defaultTitle As String = CallerVerifier.GetString2(-1144397312)
    ''' <summary>
    ''' This starts as Nothing, so any read must allow for that until a value has been assigned.
    ''' </summary>
    Private _currentRecord As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' These lists are created with the form, so they start empty rather than Nothing, and callers
    ''' can add to them without a null check.
    ''' </summary>
    Private _editableControls As New List(Of Control)
    Private _currentFilter As String
    Private _currentSortKey As String
    Private _queryText As String
    Private _recordId As Integer
    Private _rowLabels As New List(Of String)
    Private _cellValues As New List(Of String)
    Private _errorMessages As New List(Of String)
    Private _currentPage As Integer
    Private _isEmbedded As Boolean
    Private _ownerForm As Form
    Private _closeOnNoRecord As Boolean = False
    Private _linkedGrid As DevExpress.XtraGrid.GridControl
    Private _keyField As String
    Private _statusLabelItem As ToolStripLabel
    Private _isDirty As Boolean
    Private _linkedGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _isSaving As Boolean
    Private _selectedRow As DataRow
    Private _defaultStatus As String = CallerVerifier.GetString2(-1144454567)
    ''' <summary>
    ''' This also starts as Nothing, so compare it with _currentRecord only after checking both.
    ''' </summary>
    Private _previousRecord As ProcessingState.ColumnLists = Nothing
    Private _formatText As String
    Private _headerText As String
    Private _errorText As String
    Private _infoText As String
    Private _tableName As String = CallerVerifier.GetString2(-1144101327)
    Private _insertedKeys As New List(Of String)
    Private _updatedKeys As New List(Of String)
    Private _deletedKeys As New List(Of String)
    Private _columnNames As New List(Of String)
    Private _pendingStatements As New List(Of String)
    Private _requiredFields As New List(Of String)
    Private _warnings As New List(Of String)
    Private _rowCount As Integer
    Private _lookupEditor As New RepositoryItemLookUpEdit
    Private _secondLookupEditor As New RepositoryItemLookUpEdit
    Private _searchLookupEditor As New RepositoryItemSearchLookUpEdit
    Private _textEditor As RepositoryItemTextEdit
    Private _isInitialized As Boolean
    Private _hasChanges As Boolean
    Private _lastRow As DataRow
    ''' <summary>
    ''' Int16 holds -32768 to 32767. Narrowing a larger Integer into it, for example 40000, raises
    ''' an OverflowException.
    ''' </summary>
    Private _priority As Int16
    ''' <summary>
    ''' Decimal keeps exact base-10 fractions, so adding 0.1 ten times gives exactly 1.0.
    ''' </summary>
    Private _balance As Decimal
    Private _hasDocument As Boolean = False
    Private _isPrinting As Boolean = False
    Private _lastError As String

    ''' <summary>
    ''' Only autoNumberNewRows is required. Every other argument defaults to 0, False, an empty key
    ''' or Nothing, so code that reads the owner, linked grid, view or status label fields must
    ''' allow for Nothing when the form is opened on its own.
    ''' </summary>
    Public Sub New(ByVal autoNumberNewRows As Boolean, Optional ByVal recordId As Integer = 0, Optional ByVal isEmbedded As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal linkedGrid As GridControl = Nothing, Optional ByVal keyField As String = "", Optional ByVal statusLabelItem As ToolStripLabel = Nothing, Optional ByVal linkedGridView As Views.Grid.GridView = Nothing)

        ' Bu çağrı Tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodunu ekleyin.
        _autoNumberNewRows = autoNumberNewRows

        ' These are stored only after InitializeComponent, so any handler that fires while the
        ' designer builds the controls still sees 0 here and False or Nothing in the fields
        ' assigned below.
        _recordId = recordId

        _isEmbedded = isEmbedded

        _ownerForm = ownerForm

        _linkedGrid = linkedGrid

        _keyField = keyField

        _statusLabelItem = statusLabelItem

        _linkedGridView = linkedGridView

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso stops _components.Dispose from being reached while the container is Nothing. The
        ' container is released only on the Dispose path, not from the finalizer.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If

        ' This is called whether or not disposing is True, so the base form still runs its own
        ' cleanup on both the Dispose path and the finalizer path.
        MyBase.Dispose(disposing)
    End Sub

End Class
