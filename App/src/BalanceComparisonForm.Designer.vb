Partial Public NotInheritable Class BalanceComparisonForm
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BalanceComparisonForm))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SeventhLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SixthLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeventhCaption = New System.Windows.Forms.Label()
        Me.EighthCaption = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.FirstButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DetailGrid = New DevExpress.XtraGrid.GridControl()
        Me.DetailGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SummaryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryGrid = New DevExpress.XtraGrid.GridControl()
        Me.SummaryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterGrid = New DevExpress.XtraGrid.GridControl()
        Me.FilterGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ResultGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ResultGrid = New DevExpress.XtraGrid.GridControl()
        Me.ResultGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SecondButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirdButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TertiaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FirstCaption = New DevExpress.XtraEditors.LabelControl()
        Me.SecondTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SecondCaption = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FourthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SeventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EighthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.FifthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.NinthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.TenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.EleventhTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthCaption = New DevExpress.XtraEditors.LabelControl()
        Me.TwelfthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.ThirteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FourteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.FifteenthTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.SixthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HistoryGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HistoryGrid = New DevExpress.XtraGrid.GridControl()
        Me.HistoryGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.SeventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NinthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EleventhButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TwelfthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ThirteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FourteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FifteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SixteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SeventeenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EighteenthButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NineteenthButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailGroup.SuspendLayout()
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SummaryGroup.SuspendLayout()
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ResultGroup.SuspendLayout()
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EighthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NinthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EleventhTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TwelfthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FourteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FifteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HistoryGroup.SuspendLayout()
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HistoryGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.SeventhLabel)
        Me.MainGroup.Controls.Add(Me.StatusLookUp)
        Me.MainGroup.Controls.Add(Me.SixthLabel)
        Me.MainGroup.Controls.Add(Me.SeventhCaption)
        Me.MainGroup.Controls.Add(Me.EighthCaption)
        Me.MainGroup.Controls.Add(Me.StartDate)
        Me.MainGroup.Controls.Add(Me.EndDate)
        Me.MainGroup.Controls.Add(Me.FirstButton)
        Me.MainGroup.Controls.Add(Me.PrimaryLookUp)
        Me.MainGroup.Controls.Add(Me.PrimaryLabel)
        Me.MainGroup.Controls.Add(Me.SecondaryLookUp)
        Me.MainGroup.Controls.Add(Me.SecondaryLabel)
        Me.MainGroup.Location = New System.Drawing.Point(2, 15)
        Me.MainGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MainGroup.Name = "GroupControl6"
        Me.MainGroup.Size = New System.Drawing.Size(443, 141)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Filter Info"
        '
        'SeventhLabel
        '
        Me.SeventhLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SeventhLabel.Location = New System.Drawing.Point(92, 58)
        Me.SeventhLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SeventhLabel.Name = "LabelControl13"
        Me.SeventhLabel.Size = New System.Drawing.Size(53, 16)
        Me.SeventhLabel.TabIndex = 546
        Me.SeventhLabel.Text = "~ / ~"
        '
        'StatusLookUp
        '
        Me.StatusLookUp.Location = New System.Drawing.Point(66, 32)
        Me.StatusLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StatusLookUp.Name = "lueGudang"
        Me.StatusLookUp.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.StatusLookUp.Properties.Appearance.Options.UseBackColor = True
        Me.StatusLookUp.Properties.BestFitRowCount = 100
        Me.StatusLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusLookUp.Properties.DropDownRows = 10
        Me.StatusLookUp.Properties.NullText = ""
        Me.StatusLookUp.Properties.ValidateOnEnterKey = True
        Me.StatusLookUp.Size = New System.Drawing.Size(223, 22)
        Me.StatusLookUp.TabIndex = 545
        '
        'SixthLabel
        '
        Me.SixthLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthLabel.Location = New System.Drawing.Point(9, 35)
        Me.SixthLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SixthLabel.Name = "LabelControl14"
        Me.SixthLabel.Size = New System.Drawing.Size(36, 16)
        Me.SixthLabel.TabIndex = 544
        Me.SixthLabel.Text = "Gudang"
        '
        'SeventhCaption
        '
        Me.SeventhCaption.AutoSize = True
        Me.SeventhCaption.Location = New System.Drawing.Point(29, 115)
        Me.SeventhCaption.Name = "Label2"
        Me.SeventhCaption.Size = New System.Drawing.Size(34, 17)
        Me.SeventhCaption.TabIndex = 543
        Me.SeventhCaption.Text = "Akun"
        '
        'EighthCaption
        '
        Me.EighthCaption.AutoSize = True
        Me.EighthCaption.Location = New System.Drawing.Point(29, 85)
        Me.EighthCaption.Name = "Label1"
        Me.EighthCaption.Size = New System.Drawing.Size(32, 17)
        Me.EighthCaption.TabIndex = 540
        Me.EighthCaption.Text = "Tgl."
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(66, 112)
        Me.StartDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.StartDate.Name = "dte_tgl_sampai"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd MMM yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(99, 22)
        Me.StartDate.TabIndex = 542
        Me.StartDate.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(66, 82)
        Me.EndDate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EndDate.Name = "dte_tgl_awal"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd MMM yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd MMM yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.MaskSettings.Set("mask", "dd MMM yyyy")
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(99, 22)
        Me.EndDate.TabIndex = 541
        Me.EndDate.TabStop = False
        '
        'FirstButton
        '
        Me.FirstButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstButton.Appearance.Options.UseFont = True
        Me.FirstButton.ImageOptions.Image = ImageResources.GetBitmap0052()
        Me.FirstButton.Location = New System.Drawing.Point(251, 92)
        Me.FirstButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstButton.Name = "SimpleButton5"
        Me.FirstButton.Size = New System.Drawing.Size(187, 34)
        Me.FirstButton.TabIndex = 539
        Me.FirstButton.Text = "View Order"
        '
        'PrimaryLookUp
        '
        Me.PrimaryLookUp.Location = New System.Drawing.Point(362, 32)
        Me.PrimaryLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PrimaryLookUp.Name = "lue_rekening"
        Me.PrimaryLookUp.Properties.BestFitRowCount = 100
        Me.PrimaryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookUp.Properties.DropDownRows = 10
        Me.PrimaryLookUp.Properties.NullText = ""
        Me.PrimaryLookUp.Properties.ValidateOnEnterKey = True
        Me.PrimaryLookUp.Size = New System.Drawing.Size(76, 22)
        Me.PrimaryLookUp.TabIndex = 537
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PrimaryLabel.Location = New System.Drawing.Point(317, 36)
        Me.PrimaryLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PrimaryLabel.Name = "LabelControl7"
        Me.PrimaryLabel.Size = New System.Drawing.Size(29, 16)
        Me.PrimaryLabel.TabIndex = 536
        Me.PrimaryLabel.Text = "Status"
        '
        'SecondaryLookUp
        '
        Me.SecondaryLookUp.Location = New System.Drawing.Point(303, 62)
        Me.SecondaryLookUp.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondaryLookUp.Name = "lue_jenis"
        Me.SecondaryLookUp.Properties.BestFitRowCount = 100
        Me.SecondaryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryLookUp.Properties.DropDownRows = 10
        Me.SecondaryLookUp.Properties.NullText = ""
        Me.SecondaryLookUp.Properties.ValidateOnEnterKey = True
        Me.SecondaryLookUp.Size = New System.Drawing.Size(133, 22)
        Me.SecondaryLookUp.TabIndex = 535
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondaryLabel.Location = New System.Drawing.Point(251, 65)
        Me.SecondaryLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondaryLabel.Name = "LabelControl6"
        Me.SecondaryLabel.Size = New System.Drawing.Size(37, 16)
        Me.SecondaryLabel.TabIndex = 534
        Me.SecondaryLabel.Text = "Jenis"
        '
        'DetailGroup
        '
        Me.DetailGroup.Controls.Add(Me.DetailGrid)
        Me.DetailGroup.Location = New System.Drawing.Point(453, 15)
        Me.DetailGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailGroup.Name = "GroupControl4"
        Me.DetailGroup.Size = New System.Drawing.Size(534, 434)
        Me.DetailGroup.TabIndex = 285
        Me.DetailGroup.Text = "List"
        '
        'DetailGrid
        '
        Me.DetailGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.DetailGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailGrid.Location = New System.Drawing.Point(2, 28)
        Me.DetailGrid.MainView = Me.DetailGridView
        Me.DetailGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DetailGrid.Name = "GridControl4"
        Me.DetailGrid.Size = New System.Drawing.Size(530, 404)
        Me.DetailGrid.TabIndex = 14
        Me.DetailGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.DetailGridView})
        '
        'DetailGridView
        '
        Me.DetailGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.DetailGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.DetailGridView.Appearance.GroupRow.Options.UseFont = True
        Me.DetailGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.DetailGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.DetailGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.DetailGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailGridView.Appearance.Row.Options.UseFont = True
        Me.DetailGridView.ColumnPanelRowHeight = 37
        Me.DetailGridView.DetailHeight = 431
        Me.DetailGridView.GridControl = Me.DetailGrid
        Me.DetailGridView.Name = "GridView4"
        Me.DetailGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.DetailGridView.OptionsBehavior.Editable = False
        Me.DetailGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.DetailGridView.OptionsSelection.MultiSelect = True
        Me.DetailGridView.OptionsView.RowAutoHeight = True
        Me.DetailGridView.OptionsView.ShowGroupPanel = False
        '
        'SummaryGroup
        '
        Me.SummaryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SummaryGroup.Controls.Add(Me.SummaryGrid)
        Me.SummaryGroup.Location = New System.Drawing.Point(453, 457)
        Me.SummaryGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SummaryGroup.Name = "GroupControl5"
        Me.SummaryGroup.Size = New System.Drawing.Size(534, 170)
        Me.SummaryGroup.TabIndex = 286
        Me.SummaryGroup.Text = "Berat"
        '
        'SummaryGrid
        '
        Me.SummaryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SummaryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.SummaryGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SummaryGrid.Location = New System.Drawing.Point(2, 28)
        Me.SummaryGrid.MainView = Me.SummaryGridView
        Me.SummaryGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SummaryGrid.Name = "GridControl2"
        Me.SummaryGrid.Size = New System.Drawing.Size(530, 140)
        Me.SummaryGrid.TabIndex = 14
        Me.SummaryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.SummaryGridView})
        '
        'SummaryGridView
        '
        Me.SummaryGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.SummaryGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.SummaryGridView.Appearance.GroupRow.Options.UseFont = True
        Me.SummaryGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.SummaryGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.SummaryGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.SummaryGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.SummaryGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SummaryGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryGridView.Appearance.Row.Options.UseFont = True
        Me.SummaryGridView.ColumnPanelRowHeight = 37
        Me.SummaryGridView.DetailHeight = 431
        Me.SummaryGridView.GridControl = Me.SummaryGrid
        Me.SummaryGridView.Name = "GridView2"
        Me.SummaryGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SummaryGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.SummaryGridView.OptionsBehavior.Editable = False
        Me.SummaryGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.SummaryGridView.OptionsSelection.MultiSelect = True
        Me.SummaryGridView.OptionsView.RowAutoHeight = True
        Me.SummaryGridView.OptionsView.ShowGroupPanel = False
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.FilterGrid)
        Me.FilterGroup.Location = New System.Drawing.Point(1036, 15)
        Me.FilterGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterGroup.Name = "GroupControl2"
        Me.FilterGroup.Size = New System.Drawing.Size(534, 434)
        Me.FilterGroup.TabIndex = 287
        Me.FilterGroup.Text = "Note"
        '
        'FilterGrid
        '
        Me.FilterGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilterGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.FilterGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterGrid.Location = New System.Drawing.Point(2, 28)
        Me.FilterGrid.MainView = Me.FilterGridView
        Me.FilterGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FilterGrid.Name = "GridControl3"
        Me.FilterGrid.Size = New System.Drawing.Size(530, 404)
        Me.FilterGrid.TabIndex = 14
        Me.FilterGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.FilterGridView})
        '
        'FilterGridView
        '
        Me.FilterGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.FilterGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.FilterGridView.Appearance.GroupRow.Options.UseFont = True
        Me.FilterGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.FilterGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.FilterGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.FilterGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.FilterGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.FilterGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FilterGridView.Appearance.Row.Options.UseFont = True
        Me.FilterGridView.ColumnPanelRowHeight = 37
        Me.FilterGridView.DetailHeight = 431
        Me.FilterGridView.GridControl = Me.FilterGrid
        Me.FilterGridView.Name = "GridView3"
        Me.FilterGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterGridView.OptionsBehavior.Editable = False
        Me.FilterGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.FilterGridView.OptionsSelection.MultiSelect = True
        Me.FilterGridView.OptionsView.RowAutoHeight = True
        Me.FilterGridView.OptionsView.ShowGroupPanel = False
        '
        'ResultGroup
        '
        Me.ResultGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ResultGroup.Controls.Add(Me.ResultGrid)
        Me.ResultGroup.Location = New System.Drawing.Point(1036, 457)
        Me.ResultGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultGroup.Name = "GroupControl1"
        Me.ResultGroup.Size = New System.Drawing.Size(534, 170)
        Me.ResultGroup.TabIndex = 288
        Me.ResultGroup.Text = "Total"
        '
        'ResultGrid
        '
        Me.ResultGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ResultGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.ResultGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultGrid.Location = New System.Drawing.Point(2, 28)
        Me.ResultGrid.MainView = Me.ResultGridView
        Me.ResultGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ResultGrid.Name = "GridControl1"
        Me.ResultGrid.Size = New System.Drawing.Size(530, 140)
        Me.ResultGrid.TabIndex = 14
        Me.ResultGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ResultGridView})
        '
        'ResultGridView
        '
        Me.ResultGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.ResultGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.ResultGridView.Appearance.GroupRow.Options.UseFont = True
        Me.ResultGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.ResultGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.ResultGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.ResultGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ResultGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultGridView.Appearance.Row.Options.UseFont = True
        Me.ResultGridView.ColumnPanelRowHeight = 37
        Me.ResultGridView.DetailHeight = 431
        Me.ResultGridView.GridControl = Me.ResultGrid
        Me.ResultGridView.Name = "GridView1"
        Me.ResultGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResultGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResultGridView.OptionsBehavior.Editable = False
        Me.ResultGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.ResultGridView.OptionsSelection.MultiSelect = True
        Me.ResultGridView.OptionsView.RowAutoHeight = True
        Me.ResultGridView.OptionsView.ShowGroupPanel = False
        '
        'SecondButton
        '
        Me.SecondButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SecondButton.Appearance.Options.UseFont = True
        Me.SecondButton.ImageOptions.Image = ImageResources.BitmapResource039()
        Me.SecondButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SecondButton.Location = New System.Drawing.Point(994, 15)
        Me.SecondButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondButton.Name = "SimpleButton7"
        Me.SecondButton.Size = New System.Drawing.Size(31, 30)
        Me.SecondButton.TabIndex = 638
        '
        'ThirdButton
        '
        Me.ThirdButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ThirdButton.Appearance.Options.UseFont = True
        Me.ThirdButton.ImageOptions.Image = ImageResources.BitmapResource039()
        Me.ThirdButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ThirdButton.Location = New System.Drawing.Point(992, 457)
        Me.ThirdButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdButton.Name = "SimpleButton6"
        Me.ThirdButton.Size = New System.Drawing.Size(31, 30)
        Me.ThirdButton.TabIndex = 639
        '
        'FourthButton
        '
        Me.FourthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourthButton.Appearance.Options.UseFont = True
        Me.FourthButton.ImageOptions.Image = ImageResources.BitmapResource039()
        Me.FourthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FourthButton.Location = New System.Drawing.Point(1575, 15)
        Me.FourthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourthButton.Name = "SimpleButton1"
        Me.FourthButton.Size = New System.Drawing.Size(31, 30)
        Me.FourthButton.TabIndex = 640
        '
        'FifthButton
        '
        Me.FifthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FifthButton.Appearance.Options.UseFont = True
        Me.FifthButton.ImageOptions.Image = ImageResources.BitmapResource039()
        Me.FifthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FifthButton.Location = New System.Drawing.Point(1575, 457)
        Me.FifthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifthButton.Name = "SimpleButton2"
        Me.FifthButton.Size = New System.Drawing.Size(31, 30)
        Me.FifthButton.TabIndex = 641
        '
        'TertiaryLabel
        '
        Me.TertiaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.TertiaryLabel.Location = New System.Drawing.Point(1, 194)
        Me.TertiaryLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TertiaryLabel.Name = "LabelControl2"
        Me.TertiaryLabel.Size = New System.Drawing.Size(42, 16)
        Me.TertiaryLabel.TabIndex = 663
        Me.TertiaryLabel.Text = "Panjang"
        '
        'FirstTextBox
        '
        Me.FirstTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.FirstTextBox.Location = New System.Drawing.Point(61, 190)
        Me.FirstTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstTextBox.Name = "TextEdit5"
        Me.FirstTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstTextBox.Properties.Appearance.Options.UseFont = True
        Me.FirstTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FirstTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FirstTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FirstTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.FirstTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.FirstTextBox.Size = New System.Drawing.Size(98, 24)
        Me.FirstTextBox.TabIndex = 662
        '
        'FirstCaption
        '
        Me.FirstCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstCaption.Location = New System.Drawing.Point(1, 228)
        Me.FirstCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FirstCaption.Name = "LabelControl4"
        Me.FirstCaption.Size = New System.Drawing.Size(50, 16)
        Me.FirstCaption.TabIndex = 665
        Me.FirstCaption.Text = "Lebar/Luas"
        '
        'SecondTextBox
        '
        Me.SecondTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.SecondTextBox.Location = New System.Drawing.Point(61, 222)
        Me.SecondTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondTextBox.Name = "TextEdit4"
        Me.SecondTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondTextBox.Properties.Appearance.Options.UseFont = True
        Me.SecondTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.SecondTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.SecondTextBox.Size = New System.Drawing.Size(98, 24)
        Me.SecondTextBox.TabIndex = 664
        '
        'SecondCaption
        '
        Me.SecondCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondCaption.Location = New System.Drawing.Point(1, 260)
        Me.SecondCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SecondCaption.Name = "LabelControl16"
        Me.SecondCaption.Size = New System.Drawing.Size(37, 16)
        Me.SecondCaption.TabIndex = 667
        Me.SecondCaption.Text = "Tinggi"
        '
        'ThirdTextBox
        '
        Me.ThirdTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.ThirdTextBox.Location = New System.Drawing.Point(61, 254)
        Me.ThirdTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdTextBox.Name = "TextEdit3"
        Me.ThirdTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirdTextBox.Properties.Appearance.Options.UseFont = True
        Me.ThirdTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirdTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ThirdTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.ThirdTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.ThirdTextBox.Size = New System.Drawing.Size(98, 24)
        Me.ThirdTextBox.TabIndex = 666
        '
        'ThirdCaption
        '
        Me.ThirdCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdCaption.Location = New System.Drawing.Point(1, 292)
        Me.ThirdCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirdCaption.Name = "LabelControl17"
        Me.ThirdCaption.Size = New System.Drawing.Size(39, 16)
        Me.ThirdCaption.TabIndex = 669
        Me.ThirdCaption.Text = "Berat"
        '
        'FourthTextBox
        '
        Me.FourthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.FourthTextBox.Location = New System.Drawing.Point(61, 286)
        Me.FourthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourthTextBox.Name = "TextEdit2"
        Me.FourthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FourthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FourthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FourthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FourthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.FourthTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.FourthTextBox.Size = New System.Drawing.Size(98, 24)
        Me.FourthTextBox.TabIndex = 668
        '
        'FifthTextBox
        '
        Me.FifthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.FifthTextBox.Location = New System.Drawing.Point(253, 286)
        Me.FifthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifthTextBox.Name = "TextEdit6"
        Me.FifthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FifthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FifthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FifthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FifthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.FifthTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.FifthTextBox.Size = New System.Drawing.Size(98, 24)
        Me.FifthTextBox.TabIndex = 676
        '
        'SixthTextBox
        '
        Me.SixthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.SixthTextBox.Location = New System.Drawing.Point(253, 254)
        Me.SixthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SixthTextBox.Name = "TextEdit7"
        Me.SixthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SixthTextBox.Properties.Appearance.Options.UseFont = True
        Me.SixthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SixthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SixthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SixthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.SixthTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.SixthTextBox.Size = New System.Drawing.Size(98, 24)
        Me.SixthTextBox.TabIndex = 674
        '
        'SeventhTextBox
        '
        Me.SeventhTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.SeventhTextBox.Location = New System.Drawing.Point(253, 222)
        Me.SeventhTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SeventhTextBox.Name = "TextEdit8"
        Me.SeventhTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SeventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.SeventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.SeventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SeventhTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SeventhTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.SeventhTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.SeventhTextBox.Size = New System.Drawing.Size(98, 24)
        Me.SeventhTextBox.TabIndex = 672
        '
        'EighthTextBox
        '
        Me.EighthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.EighthTextBox.Location = New System.Drawing.Point(253, 190)
        Me.EighthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EighthTextBox.Name = "TextEdit9"
        Me.EighthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EighthTextBox.Properties.Appearance.Options.UseFont = True
        Me.EighthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.EighthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EighthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EighthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.EighthTextBox.Properties.MaskSettings.Set("mask", "n2")
        Me.EighthTextBox.Size = New System.Drawing.Size(98, 24)
        Me.EighthTextBox.TabIndex = 670
        '
        'FourthCaption
        '
        Me.FourthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FourthCaption.Location = New System.Drawing.Point(278, 167)
        Me.FourthCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourthCaption.Name = "LabelControl3"
        Me.FourthCaption.Size = New System.Drawing.Size(39, 16)
        Me.FourthCaption.TabIndex = 677
        Me.FourthCaption.Text = "Sisi 3"
        '
        'FifthCaption
        '
        Me.FifthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FifthCaption.Location = New System.Drawing.Point(190, 200)
        Me.FifthCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifthCaption.Name = CallerVerifier.GetString2(-1144058742)
        Me.FifthCaption.Size = New System.Drawing.Size(44, 16)
        Me.FifthCaption.TabIndex = 682
        Me.FifthCaption.Text = CallerVerifier.GetString2(-1142957835)
        '
        'NinthTextBox
        '
        Me.NinthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.NinthTextBox.Location = New System.Drawing.Point(166, 286)
        Me.NinthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NinthTextBox.Name = CallerVerifier.GetString2(-1142957864)
        Me.NinthTextBox.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.NinthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NinthTextBox.Properties.Appearance.Options.UseBackColor = True
        Me.NinthTextBox.Properties.Appearance.Options.UseFont = True
        Me.NinthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.NinthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.NinthTextBox.Properties.BeepOnError = False
        Me.NinthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NinthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NinthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.NinthTextBox.Size = New System.Drawing.Size(80, 24)
        Me.NinthTextBox.TabIndex = 681
        '
        'TenthTextBox
        '
        Me.TenthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TenthTextBox.Location = New System.Drawing.Point(166, 254)
        Me.TenthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TenthTextBox.Name = CallerVerifier.GetString2(-1142957911)
        Me.TenthTextBox.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.TenthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TenthTextBox.Properties.Appearance.Options.UseBackColor = True
        Me.TenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.TenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TenthTextBox.Properties.BeepOnError = False
        Me.TenthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TenthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TenthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.TenthTextBox.Size = New System.Drawing.Size(80, 24)
        Me.TenthTextBox.TabIndex = 680
        '
        'EleventhTextBox
        '
        Me.EleventhTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.EleventhTextBox.Location = New System.Drawing.Point(166, 222)
        Me.EleventhTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EleventhTextBox.Name = CallerVerifier.GetString2(-1142957894)
        Me.EleventhTextBox.Properties.Appearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.EleventhTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EleventhTextBox.Properties.Appearance.Options.UseBackColor = True
        Me.EleventhTextBox.Properties.Appearance.Options.UseFont = True
        Me.EleventhTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.EleventhTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EleventhTextBox.Properties.BeepOnError = False
        Me.EleventhTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EleventhTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.EleventhTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.EleventhTextBox.Size = New System.Drawing.Size(80, 24)
        Me.EleventhTextBox.TabIndex = 679
        '
        'SixthCaption
        '
        Me.SixthCaption.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SixthCaption.Location = New System.Drawing.Point(378, 167)
        Me.SixthCaption.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SixthCaption.Name = CallerVerifier.GetString2(-1144058969)
        Me.SixthCaption.Size = New System.Drawing.Size(43, 16)
        Me.SixthCaption.TabIndex = 687
        Me.SixthCaption.Text = CallerVerifier.GetString2(-1142957943)
        '
        'TwelfthTextBox
        '
        Me.TwelfthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TwelfthTextBox.Location = New System.Drawing.Point(358, 286)
        Me.TwelfthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TwelfthTextBox.Name = "TextEdit1"
        Me.TwelfthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TwelfthTextBox.Properties.Appearance.Options.UseFont = True
        Me.TwelfthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.TwelfthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TwelfthTextBox.Properties.BeepOnError = False
        Me.TwelfthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TwelfthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.TwelfthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.TwelfthTextBox.Size = New System.Drawing.Size(85, 24)
        Me.TwelfthTextBox.TabIndex = 686
        '
        'ThirteenthTextBox
        '
        Me.ThirteenthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.ThirteenthTextBox.Location = New System.Drawing.Point(358, 254)
        Me.ThirteenthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirteenthTextBox.Name = CallerVerifier.GetString2(-1142957970)
        Me.ThirteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ThirteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.ThirteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirteenthTextBox.Properties.BeepOnError = False
        Me.ThirteenthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ThirteenthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.ThirteenthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.ThirteenthTextBox.Size = New System.Drawing.Size(85, 24)
        Me.ThirteenthTextBox.TabIndex = 685
        '
        'FourteenthTextBox
        '
        Me.FourteenthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.FourteenthTextBox.Location = New System.Drawing.Point(358, 222)
        Me.FourteenthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourteenthTextBox.Name = CallerVerifier.GetString2(-1142957954)
        Me.FourteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FourteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FourteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FourteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FourteenthTextBox.Properties.BeepOnError = False
        Me.FourteenthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FourteenthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.FourteenthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.FourteenthTextBox.Size = New System.Drawing.Size(85, 24)
        Me.FourteenthTextBox.TabIndex = 684
        '
        'FifteenthTextBox
        '
        Me.FifteenthTextBox.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.FifteenthTextBox.Location = New System.Drawing.Point(358, 190)
        Me.FifteenthTextBox.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifteenthTextBox.Name = CallerVerifier.GetString2(-1142958004)
        Me.FifteenthTextBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FifteenthTextBox.Properties.Appearance.Options.UseFont = True
        Me.FifteenthTextBox.Properties.Appearance.Options.UseTextOptions = True
        Me.FifteenthTextBox.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.FifteenthTextBox.Properties.BeepOnError = False
        Me.FifteenthTextBox.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FifteenthTextBox.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.FifteenthTextBox.Properties.MaskSettings.Set("mask", CallerVerifier.GetString2(-1144188724))
        Me.FifteenthTextBox.Size = New System.Drawing.Size(85, 24)
        Me.FifteenthTextBox.TabIndex = 683
        '
        'SixthButton
        '
        Me.SixthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SixthButton.Appearance.Options.UseFont = True
        Me.SixthButton.ImageOptions.Image = ImageResources.BitmapResource039()
        Me.SixthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SixthButton.Location = New System.Drawing.Point(3, 330)
        Me.SixthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SixthButton.Name = "SimpleButton3"
        Me.SixthButton.Size = New System.Drawing.Size(31, 30)
        Me.SixthButton.TabIndex = 689
        '
        'HistoryGroup
        '
        Me.HistoryGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.HistoryGroup.Controls.Add(Me.HistoryGrid)
        Me.HistoryGroup.Location = New System.Drawing.Point(3, 367)
        Me.HistoryGroup.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HistoryGroup.Name = "GroupControl3"
        Me.HistoryGroup.Size = New System.Drawing.Size(444, 260)
        Me.HistoryGroup.TabIndex = 688
        Me.HistoryGroup.Text = "Cetak Barcode"
        '
        'HistoryGrid
        '
        Me.HistoryGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HistoryGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.HistoryGrid.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HistoryGrid.Location = New System.Drawing.Point(2, 28)
        Me.HistoryGrid.MainView = Me.HistoryGridView
        Me.HistoryGrid.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.HistoryGrid.Name = "GridControl5"
        Me.HistoryGrid.Size = New System.Drawing.Size(440, 230)
        Me.HistoryGrid.TabIndex = 14
        Me.HistoryGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.HistoryGridView})
        '
        'HistoryGridView
        '
        Me.HistoryGridView.Appearance.FooterPanel.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryGridView.Appearance.FooterPanel.Options.UseFont = True
        Me.HistoryGridView.Appearance.GroupRow.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryGridView.Appearance.GroupRow.ForeColor = System.Drawing.Color.Blue
        Me.HistoryGridView.Appearance.GroupRow.Options.UseFont = True
        Me.HistoryGridView.Appearance.GroupRow.Options.UseForeColor = True
        Me.HistoryGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.HistoryGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.HistoryGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.HistoryGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.HistoryGridView.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HistoryGridView.Appearance.Row.Options.UseFont = True
        Me.HistoryGridView.ColumnPanelRowHeight = 37
        Me.HistoryGridView.DetailHeight = 431
        Me.HistoryGridView.GridControl = Me.HistoryGrid
        Me.HistoryGridView.Name = "GridView5"
        Me.HistoryGridView.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.HistoryGridView.OptionsBehavior.Editable = False
        Me.HistoryGridView.OptionsNavigation.EnterMoveNextColumn = True
        Me.HistoryGridView.OptionsSelection.MultiSelect = True
        Me.HistoryGridView.OptionsView.RowAutoHeight = True
        Me.HistoryGridView.OptionsView.ShowGroupPanel = False
        '
        'SeventhButton
        '
        Me.SeventhButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SeventhButton.Appearance.Options.UseFont = True
        Me.SeventhButton.ImageOptions.Image = ImageResources.GetBitmap763()
        Me.SeventhButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SeventhButton.Location = New System.Drawing.Point(994, 50)
        Me.SeventhButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SeventhButton.Name = "LabelControl1"
        Me.SeventhButton.Size = New System.Drawing.Size(31, 30)
        Me.SeventhButton.TabIndex = 690
        '
        'EighthButton
        '
        Me.EighthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EighthButton.Appearance.Options.UseFont = True
        Me.EighthButton.ImageOptions.Image = ImageResources.GetBitmap763()
        Me.EighthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EighthButton.Location = New System.Drawing.Point(40, 330)
        Me.EighthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EighthButton.Name = "SimpleButton8"
        Me.EighthButton.Size = New System.Drawing.Size(31, 30)
        Me.EighthButton.TabIndex = 691
        '
        'NinthButton
        '
        Me.NinthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NinthButton.Appearance.Options.UseFont = True
        Me.NinthButton.ImageOptions.Image = ImageResources.GetBitmap763()
        Me.NinthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.NinthButton.Location = New System.Drawing.Point(990, 494)
        Me.NinthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NinthButton.Name = "SimpleButton9"
        Me.NinthButton.Size = New System.Drawing.Size(31, 30)
        Me.NinthButton.TabIndex = 692
        '
        'TenthButton
        '
        Me.TenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TenthButton.Appearance.Options.UseFont = True
        Me.TenthButton.ImageOptions.Image = ImageResources.GetBitmap763()
        Me.TenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TenthButton.Location = New System.Drawing.Point(1575, 50)
        Me.TenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TenthButton.Name = "SimpleButton10"
        Me.TenthButton.Size = New System.Drawing.Size(31, 30)
        Me.TenthButton.TabIndex = 693
        '
        'EleventhButton
        '
        Me.EleventhButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EleventhButton.Appearance.Options.UseFont = True
        Me.EleventhButton.ImageOptions.Image = ImageResources.GetBitmap763()
        Me.EleventhButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EleventhButton.Location = New System.Drawing.Point(1575, 494)
        Me.EleventhButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EleventhButton.Name = "SimpleButton11"
        Me.EleventhButton.Size = New System.Drawing.Size(31, 30)
        Me.EleventhButton.TabIndex = 694
        '
        'TwelfthButton
        '
        Me.TwelfthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TwelfthButton.Appearance.Options.UseFont = True
        Me.TwelfthButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton14.ImageOptions.Image"), System.Drawing.Image)
        Me.TwelfthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.TwelfthButton.Location = New System.Drawing.Point(1576, 530)
        Me.TwelfthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TwelfthButton.Name = "SimpleButton14"
        Me.TwelfthButton.Size = New System.Drawing.Size(31, 30)
        Me.TwelfthButton.TabIndex = 695
        '
        'ThirteenthButton
        '
        Me.ThirteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ThirteenthButton.Appearance.Options.UseFont = True
        Me.ThirteenthButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton15.ImageOptions.Image"), System.Drawing.Image)
        Me.ThirteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ThirteenthButton.Location = New System.Drawing.Point(1575, 89)
        Me.ThirteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ThirteenthButton.Name = "SimpleButton15"
        Me.ThirteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.ThirteenthButton.TabIndex = 696
        '
        'FourteenthButton
        '
        Me.FourteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FourteenthButton.Appearance.Options.UseFont = True
        Me.FourteenthButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton16.ImageOptions.Image"), System.Drawing.Image)
        Me.FourteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FourteenthButton.Location = New System.Drawing.Point(994, 89)
        Me.FourteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FourteenthButton.Name = "SimpleButton16"
        Me.FourteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.FourteenthButton.TabIndex = 697
        Me.FourteenthButton.ToolTip = "List"
        '
        'FifteenthButton
        '
        Me.FifteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.FifteenthButton.Appearance.Options.UseFont = True
        Me.FifteenthButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton17.ImageOptions.Image"), System.Drawing.Image)
        Me.FifteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FifteenthButton.Location = New System.Drawing.Point(990, 530)
        Me.FifteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.FifteenthButton.Name = "SimpleButton17"
        Me.FifteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.FifteenthButton.TabIndex = 698
        '
        'SixteenthButton
        '
        Me.SixteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SixteenthButton.Appearance.Options.UseFont = True
        Me.SixteenthButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957612)), System.Drawing.Image)
        Me.SixteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SixteenthButton.Location = New System.Drawing.Point(77, 330)
        Me.SixteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SixteenthButton.Name = CallerVerifier.GetString2(-1144242045)
        Me.SixteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.SixteenthButton.TabIndex = 699
        Me.SixteenthButton.ToolTip = CallerVerifier.GetString2(-1142957684)
        '
        'SeventeenthButton
        '
        Me.SeventeenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SeventeenthButton.Appearance.Options.UseFont = True
        Me.SeventeenthButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957677)), System.Drawing.Image)
        Me.SeventeenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SeventeenthButton.Location = New System.Drawing.Point(114, 330)
        Me.SeventeenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SeventeenthButton.Name = CallerVerifier.GetString2(-1144242091)
        Me.SeventeenthButton.Size = New System.Drawing.Size(31, 30)
        Me.SeventeenthButton.TabIndex = 700
        Me.SeventeenthButton.ToolTip = CallerVerifier.GetString2(-1144887269)
        '
        'EighteenthButton
        '
        Me.EighteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.EighteenthButton.Appearance.Options.UseFont = True
        Me.EighteenthButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957749)), System.Drawing.Image)
        Me.EighteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.EighteenthButton.Location = New System.Drawing.Point(994, 126)
        Me.EighteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.EighteenthButton.Name = CallerVerifier.GetString2(-1144241669)
        Me.EighteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.EighteenthButton.TabIndex = 701
        Me.EighteenthButton.ToolTip = CallerVerifier.GetString2(-1142957789)
        '
        'NineteenthButton
        '
        Me.NineteenthButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NineteenthButton.Appearance.Options.UseFont = True
        Me.NineteenthButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1142957812)), System.Drawing.Image)
        Me.NineteenthButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.NineteenthButton.Location = New System.Drawing.Point(994, 162)
        Me.NineteenthButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.NineteenthButton.Name = CallerVerifier.GetString2(-1144241971)
        Me.NineteenthButton.Size = New System.Drawing.Size(31, 30)
        Me.NineteenthButton.TabIndex = 702
        Me.NineteenthButton.ToolTip = CallerVerifier.GetString2(-1142957340)
        '
        'BalanceComparisonForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1611, 638)
        Me.Controls.Add(Me.NineteenthButton)
        Me.Controls.Add(Me.EighteenthButton)
        Me.Controls.Add(Me.SeventeenthButton)
        Me.Controls.Add(Me.SixteenthButton)
        Me.Controls.Add(Me.FifteenthButton)
        Me.Controls.Add(Me.FourteenthButton)
        Me.Controls.Add(Me.ThirteenthButton)
        Me.Controls.Add(Me.TwelfthButton)
        Me.Controls.Add(Me.EleventhButton)
        Me.Controls.Add(Me.TenthButton)
        Me.Controls.Add(Me.NinthButton)
        Me.Controls.Add(Me.EighthButton)
        Me.Controls.Add(Me.SeventhButton)
        Me.Controls.Add(Me.SixthButton)
        Me.Controls.Add(Me.HistoryGroup)
        Me.Controls.Add(Me.SixthCaption)
        Me.Controls.Add(Me.TwelfthTextBox)
        Me.Controls.Add(Me.ThirteenthTextBox)
        Me.Controls.Add(Me.FourteenthTextBox)
        Me.Controls.Add(Me.FifteenthTextBox)
        Me.Controls.Add(Me.FifthCaption)
        Me.Controls.Add(Me.NinthTextBox)
        Me.Controls.Add(Me.TenthTextBox)
        Me.Controls.Add(Me.EleventhTextBox)
        Me.Controls.Add(Me.FourthCaption)
        Me.Controls.Add(Me.FifthTextBox)
        Me.Controls.Add(Me.SixthTextBox)
        Me.Controls.Add(Me.SeventhTextBox)
        Me.Controls.Add(Me.EighthTextBox)
        Me.Controls.Add(Me.ThirdCaption)
        Me.Controls.Add(Me.FourthTextBox)
        Me.Controls.Add(Me.SecondCaption)
        Me.Controls.Add(Me.ThirdTextBox)
        Me.Controls.Add(Me.FirstCaption)
        Me.Controls.Add(Me.SecondTextBox)
        Me.Controls.Add(Me.TertiaryLabel)
        Me.Controls.Add(Me.FirstTextBox)
        Me.Controls.Add(Me.FifthButton)
        Me.Controls.Add(Me.FourthButton)
        Me.Controls.Add(Me.ThirdButton)
        Me.Controls.Add(Me.SecondButton)
        Me.Controls.Add(Me.ResultGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.SummaryGroup)
        Me.Controls.Add(Me.DetailGroup)
        Me.Controls.Add(Me.MainGroup)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "BalanceComparisonForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Balance Stok"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.StatusLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailGroup.ResumeLayout(False)
        CType(Me.DetailGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SummaryGroup.ResumeLayout(False)
        CType(Me.SummaryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        CType(Me.FilterGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResultGroup.ResumeLayout(False)
        CType(Me.ResultGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SixthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EighthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NinthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EleventhTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TwelfthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FourteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FifteenthTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HistoryGroup.ResumeLayout(False)
        CType(Me.HistoryGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HistoryGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
