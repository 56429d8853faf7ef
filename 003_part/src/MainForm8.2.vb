Partial Public NotInheritable Class MainForm8
    Inherits DevExpress.XtraEditors.XtraForm

    'Required by the Windows Form Designer
    Dim _SeciliKayitGeldiMi As Boolean
    Dim Tablo1 As DevExpress.XtraGrid.GridControl
    Dim Tablo1View As DevExpress.XtraGrid.Views.Grid.GridView
    Dim SeciliFisNo As String

    Dim prFormName As String = CallerVerifier.GetString2(-1144341627)
    Dim prTable As ProcessingState.ColumnLists = New ProcessingState.ColumnLists

    Dim RecordList As List(Of Control) = New List(Of Control)
    Dim SelectedPageIndex As Integer
    Dim eId As Integer
    Dim OptionList As List(Of String) = New List(Of String)
    Dim SeciliAlan As String

    Sub New(isSecili As Boolean, tabpag As Integer, Optional SecAlan As String = "Id", Optional SId As Integer = 0,
            Optional grid As DevExpress.XtraGrid.GridControl = Nothing,
            Optional view As DevExpress.XtraGrid.Views.Grid.GridView = Nothing,
            Optional FisNo As String = "")

        ' Bu çağrı tasarımcı için gereklidir.
        InitializeComponent()

        ' Grid, view and FisNo are optional, so Tablo1 and Tablo1View may be Nothing and
        ' SeciliFisNo empty.
        Tablo1 = grid
        Tablo1View = view
        SeciliFisNo = FisNo

        _SeciliKayitGeldiMi = isSecili
        SelectedPageIndex = tabpag
        SeciliAlan = SecAlan
        ' Without a selected record, eId stays 0 and SeciliAlan stays "Id".
        eId = SId
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only designer components are released here; the grid and view passed in are not
        ' disposed.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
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
        Me.GetTextEdit01 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetGroupControl68 = New DevExpress.XtraEditors.GroupControl()
        Me.GetUnitCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.simpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit07 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.GetCheckEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheckEdit03 = New DevExpress.XtraEditors.CheckEdit()
        Me.label1 = New System.Windows.Forms.Label()
        Me.GetTextEdit74 = New DevExpress.XtraEditors.TextEdit()
        Me.label2 = New System.Windows.Forms.Label()
        Me.GetTextEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me.label3 = New System.Windows.Forms.Label()
        Me.GetTextEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me.label4 = New System.Windows.Forms.Label()
        Me.GetTextEdit70 = New DevExpress.XtraEditors.TextEdit()
        Me.label5 = New System.Windows.Forms.Label()
        Me.GetTextEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me.label6 = New System.Windows.Forms.Label()
        Me.GetTextEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.label7 = New System.Windows.Forms.Label()
        Me.GetTextEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSpinEdit26 = New DevExpress.XtraEditors.SpinEdit()
        Me.label8 = New System.Windows.Forms.Label()
        Me.tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGroupControl04 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetComboBoxEdit05 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit33 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCheckEdit34 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetOptionCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit65 = New DevExpress.XtraEditors.LookUpEdit()
        Me.simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.GetMemoEdit51 = New DevExpress.XtraEditors.MemoEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.GetEndLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetSecondEndLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.memoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit59 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.GetActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetReverseDeliveryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetActiveCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.GetAmountLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.label9 = New System.Windows.Forms.Label()
        Me.GetTextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.groupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.GetTextEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit75 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFilePathEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFilePathEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetFilePathEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton11 = New SimpleButton()
        Me.simpleButton12 = New SimpleButton()
        Me.simpleButton13 = New SimpleButton()
        Me.simpleButton14 = New SimpleButton()
        Me.GetPrinterCombo2 = New ComboBoxEdit()
        Me.GetPrinterCombo3 = New ComboBoxEdit()
        Me.GetPrinterCombo4 = New ComboBoxEdit()
        Me.GetPrinterCombo5 = New ComboBoxEdit()
        Me.GetPrinterCombo6 = New ComboBoxEdit()
        Me.GetPrinterCombo7 = New ComboBoxEdit()
        Me.labelControl33 = New LabelControl()
        Me.GetPrinterCombo8 = New ComboBoxEdit()
        Me.labelControl34 = New LabelControl()
        Me.simpleButton15 = New SimpleButton()
        Me.GetOptionCheck01 = New CheckEdit()
        Me.GetCheckEdit35 = New CheckEdit()
        Me.GetOptionCheck02 = New CheckEdit()
        Me.GetOptionCheck03 = New CheckEdit()
        Me.GetOptionCheck04 = New CheckEdit()
        Me.GetOptionCheck05 = New CheckEdit()
        Me.labelControl35 = New LabelControl()
        Me.GetOptionCheck06 = New CheckEdit()
        Me.labelControl36 = New LabelControl()
        Me.GetFilePathEdit4 = New TextEdit()
        Me.GetFilePathEdit5 = New TextEdit()
        Me.GetFilePathEdit6 = New TextEdit()
        Me.GetFilePathEdit7 = New TextEdit()
        Me.GetTextEdit46 = New TextEdit()
        Me.GetTextEdit23 = New TextEdit()
        Me.GetTextEdit19 = New TextEdit()
        Me.linkedItemsBarButton = New BarButtonItem()
        Me.GetOptionCheck07 = New CheckEdit()
        Me.labelControl37 = New LabelControl()
        Me.GetChangedOptionEdit = New TextEdit()
        Me.GetOptionCheck08 = New CheckEdit()
        Me.simpleButton16 = New SimpleButton()
        Me.simpleButton17 = New SimpleButton()
        Me.simpleButton18 = New SimpleButton()
        Me.simpleButton19 = New SimpleButton()
        Me.simpleButton20 = New SimpleButton()
        Me.simpleButton21 = New SimpleButton()
        Me.simpleButton22 = New SimpleButton()
        Me.simpleButton23 = New SimpleButton()
        Me.GetModeEdit = New TextEdit()
        Me.textEdit34 = New TextEdit()
        Me.textEdit35 = New TextEdit()
        Me.textEdit36 = New TextEdit()
        Me.textEdit37 = New TextEdit()
        Me.textEdit38 = New TextEdit()
        Me.textEdit39 = New TextEdit()
        Me.labelControl38 = New LabelControl()
        Me.labelControl39 = New LabelControl()
        Me.GetOptionCheck09 = New CheckEdit()
        Me.simpleButton24 = New SimpleButton()
        Me.simpleButton25 = New SimpleButton()
        Me.GetCheckEdit61 = New CheckEdit()
        Me.GetOptionCheck10 = New CheckEdit()
        Me.simpleButton26 = New SimpleButton()
        Me.simpleButton27 = New SimpleButton()
        Me.simpleButton28 = New SimpleButton()
        Me.simpleButton29 = New SimpleButton()
        Me.labelControl40 = New LabelControl()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl10 = New GroupControl()
        Me.GetLookUpEdit55 = New LookUpEdit()
        Me.GetOptionCheck11 = New CheckEdit()
        Me.GetOptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.actionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.nameText = New DevExpress.XtraEditors.TextEdit()
        Me.GetSecondCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit54 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit48 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit41 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCommentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.commentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetDateLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.GetRecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetPriorityCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.comboBoxEdit10 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetAutoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetThirdCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager()
        Me.OpenButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.GetSaveButton2 = New DevExpress.XtraBars.BarButtonItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrintButton = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExportButton = New DevExpress.XtraBars.BarButtonItem()
        Me.HelpBarButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ExitButton = New DevExpress.XtraBars.BarButtonItem()
        Me.EnabledRepoCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.VisibleRepoCheck = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.StatusTextItem = New DevExpress.XtraBars.BarStaticItem()
        Me.UserInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetSearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetProductLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetRegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.GetActiveCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.ApprovedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetEmailTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AddressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetCountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetStateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetStatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ZipLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImportDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GetApplyButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowHiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.GetSortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdvancedTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ColumnsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetChangedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LockedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetReadOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReadOnlyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetChannelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.GetTimeZoneLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotifyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NotifyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductGrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GetGridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GetConfirmCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.linkedItemsBarButton, Me.OpenButton, Me.GetSaveButton2, Me.PrintButton, Me.RefreshButton, Me.ExportButton, Me.HelpBarButton, Me.ExitButton, Me.StatusTextItem, Me.UserInfoItem, Me.GetApplyButton})
        Me.MainBarManager.Form = Me
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.linkedItemsBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenButton), New DevExpress.XtraBars.LinkPersistInfo(Me.GetSaveButton2), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.HelpBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UserInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GetApplyButton)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.MainBarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.MainBarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.MainBarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.MainBarManager
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage5, Me.tabPage6, Me.tabPage7, Me.GeneralTab, Me.AdvancedTab, Me.HistoryTab, Me.GridTab})
        Me.GetTextEdit01.Name = "textEdit5"
        Me.labelControl17.Name = "labelControl17"
        Me.GetCheckEdit11.Name = "checkEdit10"
        Me.GetGroupControl68.Name = "groupControl7"
        Me.GetUnitCombo.Name = "comboBoxEdit1"
        Me.simpleButton2.Name = "simpleButton2"
        Me.GetTextEdit07.Name = "textEdit6"
        Me.labelControl18.Name = "labelControl18"
        Me.labelControl19.Name = "labelControl19"
        Me.GetCheckEdit10.Name = "checkEdit11"
        Me.GetCheckEdit03.Name = "checkEdit12"
        Me.label1.Name = "label1"
        Me.GetTextEdit74.Name = "textEdit7"
        Me.label2.Name = "label2"
        Me.GetTextEdit73.Name = "textEdit8"
        Me.label3.Name = "label3"
        Me.GetTextEdit71.Name = "textEdit9"
        Me.label4.Name = "label4"
        Me.GetTextEdit70.Name = "textEdit10"
        Me.label5.Name = "label5"
        Me.GetTextEdit69.Name = "textEdit11"
        Me.label6.Name = "label6"
        Me.GetTextEdit37.Name = "textEdit12"
        Me.label7.Name = "label7"
        Me.GetTextEdit31.Name = "textEdit13"
        Me.GetSpinEdit26.Name = "spinEdit"
        Me.label8.Name = "label8"
        Me.GetGroupControl04.Name = "groupControl8"
        Me.simpleButton3.Name = "simpleButton3"
        Me.GetComboBoxEdit05.Name = "textEdit14"
        Me.labelControl20.Name = "labelControl20"
        Me.GetLookUpEdit33.Name = "lookUpEdit12"
        Me.GetCheckEdit34.Name = "checkEdit13"
        Me.GetOptionCheck13.Name = "checkEdit14"
        Me.simpleButton4.Name = "simpleButton4"
        Me.GetTextEdit25.Name = "textEdit15"
        Me.labelControl21.Name = "labelControl21"
        Me.labelControl22.Name = "labelControl22"
        Me.labelControl23.Name = "labelControl23"
        Me.GetLookUpEdit65.Name = "lookUpEdit13"
        Me.simpleButton5.Name = "simpleButton5"
        Me.simpleButton6.Name = "simpleButton6"
        Me.labelControl24.Name = "labelControl24"
        Me.labelControl25.Name = "labelControl25"
        Me.GetTextEdit21.Name = "textEdit16"
        Me.simpleButton7.Name = "simpleButton7"
        Me.GetItemLookUp.Name = "lookUpEdit14"
        Me.labelControl26.Name = "labelControl26"
        Me.labelControl27.Name = "labelControl27"
        Me.GetMemoEdit51.Name = "memoEdit1"
        Me.labelControl28.Name = "labelControl28"
        Me.labelControl29.Name = "labelControl29"
        Me.GetEndLookUp.Name = "lookUpEdit15"
        Me.GetSecondEndLookUp.Name = "lookUpEdit16"
        Me.labelControl30.Name = "labelControl30"
        Me.memoEdit2.Name = "memoEdit2"
        Me.labelControl31.Name = "labelControl31"
        Me.GetLookUpEdit59.Name = "lookUpEdit17"
        Me.GetActiveCheck.Name = "checkEdit15"
        Me.GetReverseDeliveryCheck.Name = "checkEdit16"
        Me.GetActiveCheck1.Name = "checkEdit17"
        Me.labelControl32.Name = "labelControl32"
        Me.GetAmountLookUp.Name = "lookUpEdit18"
        Me.label9.Name = "label9"
        Me.GetTextEdit17.Name = "textEdit17"
        Me.groupControl9.Name = "groupControl9"
        Me.GetTextEdit15.Name = "textEdit18"
        Me.GetTextEdit13.Name = "textEdit19"
        Me.GetTextEdit75.Name = "textEdit20"
        Me.GetTextEdit72.Name = "textEdit21"
        Me.GetFilePathEdit1.Name = "textEdit22"
        Me.GetFilePathEdit2.Name = "textEdit23"
        Me.GetFilePathEdit3.Name = "textEdit24"
        Me.simpleButton8.Name = "simpleButton8"
        Me.simpleButton9.Name = "simpleButton9"
        Me.simpleButton10.Name = "simpleButton10"
        Me.simpleButton11.Name = "simpleButton11"
        Me.simpleButton12.Name = "simpleButton12"
        Me.simpleButton13.Name = "simpleButton13"
        Me.simpleButton14.Name = "simpleButton14"
        Me.GetPrinterCombo2.Name = "comboBoxEdit2"
        Me.GetPrinterCombo3.Name = "comboBoxEdit3"
        Me.GetPrinterCombo4.Name = "comboBoxEdit4"
        Me.GetPrinterCombo5.Name = "comboBoxEdit5"
        Me.GetPrinterCombo6.Name = "comboBoxEdit6"
        Me.GetPrinterCombo7.Name = "comboBoxEdit7"
        Me.labelControl33.Name = "labelControl33"
        Me.GetPrinterCombo8.Name = "comboBoxEdit8"
        Me.labelControl34.Name = "labelControl34"
        Me.simpleButton15.Name = "simpleButton15"
        Me.GetOptionCheck01.Name = "checkEdit18"
        Me.GetCheckEdit35.Name = "checkEdit19"
        Me.GetOptionCheck02.Name = "checkEdit20"
        Me.GetOptionCheck03.Name = "checkEdit21"
        Me.GetOptionCheck04.Name = "checkEdit22"
        Me.GetOptionCheck05.Name = "checkEdit23"
        Me.labelControl35.Name = "labelControl35"
        Me.GetOptionCheck06.Name = "checkEdit24"
        Me.labelControl36.Name = "labelControl36"
        Me.GetFilePathEdit4.Name = "textEdit25"
        Me.GetFilePathEdit5.Name = "textEdit26"
        Me.GetFilePathEdit6.Name = "textEdit27"
        Me.GetFilePathEdit7.Name = "textEdit28"
        Me.GetTextEdit46.Name = "textEdit29"
        Me.GetTextEdit23.Name = "textEdit30"
        Me.GetTextEdit19.Name = "textEdit31"
        Me.GetOptionCheck07.Name = "checkEdit25"
        Me.labelControl37.Name = "labelControl37"
        Me.GetChangedOptionEdit.Name = "textEdit32"
        Me.GetOptionCheck08.Name = "checkEdit26"
        Me.simpleButton16.Name = "simpleButton16"
        Me.simpleButton17.Name = "simpleButton17"
        Me.simpleButton18.Name = "simpleButton18"
        Me.simpleButton19.Name = "simpleButton19"
        Me.simpleButton20.Name = "simpleButton20"
        Me.simpleButton21.Name = "simpleButton21"
        Me.simpleButton22.Name = "simpleButton22"
        Me.simpleButton23.Name = "simpleButton23"
        Me.GetModeEdit.Name = "textEdit33"
        Me.textEdit34.Name = "textEdit34"
        Me.textEdit35.Name = "textEdit35"
        Me.textEdit36.Name = "textEdit36"
        Me.textEdit37.Name = "textEdit37"
        Me.textEdit38.Name = "textEdit38"
        Me.textEdit39.Name = "textEdit39"
        Me.labelControl38.Name = "labelControl38"
        Me.labelControl39.Name = "labelControl39"
        Me.GetOptionCheck09.Name = "checkEdit27"
        Me.simpleButton24.Name = "simpleButton24"
        Me.simpleButton25.Name = "simpleButton25"
        Me.GetCheckEdit61.Name = "checkEdit28"
        Me.GetOptionCheck10.Name = "checkEdit29"
        Me.simpleButton26.Name = "simpleButton26"
        Me.simpleButton27.Name = "simpleButton27"
        Me.simpleButton28.Name = "simpleButton28"
        Me.simpleButton29.Name = "simpleButton29"
        Me.labelControl40.Name = "labelControl40"
        Me.groupControl10.Name = "groupControl10"
        Me.GetLookUpEdit55.Name = "lookUpEdit19"
        Me.GetOptionCheck11.Name = "checkEdit30"
        Me.GetOptionCheck12.Name = "checkEdit31"
        Me.actionButton.Name = "actionButton"
        Me.labelControl41.Name = "labelControl41"
        Me.nameText.Name = "nameText"
        Me.GetSecondCheck.Name = "checkEdit32"
        Me.categoryLabel.Name = "categoryLabel"
        Me.labelControl44.Name = "labelControl44"
        Me.GetLookUpEdit54.Name = "lookUpEdit21"
        Me.labelControl45.Name = "labelControl45"
        Me.GetLookUpEdit48.Name = "lookUpEdit22"
        Me.labelControl46.Name = "labelControl46"
        Me.GetLookUpEdit41.Name = "lookUpEdit23"
        Me.GetCommentMemo.Name = "commentMemo"
        Me.commentLabel.Name = "commentLabel"
        Me.GetDateLookup.Name = "dateLookup"
        Me.labelControl49.Name = "labelControl49"
        Me.GetRecordLookUp.Name = "lookUpEdit25"
        Me.GetPriorityCombo.Name = "comboBoxEdit9"
        Me.labelControl50.Name = "labelControl50"
        Me.comboBoxEdit10.Name = "comboBoxEdit10"
        Me.GetAutoCheck.Name = "autoCheck"
        Me.GetThirdCheck.Name = "checkEdit35"
        Me.TitleLabel.Name = "TitleLabel"
        Me.GetSearchTextBox.Name = "SearchTextBox"
        Me.FilterLabel.Name = "FilterLabel"
        Me.DateLabel.Name = "DateLabel"
        Me.AmountLabel.Name = "AmountLabel"
        Me.NoteLabel.Name = "NoteLabel"
        Me.GetCustomerLookUp.Name = "CustomerLookUp"
        Me.GetProductLookUp.Name = "ProductLookUp"
        Me.GetCategoryLookUp.Name = "CategoryLookUp"
        Me.GetRegionLookUp.Name = "RegionLookUp"
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.NameLabel.Name = "NameLabel"
        Me.NameTextBox.Name = "NameTextBox"
        Me.GetActiveCheck2.Name = "ActiveCheck"
        Me.ApprovedCheck.Name = "ApprovedCheck"
        Me.GetEmailTextBox.Name = "EmailTextBox"
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.AddressLabel.Name = "AddressLabel"
        Me.GetCountryLookUp.Name = "CountryLookUp"
        Me.CityLabel.Name = "CityLabel"
        Me.GetStateLookUp.Name = "StateLookUp"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.FilterGroup.Name = "FilterGroup"
        Me.GetStatusLookUp.Name = "StatusLookUp"
        Me.ZipLabel.Name = "ZipLabel"
        Me.ShowHiddenCheck.Name = "ShowHiddenCheck"
        Me.GroupControl3.Name = "GroupControl3"
        Me.GetSortLookUp.Name = "SortLookUp"
        Me.SortLabel.Name = "SortLabel"
        Me.ColumnsGroup.Name = "ColumnsGroup"
        Me.GetChangedCheck.Name = "ChangedCheck"
        Me.LockedCheck.Name = "LockedCheck"
        Me.GetReadOnlyCheck.Name = "ReadOnlyCheck"
        Me.ReadOnlyLabel.Name = "ReadOnlyLabel"
        Me.GetChannelLookUp.Name = "ChannelLookUp"
        Me.GetLanguageLookUp.Name = "LanguageLookUp"
        Me.LabelControl14.Name = "LabelControl14"
        Me.HistoryGroup.Name = "HistoryGroup"
        Me.GetTimeZoneLookUp.Name = "TimeZoneLookUp"
        Me.TimeZoneLabel.Name = "TimeZoneLabel"
        Me.NotifyCheck.Name = "NotifyCheck"
        Me.NotifyLabel.Name = "NotifyLabel"
        Me.ProductSearch.Name = "ProductSearch"
        Me.GetGridGroup.Name = "GridGroup"
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.GetConfirmCheck.Name = "ConfirmCheck"
        Me.CloseButton.Name = "CloseButton"
        Me.MainTabs.Name = "MainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetTextEdit01, Me.labelControl17, Me.GetCheckEdit11, Me.GetGroupControl68, Me.GetUnitCombo, Me.simpleButton2, _
            Me.GetTextEdit07, Me.labelControl18, Me.labelControl19, Me.GetCheckEdit10, Me.GetCheckEdit03, Me.label1, _
            Me.GetTextEdit74, Me.label2, Me.GetTextEdit73, Me.label3, Me.GetTextEdit71, Me.label4, _
            Me.GetTextEdit70, Me.label5, Me.GetTextEdit69, Me.label6, Me.GetTextEdit37, Me.label7, _
            Me.GetTextEdit31, Me.GetSpinEdit26, Me.label8, Me.GetGroupControl04, Me.simpleButton3, Me.GetComboBoxEdit05, _
            Me.labelControl20, Me.GetLookUpEdit33, Me.GetCheckEdit34, Me.GetOptionCheck13, Me.simpleButton4, Me.GetTextEdit25, _
            Me.labelControl21, Me.labelControl22, Me.labelControl23, Me.GetLookUpEdit65, Me.simpleButton5, Me.simpleButton6, _
            Me.labelControl24, Me.labelControl25, Me.GetTextEdit21, Me.simpleButton7, Me.GetItemLookUp, Me.labelControl26, _
            Me.labelControl27, Me.GetMemoEdit51, Me.labelControl28, Me.labelControl29, Me.GetEndLookUp, Me.GetSecondEndLookUp, _
            Me.labelControl30, Me.memoEdit2, Me.labelControl31, Me.GetLookUpEdit59, Me.GetActiveCheck, Me.GetReverseDeliveryCheck, _
            Me.GetActiveCheck1, Me.labelControl32, Me.GetAmountLookUp, Me.label9, Me.GetTextEdit17, Me.groupControl9, _
            Me.GetTextEdit15, Me.GetTextEdit13, Me.GetTextEdit75, Me.GetTextEdit72, Me.GetFilePathEdit1, Me.GetFilePathEdit2, _
            Me.GetFilePathEdit3, Me.simpleButton8, Me.simpleButton9, Me.simpleButton10, Me.simpleButton11, Me.simpleButton12, _
            Me.simpleButton13, Me.simpleButton14, Me.GetPrinterCombo2, Me.GetPrinterCombo3, Me.GetPrinterCombo4, Me.GetPrinterCombo5, _
            Me.GetPrinterCombo6, Me.GetPrinterCombo7, Me.labelControl33, Me.GetPrinterCombo8, Me.labelControl34, Me.simpleButton15, _
            Me.GetOptionCheck01, Me.GetCheckEdit35, Me.GetOptionCheck02, Me.GetOptionCheck03, Me.GetOptionCheck04, Me.GetOptionCheck05, _
            Me.labelControl35, Me.GetOptionCheck06, Me.labelControl36, Me.GetFilePathEdit4, Me.GetFilePathEdit5, Me.GetFilePathEdit6, _
            Me.GetFilePathEdit7, Me.GetTextEdit46, Me.GetTextEdit23, Me.GetTextEdit19, Me.GetOptionCheck07, Me.labelControl37, _
            Me.GetChangedOptionEdit, Me.GetOptionCheck08, Me.simpleButton16, Me.simpleButton17, Me.simpleButton18, Me.simpleButton19, _
            Me.simpleButton20, Me.simpleButton21, Me.simpleButton22, Me.simpleButton23, Me.GetModeEdit, Me.textEdit34, _
            Me.textEdit35, Me.textEdit36, Me.textEdit37, Me.textEdit38, Me.textEdit39, Me.labelControl38, _
            Me.labelControl39, Me.GetOptionCheck09, Me.simpleButton24, Me.simpleButton25, Me.GetCheckEdit61, Me.GetOptionCheck10, _
            Me.simpleButton26, Me.simpleButton27, Me.simpleButton28, Me.simpleButton29, Me.labelControl40, Me.groupControl10, _
            Me.GetLookUpEdit55, Me.GetOptionCheck11, Me.GetOptionCheck12, Me.actionButton, Me.labelControl41, Me.nameText, _
            Me.GetSecondCheck, Me.categoryLabel, Me.labelControl44, Me.GetLookUpEdit54, Me.labelControl45, Me.GetLookUpEdit48, _
            Me.labelControl46, Me.GetLookUpEdit41, Me.GetCommentMemo, Me.commentLabel, Me.GetDateLookup, Me.labelControl49, _
            Me.GetRecordLookUp, Me.GetPriorityCombo, Me.labelControl50, Me.comboBoxEdit10, Me.GetAutoCheck, Me.GetThirdCheck, _
            Me.TitleLabel, Me.GetSearchTextBox, Me.FilterLabel, Me.DateLabel, Me.AmountLabel, Me.NoteLabel, _
            Me.GetCustomerLookUp, Me.GetProductLookUp, Me.GetCategoryLookUp, Me.GetRegionLookUp, Me.CodeLabel, Me.CodeTextBox, _
            Me.NameLabel, Me.NameTextBox, Me.GetActiveCheck2, Me.ApprovedCheck, Me.GetEmailTextBox, Me.PhoneLabel, _
            Me.AddressLabel, Me.GetCountryLookUp, Me.CityLabel, Me.GetStateLookUp, Me.DetailsGroup, Me.FilterGroup, _
            Me.GetStatusLookUp, Me.ZipLabel, Me.ShowHiddenCheck, Me.GroupControl3, Me.GetSortLookUp, Me.SortLabel, _
            Me.ColumnsGroup, Me.GetChangedCheck, Me.LockedCheck, Me.GetReadOnlyCheck, Me.ReadOnlyLabel, Me.GetChannelLookUp, _
            Me.GetLanguageLookUp, Me.LabelControl14, Me.HistoryGroup, Me.GetTimeZoneLookUp, Me.TimeZoneLabel, Me.NotifyCheck, _
            Me.NotifyLabel, Me.ProductSearch, Me.GetGridGroup, Me.SelectAllCheck, Me.GetConfirmCheck, Me.CloseButton, _
            Me.MainTabs})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me.TopDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Name = "MainForm8"
        Me.ResumeLayout(False)
    End Sub
End Class
