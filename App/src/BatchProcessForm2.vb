' A DevExpress form whose constructor runs InitializeComponent and then copies its arguments into
' private fields. These fields cover record, list, page and editor state, along with a linked
' grid, its view and a status label. Dispose releases the component container before handing off
' to the base form.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchProcessForm2
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Dispose tolerates this container being Nothing and only disposes it on the managed path.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer

    Private _captionToggled As Boolean = False
    Private _autoNumberNewRows As Boolean
    ''' <summary>
    ''' Field initializers run before the constructor body, so the default title, default status and
    ''' table name are already set from CallerVerifier.GetString2 when InitializeComponent starts.
    ''' </summary>
    Private _defaultTitle As String = CallerVerifier.GetString2(-1144397312)
    Private _currentRecord As ProcessingState.ColumnLists = Nothing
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
    ''' <summary>
    ''' The two lookup editors and the search lookup editor are created anew for every form
    ''' instance, while _textEditor starts as Nothing.
    ''' </summary>
    Private _lookupEditor As New RepositoryItemLookUpEdit
    Private _secondLookupEditor As New RepositoryItemLookUpEdit
    Private _searchLookupEditor As New RepositoryItemSearchLookUpEdit
    Private _textEditor As RepositoryItemTextEdit
    Private _isInitialized As Boolean
    Private _hasChanges As Boolean
    Private _lastRow As DataRow
    Private _priority As Int16
    Private _balance As Decimal
    Private _hasDocument As Boolean = False
    Private _isPrinting As Boolean = False
    Private _lastError As String
    Private _skipClosePrompt As Boolean
    Private _selectSql As String
    Private _savedIds As New List(Of Integer)

    ''' <summary>
    ''' Only autoNumberNewRows is required. When omitted, recordId is 0, isEmbedded is False,
    ''' keyField is "", and the form, grid, view and label references are Nothing.
    ''' </summary>
    Public Sub New(ByVal autoNumberNewRows As Boolean, Optional ByVal recordId As Integer = 0, Optional ByVal isEmbedded As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal linkedGrid As GridControl = Nothing, Optional ByVal keyField As String = "", Optional ByVal statusLabelItem As ToolStripLabel = Nothing, Optional ByVal linkedGridView As Views.Grid.GridView = Nothing)

        ' Bu çağrı Tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() çağrısından sonra başlatma kodunu ekleyin.
        _autoNumberNewRows = autoNumberNewRows

        ' With the default, a caller that passes only autoNumberNewRows leaves _recordId at 0.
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
        ' When disposing is False (the finalizer path), the managed container is left alone.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If

        ' The base call runs on both paths, so the form's own resources are released even when
        ' there is no container.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Declaring these WithEvents lets methods attach to the editors' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents ReferenceTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HistoryLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
