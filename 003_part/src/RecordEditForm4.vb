Imports AlnoLin.WinPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class RecordEditForm4
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    ''' <summary>
    ''' WithEvents lets handlers bind through Handles clauses, so assigning one of these fields a
    ''' new control moves those handlers to it and unhooks them from the old one.
    ''' </summary>
    Friend WithEvents _barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents _barButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _dockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _checkEditRepository1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _checkEditRepository2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _staticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _staticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _openFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _barButton6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _dateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _groupControl2 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButton10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _closeButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _firstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _firstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _showDetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barButton11 As DevExpress.XtraBars.BarButtonItem

    Private _editMode As Boolean
    Private _gridControl As DevExpress.XtraGrid.GridControl
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Private _filterColumn As String
    ''' <summary>
    ''' Field initializers run before the constructor body, so this lookup runs once per instance,
    ''' before InitializeComponent creates any control.
    ''' </summary>
    Private _lookupText As String = CallerVerifier.GetString2(-1144640806)
    ''' <summary>
    ''' Each form gets its own list instance, so state here is never shared between open dialogs.
    ''' </summary>
    Private _columnLists As New ProcessingState.ColumnLists

    Private _controls As New Generic.List(Of Control)
    Private _textValue1 As String
    Private _textValue2 As String
    Private _textValue3 As String
    ''' <summary>
    ''' Stays 0 unless the caller passes a key value.
    ''' </summary>
    Private _keyValue As Integer
    Private _items As New Generic.List(Of String)
    Private _counter As Integer
    Private _keyColumn As String
    Private _statusFlag As Boolean
    ''' <summary>
    ''' Starts False on every new form and changes only when code sets it.
    ''' </summary>
    Private _captionOverridden As Boolean = False
    Private _extraText As String

    ''' <summary>
    ''' Only editMode is required. With the defaults the form looks up by the column "Id" with value
    ''' 0, holds no grid or view, and has an empty filter column.
    ''' </summary>
    Public Sub New(ByVal editMode As Boolean,
               Optional ByVal keyColumn As String = "Id",
               Optional ByVal keyValue As Integer = 0,
               Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing,
               Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing,
               Optional ByVal filterColumn As String = "")
        InitializeComponent()
        ' InitializeComponent has already run, so the designer controls exist before these values
        ' are stored. Grid and view are kept by reference and may be Nothing; callers passing only
        ' one of them get the other as Nothing.
        _gridControl = grid
        _gridView = view
        ' An empty string, not Nothing, is the default, so string checks on it need not guard
        ' against Nothing unless a caller passes Nothing explicitly.
        _filterColumn = filterColumn
        _editMode = editMode
        ' Stored as given with no check, so an empty or unknown column name reaches whatever code
        ' uses it.
        _keyColumn = keyColumn
        _keyValue = keyValue
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose; a finalizer call passes
        ' False and must not touch other objects. The Nothing test covers a form whose designer
        ' created no container.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        ' Runs on every path so the base form always frees its own handle and controls, even when
        ' nothing was released above.
        MyBase.Dispose(disposing)
    End Sub
End Class
