<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class EntryForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handles clauses bind when a WithEvents field is assigned, so replacing a control moves its
    ''' handlers to the new one.
    ''' </summary>
    Friend WithEvents _orderGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _orderGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _startCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _startTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _dateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _startTimeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _rangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _regionLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _branchLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _customerSearch As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _customerSearchView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _customerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _statusLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _typeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _typeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _filterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _searchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _resultGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _resultGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _exportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _printButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _refreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _addButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _removeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _moveUpButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _moveDownButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _selectAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _clearSelectionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _sourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _sourceLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _detailGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents _detailGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _detailLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _countLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _enabledCheck As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' A Windows Forms timer raises Tick on the UI thread, so its handler can update controls
    ''' directly.
    ''' </summary>
    Friend WithEvents _refreshTimer As System.Windows.Forms.Timer
    Friend WithEvents _statusMessageLabel As Label
    Friend WithEvents _quantityEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _logoPicture As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents _titleLabel As Label
    Friend WithEvents _limitEdit As DevExpress.XtraEditors.SpinEdit

    Private _selectedCustomerCode As String
    Private _selectedStatusCode As String
    ''' <summary>
    ''' Created with the form, so it starts empty rather than Nothing.
    ''' </summary>
    Private _selectedCodes As New List(Of String)
    Private _isLoaded As Boolean
    Private _isDirty As Boolean
    Private _lastQuery As String
    ''' <summary>
    ''' Starts at 0, which is also the first row's index.
    ''' </summary>
    Private _currentRowIndex As Integer
    Private _lastRowIndex As Integer
    Private _selectedRowIndexes As New List(Of Integer)
    ''' <summary>
    ''' Starts empty, while _sortText starts as Nothing and must be checked before use.
    ''' </summary>
    Private _filterText As String = String.Empty
    Private _sortText As String
    Private _columnNames As String()
    Private _lookUpRepository As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    ''' <summary>
    ''' Stays Nothing until assigned, unlike _lookUpRepository.
    ''' </summary>
    Private _textRepository As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit

    ''' <summary>
    ''' Controls are created here; no field control is usable before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components held in the container are released only on an explicit Dispose; when
        ' disposing is False, other managed objects may already be finalized and must not be
        ' touched.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs whether or not disposing is True, so the base form always releases its handle and
        ' child controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
