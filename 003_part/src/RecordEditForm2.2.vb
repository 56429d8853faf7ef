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
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.date1 = New DevExpress.XtraEditors.DateEdit()
        Me.grid1 = New DevExpress.XtraGrid.GridControl()
        Me.gridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.contextMenu1 = New ContextMenuStrip()
        Me.menuItem1 = New ToolStripMenuItem()
        Me.menuItem2 = New ToolStripMenuItem()
        Me.menuItem3 = New ToolStripMenuItem()
        Me.separator1 = New ToolStripSeparator()
        Me.menuItem4 = New ToolStripMenuItem()
        Me.menuItem5 = New ToolStripMenuItem()
        Me.separator2 = New ToolStripSeparator()
        Me.menuItem6 = New ToolStripMenuItem()
        Me.subItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.barButton10 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton11 = New DevExpress.XtraBars.BarButtonItem()
        Me.lookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.label20 = New DevExpress.XtraEditors.LabelControl()
        Me.button2 = New DevExpress.XtraEditors.SimpleButton()
        Me.label21 = New DevExpress.XtraEditors.LabelControl()
        Me.button3 = New DevExpress.XtraEditors.SimpleButton()
        Me.label22 = New DevExpress.XtraEditors.LabelControl()
        Me.text15 = New DevExpress.XtraEditors.TextEdit()
        Me.text16 = New DevExpress.XtraEditors.TextEdit()
        Me.text17 = New DevExpress.XtraEditors.TextEdit()
        Me.label23 = New DevExpress.XtraEditors.LabelControl()
        Me.barButton12 = New DevExpress.XtraBars.BarButtonItem()
        Me.text18 = New DevExpress.XtraEditors.TextEdit()
        Me.text19 = New DevExpress.XtraEditors.TextEdit()
        Me.time1 = New DevExpress.XtraEditors.TimeEdit()
        Me.button4 = New DevExpress.XtraEditors.SimpleButton()
        Me.barButton13 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton14 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton16 = New DevExpress.XtraBars.BarButtonItem()
        Me.menuItem7 = New ToolStripMenuItem()
        Me.separator3 = New ToolStripSeparator()
        Me.menuItem8 = New ToolStripMenuItem()
        Me.menuItem9 = New ToolStripMenuItem()
        Me.label24 = New DevExpress.XtraEditors.LabelControl()
        Me.text20 = New DevExpress.XtraEditors.TextEdit()
        Me.text21 = New DevExpress.XtraEditors.TextEdit()
        Me.label25 = New DevExpress.XtraEditors.LabelControl()
        Me.text22 = New DevExpress.XtraEditors.TextEdit()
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
        Me.lookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.text23 = New DevExpress.XtraEditors.TextEdit()
        Me.button5 = New DevExpress.XtraEditors.SimpleButton()
        Me.barButton24 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton25 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton26 = New DevExpress.XtraBars.BarButtonItem()
        Me.separator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.menuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton27 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButton28 = New DevExpress.XtraBars.BarButtonItem()
        Me.checkItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.check1 = New DevExpress.XtraEditors.CheckEdit()
        Me.check2 = New DevExpress.XtraEditors.CheckEdit()
        Me.label28 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUp5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.tabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.label29 = New DevExpress.XtraEditors.LabelControl()
        Me.label30 = New DevExpress.XtraEditors.LabelControl()
        Me.label31 = New DevExpress.XtraEditors.LabelControl()
        Me.text24 = New DevExpress.XtraEditors.TextEdit()
        Me.text25 = New DevExpress.XtraEditors.TextEdit()
        Me.text26 = New DevExpress.XtraEditors.TextEdit()
        Me.text27 = New DevExpress.XtraEditors.TextEdit()
        Me.label32 = New DevExpress.XtraEditors.LabelControl()
        Me.memo1 = New DevExpress.XtraEditors.MemoEdit()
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
        Me.text52 = New DevExpress.XtraEditors.TextEdit()
        Me.barButton33 = New DevExpress.XtraBars.BarButtonItem()
        Me.menuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton34 = New DevExpress.XtraBars.BarButtonItem()
        Me.btnSelectBankAccount = New DevExpress.XtraBars.BarEditItem()
        Me.progressRepository1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.menuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.button9 = New DevExpress.XtraEditors.SimpleButton()
        Me.label39 = New DevExpress.XtraEditors.LabelControl()
        Me.searchLookUp2 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView4 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.button10 = New DevExpress.XtraEditors.SimpleButton()
        Me.menuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.barButton35 = New DevExpress.XtraBars.BarButtonItem()
        Me.splitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.label40 = New DevExpress.XtraEditors.LabelControl()
        Me.text53 = New DevExpress.XtraEditors.TextEdit()
        Me.barButton36 = New DevExpress.XtraBars.BarButtonItem()
        Me.calc1 = New DevExpress.XtraEditors.CalcEdit()
        Me.text54 = New DevExpress.XtraEditors.TextEdit()
        Me.label41 = New DevExpress.XtraEditors.LabelControl()
        Me.primaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.primaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.primaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.secondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.secondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.toolbarButtonOne = New DevExpress.XtraBars.BarButtonItem()
        Me.secondaryMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolbarButtonTwo = New DevExpress.XtraBars.BarButtonItem()
        Me.tertiaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.entryText1 = New DevExpress.XtraEditors.TextEdit()
        Me.mainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.firstTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.secondTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.secondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.quaternaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.tertiaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.quinaryLabel = New DevExpress.XtraEditors.LabelControl()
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
        Me._text1 = New DevExpress.XtraEditors.TextEdit()
        Me._label2 = New DevExpress.XtraEditors.LabelControl()
        Me._text2 = New DevExpress.XtraEditors.TextEdit()
        Me._label3 = New DevExpress.XtraEditors.LabelControl()
        Me._label4 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._label5 = New DevExpress.XtraEditors.LabelControl()
        Me._group1 = New DevExpress.XtraEditors.GroupControl()
        Me._label6 = New DevExpress.XtraEditors.LabelControl()
        Me._text32 = New DevExpress.XtraEditors.TextEdit()
        Me._label7 = New DevExpress.XtraEditors.LabelControl()
        Me._text4 = New DevExpress.XtraEditors.TextEdit()
        Me._label8 = New DevExpress.XtraEditors.LabelControl()
        Me._text5 = New DevExpress.XtraEditors.TextEdit()
        Me._label9 = New DevExpress.XtraEditors.LabelControl()
        Me._text6 = New DevExpress.XtraEditors.TextEdit()
        Me._label10 = New DevExpress.XtraEditors.LabelControl()
        Me._barButton9 = New DevExpress.XtraBars.BarButtonItem()
        Me._group2 = New DevExpress.XtraEditors.GroupControl()
        Me._text7 = New DevExpress.XtraEditors.TextEdit()
        Me._label11 = New DevExpress.XtraEditors.LabelControl()
        Me._text8 = New DevExpress.XtraEditors.TextEdit()
        Me._label12 = New DevExpress.XtraEditors.LabelControl()
        Me._text9 = New DevExpress.XtraEditors.TextEdit()
        Me._label13 = New DevExpress.XtraEditors.LabelControl()
        Me._text10 = New DevExpress.XtraEditors.TextEdit()
        Me._label14 = New DevExpress.XtraEditors.LabelControl()
        Me._text11 = New DevExpress.XtraEditors.TextEdit()
        Me._text12 = New DevExpress.XtraEditors.TextEdit()
        Me._label15 = New DevExpress.XtraEditors.LabelControl()
        Me._group3 = New DevExpress.XtraEditors.GroupControl()
        Me._label16 = New DevExpress.XtraEditors.LabelControl()
        Me._text13 = New DevExpress.XtraEditors.TextEdit()
        Me._label17 = New DevExpress.XtraEditors.LabelControl()
        Me._text14 = New DevExpress.XtraEditors.TextEdit()
        Me._label18 = New DevExpress.XtraEditors.LabelControl()
        Me._label19 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me._searchLookUp1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._gridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._editItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.SuspendLayout()
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._bar1, Me._bar2})
        Me._barManager.DockControls.Add(Me._dock1)
        Me._barManager.DockControls.Add(Me._dock2)
        Me._barManager.DockControls.Add(Me._dock3)
        Me._barManager.DockControls.Add(Me._dock4)
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.subItem1, Me.barButton10, Me.barButton11, Me.barButton12, Me.barButton13, Me.barButton14, _
            Me.barButton15, Me.barButton16, Me.barButton17, Me.barButton18, Me.subItem2, Me.barButton19, _
            Me.barButton20, Me.barButton21, Me.barButton22, Me.barButton23, Me.barButton24, Me.barButton25, _
            Me.barButton26, Me.barButton27, Me.barButton28, Me.checkItem1, Me.barButton32, Me.barButton33, _
            Me.barButton34, Me.btnSelectBankAccount, Me.barButton35, Me.barButton36, Me.toolbarButtonOne, Me.toolbarButtonTwo, _
            Me.toolbarButtonThree, Me.toolbarButtonFour, Me._barButton1, Me._barButton2, Me._barButton3, Me._barButton4, _
            Me._barButton5, Me._barButton6, Me._staticItem1, Me._staticItem2, Me._staticItem3, Me._staticItem4, _
            Me._barButton7, Me._barButton8, Me._barButton9, Me._editItem1})
        Me._barManager.Form = Me
        Me._bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.subItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton10), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton11), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton12), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton13), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton14), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.barButton15), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton16), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton17), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton18), New DevExpress.XtraBars.LinkPersistInfo(Me.subItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barButton19), _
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
        Me.mainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.firstTabPage, Me.secondTabPage})
        Me.grid1.MainView = Me.gridView1
        Me.gridView1.GridControl = Me.grid1
        Me.grid1.MainView = Me.gridView2
        Me.gridView2.GridControl = Me.grid1
        Me.grid1.MainView = Me.GridView4
        Me.GridView4.GridControl = Me.grid1
        Me.grid1.MainView = Me._gridView12
        Me._gridView12.GridControl = Me.grid1
        Me.contextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuItem1, Me.menuItem2, Me.menuItem3, Me.separator1, Me.menuItem4, Me.menuItem5, _
            Me.separator2, Me.menuItem6, Me.menuItem7, Me.separator3, Me.menuItem8, Me.menuItem9, _
            Me.separator4, Me.menuItem10, Me.menuItem11, Me.separator5, Me.separator6, Me.menuItem12, _
            Me.menuItem13, Me.separator7, Me.menuItem14, Me.menuItem15, Me.separator8, Me.menuItem16, _
            Me.menuItem17, Me.separator9, Me.menuItem18, Me.menuItem19, Me.menuItem20, Me.menuItem21, _
            Me.menuItem22, Me.menuItem23, Me.separator10, Me.menuItem24, Me.primaryMenuItem, Me.menuItem28, _
            Me.menuItem29, Me.menuItem30, Me.menuItem31, Me.menuItem32, Me.secondaryMenuItem, Me.tertiaryMenuItem})
        Me.date1.Name = "date1"
        Me.lookUp3.Name = "lookUp3"
        Me.label20.Name = "label20"
        Me.button2.Name = "button2"
        Me.label21.Name = "label21"
        Me.button3.Name = "button3"
        Me.label22.Name = "label22"
        Me.text15.Name = "text15"
        Me.text16.Name = "text16"
        Me.text17.Name = "text17"
        Me.label23.Name = "label23"
        Me.text18.Name = "text18"
        Me.text19.Name = "text19"
        Me.time1.Name = "time1"
        Me.button4.Name = "button4"
        Me.label24.Name = "label24"
        Me.text20.Name = "text20"
        Me.text21.Name = "text21"
        Me.label25.Name = "label25"
        Me.text22.Name = "text22"
        Me.label26.Name = "label26"
        Me.label27.Name = "label27"
        Me.lookUp4.Name = "lookUp4"
        Me.text23.Name = "text23"
        Me.button5.Name = "button5"
        Me.check1.Name = "check1"
        Me.check2.Name = "check2"
        Me.label28.Name = "label28"
        Me.lookUp5.Name = "lookUp5"
        Me.label29.Name = "label29"
        Me.label30.Name = "label30"
        Me.label31.Name = "label31"
        Me.text24.Name = "text24"
        Me.text25.Name = "text25"
        Me.text26.Name = "text26"
        Me.text27.Name = "text27"
        Me.label32.Name = "label32"
        Me.memo1.Name = "memo1"
        Me.button6.Name = "button6"
        Me.label38.Name = "label38"
        Me.text52.Name = "text52"
        Me.button9.Name = "button9"
        Me.label39.Name = "label39"
        Me.searchLookUp2.Name = "searchLookUp2"
        Me.button10.Name = "button10"
        Me.splitContainer1.Name = "splitContainer1"
        Me.label40.Name = "label40"
        Me.text53.Name = "text53"
        Me.calc1.Name = "calc1"
        Me.text54.Name = "text54"
        Me.label41.Name = "label41"
        Me.primaryButton.Name = "primaryButton"
        Me.primaryLabel.Name = "primaryLabel"
        Me.primaryLookUp.Name = "primaryLookUp"
        Me.secondaryLabel.Name = "secondaryLabel"
        Me.secondaryLookUp.Name = "secondaryLookUp"
        Me.tertiaryLabel.Name = "tertiaryLabel"
        Me.entryText1.Name = "entryText1"
        Me.secondaryButton.Name = "secondaryButton"
        Me.quaternaryLabel.Name = "quaternaryLabel"
        Me.tertiaryLookUp.Name = "tertiaryLookUp"
        Me.quinaryLabel.Name = "quinaryLabel"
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
        Me._text1.Name = "_text1"
        Me._label2.Name = "_label2"
        Me._text2.Name = "_text2"
        Me._label3.Name = "_label3"
        Me._label4.Name = "_label4"
        Me._lookUp1.Name = "_lookUp1"
        Me._label5.Name = "_label5"
        Me._group1.Name = "_group1"
        Me._label6.Name = "_label6"
        Me._text32.Name = "_text32"
        Me._label7.Name = "_label7"
        Me._text4.Name = "_text4"
        Me._label8.Name = "_label8"
        Me._text5.Name = "_text5"
        Me._label9.Name = "_label9"
        Me._text6.Name = "_text6"
        Me._label10.Name = "_label10"
        Me._group2.Name = "_group2"
        Me._text7.Name = "_text7"
        Me._label11.Name = "_label11"
        Me._text8.Name = "_text8"
        Me._label12.Name = "_label12"
        Me._text9.Name = "_text9"
        Me._label13.Name = "_label13"
        Me._text10.Name = "_text10"
        Me._label14.Name = "_label14"
        Me._text11.Name = "_text11"
        Me._text12.Name = "_text12"
        Me._label15.Name = "_label15"
        Me._group3.Name = "_group3"
        Me._label16.Name = "_label16"
        Me._text13.Name = "_text13"
        Me._label17.Name = "_label17"
        Me._text14.Name = "_text14"
        Me._label18.Name = "_label18"
        Me._label19.Name = "_label19"
        Me._lookUp2.Name = "_lookUp2"
        Me._searchLookUp1.Name = "_searchLookUp1"
        Me.grid1.Name = "grid1"
        Me.tabControl1.Name = "tabControl1"
        Me.mainTabs.Name = "mainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.date1, Me.lookUp3, Me.label20, Me.button2, Me.label21, Me.button3, _
            Me.label22, Me.text15, Me.text16, Me.text17, Me.label23, Me.text18, _
            Me.text19, Me.time1, Me.button4, Me.label24, Me.text20, Me.text21, _
            Me.label25, Me.text22, Me.label26, Me.label27, Me.lookUp4, Me.text23, _
            Me.button5, Me.check1, Me.check2, Me.label28, Me.lookUp5, Me.label29, _
            Me.label30, Me.label31, Me.text24, Me.text25, Me.text26, Me.text27, _
            Me.label32, Me.memo1, Me.button6, Me.label38, Me.text52, Me.button9, _
            Me.label39, Me.searchLookUp2, Me.button10, Me.splitContainer1, Me.label40, Me.text53, _
            Me.calc1, Me.text54, Me.label41, Me.primaryButton, Me.primaryLabel, Me.primaryLookUp, _
            Me.secondaryLabel, Me.secondaryLookUp, Me.tertiaryLabel, Me.entryText1, Me.secondaryButton, Me.quaternaryLabel, _
            Me.tertiaryLookUp, Me.quinaryLabel, Me.quaternaryLookUp, Me.notesMemo, Me.dateField, Me.entryText2, _
            Me.entryText3, Me.entryText4, Me.entryText5, Me.entryText6, Me.entryText7, Me.entryText8, _
            Me.entryText9, Me.entryText10, Me.entryText11, Me.entryText12, Me.entryText13, Me.entryText14, _
            Me.entryText15, Me.entryText16, Me.entryText17, Me.entryText18, Me.entryText19, Me.entryText20, _
            Me.entryText21, Me.entryText22, Me.entryText23, Me.entryText24, Me._label1, Me._button1, _
            Me._text1, Me._label2, Me._text2, Me._label3, Me._label4, Me._lookUp1, _
            Me._label5, Me._group1, Me._label6, Me._text32, Me._label7, Me._text4, _
            Me._label8, Me._text5, Me._label9, Me._text6, Me._label10, Me._group2, _
            Me._text7, Me._label11, Me._text8, Me._label12, Me._text9, Me._label13, _
            Me._text10, Me._label14, Me._text11, Me._text12, Me._label15, Me._group3, _
            Me._label16, Me._text13, Me._label17, Me._text14, Me._label18, Me._label19, _
            Me._lookUp2, Me._searchLookUp1, Me.grid1, Me.tabControl1, Me.mainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._dock1)
        Me.Controls.Add(Me._dock2)
        Me.Controls.Add(Me._dock3)
        Me.Controls.Add(Me._dock4)
        Me.Name = "RecordEditForm2"
        Me.ResumeLayout(False)
    End Sub
End Class
