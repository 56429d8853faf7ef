Imports System.ComponentModel
Imports WinSCP
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors.DXErrorProvider

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class LookupForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These WithEvents fields are filled inside InitializeComponent. Reading them earlier,
    ''' including from a field initializer, yields Nothing. Assigning a new instance moves any
    ''' Handles-clause subscriptions to it.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents _bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents _barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barDockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barDockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonItem7 As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These repository items are in-place editors for bar items, not standalone controls. They are
    ''' separate from the CheckEdit fields declared further down.
    ''' </summary>
    Friend WithEvents _checkEditRepositoryOne As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _checkEditRepositoryTwo As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents _barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _openFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _tabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _memoEdit As DevExpress.XtraEditors.MemoExEdit
    Friend WithEvents _dateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _textEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _textEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label1 As System.Windows.Forms.Label
    Friend WithEvents _textEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label2 As System.Windows.Forms.Label
    Friend WithEvents _textEdit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label3 As System.Windows.Forms.Label
    Friend WithEvents _textEdit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label4 As System.Windows.Forms.Label
    Friend WithEvents _textEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label5 As System.Windows.Forms.Label
    Friend WithEvents _textEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label6 As System.Windows.Forms.Label
    Friend WithEvents _textEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label7 As System.Windows.Forms.Label
    Friend WithEvents _textEdit16 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label8 As System.Windows.Forms.Label
    Friend WithEvents _textEdit17 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label15 As System.Windows.Forms.Label
    Friend WithEvents _textEdit18 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label10 As System.Windows.Forms.Label
    Friend WithEvents _textEdit19 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label11 As System.Windows.Forms.Label
    Friend WithEvents _textEdit20 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label12 As System.Windows.Forms.Label
    Friend WithEvents _textEdit21 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label13 As System.Windows.Forms.Label
    Friend WithEvents _label14 As System.Windows.Forms.Label
    Friend WithEvents _textEdit22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _tabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _groupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _textEdit23 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit24 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit25 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit26 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit27 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit28 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit29 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit30 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit31 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit32 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit3 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit6 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label72 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit7 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit8 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _label102 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _check1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check7 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check8 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check9 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check10 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _check11 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _edit11 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit12 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _edit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl

    Private _allowEdit As Boolean
    ''' <summary>
    ''' This is the caller's grid, held by reference. Dispose never releases it, so closing this
    ''' form leaves the list usable. It is Nothing when the form is opened without a grid, and any
    ''' code reading it has to allow for that.
    ''' </summary>
    Private _gridControl As DevExpress.XtraGrid.GridControl
    ''' <summary>
    ''' The view comes in separately from the grid and may be Nothing even when a grid is given.
    ''' Nothing in the shown code checks that it belongs to that grid.
    ''' </summary>
    Private _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    ''' <summary>
    ''' This defaults to an empty string, so callers that omit a filter pass "" and not Nothing.
    ''' </summary>
    Private _filterText As String
    ''' <summary>
    ''' This runs as a field initializer, before InitializeComponent and before the constructor
    ''' body. It cannot depend on any control or constructor argument.
    ''' </summary>
    Private _baseText As String = CallerVerifier.GetString2(-1144341627)
    ''' <summary>
    ''' These collections are created with the instance, so they are never Nothing and start empty.
    ''' Code can add to them without a null check.
    ''' </summary>
    Private _columnLists As New ProcessingState.ColumnLists
    Private _controls As New List(Of Control)
    Private _firstValue, _secondValue, _thirdValue As String
    ''' <summary>
    ''' This is zero-based and defaults to 0, the first row. Nothing here checks it against the
    ''' grid's row count.
    ''' </summary>
    Private _currentIndex As Integer
    Private _pendingNames As New List(Of String)
    ''' <summary>
    ''' This starts at 0 and is not set by the constructor. It holds no row total until other code
    ''' assigns it.
    ''' </summary>
    Private _rowCount As Integer
    Private _columnName As String

    ''' <summary>
    ''' InitializeComponent runs before any field is assigned, so the designer controls exist before
    ''' the caller's values are stored. With only allowEdit given, the key column is "Id", the index
    ''' is 0, grid and view are Nothing and the filter is an empty string rather than Nothing.
    ''' </summary>
    Public Sub New(ByVal allowEdit As Boolean, Optional ByVal columnName As String = "Id", Optional ByVal currentIndex As Integer = 0, Optional ByVal grid As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal filterText As String = "")
        InitializeComponent()
        _gridControl = grid
        _gridView = view
        _filterText = filterText
        _allowEdit = allowEdit
        _columnName = columnName
        _currentIndex = currentIndex
    End Sub

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit Dispose. When the finalizer calls
        ' with disposing False, they are left alone because they may already be finalized.
        If disposing Then
            ' This stays Nothing when the designer never needed a component container, so the
            ' check prevents a NullReferenceException on close.
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        ' The base form is always disposed, whatever disposing is, so its own handles are released
        ' on both paths.
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
