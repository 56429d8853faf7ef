' Declares a DevExpress form whose designer-managed controls are held in WithEvents fields,
' alongside private fields for the form's working state. These controls include bars, tabs,
' lookups, date, memo and text editors, and buttons. The constructor first builds the controls
' through InitializeComponent. It then keeps its arguments in private fields for the life of the
' form: a compact-mode flag, a current id, an owner form with a flag saying whether one exists,
' and grid, grid view and search-lookup references passed in by the caller. Dispose releases the
' designer's component container before the base form disposes itself.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents means any Handles clause on these fields attaches its handler automatically
    ''' whenever a control is assigned to the field, and detaches it when the field is reassigned or
    ''' set to Nothing. Friend lets other code in the same assembly reach the controls directly.
    ''' </summary>
    Friend WithEvents _barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _barButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _repositoryItemCheckEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _barDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _repositoryItemCheckEdit2 As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _barStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barButtonItem7 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem9 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem10 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _tabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _contextMenuStrip1 As ContextMenuStrip
    Friend WithEvents _toolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents _simpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _searchLookUpEdit1 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _label1 As Label
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _memoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _memoEdit2 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _barSubItem As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButtonItem11 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem12 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _tabPage3 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _barButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _searchLookUpEdit2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _timeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _dateEdit4 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelControl31 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton10 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton11 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton12 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton13 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl33 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton15 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchLookUpEdit3 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _simpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl35 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton17 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton18 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton19 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl36 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _simpleButton20 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton21 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _labelControl37 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _memoEdit7 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _labelControl38 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _dateEdit5 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelControl39 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl40 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _comboBoxEdit2 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _comboBoxEdit3 As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents _simpleButton22 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButton23 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _memoEdit8 As DevExpress.XtraEditors.MemoEdit

    Private _downloadFolder As String

    Private _textValue As String

    Private _compactMode As Boolean

    ''' <summary>
    ''' Filled once per instance by calling CallerVerifier.GetString2 with a fixed number. Field
    ''' initializers run right after MyBase.New and before InitializeComponent, so the value is
    ''' already set while the controls are being built.
    ''' </summary>
    Private _keyText As String = CallerVerifier.GetString2(-1144470765)

    ''' <summary>
    ''' Each form gets its own ColumnLists instance, so options set on one form are not shared with
    ''' another.
    ''' </summary>
    Private _reportOptions As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    ''' <summary>
    ''' Created empty at construction so members can add to it without first checking for Nothing;
    ''' the three string lists below are initialised the same way.
    ''' </summary>
    Private _controlList As List(Of Control) = New List(Of Control)

    Private _resultText As String

    Private _keyColumn As String

    Private _sourceText As String

    Private _currentId As Integer

    Private _itemList1 As List(Of String) = New List(Of String)

    Private _fieldNames As List(Of String) = New List(Of String)

    Private _fieldValues As List(Of String) = New List(Of String)

    Private _intValue2 As Integer

    Private _hasOwnerForm As Boolean

    Private _owner As Form

    ''' <summary>
    ''' Explicitly False, the same as the Boolean default, so each new form starts in the unsaved
    ''' state.
    ''' </summary>
    Private _isSaved As Boolean = False

    Private _gridControl As DevExpress.XtraGrid.GridControl

    Private _entityId As Integer

    Private _isDirty As Boolean

    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView

    Private _repositorySearchLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit

    Private _searchLookUpEdit4 As DevExpress.XtraEditors.SearchLookUpEdit

    Private _boolFlag3 As Boolean

    Private _boolFlag4 As Boolean = False

    Private _boolFlag5 As Boolean = False

    ''' <summary>
    ''' Every argument after compactMode is optional. For example, calling New(True) gives currentId
    ''' 0, hasOwnerForm False, and Nothing for the owner, grid, view and both lookup references.
    ''' </summary>
    Public Sub New(ByVal compactMode As Boolean, Optional ByVal currentId As Integer = 0, Optional ByVal hasOwnerForm As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal gridControl As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal caption As String = "", Optional ByVal statusLabel As ToolStripLabel = Nothing, Optional ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal repositorySearchLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal searchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)
        MyBase.New()
        InitializeComponent()
        ' Arguments are stored only after InitializeComponent has run. Any handler fired while the
        ' designer builds the controls therefore sees these fields at their defaults (False, 0,
        ' Nothing) rather than the caller's values.
        _compactMode = compactMode
        _currentId = currentId
        _searchLookUpEdit4 = searchLookUpEdit
        _repositorySearchLookUp = repositorySearchLookUp

        ' hasOwnerForm and ownerForm are stored independently exactly as given. A caller may pass
        ' True with no form, or a form with False, and the constructor does not check one against
        ' the other.
        _hasOwnerForm = hasOwnerForm
        _owner = ownerForm
        ' These are references to objects the caller supplies. The constructor only stores them,
        ' without creating or copying anything, so changes made through them act on the caller's
        ' grid, view and lookups.
        _gridControl = gridControl
        _gridView = gridView
    End Sub

    'System.Windows.Forms.Form 以及元件解構式。  
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True when reached through Dispose() and False when reached from the
        ' finalizer. Managed objects may only be touched in the first case, so the components
        ' container is disposed only then. The container can be Nothing when the designer created
        ' no components, hence the check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called in every case, so the base XtraForm still releases its window and child controls
        ' even when components is Nothing or disposing is False.
        MyBase.Dispose(disposing)
    End Sub
End Class
