' Holds the designer-side state of a DevExpress grid editor form: menu items for export, details
' and closing, a lookup editor or repository item supplied by the caller, and many column lists
' and lookup repositories kept per form. The constructor builds the designer controls first, then
' records key, display and default-value settings and shows or hides two bar items from its flags.
' Dispose frees the component container before the base form.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class GridEditorForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents exportMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewDetailsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents closeMenuItem As System.Windows.Forms.ToolStripMenuItem

    Private _dataContext As PaymentGateway2.AccountingSummary
    Private _lookUpEdit As LookUpEdit
    ''' <summary>
    ''' Field initialisers like this run before the constructor body, so the caption is computed
    ''' once per form.
    ''' </summary>
    Private _caption As String = CallerVerifier.GetString2(-1144598180)
    ''' <summary>
    ''' Starts as Nothing, so any reader must allow for no current record.
    ''' </summary>
    Private _currentRecord As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' These string lists start empty rather than Nothing, so items can be added without a null
    ''' check.
    ''' </summary>
    Private _codeList As List(Of String) = New List(Of String)
    Private _valueField As String
    Private _keyField As String
    Private _displayField As String
    Private _parentField As String
    Private _defaultValue As String
    Private _filterField As String
    Private _dataSource As String
    Private _groupField As String
    Private _groupExpression As String
    Private _availableColumns As List(Of String) = New List(Of String)
    Private _rowStateB As List(Of String) = New List(Of String)
    Private _hiddenColumns As List(Of String) = New List(Of String)
    Private _frozenColumns As List(Of String) = New List(Of String)
    Private _sortedColumns As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Stays Nothing unless the caller passes one to the constructor, unlike the repositories
    ''' created below.
    ''' </summary>
    Private _lookUpRepository As RepositoryItemLookUpEdit
    Private _rowCount As Integer = 0
    Private _hasChanges As Boolean = False
    Private _selectedKeys As List(Of String) = New List(Of String)
    Private _closeRequested As Boolean = False
    ''' <summary>
    ''' Each form gets its own fresh repository items, so settings changed on one form do not reach
    ''' another.
    ''' </summary>
    Private _lookUpRepositoryMain As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _searchRepositoryOne As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _searchRepositoryTwo As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _searchLookUpFirst As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _searchLookUpSecond As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _searchLookUpThird As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _lookUpRepositoryTwo As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _lookUpRepositoryThree As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _textRepository As RepositoryItemTextEdit
    Private _baseAmount As Decimal
    Private _adjustedAmount As Decimal
    Private _pageIndex As Integer
    Private _isReadOnly As Boolean = False

    ''' <summary>
    ''' With no arguments the key field is Id and the default value is the text -1, kept as a
    ''' string.
    ''' </summary>
    Public Sub New(Optional ByVal keyField As String = "Id", Optional ByVal title As String = "", Optional ByVal displayField As String = "", Optional ByVal defaultValue As String = "-1", Optional ByVal showId As Boolean = True, Optional ByVal showFlag As Boolean = True, Optional ByVal showExtra As Boolean = True, Optional ByVal lookUpEdit As LookUpEdit = Nothing, Optional ByVal lookUpRepository As RepositoryItemLookUpEdit = Nothing)
        InitializeComponent()
        _keyField = keyField
        ' An empty title keeps the designer caption; title must not be Nothing because its Length
        ' is read directly.
        If title.Length > 0 Then Text = title
        _lookUpEdit = lookUpEdit
        _lookUpRepository = lookUpRepository
        _defaultValue = defaultValue
        _displayField = displayField
        ' True gives Always and False gives Never, replacing whatever the designer set.
        If showId Then ShowToolbarItem.Visibility = BarItemVisibility.Always Else ShowToolbarItem.Visibility = BarItemVisibility.Never
        If showFlag Then ShowStatusBarItem.Visibility = BarItemVisibility.Always Else ShowStatusBarItem.Visibility = BarItemVisibility.Never
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed parts are released only when disposing is True and the container exists; a
        ' finaliser call skips them.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
