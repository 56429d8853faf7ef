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

End Class
