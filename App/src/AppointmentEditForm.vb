' A Windows form built on the DevExpress XtraForm base, holding the state for an editor:
' busy-state flags, grid cell editors, column and filter lists, and a mode switch. The constructor
' builds the designer controls first and then records whether special mode was requested. Dispose
' releases the designer component container before the base form's resources.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AppointmentEditForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Formy overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only on an explicit dispose, and only if the designer
        ' created one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Vyžadováno návrhářem formulářů systému Windows
    Private components As System.ComponentModel.IContainer


    Dim _selectedIndex As integer = 0
    Dim _selectedId As Integer
    Dim _isSpecialMode As Boolean = False
    Dim _currentKey As String
    ''' <summary>
    ''' Each of these six flags starts as False.
    ''' </summary>
    Dim _isLoading, _isSaving, _isDirty, _isRefreshing, _isInitialized, _isClosing As Boolean
    Private _textEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _numberEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _dateTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _timeTextEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Dim _filterText As String
    ''' <summary>
    ''' Fields declared with New are created before the constructor body runs, so these editors
    ''' already exist when InitializeComponent runs.
    ''' </summary>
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
    Dim _tableName, _keyColumn, _sortColumn, _filterColumn As String
    ''' <summary>
    ''' Each of the three names gets its own separate List instance.
    ''' </summary>
    Dim _filterValues, _filterColumns, _filterOperators As New List(Of String)
    Dim _totalValue As Decimal
    Private _previousValue As Decimal
    Private _isFilterActive As Boolean = False
    Dim _selectedKeys As New List(Of String)
    Private _currentRow As DataRow

    Public Sub New(Optional specialMode As Boolean = False)

        ' To wywołanie jest wymagane przez projektanta.
        InitializeComponent()

        ' This is set after InitializeComponent, so it still reads False while the designer code
        ' runs.
        _isSpecialMode = specialMode

        ' Instrukcja inicjująca jest wymagana po wywołaniu funkcji InitializeComponent().

    End Sub
End Class
