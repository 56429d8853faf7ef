' Defines the designer half of a record-editing form that holds its state in private fields. The
' constructor runs InitializeComponent and then stores the caller's flags and parent-window
' references without acting on them. Dispose releases the designer's component container before
' the base form cleans up. Most fields start with default values, and several start as empty lists
' or fresh repository items.
Imports AlnoLin
Imports DevExpress
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditorForm25
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)


        ' Components are released only on an explicit Dispose call, when disposing is True, and
        ' only if the designer created a container, so a form with no components does not throw
        ' here.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, including a finalizer call with disposing False, so
        ' the XtraForm can always release its own resources.
        MyBase.Dispose(disposing)


    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers elsewhere in the class bind to these controls with Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents GetPrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetDetailsGroup As GroupControl
    Friend WithEvents GetDeleteMenuItem As ToolStripMenuItem

    Private _isLoading As Boolean = False
    Private _isNewRecord As Boolean
    ''' <summary>
    ''' The table names start with fixed defaults and keep them unless other code replaces them.
    ''' </summary>
    Private _tableName As String = "WayBill"
    Private _currentRecord As New ProcessingState.ColumnLists

    Private _editControls As List(Of Control) = New List(Of Control)
    Private _keyField As String
    Private _displayField As String
    Private _sortField As String
    Private _recordId As Integer
    Private _requiredColumns As List(Of String) = New List(Of String)
    Private _hiddenColumns As List(Of String) = New List(Of String)
    Private _keyTypes As List(Of String) = New List(Of String)
    Private _pageIndex As Integer
    Private _readOnlyMode As Boolean
    Private _parentForm As Form
    Private _isDirty As Boolean = False
    Private _parentGridControl As DevExpress.XtraGrid.GridControl
    Private _filterText As String
    Private _parentStatusLabel As ToolStripLabel
    Private _isSaving As Boolean
    Private _parentGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _isClosing As Boolean
    Private _selectedRow As DataRow
    Private _rateTableName As String = "DollarRate"
    Private _rateRecord As New ProcessingState.ColumnLists

    Private _parentTable As String
    Dim _orderField As String
    Dim _groupField As String
    Dim _filterField As String
    Dim _organizationTableName As String = "CutOrganization"
    Private _columnNames As List(Of String) = New List(Of String)
    Private _columnCaptions As List(Of String) = New List(Of String)
    Private _numericColumns As List(Of String) = New List(Of String)
    Private _dateColumns As List(Of String) = New List(Of String)
    Private _lookupColumns As List(Of String) = New List(Of String)
    Private _readOnlyColumns As List(Of String) = New List(Of String)
    Private _visibleColumns As List(Of String) = New List(Of String)
    Private _currentNumber As Integer
    Private _lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _lookUpRepository2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _searchLookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private _textEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    Private _isValidating As Boolean
    Private _isInitializing As Boolean
    Private _checkRow As DataRow
    Private _statusCode As Short
    Private _dollarRate As Decimal
    Private _isPrinting As Boolean = False

    ''' <summary>
    ''' InitializeComponent has to run first so the designer-created controls exist before any later
    ''' code touches them. The optional parameters default to 0, False or Nothing, so a caller can
    ''' pass only isNewRecord.
    ''' </summary>
    Public Sub New(ByVal isNewRecord As Boolean, Optional ByVal recordId As Integer = 0, Optional ByVal readOnlyMode As Boolean = False, Optional ByVal parentForm As Form = Nothing, Optional ByVal parentGridControl As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal filterText As String = "", Optional ByVal parentStatusLabel As ToolStripLabel = Nothing, Optional ByVal parentGridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing)
        InitializeComponent()

        ' These three values are stored unchanged and are never checked here, so a recordId of 0
        ' is accepted even when isNewRecord is False.
        _isNewRecord = isNewRecord
        _recordId = recordId
        _readOnlyMode = readOnlyMode


        ' The parent form, grid, status label and view are kept by reference and stay Nothing when
        ' omitted, so any later use of them needs a null check.
        _parentForm = parentForm

        _parentGridControl = parentGridControl
        _filterText = filterText

        _parentStatusLabel = parentStatusLabel
        _parentGridView = parentGridView
    End Sub

End Class
