Partial Public NotInheritable Class SettingsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    Private _components As System.ComponentModel.IContainer
    Private _lookUpEditItem1 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem2 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem3 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem4 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem5 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem6 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem7 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem8 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem9 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem10 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _lookUpEditItem11 As New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
    Private _comboBoxItem As New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(disposing As Boolean)
        If disposing AndAlso _components IsNot Nothing Then _components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ' No piece holds the designer's layout of this form: these are the controls its code uses, the
    ' bar items on the first bar, and the other controls in one scrolling panel.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.LimitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.VisibleCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ActiveCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ConditionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.MinimumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.MaximumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.StepSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.NoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ReadOnlyCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SortLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.HistoryCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LogCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LogGrid = New DevExpress.XtraGrid.GridControl()
        Me.LogGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ExportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PreviewCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewGrid = New DevExpress.XtraGrid.GridControl()
        Me.PreviewGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.InputText01 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText02 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText03 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText05 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText06 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText07 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText08 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText09 = New DevExpress.XtraEditors.TextEdit()
        Me.OptionCheck01 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck03 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck04 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck05 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck07 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid01 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout01 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck08 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid02 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout03 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck09 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid03 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout04 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid04 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout05 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.InputText12 = New DevExpress.XtraEditors.TextEdit()
        Me.LookupChoice01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookupChoice02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck14 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck15 = New DevExpress.XtraEditors.CheckEdit()
        Me._tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me._tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me._textEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me._lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me._gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit9 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.chkGalyaKesuyLakuach = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGalyaTsegBiklaVeDelivery = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGalyaBriut = New DevExpress.XtraEditors.CheckEdit()
        Me.chkGalyaTafrit = New DevExpress.XtraEditors.CheckEdit()
        Me.clpColorPakingSlip = New DevExpress.XtraEditors.ColorEdit()
        Me.clpColorPakingSlipHazmana = New DevExpress.XtraEditors.ColorEdit()
        Me.clpColrTableHeaderHashbanit = New DevExpress.XtraEditors.ColorEdit()
        Me.cmbLetterhead_meduyakBwb = New DevExpress.XtraEditors.TextEdit()
        Me.chkWithGrid = New DevExpress.XtraEditors.CheckEdit()
        Me.chkDividerBarPakingSlip = New DevExpress.XtraEditors.CheckEdit()
        Me.txt_FileName_Letter_BarkodMeduyak = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileName_Letter_MeduyakElement = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileName_Letter_ElementAdvancedHashbonit = New DevExpress.XtraEditors.TextEdit()
        Me.clr_HeaderBgO = New DevExpress.XtraEditors.ColorEdit()
        Me.clr_HeaderBg = New DevExpress.XtraEditors.ColorEdit()
        Me.clr_HeaderBgDark = New DevExpress.XtraEditors.ColorEdit()
        Me.cnt_Codekala_X = New DevExpress.XtraEditors.SpinEdit()
        Me.cnt_Codekala_Y = New DevExpress.XtraEditors.SpinEdit()
        Me.txt_PrinterName_nosaf = New DevExpress.XtraEditors.TextEdit()
        Me.Nm_AphyonKartoletMashloach_B = New DevExpress.XtraEditors.SpinEdit()
        Me.Nm_AphyonKartoletMashloach_W = New DevExpress.XtraEditors.SpinEdit()
        Me.chkKatalogit = New DevExpress.XtraEditors.CheckEdit()
        Me.btnLetterheadPath_MeduyakBwb = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnLetterHead_kartotaktMlay = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnLetterHead_kartissPeilutMnhliTlm = New DevExpress.XtraEditors.LookUpEdit()
        Me.btnLetterHead_hornatTshlomim = New DevExpress.XtraEditors.LookUpEdit()
        Me.chkLetterHead_OnlyKubeteret_DefaultValue = New DevExpress.XtraEditors.CheckEdit()
        Me.txt_FileName_Letter_HorAvodot = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileName_Letter_HorAvodotKniya = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileName_Letter_HashbonitMas_EtcMasofetPeraty = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me._lookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.nm_num_Files_GalyaTompsonAitur = New DevExpress.XtraEditors.SpinEdit()
        Me._checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileName_Lables_ProductNamePerty = New DevExpress.XtraEditors.TextEdit()
        Me.chk_TomsonLbl_tochenMutam = New DevExpress.XtraEditors.CheckEdit()
        Me.txt_Lables_MutamPriceEnglishCat = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me._checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNoAssaf = New DevExpress.XtraEditors.CheckEdit()
        Me._spinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me.txt_Price_Hashbshb1 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me._memoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me._textEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me._lookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me.chkAddPriceListToProductTemp = New DevExpress.XtraEditors.CheckEdit()
        Me._lookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me._lookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._searchLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me._textEdit10 = New DevExpress.XtraEditors.TextEdit()
        Me._checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_TardesFilename1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_TardesFilename2 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit152 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit16 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit14 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit12 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit172 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit112 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_TochnitSachar = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit132 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit122 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_PekudatHzmnaZarat = New DevExpress.XtraEditors.TextEdit()
        Me.txt_FileoutBarcodPointer = New DevExpress.XtraEditors.TextEdit()
        Me.txt_TradeShlomPrcnt = New DevExpress.XtraEditors.TextEdit()
        Me.cmb_ElvaMessages = New DevExpress.XtraEditors.LookUpEdit()
        Me.txt_MessDefault_MtzbhvzmnHaklta = New DevExpress.XtraEditors.TextEdit()
        Me.txt_MessDefault_NewProduct = New DevExpress.XtraEditors.TextEdit()
        Me.txt_MailDefault_DepartmentOrder = New DevExpress.XtraEditors.TextEdit()
        Me.txt_MailDefault_LekohotClientAddedByAdmin = New DevExpress.XtraEditors.TextEdit()
        Me.txt_chptrMessage = New DevExpress.XtraEditors.TextEdit()
        Me.GetLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck1 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck4 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck3 = New DevExpress.XtraEditors.CheckEdit()
        Me.chk_UpdatePriceVvhikumEsctKabala = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit8 = New DevExpress.XtraEditors.TextEdit()
        Me.GetCheck7 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck6 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck8 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetCheck9 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetSpin1 = New DevExpress.XtraEditors.SpinEdit()
        Me.GetTextEdit92 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSpin4 = New DevExpress.XtraEditors.SpinEdit()
        Me.GetSpin3 = New DevExpress.XtraEditors.SpinEdit()
        Me.GetSpin2 = New DevExpress.XtraEditors.SpinEdit()
        Me.GetLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit13 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit123 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit11 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit102 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Mail_Subj_paymentOrders = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Mail_Subj_forMovil = New DevExpress.XtraEditors.TextEdit()
        Me.chk_MessageBoxWhenChangePrice = New DevExpress.XtraEditors.CheckEdit()
        Me.txt_bodyPointed1 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_bodyPointed2 = New DevExpress.XtraEditors.TextEdit()
        Me.txt_SickumSyum = New DevExpress.XtraEditors.TextEdit()
        Me.txt_garafHuniaTar = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit15 = New DevExpress.XtraEditors.TextEdit()
        Me.GetTextEdit142 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.GetSpin5 = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPrinterBehtmonaSdirot = New DevExpress.XtraEditors.TextEdit()
        Me.cnt_AnfeytAcountBank = New DevExpress.XtraEditors.SpinEdit()
        Me.txt_Safe_CheckNumber = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Safe_chsn_bank_num = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Safe_chsn_snif_num = New DevExpress.XtraEditors.TextEdit()
        Me.txt_Safe_chsn_play_num = New DevExpress.XtraEditors.TextEdit()
        Me.chk_viewMesAhrontChaim = New DevExpress.XtraEditors.CheckEdit()
        Me.chkNtfcLeads = New DevExpress.XtraEditors.CheckEdit()
        Me.ChkPaymentStatus = New DevExpress.XtraEditors.CheckEdit()
        Me._toggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.AliasTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me._barManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.FolderGridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExtraOptionsEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FolderGrid1 = New DevExpress.XtraGrid.GridControl()
        Me.FolderGrid2 = New DevExpress.XtraGrid.GridControl()
        Me.FolderGrid3 = New DevExpress.XtraGrid.GridControl()
        Me.FolderGridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FolderGridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FolderTextBox = New DevExpress.XtraEditors.TextEdit()
        Me._comboBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GetGrid1 = New DevExpress.XtraGrid.GridControl()
        Me.GetGroup1 = New DevExpress.XtraEditors.GroupControl()
        Me.GetGroup2 = New DevExpress.XtraEditors.GroupControl()
        Me.GetGroupBox3 = New DevExpress.XtraEditors.GroupControl()
        Me._pictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me._barDock1 = New DevExpress.XtraBars.BarDockControl()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SecondFolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SelectedFileEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ServiceAddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SkinComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StatusCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TemplateMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.UserFolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WindowsAuthCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.grcJsNoPesanZzzClosed = New DevExpress.XtraEditors.GroupControl()
        Me.txtWeb = New DevExpress.XtraEditors.TextEdit()
        Me.ItemsGrid.ViewCollection.Add(Me.ItemsGridView)
        If Me.ItemsGrid.MainView Is Nothing Then Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.HistoryGrid.ViewCollection.Add(Me.HistoryGridView)
        If Me.HistoryGrid.MainView Is Nothing Then Me.HistoryGrid.MainView = Me.HistoryGridView
        Me.LogGrid.ViewCollection.Add(Me.LogGridView)
        If Me.LogGrid.MainView Is Nothing Then Me.LogGrid.MainView = Me.LogGridView
        Me.ExportGrid.ViewCollection.Add(Me.ExportGridView)
        If Me.ExportGrid.MainView Is Nothing Then Me.ExportGrid.MainView = Me.ExportGridView
        Me.PreviewGrid.ViewCollection.Add(Me.PreviewGridView)
        If Me.PreviewGrid.MainView Is Nothing Then Me.PreviewGrid.MainView = Me.PreviewGridView
        Me.ResultsGrid01.ViewCollection.Add(Me.GridLayout01)
        If Me.ResultsGrid01.MainView Is Nothing Then Me.ResultsGrid01.MainView = Me.GridLayout01
        Me.ResultsGrid02.ViewCollection.Add(Me.GridLayout03)
        If Me.ResultsGrid02.MainView Is Nothing Then Me.ResultsGrid02.MainView = Me.GridLayout03
        Me.ResultsGrid03.ViewCollection.Add(Me.GridLayout04)
        If Me.ResultsGrid03.MainView Is Nothing Then Me.ResultsGrid03.MainView = Me.GridLayout04
        Me.ResultsGrid04.ViewCollection.Add(Me.GridLayout05)
        If Me.ResultsGrid04.MainView Is Nothing Then Me.ResultsGrid04.MainView = Me.GridLayout05
        Me.GetGrid1.ViewCollection.Add(Me._gridView1)
        Me.GetGrid1.MainView = Me._gridView1
        Me.FolderGrid1.ViewCollection.Add(Me.FolderGridView1)
        Me.FolderGrid1.MainView = Me.FolderGridView1
        Me.FolderGrid2.ViewCollection.Add(Me.FolderGridView2)
        Me.FolderGrid2.MainView = Me.FolderGridView2
        Me.FolderGrid3.ViewCollection.Add(Me.FolderGridView3)
        Me.FolderGrid3.MainView = Me.FolderGridView3
        Me._tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me._tabPage2})
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.NotesMemo, Me.TitleTextBox, Me.DescriptionTextBox, Me.PathTextBox, Me.LimitTextBox, Me.VisibleCheckBox,
            Me.ActiveCheckBox, Me.ItemsGrid, Me.CategoryLookup, Me.QuantitySpin, Me.SearchTextBox, Me.ConditionsGroup,
            Me.MinimumSpin, Me.MaximumSpin, Me.StepSpin, Me.ModeLookup, Me.NoteTextBox, Me.ReadOnlyCheckBox,
            Me.SortLookup, Me.TimeoutSpin, Me.HistoryCheckBox, Me.HistoryGrid, Me.LogCheckBox, Me.LogGrid,
            Me.ExportCheckBox, Me.ExportGrid, Me.PreviewCheckBox, Me.PreviewGrid, Me.InputText01, Me.InputText02,
            Me.InputText03, Me.InputText05, Me.InputText06, Me.InputText07, Me.InputText08, Me.InputText09,
            Me.OptionCheck01, Me.OptionCheck02, Me.OptionCheck03, Me.OptionCheck04, Me.OptionCheck05, Me.OptionCheck06,
            Me.OptionCheck07, Me.ResultsGrid01, Me.OptionCheck08, Me.ResultsGrid02, Me.OptionCheck09, Me.ResultsGrid03,
            Me.OptionCheck10, Me.ResultsGrid04, Me.OptionCheck11, Me.OptionCheck12, Me.InputText12, Me.LookupChoice01,
            Me.LookupChoice02, Me.OptionCheck13, Me.OptionCheck14, Me.OptionCheck15, Me._tabControl1, Me._textEdit7,
            Me._lookUpEdit5, Me._lookUpEdit6, Me._lookUpEdit7, Me._lookUpEdit8, Me._lookUpEdit9, Me._textEdit52,
            Me._textEdit62})
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.chkGalyaKesuyLakuach, Me.chkGalyaTsegBiklaVeDelivery, Me.chkGalyaBriut, Me.chkGalyaTafrit, Me.clpColorPakingSlip, Me.clpColorPakingSlipHazmana,
            Me.clpColrTableHeaderHashbanit, Me.cmbLetterhead_meduyakBwb, Me.chkWithGrid, Me.chkDividerBarPakingSlip, Me.txt_FileName_Letter_BarkodMeduyak, Me.txt_FileName_Letter_MeduyakElement,
            Me.txt_FileName_Letter_ElementAdvancedHashbonit, Me.clr_HeaderBgO, Me.clr_HeaderBg, Me.clr_HeaderBgDark, Me.cnt_Codekala_X, Me.cnt_Codekala_Y,
            Me.txt_PrinterName_nosaf, Me.Nm_AphyonKartoletMashloach_B, Me.Nm_AphyonKartoletMashloach_W, Me.chkKatalogit, Me.btnLetterheadPath_MeduyakBwb, Me.btnLetterHead_kartotaktMlay,
            Me.btnLetterHead_kartissPeilutMnhliTlm, Me.btnLetterHead_hornatTshlomim, Me.chkLetterHead_OnlyKubeteret_DefaultValue, Me.txt_FileName_Letter_HorAvodot, Me.txt_FileName_Letter_HorAvodotKniya, Me.txt_FileName_Letter_HashbonitMas_EtcMasofetPeraty,
            Me._textEdit1, Me._checkEdit1, Me._lookUpEdit1, Me._textEdit22, Me.nm_num_Files_GalyaTompsonAitur, Me._checkEdit3,
            Me.GetTextEdit52, Me.GetTextEdit62, Me.GetTextEdit7, Me.txt_FileName_Lables_ProductNamePerty, Me.chk_TomsonLbl_tochenMutam, Me.txt_Lables_MutamPriceEnglishCat,
            Me._textEdit72, Me._checkEdit2, Me.chkNoAssaf, Me._spinEdit2, Me.txt_Price_Hashbshb1, Me._textEdit32,
            Me._memoEdit1, Me._textEdit9, Me._lookUpEdit2, Me._checkEdit5, Me._checkEdit6, Me.chkAddPriceListToProductTemp,
            Me._lookUpEdit4, Me._lookUpEdit3, Me._searchLookUpEdit1, Me._textEdit10, Me._checkEdit7, Me._textEdit6,
            Me.txt_TardesFilename1, Me.txt_TardesFilename2, Me._textEdit3, Me._textEdit2, Me.GetTextEdit152, Me._textEdit16,
            Me._textEdit14, Me._textEdit12, Me._textEdit5, Me.GetTextEdit172, Me.GetTextEdit112, Me.txt_TochnitSachar,
            Me.GetTextEdit132, Me.GetTextEdit122, Me.txt_PekudatHzmnaZarat, Me.txt_FileoutBarcodPointer, Me.txt_TradeShlomPrcnt, Me.cmb_ElvaMessages,
            Me.txt_MessDefault_MtzbhvzmnHaklta, Me.txt_MessDefault_NewProduct, Me.txt_MailDefault_DepartmentOrder, Me.txt_MailDefault_LekohotClientAddedByAdmin, Me.txt_chptrMessage, Me.GetLookUp1,
            Me.GetLookUp2, Me.GetCheck2, Me.GetCheck1, Me.GetCheck4, Me.GetCheck3, Me.chk_UpdatePriceVvhikumEsctKabala,
            Me._textEdit8, Me.GetCheck7, Me.GetCheck6, Me.GetCheck8, Me.GetCheck9, Me.GetSpin1,
            Me.GetTextEdit92, Me.GetSpin4, Me.GetSpin3, Me.GetSpin2, Me.GetLookUp3, Me._textEdit13,
            Me.GetTextEdit123, Me._textEdit11, Me.GetTextEdit102, Me.txt_Mail_Subj_paymentOrders, Me.txt_Mail_Subj_forMovil, Me.chk_MessageBoxWhenChangePrice,
            Me.txt_bodyPointed1, Me.txt_bodyPointed2, Me.txt_SickumSyum, Me.txt_garafHuniaTar, Me._textEdit15, Me.GetTextEdit142,
            Me._textEdit17, Me.GetSpin5, Me.txtPrinterBehtmonaSdirot, Me.cnt_AnfeytAcountBank, Me.txt_Safe_CheckNumber, Me.txt_Safe_chsn_bank_num,
            Me.txt_Safe_chsn_snif_num, Me.txt_Safe_chsn_play_num, Me.chk_viewMesAhrontChaim, Me.chkNtfcLeads, Me.ChkPaymentStatus, Me._toggleSwitch1,
            Me.AliasTextBox, Me.AutoSaveCheck, Me.ExtraOptionsEdit, Me.FolderEdit, Me.FolderGrid1, Me.FolderGrid2,
            Me.FolderGrid3, Me.FolderTextBox, Me._comboBox1, Me.GetGrid1, Me.GetGroup1, Me.GetGroup2,
            Me.GetGroupBox3, Me._pictureEdit1, Me.PasswordEdit, Me.SecondFolderEdit, Me.SelectedFileEdit, Me.ServiceAddressEdit,
            Me.SkinComboBox, Me.StatusCheck, Me.TemplateMemo, Me.UserFolderEdit, Me.WindowsAuthCheck, Me.grcJsNoPesanZzzClosed,
            Me.txtWeb})
        Me.Controls.Add(layout)
        ' The save and close handlers have no Handles clause: the bar items call them.
        Me._bar1 = New DevExpress.XtraBars.Bar()
        Me._barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me._barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._bar1})
        Me._barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me._barButtonItem1, Me._barButtonItem2})
        Me._bar1.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me._barButtonItem1, Me._barButtonItem2})
        AddHandler Me._barButtonItem1.ItemClick, AddressOf OnStartupItemClick
        AddHandler Me._barButtonItem2.ItemClick, AddressOf CloseWindow
        Me._barDock1.Dock = System.Windows.Forms.DockStyle.Top
        Me._barManager1.DockControls.Add(Me._barDock1)
        Me.Controls.Add(Me._barDock1)
        Me.ClientSize = New System.Drawing.Size(800, 600)
        Me._barManager1.Form = Me
    End Sub
End Class
