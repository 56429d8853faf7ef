' Builds a DevExpress form from the designer, then keeps the caller's choices in private fields:
' an edit-mode flag, a key column name (default "Id"), an integer key value (default 0), and an
' optional grid control, grid view and filter column. Dispose releases the designer component
' container and then hands off to the base form.
Imports AlnoLin.WinPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer


    Private _editMode As Boolean
    Private _gridControl As DevExpress.XtraGrid.GridControl
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _filterColumn As String
    Private _lookupText As String = CallerVerifier.GetString2(-1144640806)
    Private _columnLists As New ProcessingState.ColumnLists

    Private _controls As New Generic.List(Of Control)
    Private _textValue1 As String
    Private _textValue2 As String
    Private _textValue3 As String
    Private _keyValue As Integer
    Private _items As New Generic.List(Of String)
    Private _counter As Integer
    Private _keyColumn As String
    Private _statusFlag As Boolean
    Private _captionOverridden As Boolean = False
    Private _extraText As String

    Public Sub New(ByVal editMode As Boolean,
               Optional ByVal keyColumn As String = "Id",
               Optional ByVal keyValue As Integer = 0,
               Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing,
               Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing,
               Optional ByVal filterColumn As String = "")
        InitializeComponent()
        ' Callers that skip the optional grid arguments leave these fields Nothing and the filter
        ' column empty, so any code reading them must allow for that.
        _gridControl = grid
        _gridView = view
        _filterColumn = filterColumn
        _editMode = editMode
        _keyColumn = keyColumn
        _keyValue = keyValue
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is only disposed on an explicit Dispose call and only if it exists.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
