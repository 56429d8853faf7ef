Imports DevExpress.Docs
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports AlnoLin.IO
Imports System.Threading
Imports AlnoLin.Sanal_Pos
Imports System.ComponentModel
Imports RestSharp
Imports System.Globalization.CultureInfo
Imports System.Net.Http
Imports System.Text.Json
Imports System.Web.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class MainForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form, Windows Form tasarımcısı tarafından gerekli.
    Private components As System.ComponentModel.IContainer
    Friend WithEvents XtraTabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl2 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents RightSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents SplitContainerControl4 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents FlowLayoutPanel5 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SplitContainerControl5 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FlowLayoutPanel6 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SplitContainerControl6 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents TextEdit15 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextEdit9 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents FlowLayoutPanel7 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SubSplit As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit5 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit13 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextEdit14 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextEdit4 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PictureEdit3 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents StatusLabel2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents PictureEdit2 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents BarcodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton

    ''' <summary>
    ''' The debugger steps over this method when stepping through code.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' AndAlso skips Dispose when the designer created no components and left the container
        ' Nothing. The base Dispose still runs in both cases, so the form's own handles are
        ' released.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Field initializers such as ItemNames and the lists run before this body, so they are already
    ''' set when InitializeComponent wires up controls and handlers. StoreName is still Nothing
    ''' during InitializeComponent and is set only after it returns.
    ''' </summary>
    Sub New(ByVal store As String)
        InitializeComponent()
        StoreName = store
    End Sub

    ''' <summary>
    ''' The array is wrapped in a List so entries can be added or removed later. It starts with six
    ''' entries.
    ''' </summary>
    Private ItemNames As List(Of String) = New List(Of String)(New String() {CallerVerifier.GetString2(-1144123753), CallerVerifier.GetString2(-1144212466), CallerVerifier.GetString2(-1144126548), CallerVerifier.GetString2(-1144212110), CallerVerifier.GetString2(-1144123361), CallerVerifier.GetString2(-1144113078)})
    Private FlagStart As Boolean = False
    ''' <summary>
    ''' All three stay Nothing until assigned. StoreName is set in the constructor.
    ''' </summary>
    Private StoreName, AuxTextA, AuxTextB As String

    Private TextListA As New List(Of String)()
    ''' <summary>
    ''' These start as String.Empty rather than Nothing, so comparisons and instance calls on them
    ''' work before the first code arrives.
    ''' </summary>
    Private LastCode As String = String.Empty
    Private LastCodeB As String = String.Empty
    Private LastCount As Integer = 0


    ''' <summary>
    ''' Stays Nothing until a port is assigned, so any use before that needs a Nothing check.
    ''' </summary>
    Private SerialPort As System.IO.Ports.SerialPort = Nothing
    Public ScaleDevice As WeighingScale
    Dim CustomerDisplay As PoleDisplay
    Dim StartTime As DateTime
    Dim _elapsed As System.TimeSpan
    Public Busy, StateB, ShowDiscount, StateD As Boolean

    Public RowHeight As Integer = 40
    Public ExtraText As String = String.Empty
    Private IsBusy As Boolean
    Private CachedText As String
    Public IsReady As Boolean = False
    Private IsPending As Boolean = False
    Public SeparatorChar As Char
    Private IsNew, IsChanged, IsPrinted, IsVoided, IsLocked, IsClosed, IsSynced, IsSent As Boolean
    Private StatusText As String
    Private CounterA As Integer
    Public DisplayIndex As Integer = 0
    Private CounterB, CounterC As Integer
    Private KeyText As String
    Private _buttonPanel As FlowLayoutPanel
    Public TileWidth, TileHeight, PaddingValue As Integer
    Private OffsetA As Integer = 0
    Private OffsetB As Integer = 0
    ''' <summary>
    ''' Decimal fields that start at 0. The ones without an initializer also default to 0.
    ''' </summary>
    Private DefaultAmount As Decimal = 0

    Public UseDiscount As Boolean = False
    Private CountD, CountE, CountF, CountG, CountH, CountI, CountJ, CountK, CountL, CountM, CountN, CountO, CountP, CountQ, CountR, CountS, CountT, CountU, CountV, CountW, CountX, CountY As Integer
    Public LimitA, LimitB, LimitC, LimitD, LimitE, LimitF, LimitG, LimitH, LimitI, LimitJ, LimitK, ButtonY, LimitM, LimitN, LimitO As Integer
    Private SizeA, SizeB, SizeC, SizeD, SizeE, SizeF, SizeG, SizeH, _viewMode As Integer
    Public MarginA, MarginB, MarginC As Integer
    Private CodePrefix, CodeSuffix, CodeFormat As String
    Public FlagA, AutoSelectFirst, FlagC, FlagD, _showIcons, AllowEdit, AllowSubmit, CanSelect, FlagI, FlagJ, CanNavigate, FlagL, FlagM As Boolean
    Public ButtonImageKey, TextB, TextC, TextD, ButtonTooltip, ButtonGroupName As String
    Public OptionA, OptionB, OptionC, OptionD As Boolean
    Public TextG, TextH, TextI, TextJ, TextK, TextL, TextM, TextN, TextO, TextP, MenuCaption, TextR, TextS, TextT, TextU, MenuTooltip As String
    Private NoteA, GroupName, NoteC, NoteD, NoteE, NoteF, NoteG, NoteH, NoteI, NoteJ, NoteK As String
    Public ValueA, ValueB, ValueC, ValueD, ValueE, ValueF, ValueG, ValueH, ValueI, ValueJ, ValueK, ValueL, ValueM, ValueN, ValueO, ValueP, ValueQ, ValueR As String
    Public NumberA, NumberB, NumberC, NumberD, NumberE, NumberF, NumberG As Integer
    Public LabelA, LabelB As String
    Public NumberH, NumberI As Integer
    Private StringA, StringB, StringC, StringD, StringE, StringF, StringG As String
    Private CountBase, CountZ, CountAA, CountAB, CountAC, CountAD, CountAE, CountAF, CountAG, CountAH, CountAI, CountAJ, CountAK, CountAL, CountAM, CountAN, CountAO, CountAP, CountAQ, CountAR, CountAS, CountAT, CountAU, CountAV, CountAW, CountAX, CountAY, CountAZ, IndexJ, IndexK, IndexL, IndexM, IndexN, IndexO, IndexP, IndexQ, IndexR, IndexS, IndexT, IndexU, IndexV, IndexW As Integer
    Private PositionA, PositionB, PositionC, PositionD, PositionE, PositionF, PositionG, PositionH As Integer
    Public WidthA, WidthB, WidthC, WidthD, WidthE, WidthF, WidthG, WidthH, WidthI, WidthJ, WidthK, WidthL As Integer
    Public InfoA, InfoB, InfoC, InfoD, InfoE, InfoF, InfoG, ProductNote, CustomerCode, InfoH, InfoI, InfoJ, InfoK, CustomerTaxId, InfoL, CashierCode, ReceiptNumber, InfoM, ReceiptTime, ReceiptFooter, InfoN, LogMessage, PaymentReference, InfoO, InfoP, InfoQ, AuthCode, BatchNumber, TerminalId As String
    Public ShiftName, SettingA, StorePhone, ExportCaption, OrCaption, AddKey, AidKey, SettingB, DeviceModel, SettingC, SettingD, DisplayLine1, DisplayLine2, DisplayLine3, SettingE, IntKey, SettingF, LetKey, PrinterCodePage, DrawerCommand, SettingG, SettingH, ResetCommand, DateFormat, TimeFormat, CurrencySymbol, CurrencyCode, DecimalFormat, RefKey, SettingI As String
    Public IsModifiedA, IsModifiedB, IsModifiedC, IsModifiedD As Boolean
    Private IsDirtyA, IsDirtyB, IsDirtyC, IsDirtyD, IsDirtyE, IsDirtyF As Boolean
    Public IsModifiedE As Boolean

    Private TextListB As New List(Of String)()
    Private TextListC As New List(Of String)()
    Public TallyA, TallyB, CountHeld, TallyC, TallyD, TallyE, TallyF, CountRounded, CountDiscounted, TallyG, TallyH, CountScanned As Integer

    Private SortText As String
    Private SortA, SortB, SortC, SortD, SortE, SortF, SortG, SortH As Integer
    Private FilterA, FilterB, FilterC, FilterD, FilterE, FilterF, FilterG As String
    Private FilterFlagA, FilterFlagB, FilterFlagC, FilterFlagD As Boolean
    Public PathA, PathB, PathC, PathD, PathE, PathF, PathG, PathH, PathI, PathJ, PathK, PathL, PathM, PathN, PathO, PathP, PathQ, PathR As String
    Public TotalTicks As Long
    ''' <summary>
    ''' Starts at 1, not 0, unlike the other counters and indexes here.
    ''' </summary>
    Private PageIndex As Integer = 1
    Private SearchText, SearchField As String
    Public ExportPath As String
    Public ImportPath As String
    ''' <summary>
    ''' Created empty with the form. ItemTable and HeaderTable stay Nothing until tables are
    ''' assigned to them.
    ''' </summary>
    Private LocalData As New DataSet
    Private ItemTable As DataTable
    Private HeaderTable As DataTable
    ''' <summary>
    ''' A Byte holds only 0 to 255. Assigning a value outside that range throws OverflowException
    ''' under default checking.
    ''' </summary>
    Private ModeCode As Byte = 0
    Private CityName As String = String.Empty
    Public RowLimit As Integer = 0
    Public Ekremes As Boolean
    Private IsEnabledA, IsEnabledB As Boolean


    Private ModeText As String
    Private IsEnabledC As Boolean = False
    Private IsEnabledD, IsEnabledE As Boolean
    Private IsEnabledF As Boolean
    ''' <summary>
    ''' Int16 holds at most 32767. With VB's default overflow checking, a larger value throws
    ''' OverflowException instead of wrapping.
    ''' </summary>
    Public ItemCount, ItemCountB As Int16
    Private PriorityC As Int16
    Private IsEnabledG As Boolean
    Private CurrentRow As DataRow
    Private IsEnabledH As Boolean
    Private RowText As String
    Private RowIndex As Integer
    Public IsEnabledI As Boolean = False
    Private IsEnabledK As Boolean = False
    Private IsEnabledJ As Boolean = False
    Private AmountA, AmountB As Decimal
    Private RowIndexB As Integer
    Private IsEnabledL As Boolean = False
    Private AmountC As Decimal = 0
    Public CountTotal As Integer
    Public HasSelection, IsFlagged As Boolean
    Private AmountD, AmountE, AmountF As Decimal
    ''' <summary>
    ''' Same 0 to 255 Byte range as ModeCode.
    ''' </summary>
    Private ColorCode As Byte
    Private CountFinal As Integer = 0
    Private CountFinalB As Integer = 0

    Private EditorText As String
    ''' <summary>
    ''' These four editors are declared without New and stay Nothing until assigned. The lookup
    ''' editors below are created here with the form.
    ''' </summary>
    Private CodeEditor, TextEditorB, PriceEditor, TextEditorD As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Private CategoryLookup As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private LookupB As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private SearchLookup As New DevExpress.XtraEditors.Repository.RepositoryItemSearchLookUpEdit
    Private BrandLookup As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private CustomerLookup As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Private GroupText, GroupTextB, SelectedGroup As String
    Private QueryTextA As String = CallerVerifier.GetString2(-1144101327)
    Private QueryTextB As String = CallerVerifier.GetString2(-1144447387)
    Private ColumnSet As ProcessingState.ColumnLists = New ProcessingState.ColumnLists
    Private KeyList As List(Of String) = New List(Of String)
    Private GroupList As List(Of String) = New List(Of String)
    Private _selectedKeys As List(Of String) = New List(Of String)
    Private _columnNames As List(Of String) = New List(Of String)
    Private NameList As List(Of String) = New List(Of String)
    Private CustomerList As List(Of String) = New List(Of String)
    Private ValueList As List(Of String) = New List(Of String)
    Public AmountSlotA, AmountSlotB, AmountSlotC, AmountSlotD, AmountSlotE, AmountSlotF, AmountSlotG, AmountSlotH, AmountSlotI, AmountSlotJ, AmountSlotK, AmountSlotL, AmountSlotM, AmountSlotN, AmountSlotO, AmountSlotP As Integer
    Public AmountSlotQ, AmountSlotR, AmountSlotS, AmountSlotT, AmountSlotU, AmountSlotV, AmountSlotW, AmountSlotX, AmountSlotY As Integer
    Private MinValue, MaxValue As Integer
    Private InfoTextA, InfoTextB As String
    Public HasConnection As Boolean
    Public Property ExtraInfo As String
    Private HasServer As Boolean
    Private ServerName As String
    Private DatabaseName As String
    ''' <summary>
    ''' A public field, so other code can replace it before a connection is opened.
    ''' </summary>
    Public ConnectionString As String = CallerVerifier.GetString2(-1144108132)

    ''' <summary>
    ''' All of these tables are Nothing until loaded.
    ''' </summary>
    Public CategoriesTable, GroupsTable, UnitsTable, TaxesTable, CurrenciesTable, SuppliersTable, PaymentsTable As DataTable

    Private RowCountA As Integer = 0
    Private HasFilter As Boolean
    Private FilterIndex As Integer
    Private Filter As String
    Public IdA, IdB, IdC, IdD, IdE, IdF, IdG, IdH, IdI As Integer
    ''' <summary>
    ''' The only flag in this list that starts True. The other Boolean fields default to False.
    ''' </summary>
    Public FlagOn As Boolean = True
    Public TagA, TagB As String

    Private DefaultAmount2 As Decimal = 0
    Private DefaultAmount3 As Decimal = 0
    ''' <summary>
    ''' Both start as Nothing, meaning no button has been recorded yet.
    ''' </summary>
    Private LastButton As DevExpress.XtraEditors.SimpleButton = Nothing
    Public SelectedButton As DevExpress.XtraEditors.SimpleButton = Nothing
    Private AmountG As Decimal
    Private AmountH As Decimal
    Private ButtonIndex As Integer = 0
    Private ButtonText As String = String.Empty
    ''' <summary>
    ''' Both lists start empty. An id may appear in either one; nothing here keeps them apart.
    ''' </summary>
    Private IncludedIds As New List(Of Integer)
    Private ExcludedIds As New List(Of Integer)


    Dim TempA, TempB, TempC, TempD As String

    ''' <summary>
    ''' Settings, state and lookup tables that the pieces read and write under these names and no
    ''' piece declares. They start at their type's default: zero, Nothing or False.
    ''' </summary>
    Private xFPA_KATH_minid, EditHeight, SearchEditWidth, TitleEditWidth, GroupByValue, WhereValue As Integer
    Private WarrantyStatusColumn, WaitingCount, UserPasswordIndex, TotalSaleColumn, TotalRowIndex, TitleListHeight As Integer
    Private TileTitleHeight, SyncDayCount, StartRegionIndex, StartRegionFallback, SrColumnIndex, SpecialColumnIndex As Integer
    Private SoftwareNameColumn, ShopCountIndex, SenderNameIndex, SelectedItemIndex, SecondReferenceId, SdColumnIndex As Integer
    Private SaleLevelColumn, RlColumnIndex, PurchaseColumn, ProductDiffTile, PriceColumnIndex, PpsColumnIndex As Integer
    Private PfColumnIndex, PersianYearTitle, ParsedNumber, OrderColumn, OrderByValue, OrderByTotalCount As Integer
    Private ObjectNameIndex, ListUnfixedHeight, ListScrollChangePercent, ListHeight, LayoutViewLoading, HavingValue As Integer
    Private GeneralSettingMode, ExtraCountD, ExtraCountC, ExtraCountB, ExtraCountA, ExportSourceId, EnglishYearTitle As Integer
    Private EndPeriodFactor, DifferenceColumnWidth, CustomerNameIndex, CpColumnIndex, CodeColumn As Integer
    Private ClientNamePrintIndex, ChartDateTypeId, BreadcrumbTextWidthDelta, BreadcrumbLastItemWidthDelta As Integer
    Private DefaultVatId, _menuMode, _listMode, TextLength, SelectedReportId, CurrentDocumentId, SelectedFilterId As Integer
    Private CurrentUserId, SavedId, LastSavedId, LastRecordId, ReturnItemId, PriceListId, SelectedCategory As Integer
    Private MenuButtonFontSize, MenuButtonStyle, AltButtonStyle, TitleButtonStyle, ListButtonWidth As Integer
    Private ListButtonFontSize, ItemButtonWidth, PrintButtonWidth, PrintCopies, OpenMode As Integer
    Private ReportImagePath, PriceSourceCaption, CurrentUserName, VisitPeriodColumn, VisitCountColumn As String
    Private VisibleRowNumber, UserTypeOption, UserSaleDoneColumn, UserRfidName, TransferQuantityValue, TotalsValue As String
    Private TileTitle, TileShowButton, TileMenuOrLookAndFeel, TileLookAndFeel, SumPdValue, SpecialHavingValue As String
    Private SourceFileLink, SmsValue, SllrColumn, SaleListYearsValue, SaleListValue, RowTransitionsValue As String
    Private RefreshAllValue, ListTitle, ListParam, ListLeft, ListItem, ListHeaderValue, LastListValue As String
    Private ItemClickCommand, ItalicState, HardwareDescription, FirstColumnName, FbdnColumn, FarsiProductName As String
    Private EmployeeOption, DefineLevelsValue, CustomerOption, CtNameColumn, Csi3Column, CountIndexAfterGroupTotal As String
    Private ChartViewValue, ChartDateTypeValue, BriefCountUserColumn, BalanceYearValue, MenuImageKey, VariantTitle As String
    Private VariantCode, ScannedCode, CaretPrefix, cNumeProgram, RoPrefix, colva_adult, col_varste_pedi, ddlt As String
    Private SaleMode, DescriptionColumn, UserMobile, UserFullName, StoreFax, StoreAddress, ReceiptHeader As String
    Private NumberFormat, HeaderText, CustomerEmail, CustomerAddress, CompanyAddress, CashierName, ListTooltip As String
    Private ListImageKey, ListGroupName, ItemTooltip, ItemGroupName, PrintImageKey, PrintTooltip, PrintGroupName As String
    Private LastRecordCode, ReportIds, ReportNames As String
    Private TaxCategoryFlag, UseAllTables, UpdateCoi, ShowCsi, RowHover, ReportSalesType, ReportFound As Boolean
    Private PrintBarcodeByQuantity, PriceForCustomer, IsSingleTime, IsPriceEnabled, IsOrdered, IsFixed As Boolean
    Private IsFastInvoice, InputItemRowHeight, ImageNoBackground, ImageGeneratorActive, FullSizeZoom As Boolean
    Private ExternalSyncEnabled, ExistsFlag, DynamicImage, AllowCommand, curmassedit, curdiscdel, curRq, curRas As Boolean
    Private _selectionMode, _reportOptions, UseUnitFactor, ShowSummaryOnExit, SaveSqlToFile, AutoRefreshReport As Boolean
    Private AutoOpenRow, UseAltCaption, IsCreditNote, CopyKeywords, WebSyncFlag, PrintOptions As Boolean
    Private ItemTaxRate, PercentValue, SecondaryAmount As Decimal
    Private SqlScripts As New List(Of String)
    Private MenuEntries As New List(Of String)
    ''' <summary>
    ''' The last buttons the menu builder added for the status and the list refresh.
    ''' </summary>
    Private StatusButton, RefreshListButton As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' The user button and the campaign and customer captions the pieces fill in. No piece places
    ''' them on the form, so they are created here and stay unplaced.
    ''' </summary>
    Private UserNameButton As New DevExpress.XtraEditors.SimpleButton
    Private CampaignLabel, NEW_Cari As New DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Recomputes the receipt totals before the save statement is built. LoadTotals does that work.
    ''' </summary>
    Private Sub RefreshTotals(ByVal showTotals As Boolean)
        LoadTotals()
    End Sub

    ''' <summary>
    ''' Clears the grid filter before a report refresh rebuilds the columns.
    ''' </summary>
    Private Sub ResetFilters()
        ItemsGridView.ActiveFilterString = String.Empty
    End Sub

    ''' <summary>
    ''' The pieces call these steps, whose own code is not in the source: collecting the grid rows
    ''' before the save statement, finishing a confirmed save, loading the saved receipt before a
    ''' card payment, completing an entry once its balance is set, preparing a new record before its
    ''' export, and the user menu's show and change buttons. They do nothing here, so those jobs stop
    ''' at what the callers themselves do.
    ''' </summary>
    Private Sub CollectRows()
    End Sub

    Private Sub FinishSave(ByVal buttonId As Integer)
    End Sub

    Private Sub LoadReceipt(ByVal receiptId As Integer)
    End Sub

    Private Sub CompleteEntry(ByVal keepOpen As Boolean)
    End Sub

    Private Sub PrepareNewRecord()
    End Sub

    Private Sub ShowSettings(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Private Sub ChangeSettings(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    ''' <summary>
    ''' Settings and state the windows this form opens read and write on it under these names, and no
    ''' piece declares: the layout of the payment-code picker, the print window's column widths,
    ''' picker and order values, the alert and approval switches, the hour shift of the shown dates
    ''' and the record limit. Nothing in the source loads them, so they start at their type's
    ''' default: zero, Nothing or False (a zero record limit refuses every new record).
    ''' </summary>
    Public SelectionLeft, SelectionTop, SelectionWidth, SelectionHeight, SelectionSplit1, SelectionSplit2 As Integer
    Public ActiveOnly, UseNoteField, MultiSelection, RequireApproval, IsAutoSend, IsAlertEnabled As Boolean
    Public CodeSeparator, PercentSuffix, SelectionSeparator, DefaultCategory As String
    Public PendingOrderCount, CurrentOrderId, CurrentDiscountTypeId, ChangeCounter, HourOffset, arvz As Integer
    Public ColumnWidth01, ColumnWidth02, ColumnWidth03, ColumnWidth04, ColumnWidth05, ColumnWidth06, ColumnWidth07, ColumnWidth08, ColumnWidth09, ColumnWidth10, ColumnWidth11 As Integer
    Public ColumnWidth12, ColumnWidth13, ColumnWidth14, ColumnWidth15, ColumnWidth16, ColumnWidth17, ColumnWidth18, ColumnWidth19, ColumnWidth20, ColumnWidth21, ColumnWidth22 As Integer
    Public PickerSetting1, PickerSetting2, PickerSetting3, PickerSetting9 As Integer
    Public PickerSetting4 As Boolean
    Public PickerSetting5, PickerSetting6, PickerSetting7, PickerSetting8 As String
    ''' <summary>
    ''' The item group and work captions that EntryEditForm4 and SettingsGridForm fill in. No piece
    ''' places them on the form, so they are created here and stay unplaced.
    ''' </summary>
    Public ItemGroupButton As New DevExpress.XtraEditors.SimpleButton
    Public txtRabota As New DevExpress.XtraEditors.TextEdit

    ''' <summary>
    ''' The name other code gives this form's grid view.
    ''' </summary>
    Friend ReadOnly Property MainView As DevExpress.XtraGrid.Views.Grid.GridView
        Get
            Return ItemsGridView
        End Get
    End Property

    ''' <summary>
    ''' ExportHelper's line writer: the receipt's partner is its customer; while it writes a line the
    ''' cell handlers are off (curRas, curRq), then the committed line is recalculated; the VAT
    ''' percent of a category comes from the loaded tables (ReadAmountByIndex) or the database
    ''' (LookupAmount).
    ''' </summary>
    Friend ReadOnly Property PartnerId As Integer
        Get
            Return ProcessingState.PrimaryRecord.CustomerId
        End Get
    End Property
    Public Property CanRecalculate As Boolean
        Get
            Return Not curRas
        End Get
        Set(value As Boolean)
            curRas = Not value
        End Set
    End Property
    Public Property CanRecalculateVat As Boolean
        Get
            Return Not curRq
        End Get
        Set(value As Boolean)
            curRq = Not value
        End Set
    End Property
    Public Sub Recalculate()
        RecalculateRow(ItemsGridView.FocusedRowHandle)
    End Sub
    Public Function GetVatPercentFromGrid(ByVal categoryId As Integer) As Decimal
        Return ReadAmountByIndex(categoryId)
    End Function
    Public Function GetVatPercent(ByVal categoryId As Integer) As Decimal
        Return LookupAmount(categoryId)
    End Function

    ''' <summary>
    ''' The amount keypad's steps once the tendered amount is accepted: the balance is set and shown
    ''' as RunProcess does, then the receipt is saved with its payments.
    ''' </summary>
    Public Sub PreparePayment()
        ProcessingState.PrimaryRecord.Balance = CDec(Math.Round(ProcessingState.PrimaryRecord.TotalAmount - ProcessingState.PrimaryRecord.PaidAmount, 2, MidpointRounding.AwayFromZero))
        ShowDifference()
    End Sub
    Public Function SavePaymentAsync(ByVal hasCustomer As Boolean) As Task(Of Boolean)
        Return ConfirmAndSaveAsync(False)
    End Function

    ''' <summary>
    ''' Steps the windows this form opens call and whose own code is not in the source: refreshing a
    ''' customer after its receipt is saved, the keypad's pay button, adding a promotion line,
    ''' refreshing the item information after a group is chosen, and setting up a new entry for a
    ''' document. They do nothing here, so those jobs stop at what the callers themselves do.
    ''' </summary>
    Public Sub RefreshCustomer(ByVal customerKey As Integer)
    End Sub

    Public Sub KeypadButton_Click(ByVal sender As Object, ByVal e As EventArgs)
    End Sub

    Public Sub AddPromoCode(ByVal id As Integer, ByVal price As Decimal, ByVal taxPrice As Decimal, ByVal discount As Decimal, ByVal text As String)
    End Sub

    Public Sub RefreshItemInformation()
    End Sub

    Public Sub sistema_nuovaIns(ByVal documentId As Integer)
    End Sub

    ''' <summary>
    ''' The amount keypad's lookup button calls Controller.Run(). That step's code is not in the
    ''' source either: the window stands as its own controller, and Run does nothing.
    ''' </summary>
    Friend ReadOnly Property Controller As MainForm2
        Get
            Return Me
        End Get
    End Property

    Public Sub Run()
    End Sub

End Class
