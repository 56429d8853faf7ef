<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class DataBrowserForm
    Inherits DevExpress.XtraEditors.XtraForm

    '為 Windows Form 設計工具的必要項
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to whatever instance the field holds. Assigning
    ''' another control to one of these fields moves its handlers to the new instance and detaches
    ''' them from the old one.
    ''' </summary>
    Friend WithEvents _barButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GetColorLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit7 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _lookUpEdit8 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _searchLookUpEdit2 As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents _gridView2 As DevExpress.XtraGrid.Views.Grid.GridView

    ''' <summary>
    ''' Fields without initializers start as Nothing, 0 or False, and the constructor never sets
    ''' this one or the other plain fields below.
    ''' </summary>
    Private _downloadFolder As String

    Private _textValue As String

    Private _compactMode As Boolean

    ''' <summary>
    ''' This initializer runs once per instance, right after MyBase.New and before
    ''' InitializeComponent. The value comes from CallerVerifier and is not a literal in this file.
    ''' </summary>
    Private _keyText As String = CallerVerifier.GetString2(-1144470765)

    ''' <summary>
    ''' These collections are created empty rather than left as Nothing, so code can add to them or
    ''' loop over them without a Nothing check.
    ''' </summary>
    Private _reportOptions As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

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
    ''' Every parameter after compactMode is optional. A caller that leaves them out gets 0, False
    ''' or Nothing in the matching fields, so any use of _owner, _gridControl, _gridView or the two
    ''' lookup references has to allow for Nothing.
    ''' </summary>
    Public Sub New(ByVal compactMode As Boolean, Optional ByVal currentId As Integer = 0, Optional ByVal hasOwnerForm As Boolean = False, Optional ByVal ownerForm As Form = Nothing, Optional ByVal gridControl As DevExpress.XtraGrid.GridControl = Nothing, Optional ByVal caption As String = "", Optional ByVal statusLabel As ToolStripLabel = Nothing, Optional ByVal gridView As DevExpress.XtraGrid.Views.Grid.GridView = Nothing, Optional ByVal repositorySearchLookUp As DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit = Nothing, Optional ByVal searchLookUpEdit As DevExpress.XtraEditors.SearchLookUpEdit = Nothing)
        ' MyBase.New has to come first. VB runs the field initializers directly after it, so
        ' _keyText and the lists exist before InitializeComponent and the assignments below.
        MyBase.New()
        InitializeComponent()
        ' The arguments are copied only after InitializeComponent. Any handler fired while the
        ' designer code sets up controls therefore still sees the default 0, False and Nothing
        ' values in these fields.
        _compactMode = compactMode
        _currentId = currentId
        ' The passed lookup is kept in _searchLookUpEdit4, apart from the designer's
        ' _searchLookUpEdit1 to 3, and the repository item in its own field. Both are references
        ' to objects the caller created.
        _searchLookUpEdit4 = searchLookUpEdit
        _repositorySearchLookUp = repositorySearchLookUp

        _hasOwnerForm = hasOwnerForm
        ' _owner, _gridControl and _gridView hold the caller's objects. This form's Dispose
        ' releases only components and the base form, and it never disposes these fields itself.
        _owner = ownerForm
        _gridControl = gridControl
        _gridView = gridView
    End Sub

    'System.Windows.Forms.Form 以及元件解構式。  
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing if InitializeComponent never creates the container. When
        ' disposing is False (the finalizer path), managed objects must not be touched, so the
        ' container is skipped.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Dispose runs last on both paths. On the disposing path it disposes the child
        ' controls in the form's Controls tree, including those held by the WithEvents fields
        ' placed there.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me._tabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetFourthMemo = New DevExpress.XtraEditors.MemoEdit()
        Me._memoEdit4 = New DevExpress.XtraEditors.MemoEdit()
        Me._simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me._thirdBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me._groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me._dateEdit3 = New DevExpress.XtraEditors.DateEdit()
        Me._labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me._comboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ServiceCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me._memoEdit5 = New DevExpress.XtraEditors.MemoEdit()
        Me.GetSecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSecondCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me._labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.GetThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me._memoEdit6 = New DevExpress.XtraEditors.MemoEdit()
        Me._tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me._simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFirstSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._firstGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.GetDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviousButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LastButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemSearchEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.RecordGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CommentEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.SaveBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetFifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSeventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetEighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetNinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetEleventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetTwelfthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TertiaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GetFirstDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GetSecondGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetThirteenthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFirstComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ShipFromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetFirstMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.GetSecondMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager()
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.PrimaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TertiaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.QuaternaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.QuinaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SenaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.StatusStaticItemOne = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondaryCheckEdit = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusStaticItemTwo = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStaticItemThree = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusStaticItemFour = New DevExpress.XtraBars.BarStaticItem()
        Me.SeptenaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.OctonaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NonaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DenaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip()
        Me.GridContextMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrimaryActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.MainGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.TertiaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SystemLabel = New System.Windows.Forms.Label()
        Me.QuaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TertiaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.QuinaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuaternaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.QuinaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SenaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.QuaternaryCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.MainSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.UndenaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.DuodenaryBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TertiaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.QuaternaryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me._barButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetColorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me._searchLookUpEdit2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SuspendLayout()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._thirdBarButtonItem, Me.SaveBarButton, Me.PrimaryBarButton, Me.SecondaryBarButton, Me.TertiaryBarButton, Me.QuaternaryBarButton, _
            Me.QuinaryBarButton, Me.SenaryBarButton, Me.StatusStaticItemOne, Me.StatusStaticItemTwo, Me.StatusStaticItemThree, Me.StatusStaticItemFour, _
            Me.SeptenaryBarButton, Me.OctonaryBarButton, Me.NonaryBarButton, Me.DenaryBarButton, Me.MainSubItem, Me.UndenaryBarButton, _
            Me.DuodenaryBarButton, Me._barButtonItem13})
        Me.MainBarManager.Form = Me
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me._thirdBarButtonItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrimaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.TertiaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.QuaternaryBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.QuinaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SenaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItemOne), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItemTwo), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItemThree), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItemFour), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SeptenaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.OctonaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.NonaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.DenaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MainSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UndenaryBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.DuodenaryBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonItem13)})
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._tabPage4, Me._tabPage5, Me.PrimaryTabPage, Me.SecondaryTabPage, Me.TertiaryTabPage, Me.QuaternaryTabPage})
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GridContextMenuItem})
        Me.GetFourthMemo.Name = "_memoEdit3"
        Me._memoEdit4.Name = "_memoEdit4"
        Me._simpleButton3.Name = "_simpleButton3"
        Me._labelControl7.Name = "_labelControl7"
        Me._simpleButton4.Name = "_simpleButton4"
        Me._labelControl8.Name = "_labelControl8"
        Me._simpleButton5.Name = "_simpleButton5"
        Me._labelControl9.Name = "_labelControl9"
        Me._labelControl10.Name = "_labelControl10"
        Me._groupControl2.Name = "_groupControl2"
        Me._labelControl11.Name = "_labelControl11"
        Me._textEdit2.Name = "_textEdit2"
        Me._labelControl12.Name = "_labelControl12"
        Me._textEdit3.Name = "_textEdit3"
        Me._labelControl13.Name = "_labelControl13"
        Me._textEdit4.Name = "_textEdit4"
        Me._simpleButton6.Name = "_simpleButton6"
        Me._labelControl14.Name = "_labelControl14"
        Me._labelControl15.Name = "_labelControl15"
        Me._labelControl16.Name = "_labelControl16"
        Me._textEdit5.Name = "_textEdit5"
        Me._textEdit6.Name = "_textEdit6"
        Me._textEdit7.Name = "_textEdit7"
        Me._textEdit8.Name = "_textEdit8"
        Me._labelControl17.Name = "_labelControl17"
        Me._labelControl18.Name = "_labelControl18"
        Me._textEdit9.Name = "_textEdit9"
        Me._dateEdit3.Name = "_dateEdit3"
        Me._labelControl19.Name = "_labelControl19"
        Me._groupControl3.Name = "_groupControl3"
        Me._labelControl20.Name = "_labelControl20"
        Me._simpleButton7.Name = "_simpleButton7"
        Me._comboBoxEdit1.Name = "_comboBoxEdit1"
        Me.ServiceCategoryLookUp.Name = "_firstLookUpEdit"
        Me._labelControl21.Name = "_labelControl21"
        Me._labelControl22.Name = "_labelControl22"
        Me._textEdit10.Name = "_textEdit10"
        Me._labelControl23.Name = "_labelControl23"
        Me._memoEdit5.Name = "_memoEdit5"
        Me.GetSecondLookUp.Name = "_secondLookUpEdit"
        Me.GetSecondCheckEdit.Name = "_checkEdit4"
        Me._checkEdit5.Name = "_checkEdit5"
        Me._labelControl24.Name = "_labelControl24"
        Me.GetThirdLookUp.Name = "_thirdLookUpEdit"
        Me._checkEdit6.Name = "_checkEdit6"
        Me._textEdit11.Name = "_textEdit11"
        Me._labelControl25.Name = "_labelControl25"
        Me._memoEdit6.Name = "_memoEdit6"
        Me._simpleButton8.Name = "_simpleButton8"
        Me.GetFirstSearchLookUp.Name = "_firstSearchLookUpEdit"
        Me._simpleButton9.Name = "_simpleButton9"
        Me._labelControl26.Name = "_labelControl26"
        Me._groupControl4.Name = "_groupControl4"
        Me._labelControl27.Name = "_labelControl27"
        Me._textEdit12.Name = "_textEdit12"
        Me._labelControl28.Name = "_labelControl28"
        Me._textEdit13.Name = "_textEdit13"
        Me._labelControl29.Name = "_labelControl29"
        Me.TitleLabel.Name = "TitleLabel"
        Me.LabelControl30.Name = "LabelControl30"
        Me.StartTimeEdit.Name = "StartTimeEdit"
        Me.GetDateEdit.Name = "StartDateEdit"
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.FirstButton.Name = "FirstButton"
        Me.PreviousButton.Name = "PreviousButton"
        Me.NextButton.Name = "NextButton"
        Me.LastButton.Name = "LastButton"
        Me.CountLabel.Name = "CountLabel"
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.SearchButton.Name = "SearchButton"
        Me.ClearButton.Name = "ClearButton"
        Me.ItemSearchEdit.Name = "ItemSearchEdit"
        Me.ExportButton.Name = "ExportButton"
        Me.ExportLabel.Name = "ExportLabel"
        Me.TotalLabel.Name = "TotalLabel"
        Me.NameEdit.Name = "NameEdit"
        Me.SaveButton.Name = "SaveButton"
        Me.DeleteButton.Name = "DeleteButton"
        Me.RefreshButton.Name = "RefreshButton"
        Me.NameLabel.Name = "NameLabel"
        Me.CodeEdit.Name = "CodeEdit"
        Me.PrintButton.Name = "PrintButton"
        Me.CloseButton.Name = "CloseButton"
        Me.CodeLabel.Name = "CodeLabel"
        Me.NoteEdit.Name = "NoteEdit"
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.StatusLabel.Name = "StatusLabel"
        Me.StatusComboBox.Name = "StatusComboBox"
        Me.TypeComboBox.Name = "TypeComboBox"
        Me.ApplyButton.Name = "ApplyButton"
        Me.ResetButton.Name = "ResetButton"
        Me.CommentEdit.Name = "CommentEdit"
        Me.GetFirstTextEdit.Name = "GetFirstTextEdit"
        Me.GetSecondTextEdit.Name = "GetSecondTextEdit"
        Me.GetThirdTextEdit.Name = "GetThirdTextEdit"
        Me.GetFifthTextEdit.Name = "GetFifthTextEdit"
        Me.GetSixthTextEdit.Name = "GetSixthTextEdit"
        Me.GetSeventhTextEdit.Name = "GetSeventhTextEdit"
        Me.GetEighthTextEdit.Name = "GetEighthTextEdit"
        Me.GetNinthTextEdit.Name = "GetNinthTextEdit"
        Me.GetEleventhTextEdit.Name = "GetEleventhTextEdit"
        Me.GetTwelfthTextEdit.Name = "GetTwelfthTextEdit"
        Me.TertiaryDateEdit.Name = "TertiaryDateEdit"
        Me.GetFirstDateEdit.Name = "GetFirstDateEdit"
        Me.GetSecondGroup.Name = "GetSecondGroup"
        Me.GetThirteenthLabel.Name = "GetThirteenthLabel"
        Me.GetFirstComboBox.Name = "GetFirstComboBox"
        Me.ShipFromLabel.Name = "ShipFromLabel"
        Me.GetFifthButton.Name = "GetFifthButton"
        Me.GetFourthLabel.Name = "GetFourthLabel"
        Me.GetFirstMemo.Name = "GetFirstMemo"
        Me.GetSecondMemo.Name = "GetSecondMemo"
        Me.PrimaryActionButton.Name = "PrimaryActionButton"
        Me.PrimaryLabel.Name = "PrimaryLabel"
        Me.ItemSearchLookUp.Name = "ItemSearchLookUp"
        Me.PrimaryLookUp.Name = "PrimaryLookUp"
        Me.SecondaryActionButton.Name = "SecondaryActionButton"
        Me.SecondaryLabel.Name = "SecondaryLabel"
        Me.PrimaryTextEdit.Name = "PrimaryTextEdit"
        Me.SecondaryLookUp.Name = "SecondaryLookUp"
        Me.MainGroupControl.Name = "MainGroupControl"
        Me.TertiaryLabel.Name = "TertiaryLabel"
        Me.TertiaryLookUp.Name = "TertiaryLookUp"
        Me.SystemLabel.Name = "SystemLabel"
        Me.QuaternaryLookUp.Name = "QuaternaryLookUp"
        Me.PrimaryCheckEdit.Name = "PrimaryCheckEdit"
        Me.TertiaryCheckEdit.Name = "TertiaryCheckEdit"
        Me.QuinaryLookUp.Name = "QuinaryLookUp"
        Me.QuaternaryLabel.Name = "QuaternaryLabel"
        Me.PrimaryMemoEdit.Name = "PrimaryMemoEdit"
        Me.QuinaryLabel.Name = "QuinaryLabel"
        Me.PrimaryDateEdit.Name = "PrimaryDateEdit"
        Me.SenaryLabel.Name = "SenaryLabel"
        Me.SecondaryDateEdit.Name = "SecondaryDateEdit"
        Me.QuaternaryCheckEdit.Name = "QuaternaryCheckEdit"
        Me.SecondaryMemoEdit.Name = "SecondaryMemoEdit"
        Me.GetColorLookUp.Name = "_lookUpEdit6"
        Me._lookUpEdit7.Name = "_lookUpEdit7"
        Me._lookUpEdit8.Name = "_lookUpEdit8"
        Me._searchLookUpEdit2.Name = "_searchLookUpEdit2"
        Me.MainTabControl.Name = "MainTabControl"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetFourthMemo, Me._memoEdit4, Me._simpleButton3, Me._labelControl7, Me._simpleButton4, Me._labelControl8, _
            Me._simpleButton5, Me._labelControl9, Me._labelControl10, Me._groupControl2, Me._labelControl11, Me._textEdit2, _
            Me._labelControl12, Me._textEdit3, Me._labelControl13, Me._textEdit4, Me._simpleButton6, Me._labelControl14, _
            Me._labelControl15, Me._labelControl16, Me._textEdit5, Me._textEdit6, Me._textEdit7, Me._textEdit8, _
            Me._labelControl17, Me._labelControl18, Me._textEdit9, Me._dateEdit3, Me._labelControl19, Me._groupControl3, _
            Me._labelControl20, Me._simpleButton7, Me._comboBoxEdit1, Me.ServiceCategoryLookUp, Me._labelControl21, Me._labelControl22, _
            Me._textEdit10, Me._labelControl23, Me._memoEdit5, Me.GetSecondLookUp, Me.GetSecondCheckEdit, Me._checkEdit5, _
            Me._labelControl24, Me.GetThirdLookUp, Me._checkEdit6, Me._textEdit11, Me._labelControl25, Me._memoEdit6, _
            Me._simpleButton8, Me.GetFirstSearchLookUp, Me._simpleButton9, Me._labelControl26, Me._groupControl4, Me._labelControl27, _
            Me._textEdit12, Me._labelControl28, Me._textEdit13, Me._labelControl29, Me.TitleLabel, Me.LabelControl30, _
            Me.StartTimeEdit, Me.GetDateEdit, Me.StartDateLabel, Me.FirstButton, Me.PreviousButton, Me.NextButton, _
            Me.LastButton, Me.CountLabel, Me.CategoryLookUp, Me.CategoryLabel, Me.SearchButton, Me.ClearButton, _
            Me.ItemSearchEdit, Me.ExportButton, Me.ExportLabel, Me.TotalLabel, Me.NameEdit, Me.SaveButton, _
            Me.DeleteButton, Me.RefreshButton, Me.NameLabel, Me.CodeEdit, Me.PrintButton, Me.CloseButton, _
            Me.CodeLabel, Me.NoteEdit, Me.DescriptionEdit, Me.DescriptionLabel, Me.EndDateEdit, Me.EndDateLabel, _
            Me.StatusLabel, Me.StatusComboBox, Me.TypeComboBox, Me.ApplyButton, Me.ResetButton, Me.CommentEdit, _
            Me.GetFirstTextEdit, Me.GetSecondTextEdit, Me.GetThirdTextEdit, Me.GetFifthTextEdit, Me.GetSixthTextEdit, Me.GetSeventhTextEdit, _
            Me.GetEighthTextEdit, Me.GetNinthTextEdit, Me.GetEleventhTextEdit, Me.GetTwelfthTextEdit, Me.TertiaryDateEdit, Me.GetFirstDateEdit, _
            Me.GetSecondGroup, Me.GetThirteenthLabel, Me.GetFirstComboBox, Me.ShipFromLabel, Me.GetFifthButton, Me.GetFourthLabel, _
            Me.GetFirstMemo, Me.GetSecondMemo, Me.PrimaryActionButton, Me.PrimaryLabel, Me.ItemSearchLookUp, Me.PrimaryLookUp, _
            Me.SecondaryActionButton, Me.SecondaryLabel, Me.PrimaryTextEdit, Me.SecondaryLookUp, Me.MainGroupControl, Me.TertiaryLabel, _
            Me.TertiaryLookUp, Me.SystemLabel, Me.QuaternaryLookUp, Me.PrimaryCheckEdit, Me.TertiaryCheckEdit, Me.QuinaryLookUp, _
            Me.QuaternaryLabel, Me.PrimaryMemoEdit, Me.QuinaryLabel, Me.PrimaryDateEdit, Me.SenaryLabel, Me.SecondaryDateEdit, _
            Me.QuaternaryCheckEdit, Me.SecondaryMemoEdit, Me.GetColorLookUp, Me._lookUpEdit7, Me._lookUpEdit8, Me._searchLookUpEdit2, _
            Me.MainTabControl})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDockControl)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Name = "DataBrowserForm"
        Me.ResumeLayout(False)
    End Sub
End Class
