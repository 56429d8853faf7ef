Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Private PendingIds As New List(Of Integer)
    Private _isEditMode As Boolean
    Private RecordKey As String = CallerVerifier.GetString2(-1144025244)
    Private BoundControls As New List(Of Control)
    Private _currentId As Integer = 0
    Private _columnNames As New List(Of String)()
    Private KeyFields As New List(Of String)()
    Private _extraFields As New List(Of String)()
    Private _isEmbedded As Boolean
    Private LoadFailed As Boolean = False
    Private _filterValue As String
    Private MasterKey As String = CallerVerifier.GetString2(-1144025227)
    Private _keyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private MasterFieldNames As New List(Of String)()
    Private MasterKeyNames As New List(Of String)()
    Private MasterExtraFields As New List(Of String)()
    Private MasterColumnNames As New List(Of String)()
    Private _errorMessages As New List(Of String)()
    Private MasterFieldList As New List(Of String)()
    Private MasterExtraList As New List(Of String)()
    Private _lookUpRepository As New RepositoryItemLookUpEdit()
    Private DetailKey As String = CallerVerifier.GetString2(-1144025254)
    ''' <summary>
    ''' This uses the same argument as _keyColumn, so the master and detail key columns start out
    ''' with the same name.
    ''' </summary>
    Private _detailKeyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private DetailFieldNames As New List(Of String)()
    Private DetailKeyNames As New List(Of String)()
    Private DetailRowLabels As New List(Of String)()
    Private DetailColumnNames As New List(Of String)()
    Private DetailFieldList As New List(Of String)()
    Private RecordCountValues As New List(Of String)()
    Private _searchRepository As New RepositoryItemSearchLookUpEdit()
    Private _canSelect As Boolean = True
    Private IsInitializing As Boolean = False
    Private IsPendingReload As Boolean = False
    Private _hasChanges As Boolean = False
    Private _dataLoaded As Boolean = False
    Private _isBusy As Boolean = False

    ''' <summary>
    ''' This only stores the caller's references. Omitted arguments stay Nothing, except
    ''' filterValue, which becomes an empty string, and currentId, which becomes 0.
    ''' </summary>
    Public Sub New(editMode As Boolean, Optional currentId As Integer = 0, Optional embedded As Boolean = False, Optional ownerForm As Form = Nothing, Optional grid As GridControl = Nothing, Optional filterValue As String = "", Optional statusLabel As ToolStripLabel = Nothing, Optional gridView As GridView = Nothing, Optional searchItemRepository As RepositoryItemSearchLookUpEdit = Nothing, Optional searchEditor As SearchLookUpEdit = Nothing)
        InitializeComponent()
        _isEditMode = editMode
        _currentId = currentId

        _searchEditor = searchEditor
        _searchItemRepository = searchItemRepository

        _isEmbedded = embedded
        _ownerForm = ownerForm
        MainGrid = grid
        _filterValue = filterValue
        _statusLabel = statusLabel
        _gridView = gridView

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from the finalizer path. The
        ' base call below must still run in both cases.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
