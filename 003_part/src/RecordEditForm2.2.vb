Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private ReplaceExisting As Boolean = False
    ''' <summary>
    ''' Field initializers like this run before the constructor body, so this text is resolved
    ''' before InitializeComponent.
    ''' </summary>
    Private _formTitle As String = CallerVerifier.GetString2(-1144212234)
    Private _bindingControls As List(Of Control) = New List(Of Control)
    Private _stringList1 As List(Of String) = New List(Of String)
    Private _stringList2 As List(Of String) = New List(Of String)
    Private _stringList3 As List(Of String) = New List(Of String)
    Private _flag4 As Boolean = False
    Private _sourceText As String
    Private _statusLabel As ToolStripLabel
    Private _gridView As GridView
    Private _title2 As String = CallerVerifier.GetString2(-1144410311)
    Private _previousRecord As ProcessingState.ColumnLists = Nothing
    Private _text3 As String = CallerVerifier.GetString2(-1144101327)
    Private _stringList4 As List(Of String) = New List(Of String)
    Private _changedValues As List(Of String) = New List(Of String)
    Private _pendingNotes As List(Of String) = New List(Of String)
    Private _columnNames As List(Of String) = New List(Of String)
    Private _hiddenColumns As List(Of String) = New List(Of String)
    Private _columnTypes As List(Of String) = New List(Of String)
    Private _parameters As List(Of String) = New List(Of String)
    Private _lookUpRepository1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _categoryLookupEditor As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _searchLookUpItem As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    Private _amountCalcEditor As New RepositoryItemCalcEdit With {.ShowCloseButton = True, .ValidateOnEnterKey = True}
    Private _flag7 As Boolean = False
    Public Bradezo As Boolean = False
    Public _includeExtras As Boolean = False
    Private _flag11 As Boolean = False
    Private IsLoading As Boolean = False
    ''' <summary>
    ''' These public lists start empty rather than Nothing, so callers can add to them right away.
    ''' </summary>
    Public _selectedIds As New List(Of Integer)
    Public _amounts As New List(Of Decimal)
    Private _flag13 As Boolean = False
    Private _autoSave As Boolean = False
    Private _number9 As Integer = 0
    Private PendingNumber As Integer = 0
    Public AmountMode As Byte = 0
    Public CategoryLabel As String = String.Empty
    ''' <summary>
    ''' Decimal keeps money totals free of binary floating-point rounding.
    ''' </summary>
    Private _totalAmount As Decimal = 0D
    Private ItemCodes As New List(Of String)
    Private ItemLabels As New List(Of String)
    Private ItemAmounts As New List(Of String)
    Private _flag14 As Boolean = False
    Private _maxRows As Integer = 0
    Private _amount12 As Decimal = 0D
    Private _flag15 As Boolean = True
    Private _flag16 As Boolean = False

    ''' <summary>
    ''' Only isLocked is required; every other argument may arrive as Nothing or empty, and recordId
    ''' defaults to 0.
    ''' </summary>
    Public Sub New(ByVal isLocked As Boolean, Optional recordId As Integer = 0, Optional flag3 As Boolean = False, Optional ownerForm As XtraForm = Nothing, Optional gridControl As GridControl = Nothing, Optional sourceText As String = "", Optional statusLabel As ToolStripLabel = Nothing, Optional gridView As GridView = Nothing, Optional allowedValues As List(Of String) = Nothing, Optional itemList As List(Of String) = Nothing, Optional additionalInfo As String = "")

        ' Bu çağrı Tasarımcı için gereklidir.
        InitializeComponent()

        ' InitializeComponent() bölümünden sonra ilk eklenen kodu yürütün.
        _isLocked = isLocked
        _recordId = recordId
        ' The lists are kept by reference, not copied, so later changes the caller makes to
        ' allowedValues or itemList are seen by this form, and the other way round.
        _allowedValues = allowedValues
        _itemList = itemList
        _additionalInfo = additionalInfo
        _flag3 = flag3
        _ownerForm = ownerForm
        _gridControl = gridControl
        _sourceText = sourceText
        _statusLabel = statusLabel
        _gridView = gridView
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when the designer created no container-held components, hence
        ' the check before disposing it.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs even when components is Nothing, so the base form's own cleanup always happens.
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
        Me.GetSecondaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetDateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.GetGridControl = New DevExpress.XtraGrid.GridControl()
        Me.secondaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.contextMenu1 = New ContextMenuStrip()
        Me.GetFirstMenuItem = New ToolStripMenuItem()
        Me.menuItem2 = New ToolStripMenuItem()
        Me.menuItem3 = New ToolStripMenuItem()
        Me.separator1 = New ToolStripSeparator()
        Me.menuItem4 = New ToolStripMenuItem()
        Me.menuItem5 = New ToolStripMenuItem()
        Me.separator2 = New ToolStripSeparator()
        Me.menuItem6 = New ToolStripMenuItem()
        Me.subItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.GetProgressBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFifthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.label20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetContinueButton = New DevExpress.XtraEditors.SimpleButton()
        Me.label21 = New DevExpress.XtraEditors.LabelControl()
        Me.GetThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.label22 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.label23 = New DevExpress.XtraEditors.LabelControl()
        Me.GetNinthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.GetFirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetEighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.time1 = New DevExpress.XtraEditors.TimeEdit()
        Me.button4 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetStatusItemThree = New DevExpress.XtraBars.BarButtonItem()
        Me.GetRowIndexStatusItem = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetSeventhButton = New DevExpress.XtraBars.BarButtonItem()
        Me.menuItem7 = New ToolStripMenuItem()
        Me.separator3 = New ToolStripSeparator()
        Me.menuItem8 = New ToolStripMenuItem()
        Me.menuItem9 = New ToolStripMenuItem()
        Me.label24 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetFourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.label25 = New DevExpress.XtraEditors.LabelControl()
        Me.ThirteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.separator4 = New ToolStripSeparator()
        Me.menuItem10 = New ToolStripMenuItem()
        Me.menuItem11 = New ToolStripMenuItem()
        Me.barButton17 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton18 = New DevExpress.XtraBars.BarButtonItem()
        Me.separator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.label26 = New DevExpress.XtraEditors.LabelControl()
        Me.label27 = New DevExpress.XtraEditors.LabelControl()
        Me.separator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.subItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton19 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton21 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton22 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton23 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetPrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.button5 = New DevExpress.XtraEditors.SimpleButton()
        Me.barButton24 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton25 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton26 = New DevExpress.XtraBars.BarButtonItem()
        Me.separator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton27 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton28 = New DevExpress.XtraBars.BarButtonItem()
        Me.checkItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.GetFirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.GetToolbarCheckItem = New DevExpress.XtraEditors.CheckEdit()
        Me.label28 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.label29 = New DevExpress.XtraEditors.LabelControl()
        Me.label30 = New DevExpress.XtraEditors.LabelControl()
        Me.label31 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.label32 = New DevExpress.XtraEditors.LabelControl()
        Me.GetNotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.button6 = New DevExpress.XtraEditors.SimpleButton()
        Me.menuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.separator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.primaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton32 = New DevExpress.XtraBars.BarButtonItem()
        Me.menuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.label38 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.barButton33 = New DevExpress.XtraBars.BarButtonItem()
        Me.menuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton34 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectBankAccount = New DevExpress.XtraBars.BarEditItem()
        Me.progressRepository1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.menuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.button9 = New DevExpress.XtraEditors.SimpleButton()
        Me.label39 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.button10 = New DevExpress.XtraEditors.SimpleButton()
        Me.menuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton35 = New DevExpress.XtraBars.BarButtonItem()
        Me.splitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.label40 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTotalCalcEdit = New DevExpress.XtraEditors.TextEdit()
        Me.barButton36 = New DevExpress.XtraBars.BarButtonItem()
        Me.calc1 = New DevExpress.XtraEditors.CalcEdit()
        Me.BaseAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.label41 = New DevExpress.XtraEditors.LabelControl()
        Me.primaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.primaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.primaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.secondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.toolbarButtonOne = New DevExpress.XtraBars.BarButtonItem()
        Me.secondaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarButtonTwo = New DevExpress.XtraBars.BarButtonItem()
        Me.tertiaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.entryText1 = New DevExpress.XtraEditors.TextEdit()
        Me.mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.firstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.GetSecondTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.secondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetQuaternaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.tertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetQuinaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.quaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.notesMemo = New DevExpress.XtraEditors.MemoExEdit()
        Me.dateField = New DevExpress.XtraEditors.DateEdit()
        Me.entryText2 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText3 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText4 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText5 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText6 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText7 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText8 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText9 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText10 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText11 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText12 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText13 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText14 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText15 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText16 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText17 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText18 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText19 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText20 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText21 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText22 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText23 = New DevExpress.XtraEditors.TextEdit()
        Me.entryText24 = New DevExpress.XtraEditors.TextEdit()
        Me.tertiaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarButtonThree = New DevExpress.XtraBars.BarButtonItem()
        Me.toolbarButtonFour = New DevExpress.XtraBars.BarButtonItem()
        Me._barManager = New DevExpress.XtraBars.BarManager()
        Me._bar1 = New DevExpress.XtraBars.Bar()
        Me._barButton1 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton3 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me._bar2 = New DevExpress.XtraBars.Bar()
        Me._barButton5 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton6 = New DevExpress.XtraBars.BarButtonItem()
        Me._repositoryCheck1 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._dock1 = New DevExpress.XtraBars.BarDockControl()
        Me._dock2 = New DevExpress.XtraBars.BarDockControl()
        Me._dock3 = New DevExpress.XtraBars.BarDockControl()
        Me._dock4 = New DevExpress.XtraBars.BarDockControl()
        Me._staticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me._repositoryCheck2 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me._staticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me._staticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me._staticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me._barButton7 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me._label1 = New DevExpress.XtraEditors.LabelControl()
        Me._button1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetFirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._label2 = New DevExpress.XtraEditors.LabelControl()
        Me._text2 = New DevExpress.XtraEditors.TextEdit()
        Me._label3 = New DevExpress.XtraEditors.LabelControl()
        Me._label4 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me._label5 = New DevExpress.XtraEditors.LabelControl()
        Me.GetGroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me._label6 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._label7 = New DevExpress.XtraEditors.LabelControl()
        Me.GetNinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._label8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetRateEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._label9 = New DevExpress.XtraEditors.LabelControl()
        Me.GetRateEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._label10 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton9 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetGroupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me.GetCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me._label11 = New DevExpress.XtraEditors.LabelControl()
        Me.GetInfoEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._label12 = New DevExpress.XtraEditors.LabelControl()
        Me.GetInfoEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._label13 = New DevExpress.XtraEditors.LabelControl()
        Me.GetEleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._label14 = New DevExpress.XtraEditors.LabelControl()
        Me.GetFourthTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me._label15 = New DevExpress.XtraEditors.LabelControl()
        Me._group3 = New DevExpress.XtraEditors.GroupControl()
        Me._label16 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._label17 = New DevExpress.XtraEditors.LabelControl()
        Me._text14 = New DevExpress.XtraEditors.TextEdit()
        Me._label18 = New DevExpress.XtraEditors.LabelControl()
        Me._label19 = New DevExpress.XtraEditors.LabelControl()
        Me.GetQuaternaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.searchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._editItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.SuspendLayout()
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._bar1, Me._bar2})
        Me._barManager.DockControls.Add(Me._dock1)
        Me._barManager.DockControls.Add(Me._dock2)
        Me._barManager.DockControls.Add(Me._dock3)
        Me._barManager.DockControls.Add(Me._dock4)
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.subItem1, Me.GetProgressBarItem, Me.GetFifthButton, Me.GetNinthButton, Me.GetStatusItemThree, Me.GetRowIndexStatusItem, _
            Me.barButton15, Me.GetSeventhButton, Me.barButton17, Me.barButton18, Me.subItem2, Me.barButton19, _
            Me.barButton20, Me.barButton21, Me.barButton22, Me.barButton23, Me.barButton24, Me.barButton25, _
            Me.barButton26, Me.barButton27, Me.barButton28, Me.checkItem1, Me.barButton32, Me.barButton33, _
            Me.barButton34, Me.btnSelectBankAccount, Me.barButton35, Me.barButton36, Me.toolbarButtonOne, Me.toolbarButtonTwo, _
            Me.toolbarButtonThree, Me.toolbarButtonFour, Me._barButton1, Me._barButton2, Me._barButton3, Me._barButton4, _
            Me._barButton5, Me._barButton6, Me._staticItem1, Me._staticItem2, Me._staticItem3, Me._staticItem4, _
            Me._barButton7, Me._barButton8, Me._barButton9, Me._editItem1})
        Me._barManager.Form = Me
        Me._bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.subItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.GetProgressBarItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetFifthButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GetNinthButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GetStatusItemThree), New DevExpress.XtraBars.LinkPersistInfo(Me.GetRowIndexStatusItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton15), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSeventhButton), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton17), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton18), New DevExpress.XtraBars.LinkPersistInfo(Me.subItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton19), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton20), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton21), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton22), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton23), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton24), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton25), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton26), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton27), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton28), New DevExpress.XtraBars.LinkPersistInfo(Me.checkItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton32), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton33), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton34), New DevExpress.XtraBars.LinkPersistInfo(Me.btnSelectBankAccount), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton35), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton36), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarButtonOne), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarButtonTwo), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarButtonThree), New DevExpress.XtraBars.LinkPersistInfo(Me.toolbarButtonFour), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton1), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton2), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton3), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton4), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButton5), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton6), New DevExpress.XtraBars.LinkPersistInfo(Me._staticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me._staticItem2), New DevExpress.XtraBars.LinkPersistInfo(Me._staticItem3), New DevExpress.XtraBars.LinkPersistInfo(Me._staticItem4), _
            New DevExpress.XtraBars.LinkPersistInfo(Me._barButton7), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton8), New DevExpress.XtraBars.LinkPersistInfo(Me._barButton9), New DevExpress.XtraBars.LinkPersistInfo(Me._editItem1)})
        Me._dock1.Dock = System.Windows.Forms.DockStyle.Top
        Me._dock1.Manager = Me._barManager
        Me._dock2.Dock = System.Windows.Forms.DockStyle.Top
        Me._dock2.Manager = Me._barManager
        Me._dock3.Dock = System.Windows.Forms.DockStyle.Top
        Me._dock3.Manager = Me._barManager
        Me._dock4.Dock = System.Windows.Forms.DockStyle.Top
        Me._dock4.Manager = Me._barManager
        Me.tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage1, Me.tabPage2})
        Me.mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.firstTabPage, Me.GetSecondTabPage2})
        Me.GetGridControl.MainView = Me.GetSecondaryGridView
        Me.GetSecondaryGridView.GridControl = Me.GetGridControl
        Me.GetGridControl.MainView = Me.secondaryGridView
        Me.secondaryGridView.GridControl = Me.GetGridControl
        Me.GetGridControl.MainView = Me.GridView4
        Me.GridView4.GridControl = Me.GetGridControl
        Me.GetGridControl.MainView = Me._gridView12
        Me._gridView12.GridControl = Me.GetGridControl
        Me.contextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.GetFirstMenuItem, Me.menuItem2, Me.menuItem3, Me.separator1, Me.menuItem4, Me.menuItem5, _
            Me.separator2, Me.menuItem6, Me.menuItem7, Me.separator3, Me.menuItem8, Me.menuItem9, _
            Me.separator4, Me.menuItem10, Me.menuItem11, Me.separator5, Me.separator6, Me.menuItem12, _
            Me.menuItem13, Me.separator7, Me.menuItem14, Me.menuItem15, Me.separator8, Me.menuItem16, _
            Me.menuItem17, Me.separator9, Me.menuItem18, Me.menuItem19, Me.menuItem20, Me.menuItem21, _
            Me.menuItem22, Me.menuItem23, Me.separator10, Me.menuItem24, Me.primaryMenuItem, Me.menuItem28, _
            Me.menuItem29, Me.menuItem30, Me.menuItem31, Me.menuItem32, Me.secondaryMenuItem, Me.tertiaryMenuItem})
        Me.GetDateEditor.Name = "date1"
        Me.GetFirstLookUp.Name = "lookUp3"
        Me.label20.Name = "label20"
        Me.GetContinueButton.Name = "button2"
        Me.label21.Name = "label21"
        Me.GetThirdButton.Name = "button3"
        Me.label22.Name = "label22"
        Me.GetSecondTextBox2.Name = "text15"
        Me.GetSeventhTextBox.Name = "text16"
        Me.SixthTextEdit.Name = "text17"
        Me.label23.Name = "label23"
        Me.GetFirstTextEdit.Name = "text18"
        Me.GetEighthTextEdit.Name = "text19"
        Me.time1.Name = "time1"
        Me.button4.Name = "button4"
        Me.label24.Name = "label24"
        Me.GetSecondTextEdit.Name = "text20"
        Me.GetFourthTextBox.Name = "text21"
        Me.label25.Name = "label25"
        Me.ThirteenthTextBox.Name = "text22"
        Me.label26.Name = "label26"
        Me.label27.Name = "label27"
        Me.GetPrimaryLookUp.Name = "lookUp4"
        Me.TenthTextEdit.Name = "text23"
        Me.button5.Name = "button5"
        Me.GetFirstCheckBox.Name = "check1"
        Me.GetToolbarCheckItem.Name = "check2"
        Me.label28.Name = "label28"
        Me.GetSecondLookUp2.Name = "lookUp5"
        Me.label29.Name = "label29"
        Me.label30.Name = "label30"
        Me.label31.Name = "label31"
        Me.GetFifthTextEdit.Name = "text24"
        Me.EighthTextEdit.Name = "text25"
        Me.NinthTextEdit.Name = "text26"
        Me.GetSixthTextEdit.Name = "text27"
        Me.label32.Name = "label32"
        Me.GetNotesMemo.Name = "memo1"
        Me.button6.Name = "button6"
        Me.label38.Name = "label38"
        Me.GetSixthTextBox.Name = "text52"
        Me.button9.Name = "button9"
        Me.label39.Name = "label39"
        Me.GetSearchLookUp.Name = "searchLookUp2"
        Me.button10.Name = "button10"
        Me.splitContainer1.Name = "splitContainer1"
        Me.label40.Name = "label40"
        Me.GetTotalCalcEdit.Name = "text53"
        Me.calc1.Name = "calc1"
        Me.BaseAmountEdit.Name = "text54"
        Me.label41.Name = "label41"
        Me.primaryButton.Name = "primaryButton"
        Me.primaryLabel.Name = "primaryLabel"
        Me.primaryLookUp.Name = "primaryLookUp"
        Me.secondaryLabel.Name = "secondaryLabel"
        Me.GetSecondaryLookUp.Name = "secondaryLookUp"
        Me.tertiaryLabel.Name = "tertiaryLabel"
        Me.entryText1.Name = "entryText1"
        Me.secondaryButton.Name = "secondaryButton"
        Me.GetQuaternaryLabel.Name = "quaternaryLabel"
        Me.tertiaryLookUp.Name = "tertiaryLookUp"
        Me.GetQuinaryLabel.Name = "quinaryLabel"
        Me.quaternaryLookUp.Name = "quaternaryLookUp"
        Me.notesMemo.Name = "notesMemo"
        Me.dateField.Name = "dateField"
        Me.entryText2.Name = "entryText2"
        Me.entryText3.Name = "entryText3"
        Me.entryText4.Name = "entryText4"
        Me.entryText5.Name = "entryText5"
        Me.entryText6.Name = "entryText6"
        Me.entryText7.Name = "entryText7"
        Me.entryText8.Name = "entryText8"
        Me.entryText9.Name = "entryText9"
        Me.entryText10.Name = "entryText10"
        Me.entryText11.Name = "entryText11"
        Me.entryText12.Name = "entryText12"
        Me.entryText13.Name = "entryText13"
        Me.entryText14.Name = "entryText14"
        Me.entryText15.Name = "entryText15"
        Me.entryText16.Name = "entryText16"
        Me.entryText17.Name = "entryText17"
        Me.entryText18.Name = "entryText18"
        Me.entryText19.Name = "entryText19"
        Me.entryText20.Name = "entryText20"
        Me.entryText21.Name = "entryText21"
        Me.entryText22.Name = "entryText22"
        Me.entryText23.Name = "entryText23"
        Me.entryText24.Name = "entryText24"
        Me._label1.Name = "_label1"
        Me._button1.Name = "_button1"
        Me.GetFirstTextBox.Name = "_text1"
        Me._label2.Name = "_label2"
        Me._text2.Name = "_text2"
        Me._label3.Name = "_label3"
        Me._label4.Name = "_label4"
        Me.GetSecondLookUp.Name = "_lookUp1"
        Me._label5.Name = "_label5"
        Me.GetGroupControl1.Name = "_group1"
        Me._label6.Name = "_label6"
        Me.GetFifthTextBox.Name = "_text32"
        Me._label7.Name = "_label7"
        Me.GetNinthTextEdit.Name = "_text4"
        Me._label8.Name = "_label8"
        Me.GetRateEdit1.Name = "_text5"
        Me._label9.Name = "_label9"
        Me.GetRateEdit2.Name = "_text6"
        Me._label10.Name = "_label10"
        Me.GetGroupControl2.Name = "_group2"
        Me.GetCodeEdit.Name = "_text7"
        Me._label11.Name = "_label11"
        Me.GetInfoEdit1.Name = "_text8"
        Me._label12.Name = "_label12"
        Me.GetInfoEdit2.Name = "_text9"
        Me._label13.Name = "_label13"
        Me.GetEleventhTextBox.Name = "_text10"
        Me._label14.Name = "_label14"
        Me.GetFourthTextBox2.Name = "_text11"
        Me.GetThirdTextEdit.Name = "_text12"
        Me._label15.Name = "_label15"
        Me._group3.Name = "_group3"
        Me._label16.Name = "_label16"
        Me.GetSecondTextBox.Name = "_text13"
        Me._label17.Name = "_label17"
        Me._text14.Name = "_text14"
        Me._label18.Name = "_label18"
        Me._label19.Name = "_label19"
        Me.GetQuaternaryLookUp.Name = "_lookUp2"
        Me.searchLookUp.Name = "_searchLookUp1"
        Me.GetGridControl.Name = "grid1"
        Me.tabControl1.Name = "tabControl1"
        Me.mainTabs.Name = "mainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetDateEditor, Me.GetFirstLookUp, Me.label20, Me.GetContinueButton, Me.label21, Me.GetThirdButton, _
            Me.label22, Me.GetSecondTextBox2, Me.GetSeventhTextBox, Me.SixthTextEdit, Me.label23, Me.GetFirstTextEdit, _
            Me.GetEighthTextEdit, Me.time1, Me.button4, Me.label24, Me.GetSecondTextEdit, Me.GetFourthTextBox, _
            Me.label25, Me.ThirteenthTextBox, Me.label26, Me.label27, Me.GetPrimaryLookUp, Me.TenthTextEdit, _
            Me.button5, Me.GetFirstCheckBox, Me.GetToolbarCheckItem, Me.label28, Me.GetSecondLookUp2, Me.label29, _
            Me.label30, Me.label31, Me.GetFifthTextEdit, Me.EighthTextEdit, Me.NinthTextEdit, Me.GetSixthTextEdit, _
            Me.label32, Me.GetNotesMemo, Me.button6, Me.label38, Me.GetSixthTextBox, Me.button9, _
            Me.label39, Me.GetSearchLookUp, Me.button10, Me.splitContainer1, Me.label40, Me.GetTotalCalcEdit, _
            Me.calc1, Me.BaseAmountEdit, Me.label41, Me.primaryButton, Me.primaryLabel, Me.primaryLookUp, _
            Me.secondaryLabel, Me.GetSecondaryLookUp, Me.tertiaryLabel, Me.entryText1, Me.secondaryButton, Me.GetQuaternaryLabel, _
            Me.tertiaryLookUp, Me.GetQuinaryLabel, Me.quaternaryLookUp, Me.notesMemo, Me.dateField, Me.entryText2, _
            Me.entryText3, Me.entryText4, Me.entryText5, Me.entryText6, Me.entryText7, Me.entryText8, _
            Me.entryText9, Me.entryText10, Me.entryText11, Me.entryText12, Me.entryText13, Me.entryText14, _
            Me.entryText15, Me.entryText16, Me.entryText17, Me.entryText18, Me.entryText19, Me.entryText20, _
            Me.entryText21, Me.entryText22, Me.entryText23, Me.entryText24, Me._label1, Me._button1, _
            Me.GetFirstTextBox, Me._label2, Me._text2, Me._label3, Me._label4, Me.GetSecondLookUp, _
            Me._label5, Me.GetGroupControl1, Me._label6, Me.GetFifthTextBox, Me._label7, Me.GetNinthTextEdit, _
            Me._label8, Me.GetRateEdit1, Me._label9, Me.GetRateEdit2, Me._label10, Me.GetGroupControl2, _
            Me.GetCodeEdit, Me._label11, Me.GetInfoEdit1, Me._label12, Me.GetInfoEdit2, Me._label13, _
            Me.GetEleventhTextBox, Me._label14, Me.GetFourthTextBox2, Me.GetThirdTextEdit, Me._label15, Me._group3, _
            Me._label16, Me.GetSecondTextBox, Me._label17, Me._text14, Me._label18, Me._label19, _
            Me.GetQuaternaryLookUp, Me.searchLookUp, Me.GetGridControl, Me.tabControl1, Me.mainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._dock1)
        Me.Controls.Add(Me._dock2)
        Me.Controls.Add(Me._dock3)
        Me.Controls.Add(Me._dock4)
        Me.Name = "RecordEditForm2"
        Me.ResumeLayout(False)
    End Sub
End Class
