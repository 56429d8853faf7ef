' Holds the editing form's field state, its constructor, disposal and control setup. Field
' initializers run first, giving defaults and freshly configured repository editors; the
' constructor then calls InitializeComponent, stores its arguments in fields, derives Text05,
' Text01 and Text02 from Flag07, and attaches a tooltip handler to the BarManager that
' InitializeComponent built. InitializeComponent creates the controls, links the bar items onto
' MainBar, gives each extra GridView its own unnamed GridControl inside one auto-scrolling
' FlowLayoutPanel, and docks the four bar dock controls. The context menu, timer and BarManager
' are registered in Components, which Dispose releases.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private Text01 As String = String.Empty
    Private Text02 As String = String.Empty
    Private _skipRecalculation As Boolean = False
    ''' <summary>
    ''' RepoMemoEdit1 and the RepositoryItem fields below are built by field initializers, so each
    ''' form instance gets its own editors, already configured, before the constructor body runs.
    ''' </summary>
    Private RepoMemoEdit1 As RepositoryItemMemoEdit = New RepositoryItemMemoEdit() With {.ScrollBars = ScrollBars.Vertical}
    Private Number02 As Integer = 0
    Private Number03 As Integer = 0
    Private Items01 As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' The constructor stores KayitYap in _isNewRecord2, not in this field, so nothing in this file
    ''' changes this False default.
    ''' </summary>
    Private _isNewRecord As Boolean = False
    ''' <summary>
    ''' Text05, Text06, Text11 and Text16 are filled by CallerVerifier.GetString2 as the instance is
    ''' created; field initializers run before the constructor body, which is why the Flag07 check
    ''' there can overwrite Text05.
    ''' </summary>
    Private Text05 As String = CallerVerifier.GetString2(-1142806277)
    Private Text06 As String = CallerVerifier.GetString2(-1144213770)
    Private Controls1 As List(Of Control) = New List(Of Control)()
    Private Items02 As List(Of String) = New List(Of String)()
    Private Items03 As List(Of String) = New List(Of String)()
    Private Items04 As List(Of String) = New List(Of String)()
    Private _closeWithoutPrompt As Boolean = False
    Private Text11 As String = CallerVerifier.GetString2(-1144447387)
    Private Text16 As String = CallerVerifier.GetString2(-1144101327)
    Private Items05 As List(Of String) = New List(Of String)()
    Private Items06 As List(Of String) = New List(Of String)()
    Private _pendingItems As List(Of String) = New List(Of String)()
    Private Items08 As List(Of String) = New List(Of String)()
    Private Items09 As List(Of String) = New List(Of String)()
    Private Items10 As List(Of String) = New List(Of String)()
    Private Items11 As List(Of String) = New List(Of String)()
    Private RepoLookUp1 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp2 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp3 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoSearchLookUp1 As RepositoryItemSearchLookUpEdit = New RepositoryItemSearchLookUpEdit()
    Private RepoLookUp4 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' The Enter key validates the calculator value, and a close button is shown.
    ''' </summary>
    Private RepoCalcEdit1 As RepositoryItemCalcEdit = New RepositoryItemCalcEdit() With {.ShowCloseButton = True, .ValidateOnEnterKey = True}
    Private RepoLookUp5 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    Private RepoLookUp6 As RepositoryItemLookUpEdit = New RepositoryItemLookUpEdit()
    ''' <summary>
    ''' Flag06 receives Kredikarti in the constructor and may then be forced True by the
    ''' BatchFilterForm check, so this False default survives only when Kredikarti is False and
    ''' GetBatchFilterForm returns Nothing.
    ''' </summary>
    Private Flag06 As Boolean = False
    ''' <summary>
    ''' Starts True to match the NoktaliPosMu default.
    ''' </summary>
    Private Flag07 As Boolean = True
    Public Ekremes As Boolean = False
    Private Flag08 As Boolean = False
    Private Amount02 As Decimal = 0D
    Private _usePoleDisplay As Boolean = False
    Public Number08 As Integer = 0
    Public UploadSucceeded As Boolean = False
    Public SuppressNextCellChange As Boolean = False
    Private _isLoading As Boolean = False
    Public Numbers1 As List(Of Integer) = New List(Of Integer)()
    Public Amounts1 As List(Of Decimal) = New List(Of Decimal)()
    Private Flag23 As Boolean = False
    Public Byte01 As Byte = 0
    Public DocumentName As String = String.Empty
    Public DocumentKind As Integer = 0
    Private Amount12 As Decimal = 0D
    Private _isFillingLine As Boolean = False
    Private Flag25 As Boolean = False
    Private Flag26 As Boolean = False
    Private Number14 As Integer = 0
    Private Number15 As Integer = 0
    Private Amount13 As Decimal = 0D
    Private Amount14 As Decimal = 0D
    Private Number16 As Integer = 0
    Private Number17 As Integer = 0
    Private Amount15 As Decimal = 0D
    Private _defaultAmount As Decimal = 0D
    Private Number18 As Integer = 0
    Private Number19 As Integer = 0
    Private Flag27 As Boolean = False
    Private Amount17 As Decimal = 0D
    Private Number22 As Integer = 0
    Private Flag28 As Boolean = False
    ''' <summary>
    ''' Flag29 is the only one of Flag27 to Flag31 that starts True; Flag30 is overwritten by
    ''' DuzeltmeAC in the constructor.
    ''' </summary>
    Private Flag29 As Boolean = True
    Private Flag30 As Boolean = False
    Private Flag31 As Boolean = False
    Private Text27 As String = String.Empty
    Private Numbers2 As List(Of Integer) = New List(Of Integer)()
    Private Numbers3 As List(Of Integer) = New List(Of Integer)()
    Public HasSelection As Boolean = False
    ''' <summary>
    ''' Each form instance gets its own AccountingSummary when it is created.
    ''' </summary>
    Private State01 As PaymentGateway2.AccountingSummary = New PaymentGateway2.AccountingSummary()
    ' State that the line, save and payment code reads and no piece declared.
    Private _priceMode As Integer = 0
    Private _useBoxQuantity As Boolean = False
    Private _pendingChanges As Boolean = False
    Private _lineCount As Integer = 0
    Private _limitBySeries As Boolean = False
    Private _invoiceCode As String = String.Empty
    Private _countInvoices As Boolean = False
    Private ExtraFilter As String = String.Empty
    Private UseSelectedRows As Boolean = False
    Private PaymentMode As Integer = 0

    ''' <summary>
    ''' Only stores the caller's options and builds captions; nothing is loaded here.
    ''' </summary>
    Public Sub New(ByVal KayitYap As Boolean, Optional ByVal Inc As Integer = 0, Optional IrsaliyeAcikMi As Boolean = False, Optional FaturaForm As XtraForm = Nothing, Optional MyGrid As GridControl = Nothing, Optional MyQuery As String = "", Optional MyToolStripText As ToolStripLabel = Nothing, Optional MyView As GridView = Nothing, Optional DepolarForQuery As List(Of String) = Nothing, Optional OzelDegerler As List(Of String) = Nothing, Optional ByVal Ekreme As String = "", Optional ByVal DuzeltmeAC As Boolean = False, Optional Kredikarti As Boolean = False, Optional NoktaliPosMu As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
        ' With only KayitYap passed, the optional defaults give Inc 0, Flag30 False, Flag06 False
        ' (unless a BatchFilterForm is registered) and Flag07 True, so Text05 keeps its field
        ' default and both captions take their Flag07 True branch.
        _isNewRecord2 = KayitYap
        Flag30 = DuzeltmeAC
        Flag06 = Kredikarti
        Flag07 = NoktaliPosMu
        ' The Text05 default holds only while Flag07 is True; a False argument replaces it before
        ' any caption text is built.
        If Not Flag07 Then Text05 = CallerVerifier.GetString2(-1142806322)

        ' IIf is an ordinary function, so both branches are evaluated every time: ExportFolderName
        ' is read even when Flag07 is False. Flag07 must already hold the caller's value here.
        Text01 = String.Format(CallerVerifier.GetString2(-1142806317), IIf(Flag07, DataAccess.ExportFolderName, CallerVerifier.GetString2(-1144099316)))
        ' Same pattern as Text01: Flag07 chooses which of two looked-up strings fills the format,
        ' and IIf makes both GetString2 lookups run either way.
        Text02 = String.Format(CallerVerifier.GetString2(-1142806387), IIf(Flag07, CallerVerifier.GetString2(-1142806426), CallerVerifier.GetString2(-1142806404)))

        ' Runs after the Kredikarti argument is stored, so a non-Nothing BatchFilterForm slot forces Flag06 to
        ' True whatever the caller passed. Moving it above that assignment would let the argument
        ' overwrite it.
        If ServiceRegistry.GetBatchFilterForm() IsNot Nothing Then Flag06 = True

        ' The remaining arguments are stored as given, with no checks; DepolarForQuery and
        ' OzelDegerler default to Nothing, so CopiedHeaderValues and Items13 hold Nothing rather
        ' than empty lists, and code that enumerates them without a Nothing check would throw.
        _selectedId = Inc
        CopiedHeaderValues = DepolarForQuery
        Items13 = OzelDegerler
        Text07 = Ekreme
        Flag04 = IrsaliyeAcikMi
        ParentForm = FaturaForm
        ' MyGrid and MyView are the caller's objects, kept by reference; nothing in this
        ' constructor adds them to this form's controls or to Components.
        GridControl2 = MyGrid
        Text10 = MyQuery
        ToolStripLabel1 = MyToolStripText
        GridView06 = MyView
        ' This hook sits after InitializeComponent so the tooltip controller exists before the
        ' handler is attached.
        AddHandler BarManager.GetToolTipController().GetActiveObjectInfo, AddressOf ResolveToolTipInfo
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is Nothing when the designer created no components, so the check avoids a
        ' null call.
        If disposing AndAlso Components IsNot Nothing Then Components.Dispose()
        ' The base call runs whether disposing is True or False, so the form always releases its
        ' own resources; the timer, context menu and BarManager are released through Components
        ' only when disposing is True.
        MyBase.Dispose(disposing)
    End Sub


    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.Components = New System.ComponentModel.Container()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New ContextMenuStrip(Me.Components)
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SaveItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AmountTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.RemarkTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MenuItem01 = New ToolStripMenuItem()
        Me.LookupEditor01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEditor01 = New DevExpress.XtraEditors.TextEdit()
        Me.ActionButton01 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton07 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton09 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEditor01 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditor02 = New DevExpress.XtraEditors.CheckEdit()
        Me.TextEditor04 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditor05 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEditor01 = New DevExpress.XtraEditors.MemoEdit()
        Me.ActionButton02 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton032 = New DevExpress.XtraEditors.SimpleButton()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.HistoryTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.AmountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TaxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.UnitPriceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.RemarksTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SkuTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BarcodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ColorTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WeightTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeightTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DepthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LengthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CommentMemoEdit = New DevExpress.XtraEditors.MemoExEdit()
        Me.DueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.WidthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShippingLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoticeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BillingLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HelpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel01 = New DevExpress.XtraEditors.LabelControl()
        Me.DatePicker01 = New DevExpress.XtraEditors.DateEdit()
        Me.EditItem01 = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBar01 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.LookUpSelector01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckBox01 = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshTimer01 = New System.Windows.Forms.Timer(Me.Components)
        Me.SearchSelector01 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.FirstCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.MainCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.SecondLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.Components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.SecondStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SeventhBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EighthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.PriceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.UnitTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.NotesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItemButton, Me.ToolbarButton07, Me.ToolbarButton09, Me.EditItem01, Me.FirstBarButton, Me.SecondBarButton,
            Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.SecondStatusItem, Me.ThirdStatusItem, Me.SeventhBarButton,
            Me.EighthBarButton, Me.NinthBarButton2})
        Me.MainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.SaveItemButton, Me.ToolbarButton07, Me.ToolbarButton09, Me.EditItem01, Me.FirstBarButton, Me.SecondBarButton,
            Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.SecondStatusItem, Me.ThirdStatusItem, Me.SeventhBarButton,
            Me.EighthBarButton, Me.NinthBarButton2})
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem01})
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.HistoryTabPage, Me.MainTabPage})
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondBar})
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridViewOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CardGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ViewChiTiet = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.grid_Kalemler_View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.TotalsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AutoSaveSwitch = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.SecondMenuBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExtraBarItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailViewCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TotalCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.OverviewItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.LastCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.IdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraInfoEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ChoiceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraTextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.txtDescriptionJob = New DevExpress.XtraEditors.TextEdit()
        Me.CountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProfileLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchSelector02 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEditor06 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditor07 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditor08 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUpEditor03 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ReferenceLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CustomerCodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLabel4 = New DevExpress.XtraEditors.LabelControl()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DescriptionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ShortTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClassTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemIdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GroupLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NrDoc = New DevExpress.XtraEditors.LookUpEdit()
        Me.TotalTva = New DevExpress.XtraEditors.TextEdit()
        Me.DataIesire = New DevExpress.XtraEditors.TextEdit()
        Me.Responsabil = New DevExpress.XtraEditors.TextEdit()
        Me.CodObiectiv = New DevExpress.XtraEditors.TextEdit()
        Me.PrefixLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SalesPersonLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NegativeStockCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TransactionNoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.FieldTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.FieldTextEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me.SizeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VolumeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PackageTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OriginTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ModelTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.VolumeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ObservationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecordNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.PercentTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DeliveryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextBox3 = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.TrackingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MainCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit() With {.Visible = False}
        Me.lkupIDKar = New DevExpress.XtraEditors.LookUpEdit() With {.Visible = False}
        Me.__nf80303c5853a063a428b57d6 = New DevExpress.XtraEditors.LookUpEdit() With {.Visible = False}
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.StartDateEdit, Me.MainGrid, Me.StatusLookUp, Me.TitleLabel2, Me.NameTextEdit, Me.AmountTextEdit2,
            Me.QuantityTextEdit, Me.StartTimeEdit, Me.BrowseButton, Me.StatusLabel, Me.SearchTextEdit2, Me.RemarkTextEdit,
            Me.EmailTextEdit, Me.LookupEditor01, Me.TextEditor01, Me.ActionButton01, Me.CheckEditor01, Me.CheckEditor02,
            Me.TextEditor04, Me.TextEditor05, Me.MemoEditor01, Me.ActionButton02, Me.ActionButton032, Me.NotesMemo,
            Me.CategoryLookUp, Me.RegionLookUp2, Me.NoteTextEdit, Me.MainTabControl, Me.AmountTextEdit, Me.TaxTextEdit,
            Me.DiscountTextEdit, Me.QuantityTextEdit2, Me.UnitPriceTextEdit, Me.CodeTextEdit2, Me.RemarksTextEdit, Me.ReferenceTextEdit,
            Me.SkuTextEdit, Me.BarcodeTextEdit, Me.ColorTextEdit, Me.WeightTextEdit, Me.HeightTextEdit, Me.DepthTextEdit,
            Me.LengthTextEdit, Me.ContactTextEdit, Me.EmailTextEdit2, Me.CommentMemoEdit, Me.DueDateEdit, Me.WidthTextEdit,
            Me.ReferenceLabel, Me.ShippingLookUp, Me.NoticeLabel, Me.BillingLookUp, Me.SearchTextEdit, Me.FilterTextEdit,
            Me.CustomerTextEdit, Me.HelpLabel, Me.GetTextBox1, Me.InfoLabel01, Me.DatePicker01, Me.LookUpSelector01,
            Me.InfoLabel02, Me.CheckBox01, Me.SearchSelector01, Me.FirstCheckEdit, Me.FirstTextEdit, Me.SecondTextEdit,
            Me.SecondCheckEdit, Me.ThirdCheckEdit, Me.MainCalcEdit, Me.SecondLookUpEdit, Me.ConfirmButton, Me.CodeTextEdit,
            Me.NameTextEdit2, Me.CategoryLookUp2, Me.PriceTextEdit, Me.QuantityTextEdit3, Me.UnitTextEdit, Me.SupplierTextEdit,
            Me.NotesLabel, Me.NotesGroup, Me.DateTextEdit, Me.LocationTextEdit, Me.OwnerTextEdit, Me.ContactTextEdit2,
            Me.EmailTextEdit3, Me.PhoneTextEdit, Me.RegionLookUp, Me.ProductSearchLookUp})
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.IdTextEdit, Me.ExtraInfoEdit, Me.ChoiceTextEdit, Me.ExtraTextEdit1, Me.ExtraTextEdit2, Me.ExtraTextEdit3,
            Me.ExtraTextEdit4, Me.txtDescriptionJob, Me.CountryLookUp, Me.ProfileLookUp, Me.SearchSelector02, Me.ThemeLookUp,
            Me.LanguageLookUp, Me.TextEditor06, Me.TextEditor07, Me.TextEditor08, Me.LookUpEditor03, Me.ReferenceLookUp,
            Me.CustomerCodeLabel, Me.LookUp1, Me.LookUp2, Me.GetLabel4, Me.ClearButton, Me.DescriptionTextEdit,
            Me.ShortTextEdit, Me.ClassTextEdit, Me.ItemIdTextEdit, Me.OptionEdit, Me.GroupLookUp, Me.DescriptionEdit,
            Me.NrDoc, Me.TotalTva, Me.DataIesire, Me.Responsabil, Me.CodObiectiv, Me.PrefixLookUp,
            Me.SalesPersonLookUp, Me.LoggingCheck, Me.NegativeStockCheck, Me.TransactionNoTextEdit, Me.InfoTextEdit, Me.DetailLookUp,
            Me.FieldTextEdit1, Me.FieldTextEdit2, Me.FieldTextEdit3, Me.FieldTextEdit4, Me.SizeTextEdit, Me.VolumeEdit,
            Me.PackageTextEdit, Me.OriginTextEdit, Me.ModelTextEdit, Me.VolumeTextEdit, Me.ObservationTextEdit, Me.ThirdLookUp,
            Me.RecordNumberEdit, Me.MainLookUp, Me.PercentTextEdit, Me.HeaderTextEdit, Me.DeliveryLookUp, Me.GetTextBox3,
            Me.ActiveCheckEdit, Me.TrackingCheck, Me.MainCodeTextEdit, Me.DetailTextEdit, Me.TextEdit1, Me.lkupIDKar,
            Me.__nf80303c5853a063a428b57d6})
        Me.MainGrid.MainView = Me.MainGridView
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.DetailGridView})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.LinesGridView})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.ItemsGridView})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.GridViewOrder})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.CardGridView})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.GridView1})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.ViewChiTiet})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.grid_Kalemler_View})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.BandedGridView1})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.LinesView})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.TotalsGridView})
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.AutoSaveSwitch, Me.SecondMenuBarItem, Me.ExtraBarItem, Me.DetailViewCheckItem, Me.TotalCountItem, Me.OverviewItem, Me.ThirdCountItem, Me.LastCountItem})
        Me.MainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.AutoSaveSwitch, Me.SecondMenuBarItem, Me.ExtraBarItem, Me.DetailViewCheckItem, Me.TotalCountItem, Me.OverviewItem, Me.ThirdCountItem, Me.LastCountItem})
        Me.Controls.Add(layout)
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.Controls.Add(Me.TopDock)
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.Controls.Add(Me.LeftDock)
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.Controls.Add(Me.RightDock)
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.Controls.Add(Me.BottomDock)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me.BarManager.Form = Me
    End Sub
End Class
