Imports System.ComponentModel
Imports DevExpress.Spreadsheet
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base.ViewInfo
Imports DevExpress.XtraReports.UI
Imports AlnoLin
Imports Newtonsoft.Json
Imports RestSharp
Imports WinSCP
Imports System.IO.Compression
Imports Tools

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class ConfigurationForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Handlers declared with Handles clauses attach when InitializeComponent assigns these
    ''' WithEvents fields. Assigning a different instance later moves those handlers to the new
    ''' control and detaches them from the old one.
    ''' </summary>
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _filterBar As DevExpress.XtraBars.Bar
    Friend WithEvents _actionBar As DevExpress.XtraBars.Bar
    Friend WithEvents _primaryButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _secondaryButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _firstGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _actionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _gridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _thirdGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit3 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fourthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit4 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit5 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fifthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit9 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit10 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit11 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit12 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _checkEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _sixthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit13 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit14 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _checkEdit2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit3 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkEdit4 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _seventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl16 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit15 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit16 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _eighthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _ninthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelControl18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridControl3 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelControl19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _gridControl4 As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView4 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _tenthGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpEdit17 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl20 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl21 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit18 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl22 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit19 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit20 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _currencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit21 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit22 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit23 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl24 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelControl25 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _thirdTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _eleventhGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _lookUpEdit24 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit25 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit26 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl28 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit27 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl29 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit28 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl30 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _densityLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _densityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit30 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelControl32 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit31 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _copiesLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _duplexLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _duplexLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _colorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _hintLabel As System.Windows.Forms.Label
    Friend WithEvents _countSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _checkEdit6 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelControl34 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEdit35 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _checkEdit7 As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Field initializers run after the base constructor and before the body of New, so these
    ''' editor templates already exist when InitializeComponent runs. Dim fields are Private, unlike
    ''' the Friend controls above, so other forms in the assembly cannot reach them.
    ''' </summary>
    Dim _gridSearchItem As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Dim _listLookUpItem As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _lookUpRepository2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Dim _lookUpRepository3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit

    ''' <summary>
    ''' Starts as Nothing, so code reading it must handle that case until a value is stored.
    ''' </summary>
    Dim _lastValue As String

    ''' <summary>
    ''' InitializeComponent must run before any control field is used. Until then every WithEvents
    ''' field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' With Just My Code enabled, the debugger steps over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Dispose(True) comes from an explicit Dispose call, and only then is it valid to touch
        ' other managed objects. _components stays Nothing when the designer created no non-visual
        ' components, hence the check.
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        ' Always runs, even during finalization, so the base form still releases its window handle
        ' and child controls. It comes after the components are disposed, so those are released
        ' while the form still exists.
        MyBase.Dispose(disposing)
    End Sub

End Class
