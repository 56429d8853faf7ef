Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid

Partial Public NotInheritable Class RecordEditForm5
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer

    Private Text01 As String = String.Empty
    Private Text02 As String = String.Empty
    Private Flag01 As Boolean = False
    Private RepoMemoEdit1 As RepositoryItemMemoEdit = New RepositoryItemMemoEdit() With {.ScrollBars = ScrollBars.Vertical}
    Private Number02 As Integer = 0
    Private Number03 As Integer = 0
    Private Items01 As List(Of String) = New List(Of String)()
    Private _isNewRecord As Boolean = False
    Private Text05 As String = CallerVerifier.GetString2(-1142806277)
    Private Text06 As String = CallerVerifier.GetString2(-1144213770)
    Private Controls1 As List(Of Control) = New List(Of Control)()
    Private Items02 As List(Of String) = New List(Of String)()
    Private Items03 As List(Of String) = New List(Of String)()
    Private Items04 As List(Of String) = New List(Of String)()
    Private Flag05 As Boolean = False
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
    Private Flag06 As Boolean = False
    ''' <summary>
    ''' Starts True to match the NoktaliPosMu default.
    ''' </summary>
    Private Flag07 As Boolean = True
    Public Ekremes As Boolean = False
    Private Flag08 As Boolean = False
    Private Amount02 As Decimal = 0D
    Private Flag17 As Boolean = False
    Public Number08 As Integer = 0
    Public Flag18 As Boolean = False
    Public Flag20 As Boolean = False
    Private _isLoading As Boolean = False
    Public Numbers1 As List(Of Integer) = New List(Of Integer)()
    Public Amounts1 As List(Of Decimal) = New List(Of Decimal)()
    Private Flag23 As Boolean = False
    Public Byte01 As Byte = 0
    Public DocumentName As String = String.Empty
    Public DocumentKind As Integer = 0
    Private Amount12 As Decimal = 0D
    Private Flag24 As Boolean = False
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
    Private Flag29 As Boolean = True
    Private Flag30 As Boolean = False
    Private Flag31 As Boolean = False
    Private Text27 As String = String.Empty
    Private Numbers2 As List(Of Integer) = New List(Of Integer)()
    Private Numbers3 As List(Of Integer) = New List(Of Integer)()
    Public HasSelection As Boolean = False
    Private State01 As PaymentGateway2.AccountingSummary = New PaymentGateway2.AccountingSummary()

    ''' <summary>
    ''' Only stores the caller's options and builds captions; nothing is loaded here.
    ''' </summary>
    Public Sub New(ByVal KayitYap As Boolean, Optional ByVal Inc As Integer = 0, Optional IrsaliyeAcikMi As Boolean = False, Optional FaturaForm As XtraForm = Nothing, Optional MyGrid As GridControl = Nothing, Optional MyQuery As String = "", Optional MyToolStripText As ToolStripLabel = Nothing, Optional MyView As GridView = Nothing, Optional DepolarForQuery As List(Of String) = Nothing, Optional OzelDegerler As List(Of String) = Nothing, Optional ByVal Ekreme As String = "", Optional ByVal DuzeltmeAC As Boolean = False, Optional Kredikarti As Boolean = False, Optional NoktaliPosMu As Boolean = True)
        ' This call is required by the designer.
        InitializeComponent()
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
        Text02 = String.Format(CallerVerifier.GetString2(-1142806387), IIf(Flag07, CallerVerifier.GetString2(-1142806426), CallerVerifier.GetString2(-1142806404)))

        ' Runs after the Kredikarti argument is stored, so a non-Nothing slot 107 forces Flag06 to
        ' True whatever the caller passed. Moving it above that assignment would let the argument
        ' overwrite it.
        If ServiceRegistry.GetSlot107() IsNot Nothing Then Flag06 = True

        _selectedId = Inc
        Items12 = DepolarForQuery
        Items13 = OzelDegerler
        Text07 = Ekreme
        Flag04 = IrsaliyeAcikMi
        ParentForm = FaturaForm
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
        Me.Components = New System.ComponentModel.Container()
        Me.SearchEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.BandedGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridContextMenu = New ContextMenuStrip()
        Me.ExportMenuItem = New ToolStripMenuItem()
        Me.PrintMenuItem = New ToolStripMenuItem()
        Me.SaveMenuItem = New ToolStripMenuItem()
        Me.MenuSeparatorOne = New ToolStripSeparator()
        Me.DeleteMenuItem = New ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New ToolStripMenuItem()
        Me.MenuSeparatorTwo = New ToolStripSeparator()
        Me.CloseMenuItem = New ToolStripMenuItem()
        Me.SubItem01 = New DevExpress.XtraBars.BarSubItem()
        Me.NewItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton112 = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.GetClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetStartTimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.SaveItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.AmountTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartTimeEdit = New DevExpress.XtraEditors.TimeEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton16 = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpMenuItem = New ToolStripMenuItem()
        Me.MenuSeparatorThree = New ToolStripSeparator()
        Me.MenuItem082 = New ToolStripMenuItem()
        Me.ExitMenuItem = New ToolStripMenuItem()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.RemarkTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RemarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConfirmItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItemButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton01 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator01 = New ToolStripSeparator()
        Me.StatusLabel01 = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.MenuSeparator02 = New ToolStripSeparator()
        Me.MenuItem01 = New ToolStripMenuItem()
        Me.MenuItem022 = New ToolStripMenuItem()
        Me.MenuSeparator03 = New ToolStripSeparator()
        Me.MenuItem03 = New ToolStripMenuItem()
        Me.MenuItem04 = New ToolStripMenuItem()
        Me.MenuSeparator04 = New ToolStripSeparator()
        Me.MenuItem052 = New ToolStripMenuItem()
        Me.MenuItem06 = New ToolStripMenuItem()
        Me.SubMenu01 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton02 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton03 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton04 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton05 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton06 = New DevExpress.XtraBars.BarButtonItem()
        Me.LookupEditor01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEditor01 = New DevExpress.XtraEditors.TextEdit()
        Me.ActionButton01 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton07 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton08 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton09 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator05 = New ToolStripSeparator()
        Me.MenuItem07 = New ToolStripMenuItem()
        Me.ToolbarButton10 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton11 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckItem01 = New DevExpress.XtraBars.BarCheckItem()
        Me.CheckEditor01 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEditor02 = New DevExpress.XtraEditors.CheckEdit()
        Me.StatusLabel03 = New DevExpress.XtraEditors.LabelControl()
        Me.GetProfileLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TabControl01 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage01 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage02 = New DevExpress.XtraTab.XtraTabPage()
        Me.StatusLabel04 = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel05 = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLabel06 = New DevExpress.XtraEditors.LabelControl()
        Me.SizeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditor04 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEditor05 = New DevExpress.XtraEditors.TextEdit()
        Me.Label32 = New DevExpress.XtraEditors.LabelControl()
        Me.MemoEditor01 = New DevExpress.XtraEditors.MemoEdit()
        Me.ActionButton02 = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionButton032 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem08 = New ToolStripMenuItem()
        Me.MenuItem09 = New ToolStripMenuItem()
        Me.MenuItem102 = New ToolStripMenuItem()
        Me.MenuSeparator06 = New ToolStripSeparator()
        Me.MenuItem112 = New ToolStripMenuItem()
        Me.MenuItem122 = New ToolStripMenuItem()
        Me.MenuItem132 = New ToolStripMenuItem()
        Me.MenuItem23 = New ToolStripMenuItem()
        Me.MenuSeparator = New ToolStripSeparator()
        Me.LogoPicture = New DevExpress.XtraEditors.PictureEdit()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSourceComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CheckRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.GetAutoSaveSwitch = New DevExpress.XtraEditors.CheckEdit()
        Me.ImportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TestButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GetNotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MenuItemPrimary = New ToolStripMenuItem()
        Me.StatusLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel3 = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ReportMenuItem = New ToolStripMenuItem()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MainTabControl = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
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
        Me.GetFilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WeightTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeightTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.GetSearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DepthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LengthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.CommentMemoEdit = New DevExpress.XtraEditors.MemoExEdit()
        Me.DueDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TextEdit49 = New DevExpress.XtraEditors.TextEdit()
        Me.WidthTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShippingLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoticeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BillingLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SeparatorItem = New ToolStripSeparator()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HelpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SetLabel1 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextBox1 = New DevExpress.XtraEditors.TextEdit()
        Me.SetMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton32 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.EntryTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EntryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ToolbarButton34 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetSimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetBarButton4 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.SubItem03 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton36 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.GetMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolbarButton37 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton38 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton39 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton40 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton41 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label41 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.MenuSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton42 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton43 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton44 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.GetMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubItem04 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton45 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton46 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label42 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit56 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarButton47 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem01 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem012 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem02 = New DevExpress.XtraBars.BarButtonItem()
        Me.InfoLabel01 = New DevExpress.XtraEditors.LabelControl()
        Me.DatePicker01 = New DevExpress.XtraEditors.DateEdit()
        Me.EditItem01 = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressBar01 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.LookUpSelector01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.InfoLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.MenuItem02 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem03 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckBox01 = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshTimer01 = New System.Windows.Forms.Timer()
        Me.MenuItem032 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator012 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem042 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem04 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem05 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem05 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem062 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem072 = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideNameColumnMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem06 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem07 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem08 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem09 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ActionButton03 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.InfoLabel03 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchSelector01 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ViewChiTiet = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ActionButton04 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonItem10 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem11 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuGroup01 = New DevExpress.XtraBars.BarSubItem()
        Me.ButtonItem12 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem14 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem15 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuGroup02 = New DevExpress.XtraBars.BarSubItem()
        Me.ButtonItem16 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.ButtonItem18 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton65 = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstMenuItem = New ToolStripMenuItem()
        Me.SecondMenuItem = New ToolStripMenuItem()
        Me.ThirdMenuItem = New ToolStripMenuItem()
        Me.FourthBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.MoveDownBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.SeventhBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.firstSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.EighthBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.MainToolTip = New DevExpress.Utils.ToolTipController()
        Me.SecondSubItem = New DevExpress.XtraBars.BarSubItem()
        Me.NinthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MainSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        Me.FourthMenuItem = New ToolStripMenuItem()
        Me.FifthMenuItem = New ToolStripMenuItem()
        Me.TenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthMenuItem = New ToolStripMenuItem()
        Me.EleventhBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.twelfthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SeventhMenuItem = New ToolStripMenuItem()
        Me.thirteenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FirstSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.firstLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LinesGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SecondSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthMenuItem = New ToolStripMenuItem()
        Me.FourteenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.FourthSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifteenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SixteenthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.MainCalcEdit = New DevExpress.XtraEditors.CalcEdit()
        Me.MainTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.ThirdLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookUpEdit = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridViewOrder = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SixthSimpleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.thirdTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FourthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BarManager = New DevExpress.XtraBars.BarManager()
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.FirstBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ThirdBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.FourthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SecondBar = New DevExpress.XtraBars.Bar()
        Me.FifthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.SixthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.StatusStaticItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SecondCheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.SecondStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ThirdStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FourthStatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.SeventhBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EighthBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PriceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantityTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SupplierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NinthBarButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.NotesGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NotesTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TimeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LocationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LocationTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ContactTextEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.ContactLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContactGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EmailLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EmailTextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PhoneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WebLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductSearchLookUp = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GetStartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ContextMenu1 = New System.Windows.Forms.ContextMenuStrip()
        Me.MenuItem013 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem023 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem033 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator013 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem043 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem053 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator022 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem063 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton102 = New DevExpress.XtraBars.BarButtonItem()
        Me.MainLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label20 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton02 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label21 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton03 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label22 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.Label23 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolbarButton12 = New DevExpress.XtraBars.BarButtonItem()
        Me.TextEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.TimeEdit01 = New DevExpress.XtraEditors.TimeEdit()
        Me.SimpleButton04 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton13 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton14 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton15 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem073 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator032 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem093 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label24 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.Label25 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarButton17 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton18 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator042 = New System.Windows.Forms.ToolStripSeparator()
        Me.Label26 = New DevExpress.XtraEditors.LabelControl()
        Me.Label27 = New DevExpress.XtraEditors.LabelControl()
        Me.MenuSeparator052 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem103 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem113 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem123 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem133 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator07 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SubItem02 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton19 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton20 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton21 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton22 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton23 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetLanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.SimpleButton05 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton24 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton25 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton26 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator08 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton27 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton28 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckItem012 = New DevExpress.XtraBars.BarCheckItem()
        Me.GetLoggingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTrackingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.Label28 = New DevExpress.XtraEditors.LabelControl()
        Me.GetThemeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TabControl012 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage012 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage022 = New DevExpress.XtraTab.XtraTabPage()
        Me.Label29 = New DevExpress.XtraEditors.LabelControl()
        Me.Label30 = New DevExpress.XtraEditors.LabelControl()
        Me.Label31 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoEdit01 = New DevExpress.XtraEditors.MemoEdit()
        Me.SimpleButton06 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton07 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator09 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label33 = New DevExpress.XtraEditors.LabelControl()
        Me.DetailLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label34 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ToolbarButton29 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton30 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label35 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.TabControl02 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage03 = New DevExpress.XtraTab.XtraTabPage()
        Me.TabPage04 = New DevExpress.XtraTab.XtraTabPage()
        Me.TextEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit35 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit36 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit41 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit42 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit44 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit45 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit46 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit47 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit48 = New DevExpress.XtraEditors.TextEdit()
        Me.MemoExEdit01 = New DevExpress.XtraEditors.MemoExEdit()
        Me.DateEdit02 = New DevExpress.XtraEditors.DateEdit()
        Me.TextEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me.Label36 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp08 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label37 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp09 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButton08 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarButton31 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.TextEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.TextEdit53 = New DevExpress.XtraEditors.TextEdit()
        Me.Label38 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me.MenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton33 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label39 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit55 = New DevExpress.XtraEditors.TextEdit()
        Me.Label40 = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton09 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton35 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton48 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label43 = New DevExpress.XtraEditors.LabelControl()
        Me.DateEdit03 = New DevExpress.XtraEditors.DateEdit()
        Me.EditItem012 = New DevExpress.XtraBars.BarEditItem()
        Me.RepoProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.SimpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.LookUp12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label44 = New DevExpress.XtraEditors.LabelControl()
        Me.MenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton49 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit03 = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshTimer = New System.Windows.Forms.Timer()
        Me.MenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton50 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton51 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton52 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton53 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton54 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton55 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label45 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUp02 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.CardGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton56 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton57 = New DevExpress.XtraBars.BarButtonItem()
        Me.SubItem05 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton58 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton59 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton60 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton61 = New DevExpress.XtraBars.BarButtonItem()
        Me.SubItem06 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton62 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton63 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton64 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton66 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton67 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton68 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton69 = New DevExpress.XtraBars.BarButtonItem()
        Me.SubItem07 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton70 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit04 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolTipController1 = New DevExpress.Utils.ToolTipController()
        Me.SubItem08 = New DevExpress.XtraBars.BarSubItem()
        Me.ToolbarButton71 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        Me.MenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItem60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton72 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton73 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label46 = New DevExpress.XtraEditors.LabelControl()
        Me.ToolbarButton74 = New DevExpress.XtraBars.BarButtonItem()
        Me.TextEdit57 = New DevExpress.XtraEditors.TextEdit()
        Me.MenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton75 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton15 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit58 = New DevExpress.XtraEditors.TextEdit()
        Me.Label47 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUp03 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.LinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton17 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton76 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit05 = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton18 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton19 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton77 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton78 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit06 = New DevExpress.XtraEditors.CheckEdit()
        Me.CalcEdit01 = New DevExpress.XtraEditors.CalcEdit()
        Me.TabPage05 = New DevExpress.XtraTab.XtraTabPage()
        Me.Label48 = New DevExpress.XtraEditors.LabelControl()
        Me.SearchLookUp04 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SimpleButton20 = New DevExpress.XtraEditors.SimpleButton()
        Me.TextEdit59 = New DevExpress.XtraEditors.TextEdit()
        Me.Label49 = New DevExpress.XtraEditors.LabelControl()
        Me.MenuSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolbarButton79 = New DevExpress.XtraBars.BarButtonItem()
        Me.PictureEdit01 = New DevExpress.XtraEditors.PictureEdit()
        Me.ToolbarButton80 = New DevExpress.XtraBars.BarButtonItem()
        Me.Label50 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp13 = New DevExpress.XtraEditors.LookUpEdit()
        Me.TextEdit60 = New DevExpress.XtraEditors.TextEdit()
        Me.TabPage06 = New DevExpress.XtraTab.XtraTabPage()
        Me.Label51 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUp14 = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButton21 = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboBox01 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ToggleSwitch01 = New DevExpress.XtraBars.BarToggleSwitchItem()
        Me.RepoCheckEdit3 = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.CheckEdit07 = New DevExpress.XtraEditors.CheckEdit()
        Me.ToolbarButton81 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton82 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolbarButton83 = New DevExpress.XtraBars.BarButtonItem()
        Me.SimpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label52 = New DevExpress.XtraEditors.LabelControl()
        Me.Label53 = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEdit02 = New DevExpress.XtraEditors.TimeEdit()
        Me.DateEdit04 = New DevExpress.XtraEditors.DateEdit()
        Me.MemoEdit02 = New DevExpress.XtraEditors.MemoEdit()
        Me.MenuItem65 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me.MenuItem66 = New System.Windows.Forms.ToolStripMenuItem()
        Me.SimpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label54 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit61 = New DevExpress.XtraEditors.TextEdit()
        Me.ToolbarButton84 = New DevExpress.XtraBars.BarButtonItem()
        Me.ToolbarButton85 = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEdit08 = New DevExpress.XtraEditors.CheckEdit()
        Me.CheckEdit09 = New DevExpress.XtraEditors.CheckEdit()
        Me.Label55 = New DevExpress.XtraEditors.LabelControl()
        Me.TextEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.LookUp15 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUp16 = New DevExpress.XtraEditors.LookUpEdit()
        Me.Label56 = New DevExpress.XtraEditors.LabelControl()
        Me.Label57 = New DevExpress.XtraEditors.LabelControl()
        Me.SuspendLayout()
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SubItem01, Me.NewItemButton, Me.ToolbarButton112, Me.SaveItemButton, Me.PrintItemButton, Me.ExportItemButton, _
            Me.ReportItemButton, Me.ToolbarButton16, Me.ConfirmItemButton, Me.CloseItemButton, Me.ToolbarButton01, Me.SubMenu01, _
            Me.ToolbarButton02, Me.ToolbarButton03, Me.ToolbarButton04, Me.ToolbarButton05, Me.ToolbarButton06, Me.ToolbarButton07, _
            Me.ToolbarButton08, Me.ToolbarButton09, Me.ToolbarButton10, Me.ToolbarButton11, Me.CheckItem01, Me.ImportButton, _
            Me.RefreshButton, Me.SaveButton, Me.PrintButton, Me.ExitButton, Me.ToolbarButton32, Me.GetBarButton2, _
            Me.ToolbarButton34, Me.GetBarButton4, Me.SubItem03, Me.ToolbarButton36, Me.ToolbarButton37, Me.ToolbarButton38, _
            Me.ToolbarButton39, Me.ToolbarButton40, Me.ToolbarButton41, Me.ToolbarButton42, Me.ToolbarButton43, Me.ToolbarButton44, _
            Me.SubItem04, Me.ToolbarButton45, Me.ToolbarButton46, Me.ToolbarButton47, Me.ButtonItem01, Me.ButtonItem02, _
            Me.EditItem01, Me.ButtonItem03, Me.ButtonItem04, Me.ButtonItem05, Me.ButtonItem06, Me.ButtonItem07, _
            Me.ButtonItem08, Me.ButtonItem09, Me.ButtonItem10, Me.ButtonItem11, Me.MenuGroup01, Me.ButtonItem12, _
            Me.ButtonItem13, Me.ButtonItem14, Me.ButtonItem15, Me.MenuGroup02, Me.ButtonItem16, Me.ButtonItem17, _
            Me.ButtonItem18, Me.ToolbarButton65, Me.FourthBarButton2, Me.MoveDownBarButton, Me.SixthBarButton2, Me.SeventhBarButton2, _
            Me.firstSubItem, Me.EighthBarButton2, Me.SecondSubItem, Me.NinthBarButton, Me.TenthBarButton, Me.EleventhBarButton, _
            Me.twelfthBarButton, Me.thirteenthBarButton, Me.FourteenthBarButton, Me.FifteenthBarButton, Me.SixteenthBarButton, Me.FirstBarButton, _
            Me.SecondBarButton, Me.ThirdBarButton, Me.FourthBarButton, Me.FifthBarButton, Me.SixthBarButton, Me.StatusStaticItem, _
            Me.SecondStatusItem, Me.ThirdStatusItem, Me.FourthStatusItem, Me.SeventhBarButton, Me.EighthBarButton, Me.NinthBarButton2, _
            Me.ToolbarButton102, Me.ToolbarButton12, Me.ToolbarButton13, Me.ToolbarButton14, Me.ToolbarButton15, Me.ToolbarButton17, _
            Me.ToolbarButton18, Me.SubItem02, Me.ToolbarButton19, Me.ToolbarButton20, Me.ToolbarButton21, Me.ToolbarButton22, _
            Me.ToolbarButton23, Me.ToolbarButton24, Me.ToolbarButton25, Me.ToolbarButton26, Me.ToolbarButton27, Me.ToolbarButton28, _
            Me.CheckItem012, Me.ToolbarButton29, Me.ToolbarButton30, Me.ToolbarButton31, Me.ToolbarButton33, Me.ToolbarButton35, _
            Me.ToolbarButton48, Me.EditItem012, Me.ToolbarButton49, Me.ToolbarButton50, Me.ToolbarButton51, Me.ToolbarButton52, _
            Me.ToolbarButton53, Me.ToolbarButton54, Me.ToolbarButton55, Me.ToolbarButton56, Me.ToolbarButton57, Me.SubItem05, _
            Me.ToolbarButton58, Me.ToolbarButton59, Me.ToolbarButton60, Me.ToolbarButton61, Me.SubItem06, Me.ToolbarButton62, _
            Me.ToolbarButton63, Me.ToolbarButton64, Me.ToolbarButton66, Me.ToolbarButton67, Me.ToolbarButton68, Me.ToolbarButton69, _
            Me.SubItem07, Me.ToolbarButton70, Me.SubItem08, Me.ToolbarButton71, Me.ToolbarButton72, Me.ToolbarButton73, _
            Me.ToolbarButton74, Me.ToolbarButton75, Me.ToolbarButton76, Me.ToolbarButton77, Me.ToolbarButton78, Me.ToolbarButton79, _
            Me.ToolbarButton80, Me.ToggleSwitch01, Me.ToolbarButton81, Me.ToolbarButton82, Me.ToolbarButton83, Me.ToolbarButton84, _
            Me.ToolbarButton85})
        Me.BarManager.Form = Me
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem01), New DevExpress.XtraBars.LinkPersistInfo(Me.NewItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton112), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItemButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ReportItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton16), New DevExpress.XtraBars.LinkPersistInfo(Me.ConfirmItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItemButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton01), New DevExpress.XtraBars.LinkPersistInfo(Me.SubMenu01), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton02), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton03), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton04), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton05), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton06), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton07), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton08), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton09), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton10), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton11), New DevExpress.XtraBars.LinkPersistInfo(Me.CheckItem01), New DevExpress.XtraBars.LinkPersistInfo(Me.ImportButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton32), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton34), New DevExpress.XtraBars.LinkPersistInfo(Me.GetBarButton4), New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem03), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton36), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton37), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton38), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton39), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton40), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton41), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton42), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton43), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton44), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem04), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton45), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton46), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton47), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem01), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem02), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem01), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem03), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem04), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem05), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem06), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem07), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem08), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem09), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem10), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuGroup01), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem12), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem13), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem14), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem15), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuGroup02), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem16), New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem17), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ButtonItem18), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton65), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthBarButton2), New DevExpress.XtraBars.LinkPersistInfo(Me.MoveDownBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthBarButton2), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhBarButton2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.firstSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.EighthBarButton2), New DevExpress.XtraBars.LinkPersistInfo(Me.SecondSubItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NinthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.TenthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EleventhBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.twelfthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.thirteenthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FourteenthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FifteenthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SixteenthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FirstBarButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SecondBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.FifthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SixthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusStaticItem), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SecondStatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ThirdStatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FourthStatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SeventhBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.EighthBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.NinthBarButton2), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton102), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton12), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton13), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton14), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton15), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton17), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton18), New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem02), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton19), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton20), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton21), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton22), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton23), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton24), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton25), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton26), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton27), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton28), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.CheckItem012), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton29), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton30), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton31), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton33), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton35), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton48), New DevExpress.XtraBars.LinkPersistInfo(Me.EditItem012), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton49), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton50), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton51), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton52), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton53), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton54), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton55), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton56), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton57), New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem05), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton58), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton59), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton60), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton61), New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem06), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton62), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton63), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton64), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton66), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton67), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton68), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton69), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem07), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton70), New DevExpress.XtraBars.LinkPersistInfo(Me.SubItem08), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton71), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton72), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton73), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton74), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton75), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton76), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton77), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton78), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton79), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton80), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleSwitch01), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton81), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton82), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton83), New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton84), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarButton85)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.BarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.BarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.BarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.BarManager
        Me.TabControl01.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage01, Me.TabPage02, Me.DetailsTab})
        Me.MainTabControl.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTabPage, Me.HistoryTabPage, Me.MainTabPage})
        Me.TabControl012.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage012, Me.TabPage022})
        Me.TabControl02.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage03, Me.TabPage04, Me.TabPage05, Me.TabPage06})
        Me.GridControl1.MainView = Me.MainGridView
        Me.MainGridView.GridControl = Me.GridControl1
        Me.MainGrid.MainView = Me.BandedGridView1
        Me.BandedGridView1.GridControl = Me.MainGrid
        Me.MainGrid.MainView = Me.ViewChiTiet
        Me.ViewChiTiet.GridControl = Me.MainGrid
        Me.MainGrid.MainView = Me.LinesGridView
        Me.LinesGridView.GridControl = Me.MainGrid
        Me.MainGrid.MainView = Me.GridViewOrder
        Me.GridViewOrder.GridControl = Me.MainGrid
        Me.MainGrid.MainView = Me.GridView1
        Me.GridView1.GridControl = Me.MainGrid
        Me.GridControl1.MainView = Me.DetailGridView
        Me.DetailGridView.GridControl = Me.GridControl1
        Me.GridControl1.MainView = Me.CardGridView
        Me.CardGridView.GridControl = Me.GridControl1
        Me.GridControl1.MainView = Me.LinesView
        Me.LinesView.GridControl = Me.GridControl1
        Me.GridControl1.MainView = Me.ItemsGridView
        Me.ItemsGridView.GridControl = Me.GridControl1
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.PrintMenuItem, Me.SaveMenuItem, Me.MenuSeparatorOne, Me.DeleteMenuItem, Me.ClearSelectionMenuItem, _
            Me.MenuSeparatorTwo, Me.CloseMenuItem, Me.HelpMenuItem, Me.MenuSeparatorThree, Me.MenuItem082, Me.ExitMenuItem, _
            Me.MenuSeparator01, Me.MenuSeparator02, Me.MenuItem01, Me.MenuItem022, Me.MenuSeparator03, Me.MenuItem03, _
            Me.MenuItem04, Me.MenuSeparator04, Me.MenuItem052, Me.MenuItem06, Me.MenuSeparator05, Me.MenuItem07, _
            Me.MenuItem08, Me.MenuItem09, Me.MenuItem102, Me.MenuSeparator06, Me.MenuItem112, Me.MenuItem122, _
            Me.MenuItem132, Me.MenuItem23, Me.MenuSeparator, Me.MenuItemPrimary, Me.ReportMenuItem, Me.SeparatorItem, _
            Me.SetMenuItem1, Me.MenuItem26, Me.MenuItem27, Me.GetMenuItem4, Me.MenuSeparator11, Me.GetMenuItem5, _
            Me.MenuItem30, Me.MenuItem31, Me.MenuItem32, Me.MenuItem33, Me.MenuSeparator12, Me.MenuItem34, _
            Me.MenuItem35, Me.MenuSeparator13, Me.MenuItem36, Me.MenuSeparator14, Me.MenuItem37, Me.MenuItem38, _
            Me.MenuItem39, Me.MenuItem40, Me.MenuItem41, Me.GetMenuItem18, Me.MenuItem012, Me.MenuItem02, _
            Me.MenuItem032, Me.MenuSeparator012, Me.MenuItem042, Me.MenuItem05, Me.MenuItem062, Me.MenuItem072, _
            Me.HideNameColumnMenuItem, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.FirstMenuItem, _
            Me.SecondMenuItem, Me.ThirdMenuItem, Me.FourthMenuItem, Me.FifthMenuItem, Me.SixthMenuItem, Me.SeventhMenuItem, _
            Me.EighthMenuItem})
        Me.ContextMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuItem013, Me.MenuItem023, Me.MenuItem033, Me.MenuSeparator013, Me.MenuItem043, Me.MenuItem053, _
            Me.MenuSeparator022, Me.MenuItem063, Me.MenuItem073, Me.MenuSeparator032, Me.MenuItem093, Me.MenuSeparator042, _
            Me.MenuSeparator052, Me.MenuItem103, Me.MenuItem113, Me.MenuItem123, Me.MenuItem133, Me.MenuSeparator07, _
            Me.MenuItem14, Me.MenuItem15, Me.MenuSeparator08, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, _
            Me.MenuItem19, Me.MenuSeparator09, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem24, _
            Me.MenuSeparator10, Me.MenuItem25, Me.MenuItem28, Me.MenuItem29, Me.MenuItem42, Me.MenuItem43, _
            Me.MenuItem44, Me.MenuItem45, Me.MenuSeparator15, Me.MenuItem46, Me.MenuItem47, Me.MenuItem48, _
            Me.MenuItem49, Me.MenuItem50, Me.MenuItem51, Me.MenuItem52, Me.MenuItem53, Me.MenuItem54, _
            Me.MenuItem55, Me.MenuItem56, Me.MenuItem57, Me.MenuItem58, Me.MenuItem59, Me.MenuItem60, _
            Me.MenuItem61, Me.MenuItem62, Me.MenuItem63, Me.MenuSeparator16, Me.MenuItem64, Me.MenuItem65, _
            Me.MenuItem66})
        Me.SearchEdit.Name = "SearchEdit"
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StatusLookUp.Name = "StatusLookUp"
        Me.TitleLabel2.Name = "TitleLabel2"
        Me.GetClearButton.Name = "OkButton"
        Me.NoteLabel.Name = "NoteLabel"
        Me.GetBrowseButton.Name = "CancelButton"
        Me.FirstLabel2.Name = "FirstLabel2"
        Me.NameTextEdit.Name = "NameTextEdit"
        Me.GetStartTimeEdit.Name = "TextEdit17"
        Me.DescriptionLabel2.Name = "DescriptionLabel2"
        Me.AmountTextEdit2.Name = "AmountTextEdit2"
        Me.QuantityTextEdit.Name = "QuantityTextEdit"
        Me.StartTimeEdit.Name = "StartTimeEdit"
        Me.BrowseButton.Name = "BrowseButton"
        Me.StatusLabel.Name = "StatusLabel"
        Me.SearchTextEdit2.Name = "SearchTextEdit2"
        Me.RemarkTextEdit.Name = "RemarkTextEdit"
        Me.RemarkLabel.Name = "RemarkLabel"
        Me.EmailTextEdit.Name = "EmailTextEdit"
        Me.StatusLabel01.Name = "StatusLabel01"
        Me.StatusLabel02.Name = "StatusLabel02"
        Me.LookupEditor01.Name = "LookupEditor01"
        Me.TextEditor01.Name = "TextEditor01"
        Me.ActionButton01.Name = "ActionButton01"
        Me.CheckEditor01.Name = "CheckEditor01"
        Me.CheckEditor02.Name = "CheckEditor02"
        Me.StatusLabel03.Name = "StatusLabel03"
        Me.GetProfileLookUp.Name = "LookupEditor02"
        Me.StatusLabel04.Name = "StatusLabel04"
        Me.StatusLabel05.Name = "StatusLabel05"
        Me.StatusLabel06.Name = "StatusLabel06"
        Me.SizeTextEdit.Name = "TextEditor02"
        Me.InfoTextEdit.Name = "TextEditor03"
        Me.TextEditor04.Name = "TextEditor04"
        Me.TextEditor05.Name = "TextEditor05"
        Me.Label32.Name = "Label32"
        Me.MemoEditor01.Name = "MemoEditor01"
        Me.ActionButton02.Name = "ActionButton02"
        Me.ActionButton032.Name = "ActionButton032"
        Me.LogoPicture.Name = "LogoPicture"
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.GetSourceComboBox.Name = "SourceComboBox"
        Me.GetAutoSaveSwitch.Name = "EnableCheck"
        Me.TestButton.Name = "TestButton"
        Me.GetNotesMemo.Name = "NotesMemo"
        Me.StatusLabel2.Name = "StatusLabel2"
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.TitleLabel3.Name = "TitleLabel3"
        Me.RegionLookUp2.Name = "RegionLookUp2"
        Me.FooterLabel.Name = "FooterLabel"
        Me.NoteTextEdit.Name = "NoteTextEdit"
        Me.AmountTextEdit.Name = "AmountTextEdit"
        Me.TaxTextEdit.Name = "TaxTextEdit"
        Me.DiscountTextEdit.Name = "DiscountTextEdit"
        Me.QuantityTextEdit2.Name = "QuantityTextEdit2"
        Me.UnitPriceTextEdit.Name = "UnitPriceTextEdit"
        Me.CodeTextEdit2.Name = "CodeTextEdit2"
        Me.RemarksTextEdit.Name = "RemarksTextEdit"
        Me.ReferenceTextEdit.Name = "ReferenceTextEdit"
        Me.SkuTextEdit.Name = "SkuTextEdit"
        Me.BarcodeTextEdit.Name = "BarcodeTextEdit"
        Me.ColorTextEdit.Name = "ColorTextEdit"
        Me.GetFilterTextEdit.Name = "DateValueTextEdit"
        Me.WeightTextEdit.Name = "WeightTextEdit"
        Me.HeightTextEdit.Name = "HeightTextEdit"
        Me.GetSearchTextEdit.Name = "TextEdit43"
        Me.DepthTextEdit.Name = "DepthTextEdit"
        Me.LengthTextEdit.Name = "LengthTextEdit"
        Me.CountTextEdit.Name = "CountTextEdit"
        Me.ContactTextEdit.Name = "ContactTextEdit"
        Me.EmailTextEdit2.Name = "EmailTextEdit2"
        Me.CommentMemoEdit.Name = "CommentMemoEdit"
        Me.DueDateEdit.Name = "DueDateEdit"
        Me.TextEdit49.Name = "TextEdit49"
        Me.WidthTextEdit.Name = "WidthTextEdit"
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ShippingLookUp.Name = "ShippingLookUp"
        Me.NoticeLabel.Name = "NoticeLabel"
        Me.BillingLookUp.Name = "BillingLookUp"
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.FilterTextEdit.Name = "FilterTextEdit"
        Me.CustomerTextEdit.Name = "CustomerTextEdit"
        Me.HelpLabel.Name = "HelpLabel"
        Me.SetLabel1.Name = "SetLabel1"
        Me.GetTextBox1.Name = "GetTextBox1"
        Me.GetLabel2.Name = "GetLabel2"
        Me.EntryTextEdit.Name = "EntryTextEdit"
        Me.EntryLabel.Name = "EntryLabel"
        Me.GetLookUp1.Name = "LookUp10"
        Me.GetSimpleButton1.Name = "GetSimpleButton1"
        Me.SimpleButton10.Name = "SimpleButton10"
        Me.Label41.Name = "Label41"
        Me.GetLookUp2.Name = "LookUp11"
        Me.Label42.Name = "Label42"
        Me.TextEdit56.Name = "TextEdit56"
        Me.InfoLabel01.Name = "InfoLabel01"
        Me.DatePicker01.Name = "DatePicker01"
        Me.LookUpSelector01.Name = "LookUpSelector01"
        Me.InfoLabel02.Name = "InfoLabel02"
        Me.CheckBox01.Name = "CheckBox01"
        Me.ActionButton03.Name = "ActionButton03"
        Me.InfoLabel03.Name = "InfoLabel03"
        Me.SearchSelector01.Name = "SearchSelector01"
        Me.ActionButton04.Name = "ActionButton04"
        Me.FirstCheckEdit.Name = "FirstCheckEdit"
        Me.MainSplitContainer.Name = "MainSplitContainer"
        Me.FirstLabel.Name = "FirstLabel"
        Me.FirstTextEdit.Name = "FirstTextEdit"
        Me.FirstSimpleButton.Name = "FirstSimpleButton"
        Me.SecondTextEdit.Name = "SecondTextEdit"
        Me.SecondLabel.Name = "SecondLabel"
        Me.firstLookUpEdit.Name = "firstLookUpEdit"
        Me.SecondSimpleButton.Name = "SecondSimpleButton"
        Me.ThirdSimpleButton.Name = "ThirdSimpleButton"
        Me.SecondCheckEdit.Name = "SecondCheckEdit"
        Me.FourthSimpleButton.Name = "FourthSimpleButton"
        Me.FifthSimpleButton.Name = "FifthSimpleButton"
        Me.ThirdCheckEdit.Name = "ThirdCheckEdit"
        Me.MainCalcEdit.Name = "MainCalcEdit"
        Me.ThirdLabel.Name = "ThirdLabel"
        Me.SecondLookUpEdit.Name = "SecondLookUpEdit"
        Me.SixthSimpleButton.Name = "SixthSimpleButton"
        Me.thirdTextEdit.Name = "thirdTextEdit"
        Me.FourthLabel.Name = "FourthLabel"
        Me.TitleLabel.Name = "TitleLabel"
        Me.ConfirmButton.Name = "ConfirmButton"
        Me.CodeTextEdit.Name = "CodeTextEdit"
        Me.CodeLabel.Name = "CodeLabel"
        Me.NameTextEdit2.Name = "NameTextEdit2"
        Me.NameLabel.Name = "NameLabel"
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.CategoryLookUp2.Name = "CategoryLookUp2"
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.PriceLabel.Name = "PriceLabel"
        Me.PriceTextEdit.Name = "PriceTextEdit"
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityTextEdit3.Name = "QuantityTextEdit3"
        Me.UnitLabel.Name = "UnitLabel"
        Me.UnitTextEdit.Name = "UnitTextEdit"
        Me.SupplierLabel.Name = "SupplierLabel"
        Me.SupplierTextEdit.Name = "SupplierTextEdit"
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesGroup.Name = "NotesGroup"
        Me.NotesTextEdit.Name = "NotesTextEdit"
        Me.DateLabel.Name = "DateLabel"
        Me.DateTextEdit.Name = "DateTextEdit"
        Me.TimeLabel.Name = "TimeLabel"
        Me.TimeTextEdit.Name = "TimeTextEdit"
        Me.LocationLabel.Name = "LocationLabel"
        Me.LocationTextEdit.Name = "LocationTextEdit"
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OwnerTextEdit.Name = "OwnerTextEdit"
        Me.ContactTextEdit2.Name = "ContactTextEdit2"
        Me.ContactLabel.Name = "ContactLabel"
        Me.ContactGroup.Name = "ContactGroup"
        Me.EmailLabel.Name = "EmailLabel"
        Me.EmailTextEdit3.Name = "EmailTextEdit3"
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneTextEdit.Name = "PhoneTextEdit"
        Me.FaxLabel.Name = "FaxLabel"
        Me.WebLabel.Name = "WebLabel"
        Me.RegionLookUp.Name = "RegionLookUp"
        Me.ProductSearchLookUp.Name = "ProductSearchLookUp"
        Me.GetStartDateEdit.Name = "DateEdit01"
        Me.MainLookUp.Name = "LookUp03"
        Me.Label20.Name = "Label20"
        Me.SimpleButton02.Name = "SimpleButton02"
        Me.Label21.Name = "Label21"
        Me.SimpleButton03.Name = "SimpleButton03"
        Me.Label22.Name = "Label22"
        Me.TextEdit15.Name = "TextEdit15"
        Me.TextEdit16.Name = "TextEdit16"
        Me.Label23.Name = "Label23"
        Me.TextEdit18.Name = "TextEdit18"
        Me.TextEdit19.Name = "TextEdit19"
        Me.TimeEdit01.Name = "TimeEdit01"
        Me.SimpleButton04.Name = "SimpleButton04"
        Me.Label24.Name = "Label24"
        Me.TextEdit20.Name = "TextEdit20"
        Me.TextEdit21.Name = "TextEdit21"
        Me.Label25.Name = "Label25"
        Me.TextEdit22.Name = "TextEdit22"
        Me.Label26.Name = "Label26"
        Me.Label27.Name = "Label27"
        Me.GetLanguageLookUp.Name = "LookUp04"
        Me.TextEdit23.Name = "TextEdit23"
        Me.SimpleButton05.Name = "SimpleButton05"
        Me.GetLoggingCheck.Name = "CheckEdit01"
        Me.GetTrackingCheck.Name = "CheckEdit02"
        Me.Label28.Name = "Label28"
        Me.GetThemeLookUp.Name = "LookUp05"
        Me.Label29.Name = "Label29"
        Me.Label30.Name = "Label30"
        Me.Label31.Name = "Label31"
        Me.TextEdit24.Name = "TextEdit24"
        Me.TextEdit25.Name = "TextEdit25"
        Me.TextEdit26.Name = "TextEdit26"
        Me.TextEdit27.Name = "TextEdit27"
        Me.MemoEdit01.Name = "MemoEdit01"
        Me.SimpleButton06.Name = "SimpleButton06"
        Me.SimpleButton07.Name = "SimpleButton07"
        Me.Label33.Name = "Label33"
        Me.DetailLookUp.Name = "LookUp06"
        Me.Label34.Name = "Label34"
        Me.GetCategoryLookUp.Name = "LookUp07"
        Me.Label35.Name = "Label35"
        Me.TextEdit28.Name = "TextEdit28"
        Me.TextEdit29.Name = "TextEdit29"
        Me.TextEdit30.Name = "TextEdit30"
        Me.TextEdit31.Name = "TextEdit31"
        Me.TextEdit32.Name = "TextEdit32"
        Me.TextEdit33.Name = "TextEdit33"
        Me.TextEdit34.Name = "TextEdit34"
        Me.TextEdit35.Name = "TextEdit35"
        Me.TextEdit36.Name = "TextEdit36"
        Me.TextEdit37.Name = "TextEdit37"
        Me.TextEdit38.Name = "TextEdit38"
        Me.TextEdit39.Name = "TextEdit39"
        Me.TextEdit40.Name = "TextEdit40"
        Me.TextEdit41.Name = "TextEdit41"
        Me.TextEdit42.Name = "TextEdit42"
        Me.TextEdit44.Name = "TextEdit44"
        Me.TextEdit45.Name = "TextEdit45"
        Me.TextEdit46.Name = "TextEdit46"
        Me.TextEdit47.Name = "TextEdit47"
        Me.TextEdit48.Name = "TextEdit48"
        Me.MemoExEdit01.Name = "MemoExEdit01"
        Me.DateEdit02.Name = "DateEdit02"
        Me.TextEdit50.Name = "TextEdit50"
        Me.Label36.Name = "Label36"
        Me.LookUp08.Name = "LookUp08"
        Me.Label37.Name = "Label37"
        Me.LookUp09.Name = "LookUp09"
        Me.SimpleButton08.Name = "SimpleButton08"
        Me.TextEdit51.Name = "TextEdit51"
        Me.TextEdit52.Name = "TextEdit52"
        Me.TextEdit53.Name = "TextEdit53"
        Me.Label38.Name = "Label38"
        Me.TextEdit54.Name = "TextEdit54"
        Me.Label39.Name = "Label39"
        Me.TextEdit55.Name = "TextEdit55"
        Me.Label40.Name = "Label40"
        Me.SimpleButton09.Name = "SimpleButton09"
        Me.Label43.Name = "Label43"
        Me.DateEdit03.Name = "DateEdit03"
        Me.SimpleButton11.Name = "SimpleButton11"
        Me.LookUp12.Name = "LookUp12"
        Me.Label44.Name = "Label44"
        Me.CheckEdit03.Name = "CheckEdit03"
        Me.SimpleButton12.Name = "SimpleButton12"
        Me.SimpleButton13.Name = "SimpleButton13"
        Me.Label45.Name = "Label45"
        Me.SearchLookUp02.Name = "SearchLookUp02"
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.CheckEdit04.Name = "CheckEdit04"
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        Me.Label46.Name = "Label46"
        Me.TextEdit57.Name = "TextEdit57"
        Me.SimpleButton15.Name = "SimpleButton15"
        Me.TextEdit58.Name = "TextEdit58"
        Me.Label47.Name = "Label47"
        Me.SearchLookUp03.Name = "SearchLookUp03"
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton17.Name = "SimpleButton17"
        Me.CheckEdit05.Name = "CheckEdit05"
        Me.SimpleButton18.Name = "SimpleButton18"
        Me.SimpleButton19.Name = "SimpleButton19"
        Me.CheckEdit06.Name = "CheckEdit06"
        Me.CalcEdit01.Name = "CalcEdit01"
        Me.Label48.Name = "Label48"
        Me.SearchLookUp04.Name = "SearchLookUp04"
        Me.SimpleButton20.Name = "SimpleButton20"
        Me.TextEdit59.Name = "TextEdit59"
        Me.Label49.Name = "Label49"
        Me.PictureEdit01.Name = "PictureEdit01"
        Me.Label50.Name = "Label50"
        Me.LookUp13.Name = "LookUp13"
        Me.TextEdit60.Name = "TextEdit60"
        Me.Label51.Name = "Label51"
        Me.LookUp14.Name = "LookUp14"
        Me.SimpleButton21.Name = "SimpleButton21"
        Me.ComboBox01.Name = "ComboBox01"
        Me.CheckEdit07.Name = "CheckEdit07"
        Me.SimpleButton22.Name = "SimpleButton22"
        Me.SimpleButton23.Name = "SimpleButton23"
        Me.SimpleButton24.Name = "SimpleButton24"
        Me.SimpleButton25.Name = "SimpleButton25"
        Me.Label52.Name = "Label52"
        Me.Label53.Name = "Label53"
        Me.TimeEdit02.Name = "TimeEdit02"
        Me.DateEdit04.Name = "DateEdit04"
        Me.MemoEdit02.Name = "MemoEdit02"
        Me.SimpleButton26.Name = "SimpleButton26"
        Me.SimpleButton27.Name = "SimpleButton27"
        Me.Label54.Name = "Label54"
        Me.TextEdit61.Name = "TextEdit61"
        Me.CheckEdit08.Name = "CheckEdit08"
        Me.CheckEdit09.Name = "CheckEdit09"
        Me.Label55.Name = "Label55"
        Me.TextEdit62.Name = "TextEdit62"
        Me.LookUp15.Name = "LookUp15"
        Me.LookUp16.Name = "LookUp16"
        Me.Label56.Name = "Label56"
        Me.Label57.Name = "Label57"
        Me.MainGrid.Name = "MainGrid"
        Me.GridControl1.Name = "GridControl1"
        Me.TabControl01.Name = "TabControl01"
        Me.MainTabControl.Name = "MainTabControl"
        Me.TabControl012.Name = "TabControl012"
        Me.TabControl02.Name = "TabControl02"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.SearchEdit, Me.StartDateEdit, Me.StatusLookUp, Me.TitleLabel2, Me.GetClearButton, Me.NoteLabel, _
            Me.GetBrowseButton, Me.FirstLabel2, Me.NameTextEdit, Me.GetStartTimeEdit, Me.DescriptionLabel2, Me.AmountTextEdit2, _
            Me.QuantityTextEdit, Me.StartTimeEdit, Me.BrowseButton, Me.StatusLabel, Me.SearchTextEdit2, Me.RemarkTextEdit, _
            Me.RemarkLabel, Me.EmailTextEdit, Me.StatusLabel01, Me.StatusLabel02, Me.LookupEditor01, Me.TextEditor01, _
            Me.ActionButton01, Me.CheckEditor01, Me.CheckEditor02, Me.StatusLabel03, Me.GetProfileLookUp, Me.StatusLabel04, _
            Me.StatusLabel05, Me.StatusLabel06, Me.SizeTextEdit, Me.InfoTextEdit, Me.TextEditor04, Me.TextEditor05, _
            Me.Label32, Me.MemoEditor01, Me.ActionButton02, Me.ActionButton032, Me.LogoPicture, Me.HeaderLabel, _
            Me.GetSourceComboBox, Me.GetAutoSaveSwitch, Me.TestButton, Me.GetNotesMemo, Me.StatusLabel2, Me.CategoryLookUp, _
            Me.TitleLabel3, Me.RegionLookUp2, Me.FooterLabel, Me.NoteTextEdit, Me.AmountTextEdit, Me.TaxTextEdit, _
            Me.DiscountTextEdit, Me.QuantityTextEdit2, Me.UnitPriceTextEdit, Me.CodeTextEdit2, Me.RemarksTextEdit, Me.ReferenceTextEdit, _
            Me.SkuTextEdit, Me.BarcodeTextEdit, Me.ColorTextEdit, Me.GetFilterTextEdit, Me.WeightTextEdit, Me.HeightTextEdit, _
            Me.GetSearchTextEdit, Me.DepthTextEdit, Me.LengthTextEdit, Me.CountTextEdit, Me.ContactTextEdit, Me.EmailTextEdit2, _
            Me.CommentMemoEdit, Me.DueDateEdit, Me.TextEdit49, Me.WidthTextEdit, Me.ReferenceLabel, Me.ShippingLookUp, _
            Me.NoticeLabel, Me.BillingLookUp, Me.SearchTextEdit, Me.FilterTextEdit, Me.CustomerTextEdit, Me.HelpLabel, _
            Me.SetLabel1, Me.GetTextBox1, Me.GetLabel2, Me.EntryTextEdit, Me.EntryLabel, Me.GetLookUp1, _
            Me.GetSimpleButton1, Me.SimpleButton10, Me.Label41, Me.GetLookUp2, Me.Label42, Me.TextEdit56, _
            Me.InfoLabel01, Me.DatePicker01, Me.LookUpSelector01, Me.InfoLabel02, Me.CheckBox01, Me.ActionButton03, _
            Me.InfoLabel03, Me.SearchSelector01, Me.ActionButton04, Me.FirstCheckEdit, Me.MainSplitContainer, Me.FirstLabel, _
            Me.FirstTextEdit, Me.FirstSimpleButton, Me.SecondTextEdit, Me.SecondLabel, Me.firstLookUpEdit, Me.SecondSimpleButton, _
            Me.ThirdSimpleButton, Me.SecondCheckEdit, Me.FourthSimpleButton, Me.FifthSimpleButton, Me.ThirdCheckEdit, Me.MainCalcEdit, _
            Me.ThirdLabel, Me.SecondLookUpEdit, Me.SixthSimpleButton, Me.thirdTextEdit, Me.FourthLabel, Me.TitleLabel, _
            Me.ConfirmButton, Me.CodeTextEdit, Me.CodeLabel, Me.NameTextEdit2, Me.NameLabel, Me.DescriptionLabel, _
            Me.CategoryLookUp2, Me.CategoryLabel, Me.DetailsGroup, Me.PriceLabel, Me.PriceTextEdit, Me.QuantityLabel, _
            Me.QuantityTextEdit3, Me.UnitLabel, Me.UnitTextEdit, Me.SupplierLabel, Me.SupplierTextEdit, Me.NotesLabel, _
            Me.NotesGroup, Me.NotesTextEdit, Me.DateLabel, Me.DateTextEdit, Me.TimeLabel, Me.TimeTextEdit, _
            Me.LocationLabel, Me.LocationTextEdit, Me.OwnerLabel, Me.OwnerTextEdit, Me.ContactTextEdit2, Me.ContactLabel, _
            Me.ContactGroup, Me.EmailLabel, Me.EmailTextEdit3, Me.PhoneLabel, Me.PhoneTextEdit, Me.FaxLabel, _
            Me.WebLabel, Me.RegionLookUp, Me.ProductSearchLookUp, Me.GetStartDateEdit, Me.MainLookUp, Me.Label20, _
            Me.SimpleButton02, Me.Label21, Me.SimpleButton03, Me.Label22, Me.TextEdit15, Me.TextEdit16, _
            Me.Label23, Me.TextEdit18, Me.TextEdit19, Me.TimeEdit01, Me.SimpleButton04, Me.Label24, _
            Me.TextEdit20, Me.TextEdit21, Me.Label25, Me.TextEdit22, Me.Label26, Me.Label27, _
            Me.GetLanguageLookUp, Me.TextEdit23, Me.SimpleButton05, Me.GetLoggingCheck, Me.GetTrackingCheck, Me.Label28, _
            Me.GetThemeLookUp, Me.Label29, Me.Label30, Me.Label31, Me.TextEdit24, Me.TextEdit25, _
            Me.TextEdit26, Me.TextEdit27, Me.MemoEdit01, Me.SimpleButton06, Me.SimpleButton07, Me.Label33, _
            Me.DetailLookUp, Me.Label34, Me.GetCategoryLookUp, Me.Label35, Me.TextEdit28, Me.TextEdit29, _
            Me.TextEdit30, Me.TextEdit31, Me.TextEdit32, Me.TextEdit33, Me.TextEdit34, Me.TextEdit35, _
            Me.TextEdit36, Me.TextEdit37, Me.TextEdit38, Me.TextEdit39, Me.TextEdit40, Me.TextEdit41, _
            Me.TextEdit42, Me.TextEdit44, Me.TextEdit45, Me.TextEdit46, Me.TextEdit47, Me.TextEdit48, _
            Me.MemoExEdit01, Me.DateEdit02, Me.TextEdit50, Me.Label36, Me.LookUp08, Me.Label37, _
            Me.LookUp09, Me.SimpleButton08, Me.TextEdit51, Me.TextEdit52, Me.TextEdit53, Me.Label38, _
            Me.TextEdit54, Me.Label39, Me.TextEdit55, Me.Label40, Me.SimpleButton09, Me.Label43, _
            Me.DateEdit03, Me.SimpleButton11, Me.LookUp12, Me.Label44, Me.CheckEdit03, Me.SimpleButton12, _
            Me.SimpleButton13, Me.Label45, Me.SearchLookUp02, Me.SimpleButton14, Me.CheckEdit04, Me.GridSplitContainer1, _
            Me.Label46, Me.TextEdit57, Me.SimpleButton15, Me.TextEdit58, Me.Label47, Me.SearchLookUp03, _
            Me.SimpleButton16, Me.SimpleButton17, Me.CheckEdit05, Me.SimpleButton18, Me.SimpleButton19, Me.CheckEdit06, _
            Me.CalcEdit01, Me.Label48, Me.SearchLookUp04, Me.SimpleButton20, Me.TextEdit59, Me.Label49, _
            Me.PictureEdit01, Me.Label50, Me.LookUp13, Me.TextEdit60, Me.Label51, Me.LookUp14, _
            Me.SimpleButton21, Me.ComboBox01, Me.CheckEdit07, Me.SimpleButton22, Me.SimpleButton23, Me.SimpleButton24, _
            Me.SimpleButton25, Me.Label52, Me.Label53, Me.TimeEdit02, Me.DateEdit04, Me.MemoEdit02, _
            Me.SimpleButton26, Me.SimpleButton27, Me.Label54, Me.TextEdit61, Me.CheckEdit08, Me.CheckEdit09, _
            Me.Label55, Me.TextEdit62, Me.LookUp15, Me.LookUp16, Me.Label56, Me.Label57, _
            Me.MainGrid, Me.GridControl1, Me.TabControl01, Me.MainTabControl, Me.TabControl012, Me.TabControl02})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Name = "RecordEditForm5"
        Me.ResumeLayout(False)
    End Sub
End Class
