' Partial designer half of a DevExpress form that keeps form state in private fields, owns a
' component container released in Dispose, and has a constructor that runs InitializeComponent.
Imports DevExpress.XtraEditors.Repository

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class BatchEntryForm
    Inherits DevExpress.XtraEditors.XtraForm

    'System.Windows.Forms.Form переопределяет метод Dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose (disposing True) and only if
        ' the container was created; a finalizer call skips them.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' The base form is disposed on every path, including when the container is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private _components As System.ComponentModel.IContainer

    Private _summaryPanel As DevExpress.XtraEditors.PanelControl

    Private _procedureName As String
    Private _queryText As String
    Private _filterExpression As String
    Private _selectedTypeText As String
    Private _currentRecord As ProcessingState.ColumnLists = Nothing
    Private _initialText As String = CallerVerifier.GetString2(-1143949782)
    ''' <summary>
    ''' These editor repository items are created by field initializers, so they exist before the
    ''' constructor body runs.
    ''' </summary>
    Private _categoryLookUp As New RepositoryItemLookUpEdit
    Private _itemSearchLookUp As New RepositoryItemSearchLookUpEdit
    Private _columnNames As New List(Of String)
    Private _isLoaded As Boolean = False
    Private _actionMode As Byte
    Private _recordId As Integer
    Private _periodId As Integer
    Private _selectedId As Integer
    Private _minimumAmount As Decimal
    Private _maximumAmount As Decimal
    Private _sortKey As String
    Private _pageIndex As Integer
    Private _pageSize As Integer
    Private _lowerLimit As Decimal
    Private _taxRate As Decimal
    Private _lastRecordNo As Integer

    Public Sub New()
        InitializeComponent()
    End Sub
End Class
