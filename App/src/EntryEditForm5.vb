' Partial half of a DevExpress form that releases its designer component container on disposal and
' declares the form's working state: editor repository items, column and message lists, totals,
' flags and the selected row. The constructor builds the designer controls first and only then
' records the two caller options, so any designer-driven code sees their default values.
Imports AlnoLin
Imports DevExpress.Spreadsheet
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraLayout.Utils
Imports ZXing
Imports ZXing.Aztec
Imports ZXing.Common
Imports ZXing.QrCode
Imports ZXing.QrCode.Internal
Imports DevExpress.XtraBars

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class EntryEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма заменяет метод Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, and the Nothing check covers
        ' the case where the container was never created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base call runs on every path, so the form's own handles are freed even when there is
        ' no component container.
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms


    Private _recordId As Integer = 0
    Private _pageIndex As Integer
    Private _keepOpen As Boolean = False
    Private _pageTitle As String
    Private _isDirty As Boolean
    Private _isLoading As Boolean
    Private _isLocked As Boolean
    Private _isExpanded As Boolean
    Private _hasChanges As Boolean
    Private _isValid As Boolean
    Private _codeRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _nameRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _notesRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _amountRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private _filterCode As String
    ''' <summary>
    ''' VB runs field initializers before the constructor body, so these editors and lists exist
    ''' before InitializeComponent runs.
    ''' </summary>
    Private _lookUpEditor As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private _searchLookUpEditor As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private _lineColumns As New ProcessingState.ColumnLists
    Private _columnNames As New List(Of String)
    Private _hiddenColumns As New List(Of String)
    Private _errorMessages As New List(Of String)
    Private _lastCode As String
    Private _currentCode As String
    Private _queryFilter As String
    Private _querySuffix As String
    Private _cellValues As New List(Of String)
    Private _cellKeys As New List(Of String)
    Private _history As New List(Of String)
    Private _total As Decimal
    Private _balance As Decimal
    Private _isConfirmed As Boolean = False
    Private _resultRows As New List(Of String)
    Private _selectedRow As DataRow

    Private _mode As Integer

    ''' <summary>
    ''' Calling New() with no arguments gives keepOpen False and mode 0, the same values the fields
    ''' would hold without assignment.
    ''' </summary>
    Public Sub New(Optional ByVal keepOpen As Boolean = False, Optional ByVal mode As Integer = 0)
        ' Этот вызов является обязательным для конструктора форм Windows Form.
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        _mode = mode
        _keepOpen = keepOpen
    End Sub

End Class
