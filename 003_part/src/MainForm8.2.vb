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
        Me.textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me.comboBoxEdit1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.simpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit12 = New DevExpress.XtraEditors.CheckEdit()
        Me.label1 = New System.Windows.Forms.Label()
        Me.textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.label2 = New System.Windows.Forms.Label()
        Me.textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.label3 = New System.Windows.Forms.Label()
        Me.textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.label4 = New System.Windows.Forms.Label()
        Me.textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me.label5 = New System.Windows.Forms.Label()
        Me.textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.label6 = New System.Windows.Forms.Label()
        Me.textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me.label7 = New System.Windows.Forms.Label()
        Me.textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.spinEdit = New DevExpress.XtraEditors.SpinEdit()
        Me.label8 = New System.Windows.Forms.Label()
        Me.tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit12 = New DevExpress.XtraEditors.LookUpEdit()
        Me.checkEdit13 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit14 = New DevExpress.XtraEditors.CheckEdit()
        Me.simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit13 = New DevExpress.XtraEditors.LookUpEdit()
        Me.simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.lookUpEdit14 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.memoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit15 = New DevExpress.XtraEditors.LookUpEdit()
        Me.lookUpEdit16 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.memoEdit2 = New DevExpress.XtraEditors.MemoEdit()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit17 = New DevExpress.XtraEditors.LookUpEdit()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.checkEdit15 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit17 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit18 = New DevExpress.XtraEditors.LookUpEdit()
        Me.label9 = New System.Windows.Forms.Label()
        Me.textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.groupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton11 = New SimpleButton()
        Me.simpleButton12 = New SimpleButton()
        Me.simpleButton13 = New SimpleButton()
        Me.simpleButton14 = New SimpleButton()
        Me.comboBoxEdit2 = New ComboBoxEdit()
        Me.comboBoxEdit3 = New ComboBoxEdit()
        Me.comboBoxEdit4 = New ComboBoxEdit()
        Me.comboBoxEdit5 = New ComboBoxEdit()
        Me.comboBoxEdit6 = New ComboBoxEdit()
        Me.comboBoxEdit7 = New ComboBoxEdit()
        Me.labelControl33 = New LabelControl()
        Me.comboBoxEdit8 = New ComboBoxEdit()
        Me.labelControl34 = New LabelControl()
        Me.simpleButton15 = New SimpleButton()
        Me.checkEdit18 = New CheckEdit()
        Me.checkEdit19 = New CheckEdit()
        Me.checkEdit20 = New CheckEdit()
        Me.checkEdit21 = New CheckEdit()
        Me.checkEdit22 = New CheckEdit()
        Me.checkEdit23 = New CheckEdit()
        Me.labelControl35 = New LabelControl()
        Me.checkEdit24 = New CheckEdit()
        Me.labelControl36 = New LabelControl()
        Me.textEdit25 = New TextEdit()
        Me.textEdit26 = New TextEdit()
        Me.textEdit27 = New TextEdit()
        Me.textEdit28 = New TextEdit()
        Me.textEdit29 = New TextEdit()
        Me.textEdit30 = New TextEdit()
        Me.textEdit31 = New TextEdit()
        Me.linkedItemsBarButton = New BarButtonItem()
        Me.checkEdit25 = New CheckEdit()
        Me.labelControl37 = New LabelControl()
        Me.textEdit32 = New TextEdit()
        Me.checkEdit26 = New CheckEdit()
        Me.simpleButton16 = New SimpleButton()
        Me.simpleButton17 = New SimpleButton()
        Me.simpleButton18 = New SimpleButton()
        Me.simpleButton19 = New SimpleButton()
        Me.simpleButton20 = New SimpleButton()
        Me.simpleButton21 = New SimpleButton()
        Me.simpleButton22 = New SimpleButton()
        Me.simpleButton23 = New SimpleButton()
        Me.textEdit33 = New TextEdit()
        Me.textEdit34 = New TextEdit()
        Me.textEdit35 = New TextEdit()
        Me.textEdit36 = New TextEdit()
        Me.textEdit37 = New TextEdit()
        Me.textEdit38 = New TextEdit()
        Me.textEdit39 = New TextEdit()
        Me.labelControl38 = New LabelControl()
        Me.labelControl39 = New LabelControl()
        Me.checkEdit27 = New CheckEdit()
        Me.simpleButton24 = New SimpleButton()
        Me.simpleButton25 = New SimpleButton()
        Me.checkEdit28 = New CheckEdit()
        Me.checkEdit29 = New CheckEdit()
        Me.simpleButton26 = New SimpleButton()
        Me.simpleButton27 = New SimpleButton()
        Me.simpleButton28 = New SimpleButton()
        Me.simpleButton29 = New SimpleButton()
        Me.labelControl40 = New LabelControl()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl10 = New GroupControl()
        Me.lookUpEdit19 = New LookUpEdit()
        Me.checkEdit30 = New CheckEdit()
        Me.checkEdit31 = New DevExpress.XtraEditors.CheckEdit()
        Me.actionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.nameText = New DevExpress.XtraEditors.TextEdit()
        Me.checkEdit32 = New DevExpress.XtraEditors.CheckEdit()
        Me.categoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit21 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit22 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit23 = New DevExpress.XtraEditors.LookUpEdit()
        Me.commentMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.commentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.dateLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit25 = New DevExpress.XtraEditors.LookUpEdit()
        Me.comboBoxEdit9 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.comboBoxEdit10 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.autoCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit35 = New DevExpress.XtraEditors.CheckEdit()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager()
        Me.OpenButton = New DevExpress.XtraBars.BarButtonItem()
        Me.TopBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.SaveButton = New DevExpress.XtraBars.BarButtonItem()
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
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProductLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ActiveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ApprovedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.EmailTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AddressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StateLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ZipLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImportDialog = New System.Windows.Forms.OpenFileDialog()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.GeneralTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ApplyButton = New DevExpress.XtraBars.BarButtonItem()
        Me.ShowHiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.GroupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me.SortLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdvancedTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ColumnsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ChangedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LockedCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReadOnlyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ReadOnlyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ChannelLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LanguageLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TimeZoneLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeZoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotifyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NotifyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductSearch = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.ProductGrid = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridTab = New DevExpress.XtraTab.XtraTabPage()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ConfirmCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SuspendLayout()
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.TopBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.linkedItemsBarButton, Me.OpenButton, Me.SaveButton, Me.PrintButton, Me.RefreshButton, Me.ExportButton, Me.HelpBarButton, Me.ExitButton, Me.StatusTextItem, Me.UserInfoItem, Me.ApplyButton})
        Me.MainBarManager.Form = Me
        Me.TopBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.linkedItemsBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.OpenButton), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintButton), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportButton), _
            New DevExpress.XtraBars.LinkPersistInfo(Me.HelpBarButton), New DevExpress.XtraBars.LinkPersistInfo(Me.ExitButton), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusTextItem), New DevExpress.XtraBars.LinkPersistInfo(Me.UserInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyButton)})
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Manager = Me.MainBarManager
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Manager = Me.MainBarManager
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Manager = Me.MainBarManager
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Manager = Me.MainBarManager
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.tabPage5, Me.tabPage6, Me.tabPage7, Me.GeneralTab, Me.AdvancedTab, Me.HistoryTab, Me.GridTab})
        Me.textEdit5.Name = "textEdit5"
        Me.labelControl17.Name = "labelControl17"
        Me.checkEdit10.Name = "checkEdit10"
        Me.groupControl7.Name = "groupControl7"
        Me.comboBoxEdit1.Name = "comboBoxEdit1"
        Me.simpleButton2.Name = "simpleButton2"
        Me.textEdit6.Name = "textEdit6"
        Me.labelControl18.Name = "labelControl18"
        Me.labelControl19.Name = "labelControl19"
        Me.checkEdit11.Name = "checkEdit11"
        Me.checkEdit12.Name = "checkEdit12"
        Me.label1.Name = "label1"
        Me.textEdit7.Name = "textEdit7"
        Me.label2.Name = "label2"
        Me.textEdit8.Name = "textEdit8"
        Me.label3.Name = "label3"
        Me.textEdit9.Name = "textEdit9"
        Me.label4.Name = "label4"
        Me.textEdit10.Name = "textEdit10"
        Me.label5.Name = "label5"
        Me.textEdit11.Name = "textEdit11"
        Me.label6.Name = "label6"
        Me.textEdit12.Name = "textEdit12"
        Me.label7.Name = "label7"
        Me.textEdit13.Name = "textEdit13"
        Me.spinEdit.Name = "spinEdit"
        Me.label8.Name = "label8"
        Me.groupControl8.Name = "groupControl8"
        Me.simpleButton3.Name = "simpleButton3"
        Me.textEdit14.Name = "textEdit14"
        Me.labelControl20.Name = "labelControl20"
        Me.lookUpEdit12.Name = "lookUpEdit12"
        Me.checkEdit13.Name = "checkEdit13"
        Me.checkEdit14.Name = "checkEdit14"
        Me.simpleButton4.Name = "simpleButton4"
        Me.textEdit15.Name = "textEdit15"
        Me.labelControl21.Name = "labelControl21"
        Me.labelControl22.Name = "labelControl22"
        Me.labelControl23.Name = "labelControl23"
        Me.lookUpEdit13.Name = "lookUpEdit13"
        Me.simpleButton5.Name = "simpleButton5"
        Me.simpleButton6.Name = "simpleButton6"
        Me.labelControl24.Name = "labelControl24"
        Me.labelControl25.Name = "labelControl25"
        Me.textEdit16.Name = "textEdit16"
        Me.simpleButton7.Name = "simpleButton7"
        Me.lookUpEdit14.Name = "lookUpEdit14"
        Me.labelControl26.Name = "labelControl26"
        Me.labelControl27.Name = "labelControl27"
        Me.memoEdit1.Name = "memoEdit1"
        Me.labelControl28.Name = "labelControl28"
        Me.labelControl29.Name = "labelControl29"
        Me.lookUpEdit15.Name = "lookUpEdit15"
        Me.lookUpEdit16.Name = "lookUpEdit16"
        Me.labelControl30.Name = "labelControl30"
        Me.memoEdit2.Name = "memoEdit2"
        Me.labelControl31.Name = "labelControl31"
        Me.lookUpEdit17.Name = "lookUpEdit17"
        Me.checkEdit15.Name = "checkEdit15"
        Me.checkEdit16.Name = "checkEdit16"
        Me.checkEdit17.Name = "checkEdit17"
        Me.labelControl32.Name = "labelControl32"
        Me.lookUpEdit18.Name = "lookUpEdit18"
        Me.label9.Name = "label9"
        Me.textEdit17.Name = "textEdit17"
        Me.groupControl9.Name = "groupControl9"
        Me.textEdit18.Name = "textEdit18"
        Me.textEdit19.Name = "textEdit19"
        Me.textEdit20.Name = "textEdit20"
        Me.textEdit21.Name = "textEdit21"
        Me.textEdit22.Name = "textEdit22"
        Me.textEdit23.Name = "textEdit23"
        Me.textEdit24.Name = "textEdit24"
        Me.simpleButton8.Name = "simpleButton8"
        Me.simpleButton9.Name = "simpleButton9"
        Me.simpleButton10.Name = "simpleButton10"
        Me.simpleButton11.Name = "simpleButton11"
        Me.simpleButton12.Name = "simpleButton12"
        Me.simpleButton13.Name = "simpleButton13"
        Me.simpleButton14.Name = "simpleButton14"
        Me.comboBoxEdit2.Name = "comboBoxEdit2"
        Me.comboBoxEdit3.Name = "comboBoxEdit3"
        Me.comboBoxEdit4.Name = "comboBoxEdit4"
        Me.comboBoxEdit5.Name = "comboBoxEdit5"
        Me.comboBoxEdit6.Name = "comboBoxEdit6"
        Me.comboBoxEdit7.Name = "comboBoxEdit7"
        Me.labelControl33.Name = "labelControl33"
        Me.comboBoxEdit8.Name = "comboBoxEdit8"
        Me.labelControl34.Name = "labelControl34"
        Me.simpleButton15.Name = "simpleButton15"
        Me.checkEdit18.Name = "checkEdit18"
        Me.checkEdit19.Name = "checkEdit19"
        Me.checkEdit20.Name = "checkEdit20"
        Me.checkEdit21.Name = "checkEdit21"
        Me.checkEdit22.Name = "checkEdit22"
        Me.checkEdit23.Name = "checkEdit23"
        Me.labelControl35.Name = "labelControl35"
        Me.checkEdit24.Name = "checkEdit24"
        Me.labelControl36.Name = "labelControl36"
        Me.textEdit25.Name = "textEdit25"
        Me.textEdit26.Name = "textEdit26"
        Me.textEdit27.Name = "textEdit27"
        Me.textEdit28.Name = "textEdit28"
        Me.textEdit29.Name = "textEdit29"
        Me.textEdit30.Name = "textEdit30"
        Me.textEdit31.Name = "textEdit31"
        Me.checkEdit25.Name = "checkEdit25"
        Me.labelControl37.Name = "labelControl37"
        Me.textEdit32.Name = "textEdit32"
        Me.checkEdit26.Name = "checkEdit26"
        Me.simpleButton16.Name = "simpleButton16"
        Me.simpleButton17.Name = "simpleButton17"
        Me.simpleButton18.Name = "simpleButton18"
        Me.simpleButton19.Name = "simpleButton19"
        Me.simpleButton20.Name = "simpleButton20"
        Me.simpleButton21.Name = "simpleButton21"
        Me.simpleButton22.Name = "simpleButton22"
        Me.simpleButton23.Name = "simpleButton23"
        Me.textEdit33.Name = "textEdit33"
        Me.textEdit34.Name = "textEdit34"
        Me.textEdit35.Name = "textEdit35"
        Me.textEdit36.Name = "textEdit36"
        Me.textEdit37.Name = "textEdit37"
        Me.textEdit38.Name = "textEdit38"
        Me.textEdit39.Name = "textEdit39"
        Me.labelControl38.Name = "labelControl38"
        Me.labelControl39.Name = "labelControl39"
        Me.checkEdit27.Name = "checkEdit27"
        Me.simpleButton24.Name = "simpleButton24"
        Me.simpleButton25.Name = "simpleButton25"
        Me.checkEdit28.Name = "checkEdit28"
        Me.checkEdit29.Name = "checkEdit29"
        Me.simpleButton26.Name = "simpleButton26"
        Me.simpleButton27.Name = "simpleButton27"
        Me.simpleButton28.Name = "simpleButton28"
        Me.simpleButton29.Name = "simpleButton29"
        Me.labelControl40.Name = "labelControl40"
        Me.groupControl10.Name = "groupControl10"
        Me.lookUpEdit19.Name = "lookUpEdit19"
        Me.checkEdit30.Name = "checkEdit30"
        Me.checkEdit31.Name = "checkEdit31"
        Me.actionButton.Name = "actionButton"
        Me.labelControl41.Name = "labelControl41"
        Me.nameText.Name = "nameText"
        Me.checkEdit32.Name = "checkEdit32"
        Me.categoryLabel.Name = "categoryLabel"
        Me.labelControl44.Name = "labelControl44"
        Me.lookUpEdit21.Name = "lookUpEdit21"
        Me.labelControl45.Name = "labelControl45"
        Me.lookUpEdit22.Name = "lookUpEdit22"
        Me.labelControl46.Name = "labelControl46"
        Me.lookUpEdit23.Name = "lookUpEdit23"
        Me.commentMemo.Name = "commentMemo"
        Me.commentLabel.Name = "commentLabel"
        Me.dateLookup.Name = "dateLookup"
        Me.labelControl49.Name = "labelControl49"
        Me.lookUpEdit25.Name = "lookUpEdit25"
        Me.comboBoxEdit9.Name = "comboBoxEdit9"
        Me.labelControl50.Name = "labelControl50"
        Me.comboBoxEdit10.Name = "comboBoxEdit10"
        Me.autoCheck.Name = "autoCheck"
        Me.checkEdit35.Name = "checkEdit35"
        Me.TitleLabel.Name = "TitleLabel"
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.FilterLabel.Name = "FilterLabel"
        Me.DateLabel.Name = "DateLabel"
        Me.AmountLabel.Name = "AmountLabel"
        Me.NoteLabel.Name = "NoteLabel"
        Me.CustomerLookUp.Name = "CustomerLookUp"
        Me.ProductLookUp.Name = "ProductLookUp"
        Me.CategoryLookUp.Name = "CategoryLookUp"
        Me.RegionLookUp.Name = "RegionLookUp"
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.NameLabel.Name = "NameLabel"
        Me.NameTextBox.Name = "NameTextBox"
        Me.ActiveCheck.Name = "ActiveCheck"
        Me.ApprovedCheck.Name = "ApprovedCheck"
        Me.EmailTextBox.Name = "EmailTextBox"
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.AddressLabel.Name = "AddressLabel"
        Me.CountryLookUp.Name = "CountryLookUp"
        Me.CityLabel.Name = "CityLabel"
        Me.StateLookUp.Name = "StateLookUp"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.FilterGroup.Name = "FilterGroup"
        Me.StatusLookUp.Name = "StatusLookUp"
        Me.ZipLabel.Name = "ZipLabel"
        Me.ShowHiddenCheck.Name = "ShowHiddenCheck"
        Me.GroupControl3.Name = "GroupControl3"
        Me.SortLookUp.Name = "SortLookUp"
        Me.SortLabel.Name = "SortLabel"
        Me.ColumnsGroup.Name = "ColumnsGroup"
        Me.ChangedCheck.Name = "ChangedCheck"
        Me.LockedCheck.Name = "LockedCheck"
        Me.ReadOnlyCheck.Name = "ReadOnlyCheck"
        Me.ReadOnlyLabel.Name = "ReadOnlyLabel"
        Me.ChannelLookUp.Name = "ChannelLookUp"
        Me.LanguageLookUp.Name = "LanguageLookUp"
        Me.LabelControl14.Name = "LabelControl14"
        Me.HistoryGroup.Name = "HistoryGroup"
        Me.TimeZoneLookUp.Name = "TimeZoneLookUp"
        Me.TimeZoneLabel.Name = "TimeZoneLabel"
        Me.NotifyCheck.Name = "NotifyCheck"
        Me.NotifyLabel.Name = "NotifyLabel"
        Me.ProductSearch.Name = "ProductSearch"
        Me.GridGroup.Name = "GridGroup"
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.ConfirmCheck.Name = "ConfirmCheck"
        Me.CloseButton.Name = "CloseButton"
        Me.MainTabs.Name = "MainTabs"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.textEdit5, Me.labelControl17, Me.checkEdit10, Me.groupControl7, Me.comboBoxEdit1, Me.simpleButton2, _
            Me.textEdit6, Me.labelControl18, Me.labelControl19, Me.checkEdit11, Me.checkEdit12, Me.label1, _
            Me.textEdit7, Me.label2, Me.textEdit8, Me.label3, Me.textEdit9, Me.label4, _
            Me.textEdit10, Me.label5, Me.textEdit11, Me.label6, Me.textEdit12, Me.label7, _
            Me.textEdit13, Me.spinEdit, Me.label8, Me.groupControl8, Me.simpleButton3, Me.textEdit14, _
            Me.labelControl20, Me.lookUpEdit12, Me.checkEdit13, Me.checkEdit14, Me.simpleButton4, Me.textEdit15, _
            Me.labelControl21, Me.labelControl22, Me.labelControl23, Me.lookUpEdit13, Me.simpleButton5, Me.simpleButton6, _
            Me.labelControl24, Me.labelControl25, Me.textEdit16, Me.simpleButton7, Me.lookUpEdit14, Me.labelControl26, _
            Me.labelControl27, Me.memoEdit1, Me.labelControl28, Me.labelControl29, Me.lookUpEdit15, Me.lookUpEdit16, _
            Me.labelControl30, Me.memoEdit2, Me.labelControl31, Me.lookUpEdit17, Me.checkEdit15, Me.checkEdit16, _
            Me.checkEdit17, Me.labelControl32, Me.lookUpEdit18, Me.label9, Me.textEdit17, Me.groupControl9, _
            Me.textEdit18, Me.textEdit19, Me.textEdit20, Me.textEdit21, Me.textEdit22, Me.textEdit23, _
            Me.textEdit24, Me.simpleButton8, Me.simpleButton9, Me.simpleButton10, Me.simpleButton11, Me.simpleButton12, _
            Me.simpleButton13, Me.simpleButton14, Me.comboBoxEdit2, Me.comboBoxEdit3, Me.comboBoxEdit4, Me.comboBoxEdit5, _
            Me.comboBoxEdit6, Me.comboBoxEdit7, Me.labelControl33, Me.comboBoxEdit8, Me.labelControl34, Me.simpleButton15, _
            Me.checkEdit18, Me.checkEdit19, Me.checkEdit20, Me.checkEdit21, Me.checkEdit22, Me.checkEdit23, _
            Me.labelControl35, Me.checkEdit24, Me.labelControl36, Me.textEdit25, Me.textEdit26, Me.textEdit27, _
            Me.textEdit28, Me.textEdit29, Me.textEdit30, Me.textEdit31, Me.checkEdit25, Me.labelControl37, _
            Me.textEdit32, Me.checkEdit26, Me.simpleButton16, Me.simpleButton17, Me.simpleButton18, Me.simpleButton19, _
            Me.simpleButton20, Me.simpleButton21, Me.simpleButton22, Me.simpleButton23, Me.textEdit33, Me.textEdit34, _
            Me.textEdit35, Me.textEdit36, Me.textEdit37, Me.textEdit38, Me.textEdit39, Me.labelControl38, _
            Me.labelControl39, Me.checkEdit27, Me.simpleButton24, Me.simpleButton25, Me.checkEdit28, Me.checkEdit29, _
            Me.simpleButton26, Me.simpleButton27, Me.simpleButton28, Me.simpleButton29, Me.labelControl40, Me.groupControl10, _
            Me.lookUpEdit19, Me.checkEdit30, Me.checkEdit31, Me.actionButton, Me.labelControl41, Me.nameText, _
            Me.checkEdit32, Me.categoryLabel, Me.labelControl44, Me.lookUpEdit21, Me.labelControl45, Me.lookUpEdit22, _
            Me.labelControl46, Me.lookUpEdit23, Me.commentMemo, Me.commentLabel, Me.dateLookup, Me.labelControl49, _
            Me.lookUpEdit25, Me.comboBoxEdit9, Me.labelControl50, Me.comboBoxEdit10, Me.autoCheck, Me.checkEdit35, _
            Me.TitleLabel, Me.SearchTextBox, Me.FilterLabel, Me.DateLabel, Me.AmountLabel, Me.NoteLabel, _
            Me.CustomerLookUp, Me.ProductLookUp, Me.CategoryLookUp, Me.RegionLookUp, Me.CodeLabel, Me.CodeTextBox, _
            Me.NameLabel, Me.NameTextBox, Me.ActiveCheck, Me.ApprovedCheck, Me.EmailTextBox, Me.PhoneLabel, _
            Me.AddressLabel, Me.CountryLookUp, Me.CityLabel, Me.StateLookUp, Me.DetailsGroup, Me.FilterGroup, _
            Me.StatusLookUp, Me.ZipLabel, Me.ShowHiddenCheck, Me.GroupControl3, Me.SortLookUp, Me.SortLabel, _
            Me.ColumnsGroup, Me.ChangedCheck, Me.LockedCheck, Me.ReadOnlyCheck, Me.ReadOnlyLabel, Me.ChannelLookUp, _
            Me.LanguageLookUp, Me.LabelControl14, Me.HistoryGroup, Me.TimeZoneLookUp, Me.TimeZoneLabel, Me.NotifyCheck, _
            Me.NotifyLabel, Me.ProductSearch, Me.GridGroup, Me.SelectAllCheck, Me.ConfirmCheck, Me.CloseButton, _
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
