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

    ''' <summary>
    ''' The designer's layout for this form is not in the source, only its control fields. This
    ''' creates every declared control in the plainest layout that shows it: bars and bar items on
    ''' the first bar manager, tab pages on their tab control, each grid view in its grid, menu
    ''' items in their context menu, and the other controls in one scrolling flow panel.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.GetTextEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetCheck2 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl15 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit()
        Me.groupControl9 = New DevExpress.XtraEditors.GroupControl()
        Me.label11 = New Label()
        Me.GetTextEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me.label12 = New Label()
        Me.spinEdit5 = New DevExpress.XtraEditors.SpinEdit()
        Me.checkEdit10 = New DevExpress.XtraEditors.CheckEdit()
        Me.barButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.GetTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl10 = New DevExpress.XtraEditors.GroupControl()
        Me.simpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.GetMemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.GetTextEdit172 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl17 = New DevExpress.XtraEditors.LabelControl()
        Me.label13 = New Label()
        Me.spinEdit6 = New DevExpress.XtraEditors.SpinEdit()
        Me.PasswordEdit = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl18 = New DevExpress.XtraEditors.LabelControl()
        Me.label14 = New Label()
        Me.simpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.tabPage4 = New DevExpress.XtraTab.XtraTabPage()
        Me.checkEdit11 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl11 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl19 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl20 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit7 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl21 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit12 = New DevExpress.XtraEditors.CheckEdit()
        Me.GetTextEdit9 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl22 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.GetTextEdit142 = New DevExpress.XtraEditors.TextEdit()
        Me.spinEdit7 = New DevExpress.XtraEditors.SpinEdit()
        Me.simpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.GetTextEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl24 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit()
        Me.checkEdit13 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit14 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl12 = New DevExpress.XtraEditors.GroupControl()
        Me.searchLookUpEdit1 = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.gridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.labelControl25 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl26 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit7 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit8 = New DevExpress.XtraEditors.LookUpEdit()
        Me.GetTextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl28 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.checkEdit15 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl13 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl29 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl30 = New DevExpress.XtraEditors.LabelControl()
        Me.labelControl31 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit17 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit18 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit19 = New DevExpress.XtraEditors.TextEdit()
        Me.textEdit20 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl32 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit21 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl33 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit22 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl14 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit23 = New DevExpress.XtraEditors.TextEdit()
        Me.pictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.simpleButton10 = New DevExpress.XtraEditors.SimpleButton()
        Me.textEdit24 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl35 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit25 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl36 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit26 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl37 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit27 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl38 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit28 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl39 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit29 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl40 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage7 = New DevExpress.XtraTab.XtraTabPage()
        Me.gridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.grdViewGaliyaKamutMutamAvour = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.labelControl41 = New DevExpress.XtraEditors.LabelControl()
        Me.tabPage8 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl15 = New DevExpress.XtraEditors.GroupControl()
        Me.labelControl42 = New DevExpress.XtraEditors.LabelControl()
        Me.lookUpEdit9 = New DevExpress.XtraEditors.LookUpEdit()
        Me.checkEdit16 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit17 = New DevExpress.XtraEditors.CheckEdit()
        Me.groupControl16 = New DevExpress.XtraEditors.GroupControl()
        Me.checkEdit18 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit19 = New DevExpress.XtraEditors.CheckEdit()
        Me.labelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.GetSearchLookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.simpleButton11 = New DevExpress.XtraEditors.SimpleButton()
        Me.simpleButton12 = New DevExpress.XtraEditors.SimpleButton()
        Me.comboBox2 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.labelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit30 = New DevExpress.XtraEditors.TextEdit()
        Me.simpleButton13 = New DevExpress.XtraEditors.SimpleButton()
        Me.checkEdit20 = New DevExpress.XtraEditors.CheckEdit()
        Me.tabPage9 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl17 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit31 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl45 = New DevExpress.XtraEditors.LabelControl()
        Me.checkEdit21 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit22 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit23 = New DevExpress.XtraEditors.CheckEdit()
        Me.checkEdit24 = New DevExpress.XtraEditors.CheckEdit()
        Me.label15 = New System.Windows.Forms.Label()
        Me.label16 = New System.Windows.Forms.Label()
        Me.spinEdit8 = New DevExpress.XtraEditors.SpinEdit()
        Me.groupControl18 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit32 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl46 = New DevExpress.XtraEditors.LabelControl()
        Me.spinEdit9 = New DevExpress.XtraEditors.SpinEdit()
        Me.label17 = New System.Windows.Forms.Label()
        Me.spinEdit10 = New DevExpress.XtraEditors.SpinEdit()
        Me.label18 = New System.Windows.Forms.Label()
        Me.spinEdit11 = New DevExpress.XtraEditors.SpinEdit()
        Me.label19 = New System.Windows.Forms.Label()
        Me.GetLookUp2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.labelControl47 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl19 = New DevExpress.XtraEditors.GroupControl()
        Me.spinEdit12 = New DevExpress.XtraEditors.SpinEdit()
        Me.label20 = New System.Windows.Forms.Label()
        Me.tabPage10 = New DevExpress.XtraTab.XtraTabPage()
        Me.groupControl20 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit33 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl48 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit34 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl49 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit35 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl50 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit36 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl51 = New DevExpress.XtraEditors.LabelControl()
        Me.groupControl21 = New DevExpress.XtraEditors.GroupControl()
        Me.textEdit37 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl52 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit38 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl53 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit39 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl54 = New DevExpress.XtraEditors.LabelControl()
        Me.simpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.labelControl55 = New DevExpress.XtraEditors.LabelControl()
        Me.textEdit40 = New DevExpress.XtraEditors.TextEdit()
        Me.labelControl56 = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TimeoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EnabledCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.DescriptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DescriptionTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LimitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LimitTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VisibleCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.RequiredCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ActiveCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemsGrid = New DevExpress.XtraGrid.GridControl()
        Me.ItemsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.SearchTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UnitLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConditionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New System.Windows.Forms.Label()
        Me.MinimumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.ScheduleGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CodeTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaximumSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.MaximumLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StepSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.StepLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ModeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NoteTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReadOnlyCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SortLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.AdvancedGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryLabel = New System.Windows.Forms.Label()
        Me.TimeoutSpin = New DevExpress.XtraEditors.SpinEdit()
        Me.DetailsTabPage = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HistoryCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LogGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.LogGrid = New DevExpress.XtraGrid.GridControl()
        Me.LogGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExportCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ExportGrid = New DevExpress.XtraGrid.GridControl()
        Me.ExportGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PreviewGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PreviewCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewGrid = New DevExpress.XtraGrid.GridControl()
        Me.PreviewGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CaptionLabel01 = New DevExpress.XtraEditors.LabelControl()
        Me.SectionGroup01 = New DevExpress.XtraEditors.GroupControl()
        Me.CaptionLabel02 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText01 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel03 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText02 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel04 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText03 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel05 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText04 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel06 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText05 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel07 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText06 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel08 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText07 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel09 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText08 = New DevExpress.XtraEditors.TextEdit()
        Me.SectionGroup02 = New DevExpress.XtraEditors.GroupControl()
        Me.CaptionLabel10 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText09 = New DevExpress.XtraEditors.TextEdit()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionCheck01 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck02 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck03 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck04 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck05 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck06 = New DevExpress.XtraEditors.CheckEdit()
        Me.CaptionLabel11 = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.LabelControl107 = New DevExpress.XtraEditors.LabelControl()
        Me.SectionGroup03 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck07 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid01 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout01 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridLayout02 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SectionGroup04 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck08 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid02 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout03 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SectionGroup05 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck09 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid03 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout04 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SectionGroup06 = New DevExpress.XtraEditors.GroupControl()
        Me.OptionCheck10 = New DevExpress.XtraEditors.CheckEdit()
        Me.ResultsGrid04 = New DevExpress.XtraGrid.GridControl()
        Me.GridLayout05 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.OptionCheck11 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck12 = New DevExpress.XtraEditors.CheckEdit()
        Me.CaptionLabel13 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_montant_r = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel14 = New DevExpress.XtraEditors.LabelControl()
        Me.InputText11 = New DevExpress.XtraEditors.TextEdit()
        Me.InputText12 = New DevExpress.XtraEditors.TextEdit()
        Me.CaptionLabel15 = New DevExpress.XtraEditors.LabelControl()
        Me.SectionGroup07 = New DevExpress.XtraEditors.GroupControl()
        Me.LookupChoice01 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CaptionLabel16 = New DevExpress.XtraEditors.LabelControl()
        Me.LookupChoice02 = New DevExpress.XtraEditors.LookUpEdit()
        Me.CaptionLabel17 = New DevExpress.XtraEditors.LabelControl()
        Me.OptionCheck13 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck14 = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionCheck15 = New DevExpress.XtraEditors.CheckEdit()
        Me._tabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me._tabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me._groupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit2 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit3 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit4 = New DevExpress.XtraEditors.CheckEdit()
        Me._colorEdit1 = New DevExpress.XtraEditors.ColorEdit()
        Me._label1 = New System.Windows.Forms.Label()
        Me._colorEdit2 = New DevExpress.XtraEditors.ColorEdit()
        Me._label2 = New System.Windows.Forms.Label()
        Me._groupControl2 = New DevExpress.XtraEditors.GroupControl()
        Me._colorEdit3 = New DevExpress.XtraEditors.ColorEdit()
        Me._label3 = New System.Windows.Forms.Label()
        Me._groupControl3 = New DevExpress.XtraEditors.GroupControl()
        Me._barManager1 = New DevExpress.XtraBars.BarManager()
        Me._bar1 = New DevExpress.XtraBars.Bar()
        Me._bar2 = New DevExpress.XtraBars.Bar()
        Me._bar3 = New DevExpress.XtraBars.Bar()
        Me._barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me._barButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me._barDock1 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock2 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock3 = New DevExpress.XtraBars.BarDockControl()
        Me._barDock4 = New DevExpress.XtraBars.BarDockControl()
        Me._labelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me._checkEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit6 = New DevExpress.XtraEditors.CheckEdit()
        Me._comboBox1 = New DevExpress.XtraEditors.ComboBoxEdit()
        Me._groupControl4 = New DevExpress.XtraEditors.GroupControl()
        Me._textEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me._tabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me._groupControl5 = New DevExpress.XtraEditors.GroupControl()
        Me._colorEdit4 = New DevExpress.XtraEditors.ColorEdit()
        Me._label4 = New System.Windows.Forms.Label()
        Me._colorEdit5 = New DevExpress.XtraEditors.ColorEdit()
        Me._label5 = New System.Windows.Forms.Label()
        Me._colorEdit6 = New DevExpress.XtraEditors.ColorEdit()
        Me._label6 = New System.Windows.Forms.Label()
        Me._groupControl6 = New DevExpress.XtraEditors.GroupControl()
        Me._label7 = New System.Windows.Forms.Label()
        Me._spinEdit1 = New DevExpress.XtraEditors.SpinEdit()
        Me._labelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit2 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me._spinEdit2 = New DevExpress.XtraEditors.SpinEdit()
        Me._label8 = New System.Windows.Forms.Label()
        Me._labelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me._groupControl7 = New DevExpress.XtraEditors.GroupControl()
        Me._spinEdit3 = New DevExpress.XtraEditors.SpinEdit()
        Me._label9 = New System.Windows.Forms.Label()
        Me._spinEdit4 = New DevExpress.XtraEditors.SpinEdit()
        Me._label10 = New System.Windows.Forms.Label()
        Me._checkEdit7 = New DevExpress.XtraEditors.CheckEdit()
        Me._groupControl8 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._checkEdit8 = New DevExpress.XtraEditors.CheckEdit()
        Me._labelControl9 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit4 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit5 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit6 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl73 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton22 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl74 = New DevExpress.XtraEditors.LabelControl()
        Me.GetLookUp3 = New DevExpress.XtraEditors.LookUpEdit()
        Me._textEdit49 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl75 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit50 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit51 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl76 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit52 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton23 = New DevExpress.XtraEditors.SimpleButton()
        Me._groupControl31 = New DevExpress.XtraEditors.GroupControl()
        Me._gridControl7 = New DevExpress.XtraGrid.GridControl()
        Me._gridView8 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._checkEdit34 = New DevExpress.XtraEditors.CheckEdit()
        Me._groupControl32 = New DevExpress.XtraEditors.GroupControl()
        Me._label24 = New System.Windows.Forms.Label()
        Me._spinEdit18 = New DevExpress.XtraEditors.SpinEdit()
        Me._groupControl33 = New DevExpress.XtraEditors.GroupControl()
        Me._textEdit53 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl77 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton24 = New DevExpress.XtraEditors.SimpleButton()
        Me._labelControl78 = New DevExpress.XtraEditors.LabelControl()
        Me._memoEdit3 = New DevExpress.XtraEditors.MemoEdit()
        Me._textEdit54 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl79 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit55 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl80 = New DevExpress.XtraEditors.LabelControl()
        Me._simpleButton25 = New DevExpress.XtraEditors.SimpleButton()
        Me._tabPage12 = New DevExpress.XtraTab.XtraTabPage()
        Me._checkEdit35 = New DevExpress.XtraEditors.CheckEdit()
        Me._groupControl34 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl81 = New DevExpress.XtraEditors.LabelControl()
        Me._gridControl8 = New DevExpress.XtraGrid.GridControl()
        Me._gridView9 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._labelControl82 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl35 = New DevExpress.XtraEditors.GroupControl()
        Me._textEdit56 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl83 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl84 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl85 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit57 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl86 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl36 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl87 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl88 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit58 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl89 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl37 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit36 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit59 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl90 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl91 = New DevExpress.XtraEditors.LabelControl()
        Me._labelControl92 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit60 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl93 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl38 = New DevExpress.XtraEditors.GroupControl()
        Me._gridControl9 = New DevExpress.XtraGrid.GridControl()
        Me._gridView10 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridView11 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridView12 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._simpleButton26 = New DevExpress.XtraEditors.SimpleButton()
        Me._groupControl39 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl94 = New DevExpress.XtraEditors.LabelControl()
        Me._toggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch()
        Me._simpleButton27 = New DevExpress.XtraEditors.SimpleButton()
        Me._simpleButton28 = New DevExpress.XtraEditors.SimpleButton()
        Me._simpleButton29 = New DevExpress.XtraEditors.SimpleButton()
        Me._simpleButton30 = New DevExpress.XtraEditors.SimpleButton()
        Me._checkEdit37 = New DevExpress.XtraEditors.CheckEdit()
        Me._textEdit61 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl95 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit62 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl96 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl40 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl97 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit63 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl98 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit64 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl99 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit65 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl100 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit66 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl101 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit67 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl102 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit68 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl103 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit69 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl104 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit70 = New DevExpress.XtraEditors.TextEdit()
        Me._groupControl41 = New DevExpress.XtraEditors.GroupControl()
        Me._labelControl105 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit71 = New DevExpress.XtraEditors.TextEdit()
        Me._simpleButton31 = New DevExpress.XtraEditors.SimpleButton()
        Me._checkEdit38 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit39 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit40 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit41 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit42 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit43 = New DevExpress.XtraEditors.CheckEdit()
        Me._labelControl106 = New DevExpress.XtraEditors.LabelControl()
        Me._tabPage13 = New DevExpress.XtraTab.XtraTabPage()
        Me._groupControl42 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit44 = New DevExpress.XtraEditors.CheckEdit()
        Me._gridControl10 = New DevExpress.XtraGrid.GridControl()
        Me._gridView13 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._gridView14 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._groupControl43 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit45 = New DevExpress.XtraEditors.CheckEdit()
        Me._gridControl11 = New DevExpress.XtraGrid.GridControl()
        Me._gridView15 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._groupControl44 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit46 = New DevExpress.XtraEditors.CheckEdit()
        Me._gridControl12 = New DevExpress.XtraGrid.GridControl()
        Me._gridView16 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._groupControl45 = New DevExpress.XtraEditors.GroupControl()
        Me._checkEdit47 = New DevExpress.XtraEditors.CheckEdit()
        Me._gridControl13 = New DevExpress.XtraGrid.GridControl()
        Me._gridView17 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me._checkEdit48 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit49 = New DevExpress.XtraEditors.CheckEdit()
        Me._labelControl108 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit72 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl109 = New DevExpress.XtraEditors.LabelControl()
        Me._textEdit73 = New DevExpress.XtraEditors.TextEdit()
        Me._textEdit74 = New DevExpress.XtraEditors.TextEdit()
        Me._labelControl110 = New DevExpress.XtraEditors.LabelControl()
        Me._groupControl46 = New DevExpress.XtraEditors.GroupControl()
        Me._lookUpEdit17 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl111 = New DevExpress.XtraEditors.LabelControl()
        Me._lookUpEdit18 = New DevExpress.XtraEditors.LookUpEdit()
        Me._labelControl112 = New DevExpress.XtraEditors.LabelControl()
        Me._checkEdit50 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit51 = New DevExpress.XtraEditors.CheckEdit()
        Me._checkEdit52 = New DevExpress.XtraEditors.CheckEdit()
        Me.SuspendLayout()
        Me._barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me._bar1, Me._bar2, Me._bar3})
        Me._barManager1.DockControls.Add(Me._barDock1)
        Me._barManager1.DockControls.Add(Me._barDock2)
        Me._barManager1.DockControls.Add(Me._barDock3)
        Me._barManager1.DockControls.Add(Me._barDock4)
        Me._barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barButtonItem3, Me._barButtonItem1, Me._barButtonItem2})
        Me._barManager1.Form = Me
        Me._bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me._barButtonItem2)})
        Me._barDock1.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock1.Manager = Me._barManager1
        Me._barDock2.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock2.Manager = Me._barManager1
        Me._barDock3.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock3.Manager = Me._barManager1
        Me._barDock4.Dock = System.Windows.Forms.DockStyle.Top
        Me._barDock4.Manager = Me._barManager1
        Me._tabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.GetTabPage2, Me.tabPage4, Me.tabPage5, Me.tabPage6, Me.tabPage7, Me.tabPage8, Me.tabPage9, Me.tabPage10, Me.DetailsTabPage, Me.DetailsTab, Me._tabPage1, Me._tabPage2, Me._tabPage12, Me._tabPage13})
        Me._gridControl13.MainView = Me.gridView1
        Me.gridView1.GridControl = Me._gridControl13
        Me.gridControl1.MainView = Me.grdViewGaliyaKamutMutamAvour
        Me.grdViewGaliyaKamutMutamAvour.GridControl = Me.gridControl1
        Me.ItemsGrid.MainView = Me.ItemsGridView
        Me.ItemsGridView.GridControl = Me.ItemsGrid
        Me.HistoryGrid.MainView = Me.HistoryGridView
        Me.HistoryGridView.GridControl = Me.HistoryGrid
        Me.LogGrid.MainView = Me.LogGridView
        Me.LogGridView.GridControl = Me.LogGrid
        Me.ExportGrid.MainView = Me.ExportGridView
        Me.ExportGridView.GridControl = Me.ExportGrid
        Me.PreviewGrid.MainView = Me.PreviewGridView
        Me.PreviewGridView.GridControl = Me.PreviewGrid
        Me.ResultsGrid01.MainView = Me.GridLayout01
        Me.GridLayout01.GridControl = Me.ResultsGrid01
        Me.ResultsGrid01.MainView = Me.GridLayout02
        Me.GridLayout02.GridControl = Me.ResultsGrid01
        Me.ResultsGrid02.MainView = Me.GridLayout03
        Me.GridLayout03.GridControl = Me.ResultsGrid02
        Me.ResultsGrid03.MainView = Me.GridLayout04
        Me.GridLayout04.GridControl = Me.ResultsGrid03
        Me.ResultsGrid04.MainView = Me.GridLayout05
        Me.GridLayout05.GridControl = Me.ResultsGrid04
        Me._gridControl7.MainView = Me._gridView8
        Me._gridView8.GridControl = Me._gridControl7
        Me._gridControl8.MainView = Me._gridView9
        Me._gridView9.GridControl = Me._gridControl8
        Me._gridControl9.MainView = Me._gridView10
        Me._gridView10.GridControl = Me._gridControl9
        Me._gridControl9.MainView = Me._gridView11
        Me._gridView11.GridControl = Me._gridControl9
        Me._gridControl9.MainView = Me._gridView12
        Me._gridView12.GridControl = Me._gridControl9
        Me._gridControl10.MainView = Me._gridView13
        Me._gridView13.GridControl = Me._gridControl10
        Me._gridControl10.MainView = Me._gridView14
        Me._gridView14.GridControl = Me._gridControl10
        Me._gridControl11.MainView = Me._gridView15
        Me._gridView15.GridControl = Me._gridControl11
        Me._gridControl12.MainView = Me._gridView16
        Me._gridView16.GridControl = Me._gridControl12
        Me._gridControl13.MainView = Me._gridView17
        Me._gridView17.GridControl = Me._gridControl13
        Me.GetTextEdit72.Name = "textEdit7"
        Me.simpleButton5.Name = "simpleButton5"
        Me.GetCheck2.Name = "checkEdit9"
        Me.labelControl15.Name = "labelControl15"
        Me.lookUpEdit5.Name = "lookUpEdit5"
        Me.groupControl9.Name = "groupControl9"
        Me.label11.Name = "label11"
        Me.GetTextEdit52.Name = "textEdit8"
        Me.label12.Name = "label12"
        Me.spinEdit5.Name = "spinEdit5"
        Me.checkEdit10.Name = "checkEdit10"
        Me.groupControl10.Name = "groupControl10"
        Me.simpleButton6.Name = "simpleButton6"
        Me.labelControl16.Name = "labelControl16"
        Me.GetMemoEdit1.Name = "memoEdit1"
        Me.GetTextEdit172.Name = "textEdit9"
        Me.labelControl17.Name = "labelControl17"
        Me.label13.Name = "label13"
        Me.spinEdit6.Name = "spinEdit6"
        Me.PasswordEdit.Name = "textEdit10"
        Me.labelControl18.Name = "labelControl18"
        Me.label14.Name = "label14"
        Me.simpleButton7.Name = "simpleButton7"
        Me.checkEdit11.Name = "checkEdit11"
        Me.groupControl11.Name = "groupControl11"
        Me.labelControl19.Name = "labelControl19"
        Me.GetTextEdit62.Name = "textEdit11"
        Me.labelControl20.Name = "labelControl20"
        Me.GetTextEdit7.Name = "textEdit12"
        Me.labelControl21.Name = "labelControl21"
        Me.checkEdit12.Name = "checkEdit12"
        Me.GetTextEdit9.Name = "textEdit13"
        Me.labelControl22.Name = "labelControl22"
        Me.labelControl23.Name = "labelControl23"
        Me.GetTextEdit142.Name = "textEdit14"
        Me.spinEdit7.Name = "spinEdit7"
        Me.simpleButton8.Name = "simpleButton8"
        Me.simpleButton9.Name = "simpleButton9"
        Me.GetTextEdit17.Name = "textEdit15"
        Me.labelControl24.Name = "labelControl24"
        Me.lookUpEdit6.Name = "lookUpEdit6"
        Me.checkEdit13.Name = "checkEdit13"
        Me.checkEdit14.Name = "checkEdit14"
        Me.groupControl12.Name = "groupControl12"
        Me.searchLookUpEdit1.Name = "searchLookUpEdit1"
        Me.labelControl25.Name = "labelControl25"
        Me.labelControl26.Name = "labelControl26"
        Me.lookUpEdit7.Name = "lookUpEdit7"
        Me.labelControl27.Name = "labelControl27"
        Me.lookUpEdit8.Name = "lookUpEdit8"
        Me.GetTextEdit1.Name = "textEdit16"
        Me.labelControl28.Name = "labelControl28"
        Me.checkEdit15.Name = "checkEdit15"
        Me.groupControl13.Name = "groupControl13"
        Me.labelControl29.Name = "labelControl29"
        Me.labelControl30.Name = "labelControl30"
        Me.labelControl31.Name = "labelControl31"
        Me.textEdit17.Name = "textEdit17"
        Me.textEdit18.Name = "textEdit18"
        Me.textEdit19.Name = "textEdit19"
        Me.textEdit20.Name = "textEdit20"
        Me.labelControl32.Name = "labelControl32"
        Me.textEdit21.Name = "textEdit21"
        Me.labelControl33.Name = "labelControl33"
        Me.textEdit22.Name = "textEdit22"
        Me.labelControl34.Name = "labelControl34"
        Me.groupControl14.Name = "groupControl14"
        Me.textEdit23.Name = "textEdit23"
        Me.pictureEdit1.Name = "pictureEdit1"
        Me.simpleButton10.Name = "simpleButton10"
        Me.textEdit24.Name = "textEdit24"
        Me.labelControl35.Name = "labelControl35"
        Me.textEdit25.Name = "textEdit25"
        Me.labelControl36.Name = "labelControl36"
        Me.textEdit26.Name = "textEdit26"
        Me.labelControl37.Name = "labelControl37"
        Me.textEdit27.Name = "textEdit27"
        Me.labelControl38.Name = "labelControl38"
        Me.textEdit28.Name = "textEdit28"
        Me.labelControl39.Name = "labelControl39"
        Me.textEdit29.Name = "textEdit29"
        Me.labelControl40.Name = "labelControl40"
        Me.labelControl41.Name = "labelControl41"
        Me.groupControl15.Name = "groupControl15"
        Me.labelControl42.Name = "labelControl42"
        Me.lookUpEdit9.Name = "lookUpEdit9"
        Me.checkEdit16.Name = "checkEdit16"
        Me.checkEdit17.Name = "checkEdit17"
        Me.groupControl16.Name = "groupControl16"
        Me.checkEdit18.Name = "checkEdit18"
        Me.checkEdit19.Name = "checkEdit19"
        Me.labelControl43.Name = "labelControl43"
        Me.GetSearchLookUpEdit1.Name = "lookUpEdit10"
        Me.simpleButton11.Name = "simpleButton11"
        Me.simpleButton12.Name = "simpleButton12"
        Me.comboBox2.Name = "comboBox2"
        Me.labelControl44.Name = "labelControl44"
        Me.textEdit30.Name = "textEdit30"
        Me.simpleButton13.Name = "simpleButton13"
        Me.checkEdit20.Name = "checkEdit20"
        Me.groupControl17.Name = "groupControl17"
        Me.textEdit31.Name = "textEdit31"
        Me.labelControl45.Name = "labelControl45"
        Me.checkEdit21.Name = "checkEdit21"
        Me.checkEdit22.Name = "checkEdit22"
        Me.checkEdit23.Name = "checkEdit23"
        Me.checkEdit24.Name = "checkEdit24"
        Me.label15.Name = "label15"
        Me.label16.Name = "label16"
        Me.spinEdit8.Name = "spinEdit8"
        Me.groupControl18.Name = "groupControl18"
        Me.textEdit32.Name = "textEdit32"
        Me.labelControl46.Name = "labelControl46"
        Me.spinEdit9.Name = "spinEdit9"
        Me.label17.Name = "label17"
        Me.spinEdit10.Name = "spinEdit10"
        Me.label18.Name = "label18"
        Me.spinEdit11.Name = "spinEdit11"
        Me.label19.Name = "label19"
        Me.GetLookUp2.Name = "lookUpEdit11"
        Me.labelControl47.Name = "labelControl47"
        Me.groupControl19.Name = "groupControl19"
        Me.spinEdit12.Name = "spinEdit12"
        Me.label20.Name = "label20"
        Me.groupControl20.Name = "groupControl20"
        Me.textEdit33.Name = "textEdit33"
        Me.labelControl48.Name = "labelControl48"
        Me.textEdit34.Name = "textEdit34"
        Me.labelControl49.Name = "labelControl49"
        Me.textEdit35.Name = "textEdit35"
        Me.labelControl50.Name = "labelControl50"
        Me.textEdit36.Name = "textEdit36"
        Me.labelControl51.Name = "labelControl51"
        Me.groupControl21.Name = "groupControl21"
        Me.textEdit37.Name = "textEdit37"
        Me.labelControl52.Name = "labelControl52"
        Me.textEdit38.Name = "textEdit38"
        Me.labelControl53.Name = "labelControl53"
        Me.textEdit39.Name = "textEdit39"
        Me.labelControl54.Name = "labelControl54"
        Me.simpleButton14.Name = "simpleButton14"
        Me.labelControl55.Name = "labelControl55"
        Me.textEdit40.Name = "textEdit40"
        Me.labelControl56.Name = "labelControl56"
        Me.HeaderLabel.Name = "HeaderLabel"
        Me.NotesMemo.Name = "NotesMemo"
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.TimeoutLabel.Name = "TimeoutLabel"
        Me.NameTextBox.Name = "NameTextBox"
        Me.SaveButton.Name = "SaveButton"
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.TitleTextBox.Name = "TitleTextBox"
        Me.CancelButton.Name = "CancelButton"
        Me.EnabledCheckBox.Name = "EnabledCheckBox"
        Me.DescriptionLabel.Name = "DescriptionLabel"
        Me.DescriptionTextBox.Name = "DescriptionTextBox"
        Me.BrowseButton.Name = "BrowseButton"
        Me.PathLabel.Name = "PathLabel"
        Me.PathTextBox.Name = "PathTextBox"
        Me.ResetButton.Name = "ResetButton"
        Me.LimitLabel.Name = "LimitLabel"
        Me.LimitTextBox.Name = "LimitTextBox"
        Me.ApplyButton.Name = "ApplyButton"
        Me.VisibleCheckBox.Name = "VisibleCheckBox"
        Me.RequiredCheckBox.Name = "RequiredCheckBox"
        Me.ActiveCheckBox.Name = "ActiveCheckBox"
        Me.OwnerLabel.Name = "OwnerLabel"
        Me.OpenButton.Name = "OpenButton"
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.FilterLabel.Name = "FilterLabel"
        Me.CategoryLookup.Name = "CategoryLookup"
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.QuantitySpin.Name = "QuantitySpin"
        Me.StatusLabel.Name = "StatusLabel"
        Me.SearchTextBox.Name = "SearchTextBox"
        Me.SearchLabel.Name = "SearchLabel"
        Me.UnitLabel.Name = "UnitLabel"
        Me.GetLookUp1.Name = "UnitLookup"
        Me.ConditionsGroup.Name = "ConditionsGroup"
        Me.HintLabel.Name = "HintLabel"
        Me.MinimumSpin.Name = "MinimumSpin"
        Me.ScheduleGroup.Name = "ScheduleGroup"
        Me.CodeTextBox.Name = "CodeTextBox"
        Me.CodeLabel.Name = "CodeLabel"
        Me.ValueLabel.Name = "ValueLabel"
        Me.MaximumSpin.Name = "MaximumSpin"
        Me.MaximumLabel.Name = "MaximumLabel"
        Me.StepSpin.Name = "StepSpin"
        Me.StepLabel.Name = "StepLabel"
        Me.ModeLookup.Name = "ModeLookup"
        Me.ModeLabel.Name = "ModeLabel"
        Me.NoteTextBox.Name = "NoteTextBox"
        Me.ClearButton.Name = "ClearButton"
        Me.ReadOnlyCheckBox.Name = "ReadOnlyCheckBox"
        Me.SortLabel.Name = "SortLabel"
        Me.SortLookup.Name = "SortLookup"
        Me.AdvancedGroup.Name = "AdvancedGroup"
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.TimeoutSpin.Name = "TimeoutSpin"
        Me.HistoryGroup.Name = "HistoryGroup"
        Me.HistoryCheckBox.Name = "HistoryCheckBox"
        Me.LogGroup.Name = "LogGroup"
        Me.LogCheckBox.Name = "LogCheckBox"
        Me.ExportGroup.Name = "ExportGroup"
        Me.ExportCheckBox.Name = "ExportCheckBox"
        Me.PreviewGroup.Name = "PreviewGroup"
        Me.PreviewCheckBox.Name = "PreviewCheckBox"
        Me.CaptionLabel01.Name = "CaptionLabel01"
        Me.SectionGroup01.Name = "SectionGroup01"
        Me.CaptionLabel02.Name = "CaptionLabel02"
        Me.InputText01.Name = "InputText01"
        Me.CaptionLabel03.Name = "CaptionLabel03"
        Me.InputText02.Name = "InputText02"
        Me.CaptionLabel04.Name = "CaptionLabel04"
        Me.InputText03.Name = "InputText03"
        Me.CaptionLabel05.Name = "CaptionLabel05"
        Me.InputText04.Name = "InputText04"
        Me.CaptionLabel06.Name = "CaptionLabel06"
        Me.InputText05.Name = "InputText05"
        Me.CaptionLabel07.Name = "CaptionLabel07"
        Me.InputText06.Name = "InputText06"
        Me.CaptionLabel08.Name = "CaptionLabel08"
        Me.InputText07.Name = "InputText07"
        Me.CaptionLabel09.Name = "CaptionLabel09"
        Me.InputText08.Name = "InputText08"
        Me.SectionGroup02.Name = "SectionGroup02"
        Me.CaptionLabel10.Name = "CaptionLabel10"
        Me.InputText09.Name = "InputText09"
        Me.ActionButton.Name = "ActionButton"
        Me.OptionCheck01.Name = "OptionCheck01"
        Me.OptionCheck02.Name = "OptionCheck02"
        Me.OptionCheck03.Name = "OptionCheck03"
        Me.OptionCheck04.Name = "OptionCheck04"
        Me.OptionCheck05.Name = "OptionCheck05"
        Me.OptionCheck06.Name = "OptionCheck06"
        Me.CaptionLabel11.Name = "CaptionLabel11"
        Me.LabelControl107.Name = "LabelControl107"
        Me.SectionGroup03.Name = "SectionGroup03"
        Me.OptionCheck07.Name = "OptionCheck07"
        Me.SectionGroup04.Name = "SectionGroup04"
        Me.OptionCheck08.Name = "OptionCheck08"
        Me.SectionGroup05.Name = "SectionGroup05"
        Me.OptionCheck09.Name = "OptionCheck09"
        Me.SectionGroup06.Name = "SectionGroup06"
        Me.OptionCheck10.Name = "OptionCheck10"
        Me.OptionCheck11.Name = "OptionCheck11"
        Me.OptionCheck12.Name = "OptionCheck12"
        Me.CaptionLabel13.Name = "CaptionLabel13"
        Me.txt_montant_r.Name = "txt_montant_r"
        Me.CaptionLabel14.Name = "CaptionLabel14"
        Me.InputText11.Name = "InputText11"
        Me.InputText12.Name = "InputText12"
        Me.CaptionLabel15.Name = "CaptionLabel15"
        Me.SectionGroup07.Name = "SectionGroup07"
        Me.LookupChoice01.Name = "LookupChoice01"
        Me.CaptionLabel16.Name = "CaptionLabel16"
        Me.LookupChoice02.Name = "LookupChoice02"
        Me.CaptionLabel17.Name = "CaptionLabel17"
        Me.OptionCheck13.Name = "OptionCheck13"
        Me.OptionCheck14.Name = "OptionCheck14"
        Me.OptionCheck15.Name = "OptionCheck15"
        Me._groupControl1.Name = "_groupControl1"
        Me._checkEdit1.Name = "_checkEdit1"
        Me._checkEdit2.Name = "_checkEdit2"
        Me._checkEdit3.Name = "_checkEdit3"
        Me._checkEdit4.Name = "_checkEdit4"
        Me._colorEdit1.Name = "_colorEdit1"
        Me._label1.Name = "_label1"
        Me._colorEdit2.Name = "_colorEdit2"
        Me._label2.Name = "_label2"
        Me._groupControl2.Name = "_groupControl2"
        Me._colorEdit3.Name = "_colorEdit3"
        Me._label3.Name = "_label3"
        Me._groupControl3.Name = "_groupControl3"
        Me._labelControl1.Name = "_labelControl1"
        Me._checkEdit5.Name = "_checkEdit5"
        Me._checkEdit6.Name = "_checkEdit6"
        Me._comboBox1.Name = "_comboBox1"
        Me._groupControl4.Name = "_groupControl4"
        Me._textEdit1.Name = "_textEdit1"
        Me._simpleButton1.Name = "_simpleButton1"
        Me._groupControl5.Name = "_groupControl5"
        Me._colorEdit4.Name = "_colorEdit4"
        Me._label4.Name = "_label4"
        Me._colorEdit5.Name = "_colorEdit5"
        Me._label5.Name = "_label5"
        Me._colorEdit6.Name = "_colorEdit6"
        Me._label6.Name = "_label6"
        Me._groupControl6.Name = "_groupControl6"
        Me._label7.Name = "_label7"
        Me._spinEdit1.Name = "_spinEdit1"
        Me._labelControl2.Name = "_labelControl2"
        Me._textEdit2.Name = "_textEdit2"
        Me._simpleButton2.Name = "_simpleButton2"
        Me._labelControl3.Name = "_labelControl3"
        Me._spinEdit2.Name = "_spinEdit2"
        Me._label8.Name = "_label8"
        Me._labelControl4.Name = "_labelControl4"
        Me._textEdit3.Name = "_textEdit3"
        Me._simpleButton3.Name = "_simpleButton3"
        Me._groupControl7.Name = "_groupControl7"
        Me._spinEdit3.Name = "_spinEdit3"
        Me._label9.Name = "_label9"
        Me._spinEdit4.Name = "_spinEdit4"
        Me._label10.Name = "_label10"
        Me._checkEdit7.Name = "_checkEdit7"
        Me._groupControl8.Name = "_groupControl8"
        Me._labelControl5.Name = "_labelControl5"
        Me.GetLookUpEdit1.Name = "_lookUpEdit1"
        Me._labelControl6.Name = "_labelControl6"
        Me.GetLookUpEdit2.Name = "_lookUpEdit2"
        Me._labelControl7.Name = "_labelControl7"
        Me.GetLookUpEdit4.Name = "_lookUpEdit3"
        Me._labelControl8.Name = "_labelControl8"
        Me.GetLookUpEdit3.Name = "_lookUpEdit4"
        Me._checkEdit8.Name = "_checkEdit8"
        Me._labelControl9.Name = "_labelControl9"
        Me._labelControl10.Name = "_labelControl10"
        Me._textEdit4.Name = "_textEdit4"
        Me._labelControl11.Name = "_labelControl11"
        Me._labelControl12.Name = "_labelControl12"
        Me._textEdit5.Name = "_textEdit5"
        Me._labelControl13.Name = "_labelControl13"
        Me._textEdit6.Name = "_textEdit6"
        Me._simpleButton4.Name = "_simpleButton4"
        Me._labelControl14.Name = "_labelControl14"
        Me._labelControl73.Name = "_labelControl73"
        Me._simpleButton22.Name = "_simpleButton22"
        Me._labelControl74.Name = "_labelControl74"
        Me.GetLookUp3.Name = "_lookUpEdit16"
        Me._textEdit49.Name = "_textEdit49"
        Me._labelControl75.Name = "_labelControl75"
        Me._textEdit50.Name = "_textEdit50"
        Me._textEdit51.Name = "_textEdit51"
        Me._labelControl76.Name = "_labelControl76"
        Me._textEdit52.Name = "_textEdit52"
        Me._simpleButton23.Name = "_simpleButton23"
        Me._groupControl31.Name = "_groupControl31"
        Me._checkEdit34.Name = "_checkEdit34"
        Me._groupControl32.Name = "_groupControl32"
        Me._label24.Name = "_label24"
        Me._spinEdit18.Name = "_spinEdit18"
        Me._groupControl33.Name = "_groupControl33"
        Me._textEdit53.Name = "_textEdit53"
        Me._labelControl77.Name = "_labelControl77"
        Me._simpleButton24.Name = "_simpleButton24"
        Me._labelControl78.Name = "_labelControl78"
        Me._memoEdit3.Name = "_memoEdit3"
        Me._textEdit54.Name = "_textEdit54"
        Me._labelControl79.Name = "_labelControl79"
        Me._textEdit55.Name = "_textEdit55"
        Me._labelControl80.Name = "_labelControl80"
        Me._simpleButton25.Name = "_simpleButton25"
        Me._checkEdit35.Name = "_checkEdit35"
        Me._groupControl34.Name = "_groupControl34"
        Me._labelControl81.Name = "_labelControl81"
        Me._labelControl82.Name = "_labelControl82"
        Me._groupControl35.Name = "_groupControl35"
        Me._textEdit56.Name = "_textEdit56"
        Me._labelControl83.Name = "_labelControl83"
        Me._labelControl84.Name = "_labelControl84"
        Me._labelControl85.Name = "_labelControl85"
        Me._textEdit57.Name = "_textEdit57"
        Me._labelControl86.Name = "_labelControl86"
        Me._groupControl36.Name = "_groupControl36"
        Me._labelControl87.Name = "_labelControl87"
        Me._labelControl88.Name = "_labelControl88"
        Me._textEdit58.Name = "_textEdit58"
        Me._labelControl89.Name = "_labelControl89"
        Me._groupControl37.Name = "_groupControl37"
        Me._checkEdit36.Name = "_checkEdit36"
        Me._textEdit59.Name = "_textEdit59"
        Me._labelControl90.Name = "_labelControl90"
        Me._labelControl91.Name = "_labelControl91"
        Me._labelControl92.Name = "_labelControl92"
        Me._textEdit60.Name = "_textEdit60"
        Me._labelControl93.Name = "_labelControl93"
        Me._groupControl38.Name = "_groupControl38"
        Me._simpleButton26.Name = "_simpleButton26"
        Me._groupControl39.Name = "_groupControl39"
        Me._labelControl94.Name = "_labelControl94"
        Me._toggleSwitch1.Name = "_toggleSwitch1"
        Me._simpleButton27.Name = "_simpleButton27"
        Me._simpleButton28.Name = "_simpleButton28"
        Me._simpleButton29.Name = "_simpleButton29"
        Me._simpleButton30.Name = "_simpleButton30"
        Me._checkEdit37.Name = "_checkEdit37"
        Me._textEdit61.Name = "_textEdit61"
        Me._labelControl95.Name = "_labelControl95"
        Me._textEdit62.Name = "_textEdit62"
        Me._labelControl96.Name = "_labelControl96"
        Me._groupControl40.Name = "_groupControl40"
        Me._labelControl97.Name = "_labelControl97"
        Me._textEdit63.Name = "_textEdit63"
        Me._labelControl98.Name = "_labelControl98"
        Me._textEdit64.Name = "_textEdit64"
        Me._labelControl99.Name = "_labelControl99"
        Me._textEdit65.Name = "_textEdit65"
        Me._labelControl100.Name = "_labelControl100"
        Me._textEdit66.Name = "_textEdit66"
        Me._labelControl101.Name = "_labelControl101"
        Me._textEdit67.Name = "_textEdit67"
        Me._labelControl102.Name = "_labelControl102"
        Me._textEdit68.Name = "_textEdit68"
        Me._labelControl103.Name = "_labelControl103"
        Me._textEdit69.Name = "_textEdit69"
        Me._labelControl104.Name = "_labelControl104"
        Me._textEdit70.Name = "_textEdit70"
        Me._groupControl41.Name = "_groupControl41"
        Me._labelControl105.Name = "_labelControl105"
        Me._textEdit71.Name = "_textEdit71"
        Me._simpleButton31.Name = "_simpleButton31"
        Me._checkEdit38.Name = "_checkEdit38"
        Me._checkEdit39.Name = "_checkEdit39"
        Me._checkEdit40.Name = "_checkEdit40"
        Me._checkEdit41.Name = "_checkEdit41"
        Me._checkEdit42.Name = "_checkEdit42"
        Me._checkEdit43.Name = "_checkEdit43"
        Me._labelControl106.Name = "_labelControl106"
        Me._groupControl42.Name = "_groupControl42"
        Me._checkEdit44.Name = "_checkEdit44"
        Me._groupControl43.Name = "_groupControl43"
        Me._checkEdit45.Name = "_checkEdit45"
        Me._groupControl44.Name = "_groupControl44"
        Me._checkEdit46.Name = "_checkEdit46"
        Me._groupControl45.Name = "_groupControl45"
        Me._checkEdit47.Name = "_checkEdit47"
        Me._checkEdit48.Name = "_checkEdit48"
        Me._checkEdit49.Name = "_checkEdit49"
        Me._labelControl108.Name = "_labelControl108"
        Me._textEdit72.Name = "_textEdit72"
        Me._labelControl109.Name = "_labelControl109"
        Me._textEdit73.Name = "_textEdit73"
        Me._textEdit74.Name = "_textEdit74"
        Me._labelControl110.Name = "_labelControl110"
        Me._groupControl46.Name = "_groupControl46"
        Me._lookUpEdit17.Name = "_lookUpEdit17"
        Me._labelControl111.Name = "_labelControl111"
        Me._lookUpEdit18.Name = "_lookUpEdit18"
        Me._labelControl112.Name = "_labelControl112"
        Me._checkEdit50.Name = "_checkEdit50"
        Me._checkEdit51.Name = "_checkEdit51"
        Me._checkEdit52.Name = "_checkEdit52"
        Me.gridControl1.Name = "gridControl1"
        Me.ItemsGrid.Name = "ItemsGrid"
        Me.HistoryGrid.Name = "HistoryGrid"
        Me.LogGrid.Name = "LogGrid"
        Me.ExportGrid.Name = "ExportGrid"
        Me.PreviewGrid.Name = "PreviewGrid"
        Me.ResultsGrid01.Name = "ResultsGrid01"
        Me.ResultsGrid02.Name = "ResultsGrid02"
        Me.ResultsGrid03.Name = "ResultsGrid03"
        Me.ResultsGrid04.Name = "ResultsGrid04"
        Me._gridControl7.Name = "_gridControl7"
        Me._gridControl8.Name = "_gridControl8"
        Me._gridControl9.Name = "_gridControl9"
        Me._gridControl10.Name = "_gridControl10"
        Me._gridControl11.Name = "_gridControl11"
        Me._gridControl12.Name = "_gridControl12"
        Me._gridControl13.Name = "_gridControl13"
        Me._tabControl1.Name = "_tabControl1"
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.AutoScroll = True
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.GetTextEdit72, Me.simpleButton5, Me.GetCheck2, Me.labelControl15, Me.lookUpEdit5, Me.groupControl9, _
            Me.label11, Me.GetTextEdit52, Me.label12, Me.spinEdit5, Me.checkEdit10, Me.groupControl10, _
            Me.simpleButton6, Me.labelControl16, Me.GetMemoEdit1, Me.GetTextEdit172, Me.labelControl17, Me.label13, _
            Me.spinEdit6, Me.PasswordEdit, Me.labelControl18, Me.label14, Me.simpleButton7, Me.checkEdit11, _
            Me.groupControl11, Me.labelControl19, Me.GetTextEdit62, Me.labelControl20, Me.GetTextEdit7, Me.labelControl21, _
            Me.checkEdit12, Me.GetTextEdit9, Me.labelControl22, Me.labelControl23, Me.GetTextEdit142, Me.spinEdit7, _
            Me.simpleButton8, Me.simpleButton9, Me.GetTextEdit17, Me.labelControl24, Me.lookUpEdit6, Me.checkEdit13, _
            Me.checkEdit14, Me.groupControl12, Me.searchLookUpEdit1, Me.labelControl25, Me.labelControl26, Me.lookUpEdit7, _
            Me.labelControl27, Me.lookUpEdit8, Me.GetTextEdit1, Me.labelControl28, Me.checkEdit15, Me.groupControl13, _
            Me.labelControl29, Me.labelControl30, Me.labelControl31, Me.textEdit17, Me.textEdit18, Me.textEdit19, _
            Me.textEdit20, Me.labelControl32, Me.textEdit21, Me.labelControl33, Me.textEdit22, Me.labelControl34, _
            Me.groupControl14, Me.textEdit23, Me.pictureEdit1, Me.simpleButton10, Me.textEdit24, Me.labelControl35, _
            Me.textEdit25, Me.labelControl36, Me.textEdit26, Me.labelControl37, Me.textEdit27, Me.labelControl38, _
            Me.textEdit28, Me.labelControl39, Me.textEdit29, Me.labelControl40, Me.labelControl41, Me.groupControl15, _
            Me.labelControl42, Me.lookUpEdit9, Me.checkEdit16, Me.checkEdit17, Me.groupControl16, Me.checkEdit18, _
            Me.checkEdit19, Me.labelControl43, Me.GetSearchLookUpEdit1, Me.simpleButton11, Me.simpleButton12, Me.comboBox2, _
            Me.labelControl44, Me.textEdit30, Me.simpleButton13, Me.checkEdit20, Me.groupControl17, Me.textEdit31, _
            Me.labelControl45, Me.checkEdit21, Me.checkEdit22, Me.checkEdit23, Me.checkEdit24, Me.label15, _
            Me.label16, Me.spinEdit8, Me.groupControl18, Me.textEdit32, Me.labelControl46, Me.spinEdit9, _
            Me.label17, Me.spinEdit10, Me.label18, Me.spinEdit11, Me.label19, Me.GetLookUp2, _
            Me.labelControl47, Me.groupControl19, Me.spinEdit12, Me.label20, Me.groupControl20, Me.textEdit33, _
            Me.labelControl48, Me.textEdit34, Me.labelControl49, Me.textEdit35, Me.labelControl50, Me.textEdit36, _
            Me.labelControl51, Me.groupControl21, Me.textEdit37, Me.labelControl52, Me.textEdit38, Me.labelControl53, _
            Me.textEdit39, Me.labelControl54, Me.simpleButton14, Me.labelControl55, Me.textEdit40, Me.labelControl56, _
            Me.HeaderLabel, Me.NotesMemo, Me.DetailsGroup, Me.TimeoutLabel, Me.NameTextBox, Me.SaveButton, _
            Me.CaptionLabel, Me.TitleTextBox, Me.CancelButton, Me.EnabledCheckBox, Me.DescriptionLabel, Me.DescriptionTextBox, _
            Me.BrowseButton, Me.PathLabel, Me.PathTextBox, Me.ResetButton, Me.LimitLabel, Me.LimitTextBox, _
            Me.ApplyButton, Me.VisibleCheckBox, Me.RequiredCheckBox, Me.ActiveCheckBox, Me.OwnerLabel, Me.OpenButton, _
            Me.OptionsGroup, Me.FilterLabel, Me.CategoryLookup, Me.CategoryLabel, Me.QuantitySpin, Me.StatusLabel, _
            Me.SearchTextBox, Me.SearchLabel, Me.UnitLabel, Me.GetLookUp1, Me.ConditionsGroup, Me.HintLabel, _
            Me.MinimumSpin, Me.ScheduleGroup, Me.CodeTextBox, Me.CodeLabel, Me.ValueLabel, Me.MaximumSpin, _
            Me.MaximumLabel, Me.StepSpin, Me.StepLabel, Me.ModeLookup, Me.ModeLabel, Me.NoteTextBox, _
            Me.ClearButton, Me.ReadOnlyCheckBox, Me.SortLabel, Me.SortLookup, Me.AdvancedGroup, Me.SummaryLabel, _
            Me.TimeoutSpin, Me.HistoryGroup, Me.HistoryCheckBox, Me.LogGroup, Me.LogCheckBox, Me.ExportGroup, _
            Me.ExportCheckBox, Me.PreviewGroup, Me.PreviewCheckBox, Me.CaptionLabel01, Me.SectionGroup01, Me.CaptionLabel02, _
            Me.InputText01, Me.CaptionLabel03, Me.InputText02, Me.CaptionLabel04, Me.InputText03, Me.CaptionLabel05, _
            Me.InputText04, Me.CaptionLabel06, Me.InputText05, Me.CaptionLabel07, Me.InputText06, Me.CaptionLabel08, _
            Me.InputText07, Me.CaptionLabel09, Me.InputText08, Me.SectionGroup02, Me.CaptionLabel10, Me.InputText09, _
            Me.ActionButton, Me.OptionCheck01, Me.OptionCheck02, Me.OptionCheck03, Me.OptionCheck04, Me.OptionCheck05, _
            Me.OptionCheck06, Me.CaptionLabel11, Me.LabelControl107, Me.SectionGroup03, Me.OptionCheck07, Me.SectionGroup04, _
            Me.OptionCheck08, Me.SectionGroup05, Me.OptionCheck09, Me.SectionGroup06, Me.OptionCheck10, Me.OptionCheck11, _
            Me.OptionCheck12, Me.CaptionLabel13, Me.txt_montant_r, Me.CaptionLabel14, Me.InputText11, Me.InputText12, _
            Me.CaptionLabel15, Me.SectionGroup07, Me.LookupChoice01, Me.CaptionLabel16, Me.LookupChoice02, Me.CaptionLabel17, _
            Me.OptionCheck13, Me.OptionCheck14, Me.OptionCheck15, Me._groupControl1, Me._checkEdit1, Me._checkEdit2, _
            Me._checkEdit3, Me._checkEdit4, Me._colorEdit1, Me._label1, Me._colorEdit2, Me._label2, _
            Me._groupControl2, Me._colorEdit3, Me._label3, Me._groupControl3, Me._labelControl1, Me._checkEdit5, _
            Me._checkEdit6, Me._comboBox1, Me._groupControl4, Me._textEdit1, Me._simpleButton1, Me._groupControl5, _
            Me._colorEdit4, Me._label4, Me._colorEdit5, Me._label5, Me._colorEdit6, Me._label6, _
            Me._groupControl6, Me._label7, Me._spinEdit1, Me._labelControl2, Me._textEdit2, Me._simpleButton2, _
            Me._labelControl3, Me._spinEdit2, Me._label8, Me._labelControl4, Me._textEdit3, Me._simpleButton3, _
            Me._groupControl7, Me._spinEdit3, Me._label9, Me._spinEdit4, Me._label10, Me._checkEdit7, _
            Me._groupControl8, Me._labelControl5, Me.GetLookUpEdit1, Me._labelControl6, Me.GetLookUpEdit2, Me._labelControl7, _
            Me.GetLookUpEdit4, Me._labelControl8, Me.GetLookUpEdit3, Me._checkEdit8, Me._labelControl9, Me._labelControl10, _
            Me._textEdit4, Me._labelControl11, Me._labelControl12, Me._textEdit5, Me._labelControl13, Me._textEdit6, _
            Me._simpleButton4, Me._labelControl14, Me._labelControl73, Me._simpleButton22, Me._labelControl74, Me.GetLookUp3, _
            Me._textEdit49, Me._labelControl75, Me._textEdit50, Me._textEdit51, Me._labelControl76, Me._textEdit52, _
            Me._simpleButton23, Me._groupControl31, Me._checkEdit34, Me._groupControl32, Me._label24, Me._spinEdit18, _
            Me._groupControl33, Me._textEdit53, Me._labelControl77, Me._simpleButton24, Me._labelControl78, Me._memoEdit3, _
            Me._textEdit54, Me._labelControl79, Me._textEdit55, Me._labelControl80, Me._simpleButton25, Me._checkEdit35, _
            Me._groupControl34, Me._labelControl81, Me._labelControl82, Me._groupControl35, Me._textEdit56, Me._labelControl83, _
            Me._labelControl84, Me._labelControl85, Me._textEdit57, Me._labelControl86, Me._groupControl36, Me._labelControl87, _
            Me._labelControl88, Me._textEdit58, Me._labelControl89, Me._groupControl37, Me._checkEdit36, Me._textEdit59, _
            Me._labelControl90, Me._labelControl91, Me._labelControl92, Me._textEdit60, Me._labelControl93, Me._groupControl38, _
            Me._simpleButton26, Me._groupControl39, Me._labelControl94, Me._toggleSwitch1, Me._simpleButton27, Me._simpleButton28, _
            Me._simpleButton29, Me._simpleButton30, Me._checkEdit37, Me._textEdit61, Me._labelControl95, Me._textEdit62, _
            Me._labelControl96, Me._groupControl40, Me._labelControl97, Me._textEdit63, Me._labelControl98, Me._textEdit64, _
            Me._labelControl99, Me._textEdit65, Me._labelControl100, Me._textEdit66, Me._labelControl101, Me._textEdit67, _
            Me._labelControl102, Me._textEdit68, Me._labelControl103, Me._textEdit69, Me._labelControl104, Me._textEdit70, _
            Me._groupControl41, Me._labelControl105, Me._textEdit71, Me._simpleButton31, Me._checkEdit38, Me._checkEdit39, _
            Me._checkEdit40, Me._checkEdit41, Me._checkEdit42, Me._checkEdit43, Me._labelControl106, Me._groupControl42, _
            Me._checkEdit44, Me._groupControl43, Me._checkEdit45, Me._groupControl44, Me._checkEdit46, Me._groupControl45, _
            Me._checkEdit47, Me._checkEdit48, Me._checkEdit49, Me._labelControl108, Me._textEdit72, Me._labelControl109, _
            Me._textEdit73, Me._textEdit74, Me._labelControl110, Me._groupControl46, Me._lookUpEdit17, Me._labelControl111, _
            Me._lookUpEdit18, Me._labelControl112, Me._checkEdit50, Me._checkEdit51, Me._checkEdit52, Me.gridControl1, _
            Me.ItemsGrid, Me.HistoryGrid, Me.LogGrid, Me.ExportGrid, Me.PreviewGrid, Me.ResultsGrid01, _
            Me.ResultsGrid02, Me.ResultsGrid03, Me.ResultsGrid04, Me._gridControl7, Me._gridControl8, Me._gridControl9, _
            Me._gridControl10, Me._gridControl11, Me._gridControl12, Me._gridControl13, Me._tabControl1})
        Me.Controls.Add(layout)
        Me.Controls.Add(Me._barDock1)
        Me.Controls.Add(Me._barDock2)
        Me.Controls.Add(Me._barDock3)
        Me.Controls.Add(Me._barDock4)
        Me.Name = "SettingsForm6"
        Me.ResumeLayout(False)
    End Sub
End Class
