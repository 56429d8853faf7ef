' Holds the form's working state and builds its controls. The constructor runs InitializeComponent
' first, so every control exists before the arguments are stored, and those arguments are stored
' without being checked. InitializeComponent puts the editors, grid, calc edit, groups and a tab
' control into one FlowLayoutPanel that fills the form and scrolls. It registers every bar item
' with _barManager and links them all to _bar1. The panel is added before the four bar dock
' controls, so it is docked last and takes only the space the docks leave. Dispose releases the
' components container and then always runs the base cleanup.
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
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until the constructor stores sourceText. A caller
    ''' can still pass Nothing explicitly.
    ''' </summary>
    Private _sourceText As String
    ''' <summary>
    ''' Copied from the constructor and may be Nothing, because statusLabel is optional.
    ''' </summary>
    Private _statusLabel As ToolStripLabel
    Private _gridView As GridView
    Private _title2 As String = CallerVerifier.GetString2(-1144410311)
    ''' <summary>
    ''' Stays Nothing until it is assigned, so reads of it need a Nothing check.
    ''' </summary>
    Private _previousRecord As ProcessingState.ColumnLists = Nothing
    Private _text3Value As String = CallerVerifier.GetString2(-1144101327)
    Private _stringList4 As List(Of String) = New List(Of String)
    Private _changedValues As List(Of String) = New List(Of String)
    Private _pendingNotes As List(Of String) = New List(Of String)
    Private _columnNames As List(Of String) = New List(Of String)
    Private _hiddenColumns As List(Of String) = New List(Of String)
    Private _columnTypes As List(Of String) = New List(Of String)
    Private _parameters As List(Of String) = New List(Of String)
    ''' <summary>
    ''' Each form instance creates its own repository items here. InitializeComponent attaches none
    ''' of them to a control.
    ''' </summary>
    Private _lookUpRepository1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _categoryLookupEditor As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit
    Private _searchLookUpItem As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit
    ''' <summary>
    ''' With ShowCloseButton set, the calc popup shows a close button. With ValidateOnEnterKey set,
    ''' pressing Enter validates the entered value.
    ''' </summary>
    Private _amountCalcEditor As New RepositoryItemCalcEdit With {.ShowCloseButton = True, .ValidateOnEnterKey = True}
    Private _flag7 As Boolean = False
    ''' <summary>
    ''' Public and writable, so a caller can change it after construction.
    ''' </summary>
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
    ''' <summary>
    ''' As a Byte it can only hold values from 0 to 255.
    ''' </summary>
    Public AmountMode As Byte = 0
    Public CategoryLabel As String = String.Empty
    ''' <summary>
    ''' Decimal keeps money totals free of binary floating-point rounding.
    ''' </summary>
    Private _totalAmount As Decimal = 0D
    Private ItemCodes As New List(Of String)
    Private ItemLabels As New List(Of String)
    ''' <summary>
    ''' Amounts are kept as text here, unlike _amounts, so any arithmetic on them needs a parse
    ''' first.
    ''' </summary>
    Private ItemAmounts As New List(Of String)
    Private _flag14 As Boolean = False
    Private _maxRows As Integer = 0
    Private _amount12 As Decimal = 0D
    ''' <summary>
    ''' The only Boolean field in this piece that starts as True.
    ''' </summary>
    Private _flag15 As Boolean = True
    Private _flag16 As Boolean = False
    ' Set, the window closes without the unsaved-changes prompt and the totals check; no piece declared it.
    Private _skipCloseCheck As Boolean = False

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
        ' The stored references below may be Nothing, because their parameters are optional with
        ' Nothing defaults.
        _flag3 = flag3
        _ownerForm = ownerForm
        _gridControl = gridControl
        ' Defaults to an empty string, but an explicit Nothing from the caller is stored
        ' unchanged.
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
            ' Disposing the container also disposes _barManager, because InitializeComponent
            ' created it with Me.components.
            components.Dispose()
        End If
        ' Runs even when components is Nothing, so the base form's own cleanup always happens.
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.primaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.secondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.entryText1 = New DevExpress.XtraEditors.TextEdit()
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
        Me._barManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me._bar1 = New DevExpress.XtraBars.Bar()
        Me._bar2 = New DevExpress.XtraBars.Bar()
        Me._grid1 = New DevExpress.XtraGrid.GridControl()
        Me._gridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._editItem1 = New DevExpress.XtraBars.BarEditItem()
        Me._progressRepository1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me._calc1 = New DevExpress.XtraEditors.CalcEdit()
        Me._group1 = New DevExpress.XtraEditors.GroupControl()
        Me._group2 = New DevExpress.XtraEditors.GroupControl()
        Me._dock1 = New DevExpress.XtraBars.BarDockControl()
        Me._dock2 = New DevExpress.XtraBars.BarDockControl()
        Me._dock3 = New DevExpress.XtraBars.BarDockControl()
        Me._dock4 = New DevExpress.XtraBars.BarDockControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateEditor = New DevExpress.XtraEditors.DateEdit()
        Me.TimeEditor = New DevExpress.XtraEditors.TimeEdit()
        Me.SeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.NotesMemo2 = New DevExpress.XtraEditors.MemoEdit()
        Me.SearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ContinueButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TwelfthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DetailTextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.DetailTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.FourthTextBox2 = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OperatingCostTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraFieldEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InvoiceTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FifthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FourthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEditor = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpSelector = New DevExpress.XtraEditors.LookUpEdit()
        Me.DescriptionSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.NinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.RateEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.RateEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EleventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BaseAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEntry1 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEntry2 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEntry3 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEntry4 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraEntry5 = New DevExpress.XtraEditors.TextEdit()
        Me.TotalTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VatRateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SurchargeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.FirstMenuItem = New ToolStripMenuItem()
        Me.NinthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SeventhButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarSubMenu = New DevExpress.XtraBars.BarSubItem()
        Me.FifthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusItemThree = New DevExpress.XtraBars.BarStaticItem()
        Me.RowIndexStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ThirdButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EleventhToolbarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TwelfthToolbarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NinthToolbarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TenthToolbarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EighthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthButton = New DevExpress.XtraBars.BarButtonItem()
        Me.BaseAmountItem = New DevExpress.XtraBars.BarEditItem()
        Me.experiencia_laboral = New DevExpress.XtraEditors.LookUpEdit() With {.Visible = False}
        Me.calismaprogOlayTipi1 = New DevExpress.XtraEditors.LookUpEdit() With {.Visible = False}
        Me.calismaprogKonu1 = New DevExpress.XtraEditors.TextEdit() With {.Visible = False}
        Me.calismaprogAciklama1 = New DevExpress.XtraEditors.TextEdit() With {.Visible = False}
        Me.calismaprogBitisTarih1 = New DevExpress.XtraEditors.DateEdit() With {.Visible = False}
        Me.calismaprogCari1 = New DevExpress.XtraEditors.TextEdit() With {.Visible = False}
        Me.calismaprogYetkili1 = New DevExpress.XtraEditors.TextEdit() With {.Visible = False}
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.primaryLookUp, Me.secondaryLookUp, Me.entryText1, Me.quaternaryLabel, Me.tertiaryLookUp, Me.quinaryLabel,
            Me.quaternaryLookUp, Me.notesMemo, Me.dateField, Me.entryText2, Me.entryText3, Me.entryText4,
            Me.entryText5, Me.entryText6, Me.entryText7, Me.entryText8, Me.entryText9, Me.entryText10,
            Me.entryText11, Me.entryText12, Me.entryText13, Me.entryText14, Me.entryText15, Me.entryText16,
            Me.entryText17, Me.entryText18, Me.entryText19, Me.entryText20, Me.entryText21, Me.entryText22,
            Me.entryText23, Me.entryText24})
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.FirstLookUp, Me.DateEditor, Me.TimeEditor, Me.SeventhTextBox, Me.SecondTextBox2, Me.NotesMemo2,
            Me.SearchLookUp, Me.ContinueButton, Me.FirstTextBox, Me.EighthTextBox, Me.NinthTextBox, Me.TwelfthTextBox,
            Me.TenthTextBox, Me.AmountEdit, Me.SecondLookUp2, Me.SecondLookUp, Me.EleventhTextBox, Me.DetailTextBox1,
            Me.DetailTextBox2, Me.FourthTextBox2, Me.ThirdTextEdit, Me.SecondTextBox, Me.SecondTextEdit, Me.FirstTextEdit,
            Me.SixthTextBox, Me.ThirdTextBox, Me.FifthTextBox, Me.FourthTextBox, Me.EighthTextEdit, Me.OperatingCostTextEdit,
            Me.ExtraFieldEdit, Me.InvoiceTotalEdit, Me.SixthTextEdit, Me.FifthTextEdit, Me.FourthTextEdit, Me.VatTotalEdit,
            Me.LookUpEditor, Me.LookUpSelector, Me.DescriptionSearchLookUp, Me.NinthTextEdit, Me.FirstCheckBox, Me.RateEdit1,
            Me.RateEdit2, Me.CodeEdit, Me.InfoEdit1, Me.InfoEdit2, Me.ValueEdit, Me.RateEdit,
            Me.ThirteenthTextBox, Me.TenthTextEdit, Me.EleventhTextEdit, Me.BaseAmountEdit, Me.ExtraEntry1, Me.ExtraEntry2,
            Me.ExtraEntry3, Me.ExtraEntry4, Me.ExtraEntry5, Me.TotalTextEdit, Me.VatRateTextEdit, Me.SecondCheckBox,
            Me.SurchargeEdit, Me.ReferenceEdit, Me.experiencia_laboral, Me.calismaprogOlayTipi1, Me.calismaprogKonu1, Me.calismaprogAciklama1,
            Me.calismaprogBitisTarih1, Me.calismaprogCari1, Me.calismaprogYetkili1})
        Me._grid1.MainView = Me._gridView2
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._grid1, Me._calc1, Me._group1, Me._group2})
        Dim tabs As New DevExpress.XtraTab.XtraTabControl()
        tabs.TabPages.Add(Me.SecondTabPage2)
        layout.Controls.Add(tabs)
        Me._editItem1.Edit = Me._progressRepository1
        Me._barManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._bar1, Me._bar2})
        Me._barManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._editItem1, Me.NinthButton, Me.SeventhButton, Me.ToolbarSubMenu, Me.FifthButton, Me.StatusItemThree, Me.RowIndexStatusItem, Me.ToolbarCheckItem, Me.ThirdButton, Me.EleventhToolbarButton, Me.TwelfthToolbarButton, Me.NinthToolbarButton, Me.TenthToolbarButton, Me.ThirdBarButton, Me.FifthBarButton, Me.SixthBarButton, Me.EighthButton, Me.FirstButton, Me.SecondButton, Me.FourthButton, Me.BaseAmountItem})
        Me._bar1.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me._editItem1, Me.NinthButton, Me.SeventhButton, Me.ToolbarSubMenu, Me.FifthButton, Me.StatusItemThree, Me.RowIndexStatusItem, Me.ToolbarCheckItem, Me.ThirdButton, Me.EleventhToolbarButton, Me.TwelfthToolbarButton, Me.NinthToolbarButton, Me.TenthToolbarButton, Me.ThirdBarButton, Me.FifthBarButton, Me.SixthBarButton, Me.EighthButton, Me.FirstButton, Me.SecondButton, Me.FourthButton, Me.BaseAmountItem})
        Me.Controls.Add(layout)
        Me._dock1.Dock = System.Windows.Forms.DockStyle.Top
        Me._barManager.DockControls.Add(Me._dock1)
        Me.Controls.Add(Me._dock1)
        Me._dock2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._barManager.DockControls.Add(Me._dock2)
        Me.Controls.Add(Me._dock2)
        Me._dock3.Dock = System.Windows.Forms.DockStyle.Left
        Me._barManager.DockControls.Add(Me._dock3)
        Me.Controls.Add(Me._dock3)
        Me._dock4.Dock = System.Windows.Forms.DockStyle.Right
        Me._barManager.DockControls.Add(Me._dock4)
        Me.Controls.Add(Me._dock4)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me._barManager.Form = Me
    End Sub
End Class
