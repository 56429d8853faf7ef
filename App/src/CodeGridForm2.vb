' Defines a DevExpress XtraForm. Its constructor builds the controls, and its Dispose releases the
' components container before the base form is released. Each instance holds its own state in
' fields: query, table, filter and lookup text, paging values, numeric bounds and amounts, and its
' own lookup editor items.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class CodeGridForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Kursus forma çağırılan zaman Dispose metodu silinmədən qalanları silmək üçün çağırılır  
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when no component was added, and it is released only on an
        ' explicit Dispose.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is released even when disposing is False.
        MyBase.Dispose(disposing)
    End Sub

    'Windows Form Designer tərəfindən İstifadə edilir

    Private _queryName As String
    Private _dataTable As String
    Private _filterValue As String
    Private _selectedName As String
    Private _lookupText As String
    Dim _selection As New ProcessingState.ColumnLists
    ''' <summary>
    ''' The caption is taken from CallerVerifier.GetString2 when each form instance is created.
    ''' </summary>
    Private _caption As String = CallerVerifier.GetString2(-1143949782)
    Private _lookUpEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _searchLookUpEditor As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private _columnNames As New List(Of String)
    Private _isDirty As Boolean = False
    Private _mode As Byte
    Private _pageIndex As Integer
    Private _pageSize As Integer
    Private _resultCode As Integer
    Private _minimum As Decimal
    Private _maximum As Decimal
    Private _code As String
    Private _firstId As Integer
    Private _maxCount As Integer
    Private _amount As Decimal
    Private _taxRate As Decimal

    ''' <summary>
    ''' InitializeComponent must run first, because the controls it creates do not exist until then.
    ''' </summary>
    Public Sub New()
        ' Bu çağırış Dizayneri təşkil edir
        InitializeComponent()
    End Sub

End Class
