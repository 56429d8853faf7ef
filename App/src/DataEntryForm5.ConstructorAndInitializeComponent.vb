' A DevExpress data-entry form that is built in code and works with a caller's list: the
' constructor runs InitializeComponent, then stores the caller's edit mode, record id, grid, view,
' status label and search editors. After a save, ReloadRecord reads the record back by _currentId,
' and RefreshHistory reloads the master grid and then the detail grid. ApplyToggleState copies the
' toggle item into _filterRows before it calls ApplyLookupFilter. RefreshGridFocus uses the stored
' view and id to focus this record's row in the caller's list again.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraEditors.Repository

Partial Public NotInheritable Class DataEntryForm5
    Inherits DevExpress.XtraEditors.XtraForm

    Private PendingIds As New List(Of Integer)
    Private _isEditMode As Boolean
    ''' <summary>
    ''' Field initializers, including these GetString2 calls, run before the constructor body, so
    ''' these values are set before InitializeComponent runs.
    ''' </summary>
    Private RecordKey As String = CallerVerifier.GetString2(-1144025244)
    Private BoundControls As New List(Of Control)
    ''' <summary>
    ''' Holds 0 unless the caller passes an id, and ReloadRecord and RefreshGridFocus both read it.
    ''' </summary>
    Private _currentId As Integer = 0
    Private _columnNames As New List(Of String)()
    Private KeyFields As New List(Of String)()
    Private _extraFields As New List(Of String)()
    Private _isEmbedded As Boolean
    Private LoadFailed As Boolean = False
    Private _filterValue As String
    Private MasterKey As String = CallerVerifier.GetString2(-1144025227)
    Private _keyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private MasterFieldNames As New List(Of String)()
    Private MasterKeyNames As New List(Of String)()
    Private MasterExtraFields As New List(Of String)()
    Private MasterColumnNames As New List(Of String)()
    Private _errorMessages As New List(Of String)()
    Private MasterFieldList As New List(Of String)()
    Private MasterExtraList As New List(Of String)()
    Private _lookUpRepository As New RepositoryItemLookUpEdit()
    Private DetailKey As String = CallerVerifier.GetString2(-1144025254)
    ''' <summary>
    ''' This uses the same argument as _keyColumn, so the master and detail key columns start out
    ''' with the same name.
    ''' </summary>
    Private _detailKeyColumn As String = CallerVerifier.GetString2(-1144101327)
    Private DetailFieldNames As New List(Of String)()
    Private DetailKeyNames As New List(Of String)()
    Private DetailRowLabels As New List(Of String)()
    Private DetailColumnNames As New List(Of String)()
    Private DetailFieldList As New List(Of String)()
    Private RecordCountValues As New List(Of String)()
    Private _searchRepository As New RepositoryItemSearchLookUpEdit()
    ''' <summary>
    ''' Of the flags from here down, only _canSelect starts as True.
    ''' </summary>
    Private _canSelect As Boolean = True
    Private IsInitializing As Boolean = False
    Private IsPendingReload As Boolean = False
    Private _hasChanges As Boolean = False
    Private _dataLoaded As Boolean = False
    Private _isBusy As Boolean = False

    ''' <summary>
    ''' This only stores the caller's references. Omitted arguments stay Nothing, except
    ''' filterValue, which becomes an empty string, and currentId, which becomes 0.
    ''' </summary>
    Public Sub New(editMode As Boolean, Optional currentId As Integer = 0, Optional embedded As Boolean = False, Optional ownerForm As Form = Nothing, Optional grid As GridControl = Nothing, Optional filterValue As String = "", Optional statusLabel As ToolStripLabel = Nothing, Optional gridView As GridView = Nothing, Optional searchItemRepository As RepositoryItemSearchLookUpEdit = Nothing, Optional searchEditor As SearchLookUpEdit = Nothing)
        InitializeComponent()
        ' InitializeComponent has already run, so the form's own controls exist before any caller
        ' reference is stored; the grid, view and editors stored below are not added to this
        ' form's controls.
        _isEditMode = editMode
        _currentId = currentId

        _searchEditor = searchEditor
        _searchItemRepository = searchItemRepository

        _isEmbedded = embedded
        _ownerForm = ownerForm
        ' Replaced by the caller's grid, which is Nothing when the argument is omitted.
        MainGrid = grid
        _filterValue = filterValue
        _statusLabel = statusLabel
        _gridView = gridView

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on an explicit Dispose, not from the finalizer path. The
        ' base call below must still run in both cases.
        If disposing AndAlso _components IsNot Nothing Then
            ' BarManager1 and the DXErrorProvider are created with this container, so disposing
            ' the container releases them too.
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, in one
    ' scrolling panel, with the grid views in their grids and the pages in their tab controls.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me._textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me._label9 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me._dateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me._textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me._checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.FirstStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.EighthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EighthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NinthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EighthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FourthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EighthBarButtonItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextInput2 = New DevExpress.XtraEditors.TextEdit()
        Me.ChoiceEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CommandButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChoiceEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CommandButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ChoiceEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CommandButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.DateInput1 = New DevExpress.XtraEditors.DateEdit()
        Me.OptionCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.ChoiceEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextInput3 = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextInput4 = New DevExpress.XtraEditors.TextEdit()
        Me.TextInput5 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel12 = New DevExpress.XtraEditors.LabelControl()
        Me.TextInput6 = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.NameBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeBox = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AmountBox = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateBox = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteBox = New DevExpress.XtraEditors.TextEdit()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemarkBox = New DevExpress.XtraEditors.TextEdit()
        Me.RemarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TotalBox = New DevExpress.XtraEditors.TextEdit()
        Me.FileDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SummaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetCaptionLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCaptionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetBarButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXErrorProvider(Me._components)
        Me.GetLookUpField1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetBarButton8 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLookUpField2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetBarSubMenu4 = New DevExpress.XtraBars.BarSubItem()
        Me.GetCaptionLabel5 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpField3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextField1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCaptionLabel6 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpField4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetActionButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCaptionLabel8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckField1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckField2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextField3 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextField4 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextField5 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextField6 = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me.SearchLookUpField = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.TitleTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecordEditorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FilePathBox = New DevExpress.XtraEditors.TextEdit()
        Me.BankNama1 = New DevExpress.XtraEditors.TextEdit()
        Me.JenisVendor = New DevExpress.XtraEditors.TextEdit()
        Me.KeepMarginCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.FirstStatusIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.SecondStatusIcon = New DevExpress.XtraEditors.PictureEdit()
        Me.ToggleCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem164 = New DevExpress.XtraBars.BarCheckItem()
        Me.ReferenceBox = New DevExpress.XtraEditors.TextEdit()
        Me.TitleBox = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExportSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.SixthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SeventhLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PictureEdit17 = New DevExpress.XtraEditors.PictureEdit()
        Me.ItemSelectorLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TaxClassLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LengthClassLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.EntryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.WeightClassLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecordGridLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ParentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProcessButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderBox = New DevExpress.XtraEditors.TextEdit()
        Me.ShowCountsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DateField2 = New DevExpress.XtraEditors.DateEdit()
        Me.LookUpBox11 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateField1 = New DevExpress.XtraEditors.DateEdit()
        Me.LookUpBox6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ChoiceEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DetailLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.DetailLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ExtraLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ExtraLookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionLookUp4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.VendorNoRek = New DevExpress.XtraEditors.TextEdit()
        Me.BankNoRek1 = New DevExpress.XtraEditors.TextEdit()
        Me.spinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit4 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit5 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit6 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit7 = New DevExpress.XtraEditors.SpinEdit()
        Me.spinEdit8 = New DevExpress.XtraEditors.SpinEdit()
        Me.MainCopyEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.MainCopyEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.TitleCopyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LookupDialogEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.SpelledTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PublishCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LabelBox = New DevExpress.XtraEditors.LabelControl()
        Me.AlternateAmountBox = New DevExpress.XtraEditors.TextEdit()
        Me.OptionalField1 = New DevExpress.XtraEditors.TextEdit()
        Me.OptionalField2 = New DevExpress.XtraEditors.TextEdit()
        Me.NinthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EleventhTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FlagCheck8 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck9 = New DevExpress.XtraEditors.CheckEdit()
        Me.InfoText8 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText9 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText10 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText11 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.FlagCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpBox9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox10 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoText12 = New DevExpress.XtraEditors.TextEdit()
        Me.PriceListLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.AccountBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RetailBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FlagCheck14 = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpBox12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox13 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox14 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ValueEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText1 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText2 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText3 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpBox1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoText4 = New DevExpress.XtraEditors.TextEdit()
        Me.FlagCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.ValueEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.FlagCheck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.ValueEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.FlagCheck5 = New DevExpress.XtraEditors.CheckEdit()
        Me.FlagCheck6 = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpBox2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpBox3 = New DevExpress.XtraEditors.LookUpEdit()
        Me.FlagCheck7 = New DevExpress.XtraEditors.CheckEdit()
        Me.LookUpBox4 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoText5 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText6 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoText7 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.ValueEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.SyncCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TransactionDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.OptionCheck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck5 = New DevExpress.XtraEditors.CheckEdit()
        Me.DurasiPembayaran = New DevExpress.XtraEditors.LookUpEdit()
        Me.EighthLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.MainTabs.TabPages.Add(Me.HistoryTab)
        Me.ItemsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryTab.Controls.Add(Me.ItemsGrid)
        Me.ItemsGrid.MainView = Me.ItemsView
        Me.ItemsGrid.ViewCollection.Add(Me.ItemsView)
        Me.MainTabs.TabPages.Add(Me.SummaryTab)
        Me.SummaryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryTab.Controls.Add(Me.SummaryGrid)
        Me.SummaryGrid.MainView = Me.SummaryView
        Me.SummaryGrid.ViewCollection.Add(Me.SummaryView)
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.SecondaryBar})
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstBarButton, Me.SecondBarButton, Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.FirstStaticItem, Me.SecondStaticItem, Me.EighthBarButton, Me.EighthBarButtonItem, Me.SaveButton, Me.PrintButton, Me.ExportButton, Me.GetBarButton4, Me.GetBarButton8, Me.GetBarSubMenu4, Me.ToggleCheckItem, Me.BarCheckItem164, Me.AddBarButton})
        Me.SecondaryBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.FirstBarButton, Me.SecondBarButton, Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.FirstStaticItem, Me.SecondStaticItem, Me.EighthBarButton, Me.EighthBarButtonItem, Me.SaveButton, Me.PrintButton, Me.ExportButton, Me.GetBarButton4, Me.GetBarButton8, Me.GetBarSubMenu4, Me.ToggleCheckItem, Me.BarCheckItem164, Me.AddBarButton})
        Me.BarManager1.Form = Me
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me._textEdit1, Me._textEdit3, Me._textEdit4, Me._textEdit5, Me._textEdit7, Me._label9,
            Me._textEdit8, Me._dateEdit1, Me._textEdit9, Me._textEdit10, Me._textEdit11, Me._textEdit12,
            Me._textEdit13, Me._textEdit14, Me._checkEdit1, Me._checkEdit2, Me._textEdit52, Me.MainTextEdit,
            Me.SecondTextEdit, Me.ThirdTextEdit, Me.MainLookUp, Me.FirstButton, Me.SecondButton, Me.SecondLookUp,
            Me.SixthTextEdit, Me.EighthLabel, Me.SeventhTextEdit, Me.NinthLabel, Me.EighthTextEdit, Me.ThirdLookUp,
            Me.FourthLookUp, Me.FifthButton, Me.FifthLookUp, Me.TextInput2, Me.ChoiceEdit1, Me.CommandButton1,
            Me.ChoiceEdit2, Me.CommandButton2, Me.ChoiceEdit3, Me.CommandButton3, Me.DateInput1, Me.OptionCheck1,
            Me.ChoiceEdit4, Me.OptionCheck2, Me.TextInput3, Me.OptionCheck3, Me.TextInput4, Me.TextInput5,
            Me.CaptionLabel12, Me.TextInput6, Me.NameBox, Me.NameLabel, Me.CodeBox, Me.CodeLabel,
            Me.AmountBox, Me.AmountLabel, Me.DateBox, Me.DateLabel, Me.NoteBox, Me.NoteLabel,
            Me.RemarkBox, Me.RemarkLabel, Me.CancelButton, Me.FilterLookUp, Me.ConfirmButton, Me.OwnerLookUp,
            Me.BrowseButton, Me.RegionLookUp, Me.TotalBox, Me.MainTabs, Me.GetCaptionLabel1, Me.GetCaptionLabel2,
            Me.GetLookUpField1, Me.GetActionButton3, Me.GetLookUpField2, Me.GetActionButton4, Me.GetCaptionLabel5, Me.GetLookUpField3,
            Me.GetTextField1, Me.GetCaptionLabel6, Me.GetLookUpField4, Me.GetActionButton6, Me.GetCaptionLabel8, Me.GetCheckField1,
            Me.GetCheckField2, Me.GetTextField3, Me.GetTextField4, Me.GetTextField5, Me.GetTextField6, Me.checkEdit3,
            Me.checkEdit4, Me.SearchLookUpField, Me.TitleTextEdit, Me.LookUpEdit1, Me.RecordEditorLookUp, Me.FilePathBox,
            Me.BankNama1, Me.JenisVendor, Me.KeepMarginCheck, Me.PreviewPicture, Me.FirstStatusIcon, Me.SecondStatusIcon,
            Me.ReferenceBox, Me.TitleBox, Me.LookUpEdit2, Me.ExportSearchLookUp, Me.SixthLookUp, Me.SeventhLookUp,
            Me.PictureEdit17, Me.ItemSelectorLookUp, Me.TaxClassLookUp, Me.LengthClassLookUp, Me.EntryLookUp, Me.WeightClassLookUp,
            Me.RecordGridLookUp, Me.SearchLookUp, Me.PageLookUp, Me.ParentLookup, Me.ProcessButton, Me.FolderBox,
            Me.ShowCountsCheck, Me.DateField2, Me.LookUpBox11, Me.DateField1, Me.LookUpBox6, Me.LookUpBox8,
            Me.LookUpBox5, Me.LookUpBox7, Me.ChoiceEdit5, Me.DetailLookUp1, Me.DetailLookUp2, Me.NameEdit,
            Me.FolderSearchLookUp, Me.ExtraLookUp1, Me.ExtraLookUp2, Me.ExtraLookUp3, Me.ExtraLookUp4, Me.OptionLookUp1,
            Me.OptionLookUp2, Me.OptionLookUp3, Me.OptionLookUp4, Me.VendorNoRek, Me.BankNoRek1, Me.spinEdit1,
            Me.spinEdit2, Me.spinEdit3, Me.spinEdit4, Me.spinEdit5, Me.spinEdit6, Me.spinEdit7,
            Me.spinEdit8, Me.MainCopyEdit1, Me.MainCopyEdit2, Me.TitleCopyEdit, Me.LookupDialogEdit, Me.PictureEdit1,
            Me.SpelledTextEdit, Me.PublishCheck, Me.LabelBox, Me.AlternateAmountBox, Me.OptionalField1, Me.OptionalField2,
            Me.NinthTextEdit, Me.TenthTextEdit, Me.EleventhTextEdit, Me.SixthButton, Me.SeventhButton, Me.EighthButton,
            Me.NinthButton, Me.TenthButton, Me.FlagCheck8, Me.FlagCheck9, Me.InfoText8, Me.InfoText9,
            Me.InfoText10, Me.InfoText11, Me.ValueEdit9, Me.ValueEdit10, Me.ValueEdit11, Me.ValueEdit12,
            Me.ValueEdit13, Me.ValueEdit14, Me.ValueEdit15, Me.FlagCheck10, Me.FlagCheck11, Me.FlagCheck12,
            Me.FlagCheck13, Me.LookUpBox9, Me.LookUpBox10, Me.InfoText12, Me.PriceListLookUp, Me.AccountBalanceEdit,
            Me.RetailBalanceEdit, Me.FlagCheck14, Me.LookUpBox12, Me.LookUpBox13, Me.LookUpBox14, Me.ValueEdit16,
            Me.ValueEdit17, Me.ValueEdit18, Me.ValueEdit19, Me.ValueEdit1, Me.InfoText1, Me.InfoText2,
            Me.InfoText3, Me.LookUpBox1, Me.InfoText4, Me.FlagCheck1, Me.FlagCheck2, Me.FlagCheck3,
            Me.ValueEdit2, Me.ValueEdit3, Me.ValueEdit4, Me.FlagCheck4, Me.ValueEdit5, Me.ValueEdit6,
            Me.FlagCheck5, Me.FlagCheck6, Me.LookUpBox2, Me.LookUpBox3, Me.FlagCheck7, Me.LookUpBox4,
            Me.InfoText5, Me.InfoText6, Me.InfoText7, Me.ValueEdit7, Me.ValueEdit8, Me.SyncCheckEdit,
            Me.TransactionDateEdit, Me.OptionCheck4, Me.OptionCheck5, Me.DurasiPembayaran, Me.EighthLookUp})
        Me.Controls.Add(layout)
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
    End Sub
    ' Members the save, load and toggle code call that no piece holds, written from their callers.
    Private _closeWithoutPrompt As Boolean
    ''' <summary>
    ''' ApplyToggleState sets this from ToggleCheckItem.Checked.
    ''' </summary>
    Private _filterRows As Boolean

    ' After a save the record is read back, and its two grids are loaded again.
    Private Sub ReloadRecord()
        ' Uses the stored id, so a form opened without an id reloads id 0.
        LoadRecord(_currentId)
    End Sub

    Private Sub RefreshHistory()
        ' The master grid loads first and the detail grid second, in that order.
        LoadMasterGrid()
        LoadDetailGrid()
    End Sub

    ' The toggle item turns the lookup's row filter on and off.
    Private Sub ApplyToggleState()
        ' The flag is set before ApplyLookupFilter is called, so it already holds the new state
        ' when the filter is applied.
        _filterRows = ToggleCheckItem.Checked
        ApplyLookupFilter()
    End Sub

    ' The calling list has been reloaded: its row for this record takes the focus again.
    Private Sub RefreshGridFocus()
        ' The id goes in as text; for example, 42 is passed as "42".
        GridHelper.FocusRowByValue(_gridView, CStr(_currentId), SourceName)
    End Sub

    ' The clearing code and the new-record defaults call these; what they set is not in the source,
    ' so they leave the controls as the callers set them.
    Private Sub UpdateControlStates(ByVal enabled As Boolean)
    End Sub

    Private Sub RefreshCurrencyRates()
    End Sub

End Class
