<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class RecordEditorForm15
    Inherits DevExpress.XtraEditors.XtraForm

    'Form esegue Dispose, pulire...
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _filterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _primarySearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _primaryGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _primaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _mainBar As DevExpress.XtraBars.Bar
    Friend WithEvents _secondaryBar As DevExpress.XtraBars.Bar
    Friend WithEvents _saveButtonItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _dockTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _dockRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _labelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelThree As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _secondSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _secondGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _thirdSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _thirdGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelFour As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpOne As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _fourthSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _fourthGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelFive As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _simpleButtonOne As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _barButtonTwo As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _labelSix As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpTwo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _simpleButtonTwo As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButtonThree As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _simpleButtonFour As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _detailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _labelSeven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelEight As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditOne As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _labelNine As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _textEditTwo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _notesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _lookUpThree As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelTen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpFour As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelEleven As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpFive As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelTwelve As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _startTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _startDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _endTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _endDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _checkOne As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _labelThirteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelFourteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _tabControl As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents _firstTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _secondTabPage As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents _buttonFive As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSix As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonSeven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEight As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _lookUpSix As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelFifteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpSeven As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _labelSixteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _labelSeventeen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lookUpEight As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _optionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents _simpleButtonNine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ninthSearchLookUp As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _ninthGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _labelEighteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _buttonTen As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _buttonEleven As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _optionsTimeEdit As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _optionsDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _labelNineteen As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _checkTwo As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _checkThree As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _barButtonThree As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barSubItemOne As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButtonFour As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barSubItemTwo As DevExpress.XtraBars.BarSubItem
    Friend WithEvents _barButtonFive As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _applyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonSeven As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _barButtonEight As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _aboutItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents _endLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _endTimeEdit2 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents _endDateEdit2 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents _barButtonTen As DevExpress.XtraBars.BarButtonItem

    Private _recordId As Integer
    Private _isInitialized As Boolean = False
    Private _pendingCount As Integer
    Private _matchCount As Integer
    Private _loadCount As Integer = 0
    Private StoredTabIndex As Integer
    Private UseSettingsFile As Boolean = False
    Private SavedTitle As String
    Private ShowPrimaryGrid As Boolean
    Private ShowSecondaryGrid As Boolean
    Private ShowThirdPanel As Boolean
    Private ShowFourthPanel As Boolean
    Private ShowFifthGrid As Boolean
    Private ShowSixthGrid As Boolean
    Private PendingCount As Integer = 0
    Private RestoreWindowPosition As Boolean

    Public Sub New(ByVal recordId As Integer, Optional ByVal useSettings As Boolean = False, Optional ByVal restorePosition As Boolean = False)
        InitializeComponent()
        _recordId = recordId
        UseSettingsFile = useSettings
        RestoreWindowPosition = restorePosition
    End Sub

End Class
