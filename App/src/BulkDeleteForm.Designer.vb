Partial Class BulkDeleteForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BulkDeleteForm))
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip8 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem8 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip9 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem9 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip10 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem10 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip11 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip12 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem12 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip13 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem13 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip14 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem14 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip15 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem15 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip16 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem16 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip17 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem17 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip18 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem18 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip19 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem19 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip20 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem20 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip21 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem21 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem22 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem23 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem23 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem24 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem24 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem25 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem25 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip26 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem26 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem26 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip27 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem27 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem27 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip28 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem28 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem28 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip29 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem29 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip30 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem30 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip31 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem31 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip32 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem32 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip33 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem33 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem33 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip34 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem34 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem34 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.SummaryMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.DetailsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.RecapGroup = New DevExpress.XtraEditors.GroupControl()
        Me.RecapSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OrderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OrderStatusCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OrderSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.IncludeHeaderCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.AutoSaveCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OptionsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OptionsLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ResizeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BarcodeSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BarcodeClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BarcodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BarcodeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DeleteButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ClearFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.StatusCaption = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HelpButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UndoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OwnerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SettingsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LogClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LogLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConfirmLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ConfirmClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ButtonsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PageLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NextButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerTab = New DevExpress.XtraTab.XtraTabPage()
        Me.CustomerGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OfficeCodeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.NoticeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FieldInfoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Field6Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field6Label = New DevExpress.XtraEditors.LabelControl()
        Me.Field3Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field3Label = New DevExpress.XtraEditors.LabelControl()
        Me.Field5Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field5Label = New DevExpress.XtraEditors.LabelControl()
        Me.Field4Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field4Label = New DevExpress.XtraEditors.LabelControl()
        Me.Field2Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field2Label = New DevExpress.XtraEditors.LabelControl()
        Me.Field1Edit = New DevExpress.XtraEditors.TextEdit()
        Me.Field1Label = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ServiceTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ToolsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ToolButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.ToolButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.FeeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FeeSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdminGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AdminLabel2 = New DevExpress.XtraEditors.LabelControl()
        Me.AdminLookup2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdminSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AdminLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.AdminLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BannerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ActionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DelimiterLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.DelimiterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ImportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.EncodingLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.EncodingLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ImportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FormatGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FormatLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.FormatLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValidateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.HistoryTab = New DevExpress.XtraTab.XtraTabPage()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.RowContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExportProgress = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TemplateGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TemplateSaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TemplateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TemplateLookup = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.SummaryMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.DetailsTab.SuspendLayout()
        CType(Me.RecapGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RecapGroup.SuspendLayout()
        CType(Me.OrderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OrderGroup.SuspendLayout()
        CType(Me.OrderStatusCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.IncludeHeaderCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.BarcodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsTab.SuspendLayout()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.LogLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConfirmGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConfirmGroup.SuspendLayout()
        CType(Me.ConfirmLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ButtonsGroup.SuspendLayout()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomerTab.SuspendLayout()
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CustomerGroup.SuspendLayout()
        CType(Me.OfficeCodeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoticeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field6Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field5Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field4Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1Edit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ServiceTab.SuspendLayout()
        CType(Me.ToolsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolsGroup.SuspendLayout()
        CType(Me.FeeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FeeGroup.SuspendLayout()
        CType(Me.AdminGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.AdminGroup.SuspendLayout()
        CType(Me.AdminLookup2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdminLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterTab.SuspendLayout()
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionsGroup.SuspendLayout()
        CType(Me.DelimiterLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImportGroup.SuspendLayout()
        CType(Me.EncodingLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FormatGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormatGroup.SuspendLayout()
        CType(Me.FormatLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryTab.SuspendLayout()
        Me.HistoryTab.SuspendLayout()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RowContextMenu.SuspendLayout()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportProgress.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TemplateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TemplateGroup.SuspendLayout()
        CType(Me.TemplateLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SummaryMemo
        '
        Me.SummaryMemo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryMemo.Location = New System.Drawing.Point(0, 0)
        Me.SummaryMemo.Name = CallerVerifier.GetString2(-1143180090)
        Me.SummaryMemo.Properties.ReadOnly = True
        Me.SummaryMemo.Size = New System.Drawing.Size(636, 442)
        Me.SummaryMemo.TabIndex = 0
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(0, 0)
        Me.MainTabs.Name = CallerVerifier.GetString2(-1144059658)
        Me.MainTabs.SelectedTabPage = Me.DetailsTab
        Me.MainTabs.Size = New System.Drawing.Size(638, 467)
        Me.MainTabs.TabIndex = 64
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.DetailsTab, Me.SettingsTab, Me.CustomerTab, Me.ServiceTab, Me.FilterTab, Me.SummaryTab, Me.HistoryTab})
        '
        'DetailsTab
        '
        Me.DetailsTab.Controls.Add(Me.RecapGroup)
        Me.DetailsTab.Controls.Add(Me.OrderGroup)
        Me.DetailsTab.Controls.Add(Me.OptionsGroup)
        Me.DetailsTab.Controls.Add(Me.FilterGroup)
        Me.DetailsTab.Name = CallerVerifier.GetString2(-1144000113)
        Me.DetailsTab.Size = New System.Drawing.Size(636, 442)
        Me.DetailsTab.Text = CallerVerifier.GetString2(-1144000099)
        '
        'RecapGroup
        '
        Me.RecapGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RecapGroup.Controls.Add(Me.RecapSaveButton)
        Me.RecapGroup.Location = New System.Drawing.Point(3, 381)
        Me.RecapGroup.Name = CallerVerifier.GetString2(-1144059326)
        Me.RecapGroup.Size = New System.Drawing.Size(605, 53)
        Me.RecapGroup.TabIndex = 581
        Me.RecapGroup.Text = CallerVerifier.GetString2(-1143613783)
        '
        'RecapSaveButton
        '
        Me.RecapSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RecapSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.RecapSaveButton.Location = New System.Drawing.Point(501, 24)
        Me.RecapSaveButton.Name = CallerVerifier.GetString2(-1144235158)
        Me.RecapSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.RecapSaveButton.SuperTip = SuperToolTip1
        Me.RecapSaveButton.TabIndex = 1
        Me.RecapSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'OrderGroup
        '
        Me.OrderGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OrderGroup.Controls.Add(Me.OrderStatusCheck)
        Me.OrderGroup.Controls.Add(Me.OrderSaveButton)
        Me.OrderGroup.Location = New System.Drawing.Point(3, 326)
        Me.OrderGroup.Name = CallerVerifier.GetString2(-1143187779)
        Me.OrderGroup.Size = New System.Drawing.Size(605, 53)
        Me.OrderGroup.TabIndex = 580
        Me.OrderGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'OrderStatusCheck
        '
        Me.OrderStatusCheck.EditValue = True
        Me.OrderStatusCheck.Location = New System.Drawing.Point(230, 25)
        Me.OrderStatusCheck.Name = CallerVerifier.GetString2(-1144226110)
        Me.OrderStatusCheck.Properties.Caption = CallerVerifier.GetString2(-1143613915)
        Me.OrderStatusCheck.Size = New System.Drawing.Size(265, 20)
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144226125)
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.OrderStatusCheck.SuperTip = SuperToolTip2
        Me.OrderStatusCheck.TabIndex = 555
        '
        'OrderSaveButton
        '
        Me.OrderSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OrderSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.OrderSaveButton.Location = New System.Drawing.Point(501, 24)
        Me.OrderSaveButton.Name = CallerVerifier.GetString2(-1144237430)
        Me.OrderSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.OrderSaveButton.SuperTip = SuperToolTip3
        Me.OrderSaveButton.TabIndex = 1
        Me.OrderSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OptionsGroup.Controls.Add(Me.IncludeHeaderCheck)
        Me.OptionsGroup.Controls.Add(Me.AutoSaveCheck)
        Me.OptionsGroup.Controls.Add(Me.OptionsLabel)
        Me.OptionsGroup.Controls.Add(Me.OptionsLookup)
        Me.OptionsGroup.Controls.Add(Me.ResizeButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(3, 235)
        Me.OptionsGroup.Name = CallerVerifier.GetString2(-1143191985)
        Me.OptionsGroup.Size = New System.Drawing.Size(605, 85)
        Me.OptionsGroup.TabIndex = 579
        Me.OptionsGroup.Text = CallerVerifier.GetString2(-1143613492)
        '
        'IncludeHeaderCheck
        '
        Me.IncludeHeaderCheck.EditValue = True
        Me.IncludeHeaderCheck.Location = New System.Drawing.Point(230, 29)
        Me.IncludeHeaderCheck.Name = CallerVerifier.GetString2(-1143613527)
        Me.IncludeHeaderCheck.Properties.Caption = CallerVerifier.GetString2(-1143613510)
        Me.IncludeHeaderCheck.Size = New System.Drawing.Size(155, 20)
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = resources.GetString(CallerVerifier.GetString2(-1144004515))
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.IncludeHeaderCheck.SuperTip = SuperToolTip4
        Me.IncludeHeaderCheck.TabIndex = 49
        '
        'AutoSaveCheck
        '
        Me.AutoSaveCheck.EditValue = True
        Me.AutoSaveCheck.Location = New System.Drawing.Point(230, 54)
        Me.AutoSaveCheck.Name = CallerVerifier.GetString2(-1143613587)
        Me.AutoSaveCheck.Properties.Caption = CallerVerifier.GetString2(-1143613569)
        Me.AutoSaveCheck.Size = New System.Drawing.Size(155, 20)
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        SuperToolTip5.Items.Add(ToolTipTitleItem5)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.AutoSaveCheck.SuperTip = SuperToolTip5
        Me.AutoSaveCheck.TabIndex = 48
        '
        'OptionsLabel
        '
        Me.OptionsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OptionsLabel.Location = New System.Drawing.Point(78, 32)
        Me.OptionsLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.OptionsLabel.Size = New System.Drawing.Size(43, 13)
        Me.OptionsLabel.TabIndex = 47
        Me.OptionsLabel.Text = CallerVerifier.GetString2(-1143613664)
        '
        'OptionsLookup
        '
        Me.OptionsLookup.Location = New System.Drawing.Point(137, 28)
        Me.OptionsLookup.Name = CallerVerifier.GetString2(-1143613685)
        Me.OptionsLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OptionsLookup.Properties.NullText = ""
        Me.OptionsLookup.Size = New System.Drawing.Size(78, 20)
        Me.OptionsLookup.TabIndex = 46
        '
        'ResizeButton
        '
        Me.ResizeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResizeButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ResizeButton.Location = New System.Drawing.Point(501, 24)
        Me.ResizeButton.Name = CallerVerifier.GetString2(-1144227828)
        Me.ResizeButton.Size = New System.Drawing.Size(99, 32)
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip6.Items.Add(ToolTipTitleItem6)
        SuperToolTip6.Items.Add(ToolTipItem6)
        Me.ResizeButton.SuperTip = SuperToolTip6
        Me.ResizeButton.TabIndex = 1
        Me.ResizeButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'FilterGroup
        '
        Me.FilterGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FilterGroup.Controls.Add(Me.BarcodeSaveButton)
        Me.FilterGroup.Controls.Add(Me.BarcodeClearButton)
        Me.FilterGroup.Controls.Add(Me.BarcodeLabel)
        Me.FilterGroup.Controls.Add(Me.BarcodeLookup)
        Me.FilterGroup.Controls.Add(Me.DeleteButton)
        Me.FilterGroup.Controls.Add(Me.SaveButton)
        Me.FilterGroup.Controls.Add(Me.RefreshButton)
        Me.FilterGroup.Controls.Add(Me.DateLabel)
        Me.FilterGroup.Controls.Add(Me.OpenButton)
        Me.FilterGroup.Controls.Add(Me.DateLookup)
        Me.FilterGroup.Controls.Add(Me.ClearFilterButton)
        Me.FilterGroup.Controls.Add(Me.TypeLookup)
        Me.FilterGroup.Controls.Add(Me.TypeLabel)
        Me.FilterGroup.Controls.Add(Me.StatusClearButton)
        Me.FilterGroup.Controls.Add(Me.SearchButton)
        Me.FilterGroup.Controls.Add(Me.StatusLookup)
        Me.FilterGroup.Controls.Add(Me.StatusCaption)
        Me.FilterGroup.Controls.Add(Me.CloseButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.RegionLookup)
        Me.FilterGroup.Controls.Add(Me.RegionLabel)
        Me.FilterGroup.Controls.Add(Me.HelpButton)
        Me.FilterGroup.Controls.Add(Me.UndoButton)
        Me.FilterGroup.Controls.Add(Me.StatusLabel)
        Me.FilterGroup.Controls.Add(Me.ApplyButton)
        Me.FilterGroup.Controls.Add(Me.OwnerLookup)
        Me.FilterGroup.Controls.Add(Me.CategoryLookup)
        Me.FilterGroup.Controls.Add(Me.CategoryLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 3)
        Me.FilterGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.FilterGroup.Size = New System.Drawing.Size(605, 226)
        Me.FilterGroup.TabIndex = 572
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'BarcodeSaveButton
        '
        Me.BarcodeSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BarcodeSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.BarcodeSaveButton.Location = New System.Drawing.Point(394, 188)
        Me.BarcodeSaveButton.Name = CallerVerifier.GetString2(-1144234480)
        Me.BarcodeSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip7.Items.Add(ToolTipTitleItem7)
        SuperToolTip7.Items.Add(ToolTipItem7)
        Me.BarcodeSaveButton.SuperTip = SuperToolTip7
        Me.BarcodeSaveButton.TabIndex = 576
        Me.BarcodeSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'BarcodeClearButton
        '
        Me.BarcodeClearButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.BarcodeClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.BarcodeClearButton.Location = New System.Drawing.Point(363, 191)
        Me.BarcodeClearButton.Name = CallerVerifier.GetString2(-1144242091)
        Me.BarcodeClearButton.Size = New System.Drawing.Size(25, 20)
        Me.BarcodeClearButton.TabIndex = 575
        Me.BarcodeClearButton.TabStop = False
        Me.BarcodeClearButton.Text = CallerVerifier.GetString2(-1144242091)
        '
        'BarcodeLabel
        '
        Me.BarcodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BarcodeLabel.Location = New System.Drawing.Point(8, 194)
        Me.BarcodeLabel.Name = CallerVerifier.GetString2(-1144231966)
        Me.BarcodeLabel.Size = New System.Drawing.Size(52, 13)
        Me.BarcodeLabel.TabIndex = 573
        Me.BarcodeLabel.Text = CallerVerifier.GetString2(-1144231946)
        '
        'BarcodeLookup
        '
        Me.BarcodeLookup.Location = New System.Drawing.Point(137, 191)
        Me.BarcodeLookup.Name = CallerVerifier.GetString2(-1144231981)
        Me.BarcodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BarcodeLookup.Properties.DropDownRows = 10
        Me.BarcodeLookup.Properties.NullText = ""
        Me.BarcodeLookup.Size = New System.Drawing.Size(226, 20)
        Me.BarcodeLookup.TabIndex = 574
        '
        'DeleteButton
        '
        Me.DeleteButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DeleteButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.DeleteButton.Location = New System.Drawing.Point(394, 159)
        Me.DeleteButton.Name = CallerVerifier.GetString2(-1144003853)
        Me.DeleteButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem8.LeftIndent = 6
        ToolTipItem8.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip8.Items.Add(ToolTipTitleItem8)
        SuperToolTip8.Items.Add(ToolTipItem8)
        Me.DeleteButton.SuperTip = SuperToolTip8
        Me.DeleteButton.TabIndex = 1
        Me.DeleteButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'SaveButton
        '
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SaveButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SaveButton.Location = New System.Drawing.Point(364, 162)
        Me.SaveButton.Name = CallerVerifier.GetString2(-1144241669)
        Me.SaveButton.Size = New System.Drawing.Size(25, 20)
        Me.SaveButton.TabIndex = 563
        Me.SaveButton.TabStop = False
        Me.SaveButton.Text = CallerVerifier.GetString2(-1144241669)
        '
        'RefreshButton
        '
        Me.RefreshButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RefreshButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(394, 130)
        Me.RefreshButton.Name = CallerVerifier.GetString2(-1144061177)
        Me.RefreshButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem9.LeftIndent = 6
        ToolTipItem9.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip9.Items.Add(ToolTipTitleItem9)
        SuperToolTip9.Items.Add(ToolTipItem9)
        Me.RefreshButton.SuperTip = SuperToolTip9
        Me.RefreshButton.TabIndex = 1
        Me.RefreshButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'DateLabel
        '
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(10, 167)
        Me.DateLabel.Name = CallerVerifier.GetString2(-1144228641)
        Me.DateLabel.Size = New System.Drawing.Size(112, 13)
        Me.DateLabel.TabIndex = 562
        Me.DateLabel.Text = CallerVerifier.GetString2(-1144684016)
        '
        'OpenButton
        '
        Me.OpenButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.OpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenButton.Location = New System.Drawing.Point(364, 133)
        Me.OpenButton.Name = CallerVerifier.GetString2(-1144241971)
        Me.OpenButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenButton.TabIndex = 557
        Me.OpenButton.TabStop = False
        Me.OpenButton.Text = CallerVerifier.GetString2(-1144241971)
        '
        'DateLookup
        '
        Me.DateLookup.Location = New System.Drawing.Point(137, 162)
        Me.DateLookup.Name = CallerVerifier.GetString2(-1144228118)
        Me.DateLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateLookup.Properties.NullText = ""
        Me.DateLookup.Size = New System.Drawing.Size(226, 20)
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem10.LeftIndent = 6
        ToolTipItem10.Text = CallerVerifier.GetString2(-1144228103)
        SuperToolTip10.Items.Add(ToolTipTitleItem10)
        SuperToolTip10.Items.Add(ToolTipItem10)
        Me.DateLookup.SuperTip = SuperToolTip10
        Me.DateLookup.TabIndex = 561
        '
        'ClearFilterButton
        '
        Me.ClearFilterButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ClearFilterButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ClearFilterButton.Location = New System.Drawing.Point(394, 102)
        Me.ClearFilterButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.ClearFilterButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem11.LeftIndent = 6
        ToolTipItem11.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip11.Items.Add(ToolTipTitleItem11)
        SuperToolTip11.Items.Add(ToolTipItem11)
        Me.ClearFilterButton.SuperTip = SuperToolTip11
        Me.ClearFilterButton.TabIndex = 1
        Me.ClearFilterButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'TypeLookup
        '
        Me.TypeLookup.Location = New System.Drawing.Point(138, 133)
        Me.TypeLookup.Name = CallerVerifier.GetString2(-1144232516)
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.DropDownRows = 10
        Me.TypeLookup.Properties.NullText = ""
        Me.TypeLookup.Size = New System.Drawing.Size(225, 20)
        Me.TypeLookup.TabIndex = 24
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TypeLabel.Location = New System.Drawing.Point(11, 138)
        Me.TypeLabel.Name = CallerVerifier.GetString2(-1144232486)
        Me.TypeLabel.Size = New System.Drawing.Size(32, 13)
        Me.TypeLabel.TabIndex = 23
        Me.TypeLabel.Text = CallerVerifier.GetString2(-1144232531)
        '
        'StatusClearButton
        '
        Me.StatusClearButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.StatusClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.StatusClearButton.Location = New System.Drawing.Point(364, 105)
        Me.StatusClearButton.Name = CallerVerifier.GetString2(-1144226741)
        Me.StatusClearButton.Size = New System.Drawing.Size(25, 20)
        Me.StatusClearButton.TabIndex = 557
        Me.StatusClearButton.TabStop = False
        Me.StatusClearButton.Text = CallerVerifier.GetString2(-1144226741)
        '
        'SearchButton
        '
        Me.SearchButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SearchButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.SearchButton.Location = New System.Drawing.Point(394, 75)
        Me.SearchButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.SearchButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem12.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem12.LeftIndent = 6
        ToolTipItem12.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip12.Items.Add(ToolTipTitleItem12)
        SuperToolTip12.Items.Add(ToolTipItem12)
        Me.SearchButton.SuperTip = SuperToolTip12
        Me.SearchButton.TabIndex = 1
        Me.SearchButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'StatusLookup
        '
        Me.StatusLookup.Location = New System.Drawing.Point(137, 104)
        Me.StatusLookup.Name = CallerVerifier.GetString2(-1144233595)
        Me.StatusLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookup.Properties.DropDownRows = 10
        Me.StatusLookup.Properties.NullText = ""
        Me.StatusLookup.Size = New System.Drawing.Size(226, 20)
        Me.StatusLookup.TabIndex = 22
        '
        'StatusCaption
        '
        Me.StatusCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusCaption.Location = New System.Drawing.Point(10, 109)
        Me.StatusCaption.Name = CallerVerifier.GetString2(-1144232473)
        Me.StatusCaption.Size = New System.Drawing.Size(32, 13)
        Me.StatusCaption.TabIndex = 21
        Me.StatusCaption.Text = CallerVerifier.GetString2(-1144232501)
        '
        'CloseButton
        '
        Me.CloseButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.CloseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.CloseButton.Location = New System.Drawing.Point(363, 78)
        Me.CloseButton.Name = CallerVerifier.GetString2(-1144226688)
        Me.CloseButton.Size = New System.Drawing.Size(25, 20)
        Me.CloseButton.TabIndex = 557
        Me.CloseButton.TabStop = False
        Me.CloseButton.Text = CallerVerifier.GetString2(-1144226688)
        '
        'ResetButton
        '
        Me.ResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ResetButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ResetButton.Location = New System.Drawing.Point(394, 49)
        Me.ResetButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.ResetButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem13.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem13.LeftIndent = 6
        ToolTipItem13.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip13.Items.Add(ToolTipTitleItem13)
        SuperToolTip13.Items.Add(ToolTipItem13)
        Me.ResetButton.SuperTip = SuperToolTip13
        Me.ResetButton.TabIndex = 1
        Me.ResetButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'RegionLookup
        '
        Me.RegionLookup.Location = New System.Drawing.Point(137, 78)
        Me.RegionLookup.Name = CallerVerifier.GetString2(-1144232469)
        Me.RegionLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionLookup.Properties.DropDownRows = 10
        Me.RegionLookup.Properties.NullText = ""
        Me.RegionLookup.Size = New System.Drawing.Size(226, 20)
        Me.RegionLookup.TabIndex = 20
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RegionLabel.Location = New System.Drawing.Point(10, 83)
        Me.RegionLabel.Name = CallerVerifier.GetString2(-1144056505)
        Me.RegionLabel.Size = New System.Drawing.Size(64, 13)
        Me.RegionLabel.TabIndex = 19
        Me.RegionLabel.Text = CallerVerifier.GetString2(-1144233559)
        '
        'HelpButton
        '
        Me.HelpButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.HelpButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.HelpButton.Location = New System.Drawing.Point(364, 52)
        Me.HelpButton.Name = CallerVerifier.GetString2(-1144226812)
        Me.HelpButton.Size = New System.Drawing.Size(25, 20)
        Me.HelpButton.TabIndex = 572
        Me.HelpButton.TabStop = False
        Me.HelpButton.Text = CallerVerifier.GetString2(-1144226812)
        '
        'UndoButton
        '
        Me.UndoButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.UndoButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.UndoButton.Location = New System.Drawing.Point(364, 26)
        Me.UndoButton.Name = CallerVerifier.GetString2(-1144237069)
        Me.UndoButton.Size = New System.Drawing.Size(25, 20)
        Me.UndoButton.TabIndex = 572
        Me.UndoButton.TabStop = False
        Me.UndoButton.Text = CallerVerifier.GetString2(-1144237069)
        '
        'StatusLabel
        '
        Me.StatusLabel.Appearance.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.StatusLabel.Appearance.Options.UseFont = True
        Me.StatusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StatusLabel.Location = New System.Drawing.Point(10, 57)
        Me.StatusLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.StatusLabel.Size = New System.Drawing.Size(103, 13)
        Me.StatusLabel.TabIndex = 571
        Me.StatusLabel.Text = CallerVerifier.GetString2(-1144242360)
        '
        'ApplyButton
        '
        Me.ApplyButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApplyButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ApplyButton.Location = New System.Drawing.Point(394, 23)
        Me.ApplyButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.ApplyButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem14.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem14.LeftIndent = 6
        ToolTipItem14.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip14.Items.Add(ToolTipTitleItem14)
        SuperToolTip14.Items.Add(ToolTipItem14)
        Me.ApplyButton.SuperTip = SuperToolTip14
        Me.ApplyButton.TabIndex = 1
        Me.ApplyButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'OwnerLookup
        '
        Me.OwnerLookup.Location = New System.Drawing.Point(137, 52)
        Me.OwnerLookup.Name = CallerVerifier.GetString2(-1144233979)
        Me.OwnerLookup.Properties.BestFitRowCount = 100
        Me.OwnerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookup.Properties.DropDownRows = 10
        Me.OwnerLookup.Properties.NullText = ""
        Me.OwnerLookup.Properties.ValidateOnEnterKey = True
        Me.OwnerLookup.Size = New System.Drawing.Size(226, 20)
        Me.OwnerLookup.TabIndex = 7
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(137, 26)
        Me.CategoryLookup.Name = CallerVerifier.GetString2(-1144227789)
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.DropDownRows = 10
        Me.CategoryLookup.Properties.NullText = ""
        Me.CategoryLookup.Size = New System.Drawing.Size(226, 20)
        Me.CategoryLookup.TabIndex = 571
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(10, 29)
        Me.CategoryLabel.Name = CallerVerifier.GetString2(-1144227817)
        Me.CategoryLabel.Size = New System.Drawing.Size(79, 13)
        Me.CategoryLabel.TabIndex = 570
        Me.CategoryLabel.Text = CallerVerifier.GetString2(-1144259320)
        '
        'SettingsTab
        '
        Me.SettingsTab.Controls.Add(Me.TemplateGroup)
        Me.SettingsTab.Controls.Add(Me.SettingsGroup)
        Me.SettingsTab.Controls.Add(Me.ConfirmGroup)
        Me.SettingsTab.Controls.Add(Me.ButtonsGroup)
        Me.SettingsTab.Name = CallerVerifier.GetString2(-1144327097)
        Me.SettingsTab.Size = New System.Drawing.Size(636, 442)
        Me.SettingsTab.Text = CallerVerifier.GetString2(-1144327083)
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SettingsGroup.Controls.Add(Me.LogClearButton)
        Me.SettingsGroup.Controls.Add(Me.LogLabel)
        Me.SettingsGroup.Controls.Add(Me.LogLookup)
        Me.SettingsGroup.Controls.Add(Me.ConfirmButton)
        Me.SettingsGroup.Location = New System.Drawing.Point(3, 216)
        Me.SettingsGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.SettingsGroup.Size = New System.Drawing.Size(605, 50)
        Me.SettingsGroup.TabIndex = 69
        Me.SettingsGroup.Text = CallerVerifier.GetString2(-1143613862)
        Me.SettingsGroup.Visible = False
        '
        'LogClearButton
        '
        Me.LogClearButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.LogClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.LogClearButton.Location = New System.Drawing.Point(342, 24)
        Me.LogClearButton.Name = CallerVerifier.GetString2(-1144237479)
        Me.LogClearButton.Size = New System.Drawing.Size(25, 20)
        Me.LogClearButton.TabIndex = 570
        Me.LogClearButton.TabStop = False
        Me.LogClearButton.Text = CallerVerifier.GetString2(-1144237479)
        '
        'LogLabel
        '
        Me.LogLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LogLabel.Appearance.Options.UseForeColor = True
        Me.LogLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LogLabel.Location = New System.Drawing.Point(8, 26)
        Me.LogLabel.Name = CallerVerifier.GetString2(-1144229987)
        Me.LogLabel.Size = New System.Drawing.Size(79, 13)
        Me.LogLabel.TabIndex = 569
        Me.LogLabel.Text = CallerVerifier.GetString2(-1144230048)
        '
        'LogLookup
        '
        Me.LogLookup.Location = New System.Drawing.Point(144, 24)
        Me.LogLookup.Name = CallerVerifier.GetString2(-1144229977)
        Me.LogLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LogLookup.Properties.DropDownRows = 10
        Me.LogLookup.Properties.NullText = ""
        Me.LogLookup.Size = New System.Drawing.Size(197, 20)
        Me.LogLookup.TabIndex = 79
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfirmButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ConfirmButton.Location = New System.Drawing.Point(501, 23)
        Me.ConfirmButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.ConfirmButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem15.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem15.LeftIndent = 6
        ToolTipItem15.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip15.Items.Add(ToolTipTitleItem15)
        SuperToolTip15.Items.Add(ToolTipItem15)
        Me.ConfirmButton.SuperTip = SuperToolTip15
        Me.ConfirmButton.TabIndex = 1
        Me.ConfirmButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ConfirmGroup
        '
        Me.ConfirmGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ConfirmGroup.Controls.Add(Me.ConfirmLookup)
        Me.ConfirmGroup.Controls.Add(Me.ConfirmClearButton)
        Me.ConfirmGroup.Controls.Add(Me.ConfirmLabel)
        Me.ConfirmGroup.Controls.Add(Me.CancelButton)
        Me.ConfirmGroup.Location = New System.Drawing.Point(3, 59)
        Me.ConfirmGroup.Name = CallerVerifier.GetString2(-1143189459)
        Me.ConfirmGroup.Size = New System.Drawing.Size(605, 50)
        Me.ConfirmGroup.TabIndex = 68
        Me.ConfirmGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'ConfirmLookup
        '
        Me.ConfirmLookup.Location = New System.Drawing.Point(144, 26)
        Me.ConfirmLookup.Name = CallerVerifier.GetString2(-1144230953)
        Me.ConfirmLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ConfirmLookup.Properties.DropDownRows = 10
        Me.ConfirmLookup.Properties.NullText = ""
        Me.ConfirmLookup.Size = New System.Drawing.Size(197, 20)
        Me.ConfirmLookup.TabIndex = 590
        '
        'ConfirmClearButton
        '
        Me.ConfirmClearButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.ConfirmClearButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ConfirmClearButton.Location = New System.Drawing.Point(341, 26)
        Me.ConfirmClearButton.Name = CallerVerifier.GetString2(-1144230980)
        Me.ConfirmClearButton.Size = New System.Drawing.Size(25, 20)
        Me.ConfirmClearButton.TabIndex = 591
        Me.ConfirmClearButton.TabStop = False
        Me.ConfirmClearButton.Text = CallerVerifier.GetString2(-1144230980)
        '
        'ConfirmLabel
        '
        Me.ConfirmLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ConfirmLabel.Appearance.Options.UseForeColor = True
        Me.ConfirmLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ConfirmLabel.Location = New System.Drawing.Point(8, 23)
        Me.ConfirmLabel.Name = CallerVerifier.GetString2(-1144231033)
        Me.ConfirmLabel.Size = New System.Drawing.Size(117, 13)
        Me.ConfirmLabel.TabIndex = 589
        Me.ConfirmLabel.Text = CallerVerifier.GetString2(-1144231062)
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CancelButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(501, 23)
        Me.CancelButton.Name = CallerVerifier.GetString2(-1144250205)
        Me.CancelButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem16.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem16.LeftIndent = 6
        ToolTipItem16.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip16.Items.Add(ToolTipTitleItem16)
        SuperToolTip16.Items.Add(ToolTipItem16)
        Me.CancelButton.SuperTip = SuperToolTip16
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ButtonsGroup
        '
        Me.ButtonsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ButtonsGroup.Controls.Add(Me.PageLookup)
        Me.ButtonsGroup.Controls.Add(Me.PageButton)
        Me.ButtonsGroup.Controls.Add(Me.PageLabel)
        Me.ButtonsGroup.Controls.Add(Me.NextButton)
        Me.ButtonsGroup.Location = New System.Drawing.Point(3, 3)
        Me.ButtonsGroup.Name = CallerVerifier.GetString2(-1144289152)
        Me.ButtonsGroup.Size = New System.Drawing.Size(605, 50)
        Me.ButtonsGroup.TabIndex = 67
        Me.ButtonsGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'PageLookup
        '
        Me.PageLookup.Location = New System.Drawing.Point(144, 26)
        Me.PageLookup.Name = CallerVerifier.GetString2(-1144231079)
        Me.PageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageLookup.Properties.DropDownRows = 10
        Me.PageLookup.Properties.NullText = ""
        Me.PageLookup.Size = New System.Drawing.Size(197, 20)
        Me.PageLookup.TabIndex = 587
        '
        'PageButton
        '
        Me.PageButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.PageButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PageButton.Location = New System.Drawing.Point(341, 26)
        Me.PageButton.Name = CallerVerifier.GetString2(-1144231136)
        Me.PageButton.Size = New System.Drawing.Size(25, 20)
        Me.PageButton.TabIndex = 588
        Me.PageButton.TabStop = False
        Me.PageButton.Text = CallerVerifier.GetString2(-1144231136)
        '
        'PageLabel
        '
        Me.PageLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PageLabel.Appearance.Options.UseForeColor = True
        Me.PageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PageLabel.Location = New System.Drawing.Point(8, 29)
        Me.PageLabel.Name = CallerVerifier.GetString2(-1144231157)
        Me.PageLabel.Size = New System.Drawing.Size(118, 13)
        Me.PageLabel.TabIndex = 586
        Me.PageLabel.Text = CallerVerifier.GetString2(-1144231138)
        '
        'NextButton
        '
        Me.NextButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NextButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.NextButton.Location = New System.Drawing.Point(501, 23)
        Me.NextButton.Name = CallerVerifier.GetString2(-1144241447)
        Me.NextButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem17.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem17.LeftIndent = 6
        ToolTipItem17.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip17.Items.Add(ToolTipTitleItem17)
        SuperToolTip17.Items.Add(ToolTipItem17)
        Me.NextButton.SuperTip = SuperToolTip17
        Me.NextButton.TabIndex = 1
        Me.NextButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'CustomerTab
        '
        Me.CustomerTab.Controls.Add(Me.CustomerGroup)
        Me.CustomerTab.Name = CallerVerifier.GetString2(-1143613690)
        Me.CustomerTab.Size = New System.Drawing.Size(636, 442)
        Me.CustomerTab.Text = CallerVerifier.GetString2(-1144023773)
        '
        'CustomerGroup
        '
        Me.CustomerGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustomerGroup.Controls.Add(Me.OfficeCodeCheck)
        Me.CustomerGroup.Controls.Add(Me.NoticeCheck)
        Me.CustomerGroup.Controls.Add(Me.FieldInfoButton)
        Me.CustomerGroup.Controls.Add(Me.Field6Edit)
        Me.CustomerGroup.Controls.Add(Me.Field6Label)
        Me.CustomerGroup.Controls.Add(Me.Field3Edit)
        Me.CustomerGroup.Controls.Add(Me.Field3Label)
        Me.CustomerGroup.Controls.Add(Me.Field5Edit)
        Me.CustomerGroup.Controls.Add(Me.Field5Label)
        Me.CustomerGroup.Controls.Add(Me.Field4Edit)
        Me.CustomerGroup.Controls.Add(Me.Field4Label)
        Me.CustomerGroup.Controls.Add(Me.Field2Edit)
        Me.CustomerGroup.Controls.Add(Me.Field2Label)
        Me.CustomerGroup.Controls.Add(Me.Field1Edit)
        Me.CustomerGroup.Controls.Add(Me.Field1Label)
        Me.CustomerGroup.Controls.Add(Me.CustomerSaveButton)
        Me.CustomerGroup.Location = New System.Drawing.Point(3, 3)
        Me.CustomerGroup.Name = CallerVerifier.GetString2(-1144240490)
        Me.CustomerGroup.Size = New System.Drawing.Size(623, 209)
        Me.CustomerGroup.TabIndex = 68
        Me.CustomerGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'OfficeCodeCheck
        '
        Me.OfficeCodeCheck.Location = New System.Drawing.Point(377, 104)
        Me.OfficeCodeCheck.Name = CallerVerifier.GetString2(-1143613207)
        Me.OfficeCodeCheck.Properties.Caption = CallerVerifier.GetString2(-1143613239)
        Me.OfficeCodeCheck.Size = New System.Drawing.Size(241, 20)
        ToolTipTitleItem18.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem18.LeftIndent = 6
        ToolTipItem18.Text = CallerVerifier.GetString2(-1143613294)
        SuperToolTip18.Items.Add(ToolTipTitleItem18)
        SuperToolTip18.Items.Add(ToolTipItem18)
        Me.OfficeCodeCheck.SuperTip = SuperToolTip18
        Me.OfficeCodeCheck.TabIndex = 653
        '
        'NoticeCheck
        '
        Me.NoticeCheck.Location = New System.Drawing.Point(8, 184)
        Me.NoticeCheck.Name = CallerVerifier.GetString2(-1143612937)
        Me.NoticeCheck.Properties.Caption = CallerVerifier.GetString2(-1143612973)
        Me.NoticeCheck.Size = New System.Drawing.Size(224, 20)
        ToolTipTitleItem19.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem19.LeftIndent = 6
        ToolTipItem19.Text = CallerVerifier.GetString2(-1143613082)
        SuperToolTip19.Items.Add(ToolTipTitleItem19)
        SuperToolTip19.Items.Add(ToolTipItem19)
        Me.NoticeCheck.SuperTip = SuperToolTip19
        Me.NoticeCheck.TabIndex = 652
        '
        'FieldInfoButton
        '
        Me.FieldInfoButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1144207028)), System.Drawing.Image)
        Me.FieldInfoButton.Location = New System.Drawing.Point(80, 26)
        Me.FieldInfoButton.Name = CallerVerifier.GetString2(-1144207043)
        Me.FieldInfoButton.Size = New System.Drawing.Size(23, 20)
        Me.FieldInfoButton.TabIndex = 651
        Me.FieldInfoButton.TabStop = False
        Me.FieldInfoButton.ToolTip = CallerVerifier.GetString2(-1144207079)
        '
        'Field6Edit
        '
        Me.Field6Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field6Edit.Location = New System.Drawing.Point(105, 156)
        Me.Field6Edit.Name = CallerVerifier.GetString2(-1144206598)
        Me.Field6Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field6Edit.Properties.MaxLength = 50
        Me.Field6Edit.Size = New System.Drawing.Size(265, 20)
        Me.Field6Edit.TabIndex = 648
        '
        'Field6Label
        '
        Me.Field6Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field6Label.Appearance.Options.UseForeColor = True
        Me.Field6Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field6Label.Location = New System.Drawing.Point(8, 156)
        Me.Field6Label.Name = CallerVerifier.GetString2(-1144058969)
        Me.Field6Label.Size = New System.Drawing.Size(86, 13)
        ToolTipTitleItem20.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem20.Text = CallerVerifier.GetString2(-1144206644)
        SuperToolTip20.Items.Add(ToolTipTitleItem20)
        SuperToolTip20.Items.Add(ToolTipItem20)
        Me.Field6Label.SuperTip = SuperToolTip20
        Me.Field6Label.TabIndex = 650
        Me.Field6Label.Text = CallerVerifier.GetString2(-1144226783)
        '
        'Field3Edit
        '
        Me.Field3Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field3Edit.Location = New System.Drawing.Point(105, 78)
        Me.Field3Edit.Name = CallerVerifier.GetString2(-1144206682)
        Me.Field3Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field3Edit.Properties.MaxLength = 50
        Me.Field3Edit.Size = New System.Drawing.Size(265, 20)
        Me.Field3Edit.TabIndex = 642
        '
        'Field3Label
        '
        Me.Field3Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field3Label.Appearance.Options.UseForeColor = True
        Me.Field3Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field3Label.Location = New System.Drawing.Point(8, 78)
        Me.Field3Label.Name = CallerVerifier.GetString2(-1144054149)
        Me.Field3Label.Size = New System.Drawing.Size(85, 13)
        ToolTipTitleItem21.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem21.Text = CallerVerifier.GetString2(-1144206710)
        SuperToolTip21.Items.Add(ToolTipTitleItem21)
        SuperToolTip21.Items.Add(ToolTipItem21)
        Me.Field3Label.SuperTip = SuperToolTip21
        Me.Field3Label.TabIndex = 649
        Me.Field3Label.Text = CallerVerifier.GetString2(-1144206698)
        '
        'Field5Edit
        '
        Me.Field5Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field5Edit.Location = New System.Drawing.Point(105, 130)
        Me.Field5Edit.Name = CallerVerifier.GetString2(-1144206775)
        Me.Field5Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field5Edit.Properties.MaxLength = 50
        Me.Field5Edit.Size = New System.Drawing.Size(265, 20)
        Me.Field5Edit.TabIndex = 646
        '
        'Field5Label
        '
        Me.Field5Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field5Label.Appearance.Options.UseForeColor = True
        Me.Field5Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field5Label.Location = New System.Drawing.Point(8, 130)
        Me.Field5Label.Name = CallerVerifier.GetString2(-1144226722)
        Me.Field5Label.Size = New System.Drawing.Size(79, 13)
        ToolTipTitleItem22.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem22.Text = CallerVerifier.GetString2(-1144206766)
        SuperToolTip22.Items.Add(ToolTipTitleItem22)
        SuperToolTip22.Items.Add(ToolTipItem22)
        Me.Field5Label.SuperTip = SuperToolTip22
        Me.Field5Label.TabIndex = 647
        Me.Field5Label.Text = CallerVerifier.GetString2(-1144206568)
        '
        'Field4Edit
        '
        Me.Field4Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field4Edit.Location = New System.Drawing.Point(105, 104)
        Me.Field4Edit.Name = CallerVerifier.GetString2(-1144206083)
        Me.Field4Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field4Edit.Properties.MaxLength = 50
        Me.Field4Edit.Size = New System.Drawing.Size(265, 20)
        Me.Field4Edit.TabIndex = 644
        '
        'Field4Label
        '
        Me.Field4Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field4Label.Appearance.Options.UseForeColor = True
        Me.Field4Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field4Label.Location = New System.Drawing.Point(8, 104)
        Me.Field4Label.Name = CallerVerifier.GetString2(-1144226547)
        Me.Field4Label.Size = New System.Drawing.Size(85, 13)
        ToolTipTitleItem23.Text = CallerVerifier.GetString2(-1144023773)
        ToolTipItem23.Text = CallerVerifier.GetString2(-1144206117)
        SuperToolTip23.Items.Add(ToolTipTitleItem23)
        SuperToolTip23.Items.Add(ToolTipItem23)
        Me.Field4Label.SuperTip = SuperToolTip23
        Me.Field4Label.TabIndex = 645
        Me.Field4Label.Text = CallerVerifier.GetString2(-1144250686)
        '
        'Field2Edit
        '
        Me.Field2Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field2Edit.Location = New System.Drawing.Point(105, 52)
        Me.Field2Edit.Name = CallerVerifier.GetString2(-1144205884)
        Me.Field2Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field2Edit.Properties.MaxLength = 50
        Me.Field2Edit.Size = New System.Drawing.Size(265, 20)
        Me.Field2Edit.TabIndex = 640
        '
        'Field2Label
        '
        Me.Field2Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field2Label.Appearance.Options.UseForeColor = True
        Me.Field2Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field2Label.Location = New System.Drawing.Point(8, 52)
        Me.Field2Label.Name = CallerVerifier.GetString2(-1144102543)
        Me.Field2Label.Size = New System.Drawing.Size(88, 13)
        ToolTipTitleItem24.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem24.Text = resources.GetString(CallerVerifier.GetString2(-1144060546))
        SuperToolTip24.Items.Add(ToolTipTitleItem24)
        SuperToolTip24.Items.Add(ToolTipItem24)
        Me.Field2Label.SuperTip = SuperToolTip24
        Me.Field2Label.TabIndex = 643
        Me.Field2Label.Text = CallerVerifier.GetString2(-1144205865)
        '
        'Field1Edit
        '
        Me.Field1Edit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Field1Edit.Location = New System.Drawing.Point(105, 26)
        Me.Field1Edit.Name = CallerVerifier.GetString2(-1144205944)
        Me.Field1Edit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.Field1Edit.Properties.MaxLength = 50
        Me.Field1Edit.Size = New System.Drawing.Size(183, 20)
        Me.Field1Edit.TabIndex = 639
        '
        'Field1Label
        '
        Me.Field1Label.Appearance.ForeColor = System.Drawing.Color.Green
        Me.Field1Label.Appearance.Options.UseForeColor = True
        Me.Field1Label.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Field1Label.Location = New System.Drawing.Point(8, 26)
        Me.Field1Label.Name = CallerVerifier.GetString2(-1144236224)
        Me.Field1Label.Size = New System.Drawing.Size(61, 13)
        ToolTipTitleItem25.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem25.Text = resources.GetString(CallerVerifier.GetString2(-1144060191))
        SuperToolTip25.Items.Add(ToolTipTitleItem25)
        SuperToolTip25.Items.Add(ToolTipItem25)
        Me.Field1Label.SuperTip = SuperToolTip25
        Me.Field1Label.TabIndex = 641
        Me.Field1Label.Text = CallerVerifier.GetString2(-1144205970)
        '
        'CustomerSaveButton
        '
        Me.CustomerSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CustomerSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.CustomerSaveButton.Location = New System.Drawing.Point(271, 179)
        Me.CustomerSaveButton.Name = CallerVerifier.GetString2(-1143612859)
        Me.CustomerSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem26.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem26.LeftIndent = 6
        ToolTipItem26.Text = CallerVerifier.GetString2(-1143612895)
        SuperToolTip26.Items.Add(ToolTipTitleItem26)
        SuperToolTip26.Items.Add(ToolTipItem26)
        Me.CustomerSaveButton.SuperTip = SuperToolTip26
        Me.CustomerSaveButton.TabIndex = 1
        Me.CustomerSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ServiceTab
        '
        Me.ServiceTab.Controls.Add(Me.ToolsGroup)
        Me.ServiceTab.Controls.Add(Me.FeeGroup)
        Me.ServiceTab.Controls.Add(Me.AdminGroup)
        Me.ServiceTab.Controls.Add(Me.BannerButton)
        Me.ServiceTab.Name = CallerVerifier.GetString2(-1143612452)
        Me.ServiceTab.Size = New System.Drawing.Size(636, 442)
        Me.ServiceTab.Text = CallerVerifier.GetString2(-1143164604)
        '
        'ToolsGroup
        '
        Me.ToolsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolsGroup.Controls.Add(Me.ToolButton4)
        Me.ToolsGroup.Controls.Add(Me.ToolButton3)
        Me.ToolsGroup.Controls.Add(Me.ToolButton2)
        Me.ToolsGroup.Controls.Add(Me.ToolButton1)
        Me.ToolsGroup.Location = New System.Drawing.Point(4, 184)
        Me.ToolsGroup.Name = CallerVerifier.GetString2(-1144249046)
        Me.ToolsGroup.Size = New System.Drawing.Size(605, 90)
        Me.ToolsGroup.TabIndex = 583
        Me.ToolsGroup.Text = CallerVerifier.GetString2(-1143612507)
        '
        'ToolButton4
        '
        Me.ToolButton4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolButton4.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ToolButton4.Location = New System.Drawing.Point(335, 57)
        Me.ToolButton4.Name = CallerVerifier.GetString2(-1144229476)
        Me.ToolButton4.Size = New System.Drawing.Size(265, 25)
        Me.ToolButton4.TabIndex = 4
        Me.ToolButton4.Text = CallerVerifier.GetString2(-1143612566)
        '
        'ToolButton3
        '
        Me.ToolButton3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolButton3.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ToolButton3.Location = New System.Drawing.Point(5, 57)
        Me.ToolButton3.Name = CallerVerifier.GetString2(-1144228545)
        Me.ToolButton3.Size = New System.Drawing.Size(265, 25)
        Me.ToolButton3.TabIndex = 3
        Me.ToolButton3.Text = CallerVerifier.GetString2(-1143612609)
        '
        'ToolButton2
        '
        Me.ToolButton2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolButton2.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ToolButton2.Location = New System.Drawing.Point(335, 26)
        Me.ToolButton2.Name = CallerVerifier.GetString2(-1144225880)
        Me.ToolButton2.Size = New System.Drawing.Size(265, 25)
        Me.ToolButton2.TabIndex = 2
        Me.ToolButton2.Text = CallerVerifier.GetString2(-1143612212)
        '
        'ToolButton1
        '
        Me.ToolButton1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ToolButton1.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ToolButton1.Location = New System.Drawing.Point(5, 26)
        Me.ToolButton1.Name = CallerVerifier.GetString2(-1144230006)
        Me.ToolButton1.Size = New System.Drawing.Size(265, 25)
        Me.ToolButton1.TabIndex = 1
        Me.ToolButton1.Text = CallerVerifier.GetString2(-1143612259)
        '
        'FeeGroup
        '
        Me.FeeGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FeeGroup.Controls.Add(Me.FeeSaveButton)
        Me.FeeGroup.Location = New System.Drawing.Point(4, 36)
        Me.FeeGroup.Name = CallerVerifier.GetString2(-1143187514)
        Me.FeeGroup.Size = New System.Drawing.Size(605, 57)
        Me.FeeGroup.TabIndex = 582
        Me.FeeGroup.Text = CallerVerifier.GetString2(-1143612370)
        '
        'FeeSaveButton
        '
        Me.FeeSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FeeSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.FeeSaveButton.Location = New System.Drawing.Point(501, 27)
        Me.FeeSaveButton.Name = CallerVerifier.GetString2(-1144234383)
        Me.FeeSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem27.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem27.LeftIndent = 6
        ToolTipItem27.Text = resources.GetString(CallerVerifier.GetString2(-1143373282))
        SuperToolTip27.Items.Add(ToolTipTitleItem27)
        SuperToolTip27.Items.Add(ToolTipItem27)
        Me.FeeSaveButton.SuperTip = SuperToolTip27
        Me.FeeSaveButton.TabIndex = 1
        Me.FeeSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'AdminGroup
        '
        Me.AdminGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdminGroup.Controls.Add(Me.AdminLabel2)
        Me.AdminGroup.Controls.Add(Me.AdminLookup2)
        Me.AdminGroup.Controls.Add(Me.AmountEdit)
        Me.AdminGroup.Controls.Add(Me.AmountLabel)
        Me.AdminGroup.Controls.Add(Me.AdminSaveButton)
        Me.AdminGroup.Controls.Add(Me.AdminLookup)
        Me.AdminGroup.Controls.Add(Me.AdminLabel)
        Me.AdminGroup.Location = New System.Drawing.Point(4, 99)
        Me.AdminGroup.Name = CallerVerifier.GetString2(-1143187698)
        Me.AdminGroup.Size = New System.Drawing.Size(605, 79)
        Me.AdminGroup.TabIndex = 581
        Me.AdminGroup.Text = CallerVerifier.GetString2(-1143611917)
        '
        'AdminLabel2
        '
        Me.AdminLabel2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AdminLabel2.Location = New System.Drawing.Point(10, 54)
        Me.AdminLabel2.Name = CallerVerifier.GetString2(-1144238256)
        Me.AdminLabel2.Size = New System.Drawing.Size(43, 13)
        ToolTipTitleItem28.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem28.Text = resources.GetString(CallerVerifier.GetString2(-1143611990))
        SuperToolTip28.Items.Add(ToolTipTitleItem28)
        SuperToolTip28.Items.Add(ToolTipItem28)
        Me.AdminLabel2.SuperTip = SuperToolTip28
        Me.AdminLabel2.TabIndex = 576
        Me.AdminLabel2.Text = CallerVerifier.GetString2(-1144149968)
        '
        'AdminLookup2
        '
        Me.AdminLookup2.Location = New System.Drawing.Point(60, 51)
        Me.AdminLookup2.Name = CallerVerifier.GetString2(-1144149713)
        Me.AdminLookup2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AdminLookup2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AdminLookup2.Properties.MaxLength = 12
        Me.AdminLookup2.Properties.NullText = ""
        Me.AdminLookup2.Size = New System.Drawing.Size(226, 20)
        Me.AdminLookup2.TabIndex = 577
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.AmountEdit.Location = New System.Drawing.Point(386, 26)
        Me.AmountEdit.Name = CallerVerifier.GetString2(-1143189969)
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144011333)
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Size = New System.Drawing.Size(56, 20)
        Me.AmountEdit.TabIndex = 573
        '
        'AmountLabel
        '
        Me.AmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AmountLabel.Location = New System.Drawing.Point(329, 29)
        Me.AmountLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.AmountLabel.Size = New System.Drawing.Size(40, 13)
        Me.AmountLabel.TabIndex = 574
        Me.AmountLabel.Text = CallerVerifier.GetString2(-1143611983)
        '
        'AdminSaveButton
        '
        Me.AdminSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AdminSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.AdminSaveButton.Location = New System.Drawing.Point(501, 23)
        Me.AdminSaveButton.Name = CallerVerifier.GetString2(-1144250273)
        Me.AdminSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem29.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = resources.GetString(CallerVerifier.GetString2(-1143372341))
        SuperToolTip29.Items.Add(ToolTipTitleItem29)
        SuperToolTip29.Items.Add(ToolTipItem29)
        Me.AdminSaveButton.SuperTip = SuperToolTip29
        Me.AdminSaveButton.TabIndex = 1
        Me.AdminSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'AdminLookup
        '
        Me.AdminLookup.Location = New System.Drawing.Point(60, 26)
        Me.AdminLookup.Name = CallerVerifier.GetString2(-1143612006)
        Me.AdminLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AdminLookup.Properties.DropDownRows = 10
        Me.AdminLookup.Properties.NullText = ""
        Me.AdminLookup.Size = New System.Drawing.Size(226, 20)
        Me.AdminLookup.TabIndex = 571
        '
        'AdminLabel
        '
        Me.AdminLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AdminLabel.Location = New System.Drawing.Point(10, 29)
        Me.AdminLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.AdminLabel.Size = New System.Drawing.Size(26, 13)
        Me.AdminLabel.TabIndex = 570
        Me.AdminLabel.Text = CallerVerifier.GetString2(-1144462122)
        '
        'BannerButton
        '
        Me.BannerButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.BannerButton.Location = New System.Drawing.Point(3, 3)
        Me.BannerButton.Name = CallerVerifier.GetString2(-1144234063)
        Me.BannerButton.Size = New System.Drawing.Size(271, 27)
        Me.BannerButton.TabIndex = 575
        Me.BannerButton.Text = CallerVerifier.GetString2(-1143612054)
        Me.BannerButton.Visible = False
        '
        'FilterTab
        '
        Me.FilterTab.Controls.Add(Me.ActionsGroup)
        Me.FilterTab.Controls.Add(Me.ImportGroup)
        Me.FilterTab.Controls.Add(Me.FormatGroup)
        Me.FilterTab.Name = CallerVerifier.GetString2(-1144241304)
        Me.FilterTab.Size = New System.Drawing.Size(636, 442)
        Me.FilterTab.Text = CallerVerifier.GetString2(-1144241294)
        '
        'ActionsGroup
        '
        Me.ActionsGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ActionsGroup.Controls.Add(Me.PreviewButton)
        Me.ActionsGroup.Controls.Add(Me.DelimiterLookup)
        Me.ActionsGroup.Controls.Add(Me.DelimiterLabel)
        Me.ActionsGroup.Controls.Add(Me.ExportButton)
        Me.ActionsGroup.Location = New System.Drawing.Point(6, 115)
        Me.ActionsGroup.Name = CallerVerifier.GetString2(-1143191181)
        Me.ActionsGroup.Size = New System.Drawing.Size(605, 50)
        Me.ActionsGroup.TabIndex = 575
        Me.ActionsGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.PreviewButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.PreviewButton.Location = New System.Drawing.Point(241, 25)
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144240560)
        Me.PreviewButton.Size = New System.Drawing.Size(25, 20)
        Me.PreviewButton.TabIndex = 555
        Me.PreviewButton.TabStop = False
        Me.PreviewButton.Text = CallerVerifier.GetString2(-1144240560)
        '
        'DelimiterLookup
        '
        Me.DelimiterLookup.Location = New System.Drawing.Point(113, 24)
        Me.DelimiterLookup.Name = CallerVerifier.GetString2(-1144240149)
        Me.DelimiterLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DelimiterLookup.Properties.DropDownRows = 10
        Me.DelimiterLookup.Properties.NullText = ""
        Me.DelimiterLookup.Size = New System.Drawing.Size(128, 20)
        Me.DelimiterLookup.TabIndex = 554
        '
        'DelimiterLabel
        '
        Me.DelimiterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DelimiterLabel.Location = New System.Drawing.Point(10, 27)
        Me.DelimiterLabel.Name = CallerVerifier.GetString2(-1144240129)
        Me.DelimiterLabel.Size = New System.Drawing.Size(70, 13)
        Me.DelimiterLabel.TabIndex = 553
        Me.DelimiterLabel.Text = CallerVerifier.GetString2(-1144240190)
        '
        'ExportButton
        '
        Me.ExportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(501, 23)
        Me.ExportButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.ExportButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem30.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip30.Items.Add(ToolTipTitleItem30)
        SuperToolTip30.Items.Add(ToolTipItem30)
        Me.ExportButton.SuperTip = SuperToolTip30
        Me.ExportButton.TabIndex = 1
        Me.ExportButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'ImportGroup
        '
        Me.ImportGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportGroup.Controls.Add(Me.EncodingLookup)
        Me.ImportGroup.Controls.Add(Me.EncodingLabel)
        Me.ImportGroup.Controls.Add(Me.ImportButton)
        Me.ImportGroup.Location = New System.Drawing.Point(6, 59)
        Me.ImportGroup.Name = CallerVerifier.GetString2(-1143190656)
        Me.ImportGroup.Size = New System.Drawing.Size(605, 50)
        Me.ImportGroup.TabIndex = 574
        Me.ImportGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'EncodingLookup
        '
        Me.EncodingLookup.Location = New System.Drawing.Point(113, 24)
        Me.EncodingLookup.Name = CallerVerifier.GetString2(-1144240569)
        Me.EncodingLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EncodingLookup.Properties.DropDownRows = 10
        Me.EncodingLookup.Properties.NullText = ""
        Me.EncodingLookup.Size = New System.Drawing.Size(128, 20)
        Me.EncodingLookup.TabIndex = 552
        '
        'EncodingLabel
        '
        Me.EncodingLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.EncodingLabel.Location = New System.Drawing.Point(10, 27)
        Me.EncodingLabel.Name = CallerVerifier.GetString2(-1144240581)
        Me.EncodingLabel.Size = New System.Drawing.Size(53, 13)
        Me.EncodingLabel.TabIndex = 551
        Me.EncodingLabel.Text = CallerVerifier.GetString2(-1144240626)
        '
        'ImportButton
        '
        Me.ImportButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ImportButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ImportButton.Location = New System.Drawing.Point(501, 23)
        Me.ImportButton.Name = CallerVerifier.GetString2(-1144004535)
        Me.ImportButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem31.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip31.Items.Add(ToolTipTitleItem31)
        SuperToolTip31.Items.Add(ToolTipItem31)
        Me.ImportButton.SuperTip = SuperToolTip31
        Me.ImportButton.TabIndex = 1
        Me.ImportButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'FormatGroup
        '
        Me.FormatGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FormatGroup.Controls.Add(Me.FormatLookup)
        Me.FormatGroup.Controls.Add(Me.FormatLabel)
        Me.FormatGroup.Controls.Add(Me.ValidateButton)
        Me.FormatGroup.Location = New System.Drawing.Point(6, 3)
        Me.FormatGroup.Name = CallerVerifier.GetString2(-1143177690)
        Me.FormatGroup.Size = New System.Drawing.Size(605, 50)
        Me.FormatGroup.TabIndex = 573
        Me.FormatGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'FormatLookup
        '
        Me.FormatLookup.Location = New System.Drawing.Point(113, 28)
        Me.FormatLookup.Name = CallerVerifier.GetString2(-1144237450)
        Me.FormatLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FormatLookup.Properties.DropDownRows = 10
        Me.FormatLookup.Properties.NullText = ""
        Me.FormatLookup.Size = New System.Drawing.Size(128, 20)
        Me.FormatLookup.TabIndex = 5
        '
        'FormatLabel
        '
        Me.FormatLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FormatLabel.Location = New System.Drawing.Point(10, 31)
        Me.FormatLabel.Name = CallerVerifier.GetString2(-1144237524)
        Me.FormatLabel.Size = New System.Drawing.Size(74, 13)
        Me.FormatLabel.TabIndex = 4
        Me.FormatLabel.Text = CallerVerifier.GetString2(-1144237557)
        '
        'ValidateButton
        '
        Me.ValidateButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ValidateButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.ValidateButton.Location = New System.Drawing.Point(501, 23)
        Me.ValidateButton.Name = CallerVerifier.GetString2(-1144059179)
        Me.ValidateButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem32.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip32.Items.Add(ToolTipTitleItem32)
        SuperToolTip32.Items.Add(ToolTipItem32)
        Me.ValidateButton.SuperTip = SuperToolTip32
        Me.ValidateButton.TabIndex = 1
        Me.ValidateButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'SummaryTab
        '
        Me.SummaryTab.Controls.Add(Me.SummaryMemo)
        Me.SummaryTab.Name = CallerVerifier.GetString2(-1143201535)
        Me.SummaryTab.Size = New System.Drawing.Size(636, 442)
        Me.SummaryTab.Text = CallerVerifier.GetString2(-1144320597)
        '
        'HistoryTab
        '
        Me.HistoryTab.Controls.Add(Me.RecordsGrid)
        Me.HistoryTab.Name = CallerVerifier.GetString2(-1143201513)
        Me.HistoryTab.Size = New System.Drawing.Size(636, 442)
        Me.HistoryTab.Text = CallerVerifier.GetString2(-1144504622)
        '
        'RecordsGrid
        '
        Me.RecordsGrid.ContextMenuStrip = Me.RowContextMenu
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(0, 0)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = CallerVerifier.GetString2(-1143201031)
        Me.RecordsGrid.Size = New System.Drawing.Size(636, 442)
        Me.RecordsGrid.TabIndex = 570
        Me.RecordsGrid.UseEmbeddedNavigator = True
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'RowContextMenu
        '
        Me.RowContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportMenuItem, Me.PrintMenuItem})
        Me.RowContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.RowContextMenu.Size = New System.Drawing.Size(243, 48)
        '
        'ExportMenuItem
        '
        Me.ExportMenuItem.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143997771)), System.Drawing.Image)
        Me.ExportMenuItem.Name = CallerVerifier.GetString2(-1144057474)
        Me.ExportMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.ExportMenuItem.Text = CallerVerifier.GetString2(-1143997802)
        '
        'PrintMenuItem
        '
        Me.PrintMenuItem.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143997881)), System.Drawing.Image)
        Me.PrintMenuItem.Name = CallerVerifier.GetString2(-1143997920)
        Me.PrintMenuItem.Size = New System.Drawing.Size(242, 22)
        Me.PrintMenuItem.Text = CallerVerifier.GetString2(-1143997937)
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.GroupRow.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.RecordsView.Appearance.GroupRow.Options.UseFont = True
        Me.RecordsView.Appearance.GroupRow.Options.UseForeColor = True
        Me.RecordsView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.RecordsView.Appearance.Row.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.RecordsView.Appearance.Row.Options.UseFont = True
        Me.RecordsView.ColumnPanelRowHeight = 23
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.IndicatorWidth = 43
        Me.RecordsView.Name = CallerVerifier.GetString2(-1143201036)
        Me.RecordsView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordsView.OptionsBehavior.Editable = False
        Me.RecordsView.OptionsBehavior.ReadOnly = True
        Me.RecordsView.OptionsNavigation.EnterMoveNextColumn = True
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordsView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'ExportProgress
        '
        Me.ExportProgress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ExportProgress.Location = New System.Drawing.Point(2, 467)
        Me.ExportProgress.Name = CallerVerifier.GetString2(-1144059274)
        Me.ExportProgress.Properties.PercentView = False
        Me.ExportProgress.Properties.ShowTitle = True
        Me.ExportProgress.Properties.Step = 1
        Me.ExportProgress.Size = New System.Drawing.Size(631, 21)
        Me.ExportProgress.TabIndex = 573
        '
        'TemplateGroup
        '
        Me.TemplateGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TemplateGroup.Controls.Add(Me.TemplateLabel)
        Me.TemplateGroup.Controls.Add(Me.TemplateLookup)
        Me.TemplateGroup.Controls.Add(Me.TemplateSaveButton)
        Me.TemplateGroup.Location = New System.Drawing.Point(3, 115)
        Me.TemplateGroup.Name = CallerVerifier.GetString2(-1144223354)
        Me.TemplateGroup.Size = New System.Drawing.Size(605, 50)
        Me.TemplateGroup.TabIndex = 70
        Me.TemplateGroup.Text = CallerVerifier.GetString2(-1143613862)
        '
        'TemplateSaveButton
        '
        Me.TemplateSaveButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TemplateSaveButton.ImageOptions.Image = CType(ImageResources.GetBitmap1155(), System.Drawing.Image)
        Me.TemplateSaveButton.Location = New System.Drawing.Point(501, 23)
        Me.TemplateSaveButton.Name = CallerVerifier.GetString2(-1144229355)
        Me.TemplateSaveButton.Size = New System.Drawing.Size(99, 25)
        ToolTipTitleItem33.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem33.LeftIndent = 6
        ToolTipItem33.Text = CallerVerifier.GetString2(-1143177972)
        SuperToolTip33.Items.Add(ToolTipTitleItem33)
        SuperToolTip33.Items.Add(ToolTipItem33)
        Me.TemplateSaveButton.SuperTip = SuperToolTip33
        Me.TemplateSaveButton.TabIndex = 1
        Me.TemplateSaveButton.Text = CallerVerifier.GetString2(-1144107304)
        '
        'TemplateLabel
        '
        Me.TemplateLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TemplateLabel.Appearance.Options.UseForeColor = True
        Me.TemplateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TemplateLabel.Location = New System.Drawing.Point(8, 29)
        Me.TemplateLabel.Name = CallerVerifier.GetString2(-1144231447)
        Me.TemplateLabel.Size = New System.Drawing.Size(67, 13)
        ToolTipTitleItem34.Text = CallerVerifier.GetString2(-1144102597)
        ToolTipItem34.Text = resources.GetString(CallerVerifier.GetString2(-1144905083))
        SuperToolTip34.Items.Add(ToolTipTitleItem34)
        SuperToolTip34.Items.Add(ToolTipItem34)
        Me.TemplateLabel.SuperTip = SuperToolTip34
        Me.TemplateLabel.TabIndex = 598
        Me.TemplateLabel.Text = CallerVerifier.GetString2(-1144231461)
        '
        'TemplateLookup
        '
        Me.TemplateLookup.Location = New System.Drawing.Point(144, 26)
        Me.TemplateLookup.Name = CallerVerifier.GetString2(-1144231516)
        Me.TemplateLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TemplateLookup.Properties.DropDownRows = 10
        Me.TemplateLookup.Properties.MaxLength = 12
        Me.TemplateLookup.Properties.NullText = ""
        Me.TemplateLookup.Size = New System.Drawing.Size(245, 20)
        Me.TemplateLookup.TabIndex = 597
        '
        'BulkDeleteForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(638, 490)
        Me.Controls.Add(Me.ExportProgress)
        Me.Controls.Add(Me.MainTabs)
        Me.IconOptions.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1143612121)), System.Drawing.Icon)
        Me.Name = CallerVerifier.GetString2(-1143612144)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1143344469)
        CType(Me.SummaryMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.DetailsTab.ResumeLayout(False)
        CType(Me.RecapGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RecapGroup.ResumeLayout(False)
        CType(Me.OrderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OrderGroup.ResumeLayout(False)
        CType(Me.OrderStatusCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.IncludeHeaderCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoSaveCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.BarcodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsTab.ResumeLayout(False)
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.LogLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConfirmGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConfirmGroup.ResumeLayout(False)
        Me.ConfirmGroup.PerformLayout()
        CType(Me.ConfirmLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ButtonsGroup.ResumeLayout(False)
        Me.ButtonsGroup.PerformLayout()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomerTab.ResumeLayout(False)
        CType(Me.CustomerGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CustomerGroup.ResumeLayout(False)
        Me.CustomerGroup.PerformLayout()
        CType(Me.OfficeCodeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoticeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field6Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field5Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field4Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1Edit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ServiceTab.ResumeLayout(False)
        CType(Me.ToolsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolsGroup.ResumeLayout(False)
        CType(Me.FeeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FeeGroup.ResumeLayout(False)
        CType(Me.AdminGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.AdminGroup.ResumeLayout(False)
        Me.AdminGroup.PerformLayout()
        CType(Me.AdminLookup2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdminLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterTab.ResumeLayout(False)
        CType(Me.ActionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionsGroup.ResumeLayout(False)
        Me.ActionsGroup.PerformLayout()
        CType(Me.DelimiterLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImportGroup.ResumeLayout(False)
        Me.ImportGroup.PerformLayout()
        CType(Me.EncodingLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FormatGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FormatGroup.ResumeLayout(False)
        Me.FormatGroup.PerformLayout()
        CType(Me.FormatLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryTab.ResumeLayout(False)
        Me.HistoryTab.ResumeLayout(False)
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RowContextMenu.ResumeLayout(False)
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportProgress.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TemplateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TemplateGroup.ResumeLayout(False)
        Me.TemplateGroup.PerformLayout()
        CType(Me.TemplateLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

        ' Controls that the code of the other pieces uses and no designer piece creates, and a button
        ' for each job that nothing else starts, in one panel along the bottom (ControlLayout).
        Me.SourceLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ContactLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ListLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.VendorLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.GroupLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProviderLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.OptionLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.ResponsibleLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.MonthLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.xLgn = New DevExpress.XtraEditors.TextEdit()
        Me.xTyp = New DevExpress.XtraEditors.TextEdit()
        Me.xTin = New DevExpress.XtraEditors.TextEdit()
        Me.CpvText = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionText = New DevExpress.XtraEditors.TextEdit()
        Me.SchemeText = New DevExpress.XtraEditors.TextEdit()
        Me.SchemeVersionText = New DevExpress.XtraEditors.TextEdit()
        Me.SellerIdText = New DevExpress.XtraEditors.TextEdit()
        Me.CountryText = New DevExpress.XtraEditors.TextEdit()
        Me.InputEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cb9 = New DevExpress.XtraEditors.CheckEdit()
        Me.cb10 = New DevExpress.XtraEditors.CheckEdit()
        Me.cbTxt = New DevExpress.XtraEditors.CheckEdit()
        Me.RecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.Controls.Add(DockedPanel(Me.SourceLookup, Me.ContactLookup, Me.ListLookup, Me.VendorLookup, Me.GroupLookup, Me.ProviderLookup, Me.OptionLookup,
            Me.ResponsibleLookup, Me.MonthLookup, Me.xLgn, Me.xTyp, Me.xTin, Me.CpvText, Me.DescriptionText, Me.SchemeText, Me.SchemeVersionText,
            Me.SellerIdText, Me.CountryText, Me.InputEdit, Me.cb9, Me.cb10, Me.cbTxt, Me.RecordLookUp))
    End Sub

End Class
