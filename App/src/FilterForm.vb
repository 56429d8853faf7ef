' Holds the context for a record-editing form, supplied by whoever opens it: whether the record is
' new, its id, an optional owner form, and references to the caller's grid control, grid view,
' search lookup editor and repository item, caption and status label. The constructor stores each
' of these in a private field. The remaining fields start empty, false or unset. Dispose releases
' the component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class FilterForm
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer

    Friend WithEvents NumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EighthButton As DevExpress.XtraEditors.SimpleButton

    Private _isNewRecord As Boolean
    Private _tableName As String = CallerVerifier.GetString2(-1144588418)
    ''' <summary>
    ''' This stays Nothing until assigned, so code that reads it must allow for no schema.
    ''' </summary>
    Private _tableColumns As ProcessingState.ColumnLists = Nothing
    ''' <summary>
    ''' Starts as an empty list, not Nothing, so it can be added to without a null check.
    ''' </summary>
    Private _editControls As New List(Of Control)
    Private _saveSql As String
    Private _keyColumn As String
    Private _selectSql As String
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
    Private _sourceStatusLabel As ToolStripLabel
    Private _isDirty As Boolean
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _searchRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private _searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Private _isInitializing As Boolean
    Private _isFiltering As Boolean = False
    Private _isForceClosed As Boolean = False

    ''' <summary>
    ''' InitializeComponent runs first, so the designer's controls exist before any field is
    ''' assigned. Every argument after isNewRecord is optional and defaults to 0, False, "" or
    ''' Nothing. A caller passing only isNewRecord therefore leaves every grid, owner and lookup
    ''' reference Nothing.
    ''' </summary>
    Public Sub New(ByVal isNewRecord As Boolean, Optional ByVal currentId As Integer = 0, Optional ByVal hasOwner As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal dataGrid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal sourceCaption As String = "", Optional ByVal sourceStatusLabel As ToolStripLabel = Nothing, Optional ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal searchRepository As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal searchLookUp As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)
        InitializeComponent()
        _isNewRecord = isNewRecord
        _currentId = currentId
        _searchLookUp = searchLookUp
        _searchRepository = searchRepository
        _hasOwner = hasOwner
        _ownerForm = ownerForm
        _dataGrid = dataGrid
        _sourceCaption = sourceCaption
        _sourceStatusLabel = sourceStatusLabel
        _gridView = gridView
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit dispose with a non-Nothing container. The
        ' base Dispose runs in every case.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
