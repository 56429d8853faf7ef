' Holds the control fields and per-instance state for a DevExpress form built around a bar
' manager, tab pages, grid views, colour editors and lookup editors. Field initializers run before
' the constructor body, so the state fields already hold their starting values when
' InitializeComponent builds the controls. Dispose releases the component container and then
' always hands off to the base form.
Imports DevExpress.Spreadsheet.Functions
Imports DevExpress.XtraEditors.Repository
Imports System.ComponentModel.Design

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ConfigurationForm
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Container for designer components; Dispose releases it only when disposing is true and it
    ''' has been set.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _statusBar As DevExpress.XtraBars.Bar
    Friend WithEvents _barButton1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButton2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _openFileDialog As OpenFileDialog
    Friend WithEvents _behaviorManager As DevExpress.Utils.Behaviors.BehaviorManager
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _generalMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _gridTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _dataGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _colorTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl62 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl82 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpSource As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _footerGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HeaderColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents HeaderLabel As Label
    Friend WithEvents RowColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents RowLabel As Label
    Friend WithEvents AlternateColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents AlternateLabel As Label
    Friend WithEvents BorderColorEdit As DevExpress.XtraEditors.ColorEdit
    Friend WithEvents BorderLabel As Label
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Filled once per instance from CallerVerifier.GetString2 with a fixed integer argument,
    ''' before InitializeComponent runs.
    ''' </summary>
    Dim _captionText As String = CallerVerifier.GetString2(-1144329556)

    ''' <summary>
    ''' Stays Nothing until assigned, so any reader must handle the unset case.
    ''' </summary>
    Dim _columnLists As ProcessingState.ColumnLists = Nothing

    Dim _controls As New List(Of Control)

    Dim _filterText As String

    Dim _firstValue As String
    Dim _secondValue As String

    ''' <summary>
    ''' Starts at 0, the default for Int32.
    ''' </summary>
    Dim _currentIndex As Int32

    Dim _pageItems As New List(Of String)

    Dim _itemCount As Integer

    ''' <summary>
    ''' Starts False, the default for Boolean.
    ''' </summary>
    Dim _isLoading As Boolean

    ''' <summary>
    ''' Each form instance creates its own pair of checked combo box repository items.
    ''' </summary>
    Dim _checkedRepository1 As New RepositoryItemCheckedComboBoxEdit

    Dim _checkedRepository2 As New RepositoryItemCheckedComboBoxEdit

    ''' <summary>
    ''' InitializeComponent must run here so that the WithEvents control fields are created before
    ''' the form is shown.
    ''' </summary>
    Public Sub New()

        'Bu yöntem çağrı bileşen tasarımcısı tarafından gerekli.
        InitializeComponent()
    End Sub

    'Form ùzerinde silme işleçlerini  biçimlendiriyor.
    <DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        ' When disposing is False, managed components are left alone and only the base class
        ' cleanup runs.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub
End Class
