<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm12
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm12))
        Me.SidePanel = New DevExpress.XtraEditors.PanelControl()
        Me.DecreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncreaseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NextEndDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviousEndDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NextStartDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviousStartDayButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateEndDateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ValidateStartDateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PrintReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SummaryReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AboutButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OutputFolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseLayoutButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FileNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PeriodReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.VisitReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ListReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OverviewReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MainTabs = New DevExpress.XtraTab.XtraTabControl()
        Me.ReportTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ToolsTab = New DevExpress.XtraTab.XtraTabPage()
        Me.ChartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TableButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShareReportButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.SidePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SidePanel.SuspendLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportGroup.SuspendLayout()
        CType(Me.OutputFolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExportCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainTabs.SuspendLayout()
        Me.ReportTab.SuspendLayout()
        Me.ToolsTab.SuspendLayout()
        Me.SuspendLayout()
        '
        'SidePanel
        '
        Me.SidePanel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.SidePanel.Controls.Add(Me.DecreaseButton)
        Me.SidePanel.Controls.Add(Me.IncreaseButton)
        Me.SidePanel.Controls.Add(Me.NextEndDayButton)
        Me.SidePanel.Controls.Add(Me.PreviousEndDayButton)
        Me.SidePanel.Controls.Add(Me.NextStartDayButton)
        Me.SidePanel.Controls.Add(Me.PreviousStartDayButton)
        Me.SidePanel.Controls.Add(Me.ValidateEndDateButton)
        Me.SidePanel.Controls.Add(Me.ValidateStartDateButton)
        Me.SidePanel.Controls.Add(Me.TotalLabel)
        Me.SidePanel.Controls.Add(Me.FirstLabel)
        Me.SidePanel.Controls.Add(Me.CloseButton)
        Me.SidePanel.Controls.Add(Me.StartDateEdit)
        Me.SidePanel.Controls.Add(Me.EndDateEdit)
        Me.SidePanel.Location = New System.Drawing.Point(3, 2)
        Me.SidePanel.Name = "PanelControl1"
        Me.SidePanel.Size = New System.Drawing.Size(254, 537)
        Me.SidePanel.TabIndex = 6
        '
        'DecreaseButton
        '
        Me.DecreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DecreaseButton.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DecreaseButton.Appearance.Options.UseFont = True
        Me.DecreaseButton.Appearance.Options.UseForeColor = True
        Me.DecreaseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.DecreaseButton.ImageOptions.Image = ImageResources.GetBitmap07()
        Me.DecreaseButton.Location = New System.Drawing.Point(5, 292)
        Me.DecreaseButton.Name = "btnPosAzienda5"
        Me.DecreaseButton.Size = New System.Drawing.Size(239, 64)
        Me.DecreaseButton.TabIndex = 123
        Me.DecreaseButton.Text = "Imposta Cancello 5"
        '
        'IncreaseButton
        '
        Me.IncreaseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.IncreaseButton.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.IncreaseButton.Appearance.Options.UseFont = True
        Me.IncreaseButton.Appearance.Options.UseForeColor = True
        Me.IncreaseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.IncreaseButton.ImageOptions.Image = ImageResources.GetBitmap353()
        Me.IncreaseButton.Location = New System.Drawing.Point(5, 224)
        Me.IncreaseButton.Name = "btnPosAzienda4"
        Me.IncreaseButton.Size = New System.Drawing.Size(239, 64)
        Me.IncreaseButton.TabIndex = 122
        Me.IncreaseButton.Text = "Imposta Cancello 4"
        '
        'NextEndDayButton
        '
        Me.NextEndDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NextEndDayButton.Appearance.Options.UseFont = True
        Me.NextEndDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.NextEndDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.NextEndDayButton.Location = New System.Drawing.Point(132, 128)
        Me.NextEndDayButton.Name = "btnAziendaPrec"
        Me.NextEndDayButton.Size = New System.Drawing.Size(53, 44)
        Me.NextEndDayButton.TabIndex = 121
        Me.NextEndDayButton.TabStop = False
        '
        'PreviousEndDayButton
        '
        Me.PreviousEndDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PreviousEndDayButton.Appearance.Options.UseFont = True
        Me.PreviousEndDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.PreviousEndDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.PreviousEndDayButton.Location = New System.Drawing.Point(61, 128)
        Me.PreviousEndDayButton.Name = "btnAziendaSucc"
        Me.PreviousEndDayButton.Size = New System.Drawing.Size(53, 44)
        Me.PreviousEndDayButton.TabIndex = 120
        Me.PreviousEndDayButton.TabStop = False
        '
        'NextStartDayButton
        '
        Me.NextStartDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.NextStartDayButton.Appearance.Options.UseFont = True
        Me.NextStartDayButton.ImageOptions.Image = ImageResources.GetBitmap573()
        Me.NextStartDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.NextStartDayButton.Location = New System.Drawing.Point(132, 10)
        Me.NextStartDayButton.Name = "btnPosAzienda3"
        Me.NextStartDayButton.Size = New System.Drawing.Size(53, 44)
        Me.NextStartDayButton.TabIndex = 119
        Me.NextStartDayButton.TabStop = False
        '
        'PreviousStartDayButton
        '
        Me.PreviousStartDayButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PreviousStartDayButton.Appearance.Options.UseFont = True
        Me.PreviousStartDayButton.ImageOptions.Image = ImageResources.GetBitmap623()
        Me.PreviousStartDayButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.PreviousStartDayButton.Location = New System.Drawing.Point(61, 10)
        Me.PreviousStartDayButton.Name = "btnPosAzienda2"
        Me.PreviousStartDayButton.Size = New System.Drawing.Size(53, 44)
        Me.PreviousStartDayButton.TabIndex = 118
        Me.PreviousStartDayButton.TabStop = False
        '
        'ValidateEndDateButton
        '
        Me.ValidateEndDateButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ValidateEndDateButton.Appearance.Options.UseFont = True
        Me.ValidateEndDateButton.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ValidateEndDateButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ValidateEndDateButton.Location = New System.Drawing.Point(191, 174)
        Me.ValidateEndDateButton.Name = "btnPosAzienda1"
        Me.ValidateEndDateButton.Size = New System.Drawing.Size(53, 44)
        Me.ValidateEndDateButton.TabIndex = 117
        Me.ValidateEndDateButton.TabStop = False
        '
        'ValidateStartDateButton
        '
        Me.ValidateStartDateButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ValidateStartDateButton.Appearance.Options.UseFont = True
        Me.ValidateStartDateButton.ImageOptions.Image = ImageResources.GetBitmap0802()
        Me.ValidateStartDateButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ValidateStartDateButton.Location = New System.Drawing.Point(191, 56)
        Me.ValidateStartDateButton.Name = "btnAziendaDef"
        Me.ValidateStartDateButton.Size = New System.Drawing.Size(53, 44)
        Me.ValidateStartDateButton.TabIndex = 116
        Me.ValidateStartDateButton.TabStop = False
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TotalLabel.Location = New System.Drawing.Point(9, 146)
        Me.TotalLabel.Name = "btnToStringNomeAzienda"
        Me.TotalLabel.Size = New System.Drawing.Size(36, 23)
        Me.TotalLabel.TabIndex = 115
        Me.TotalLabel.Text = "label1"
        '
        'FirstLabel
        '
        Me.FirstLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FirstLabel.Appearance.Options.UseFont = True
        Me.FirstLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstLabel.Location = New System.Drawing.Point(9, 31)
        Me.FirstLabel.Name = "LabelControl3"
        Me.FirstLabel.Size = New System.Drawing.Size(32, 23)
        Me.FirstLabel.TabIndex = 111
        Me.FirstLabel.Text = "Data"
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CloseButton.ImageOptions.Image = ImageResources.BitmapResource005()
        Me.CloseButton.Location = New System.Drawing.Point(5, 362)
        Me.CloseButton.Name = "LabelControl4"
        Me.CloseButton.Size = New System.Drawing.Size(239, 64)
        Me.CloseButton.TabIndex = 1
        Me.CloseButton.Text = "Esci"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(5, 60)
        Me.StartDateEdit.Name = "btnClearTxtData"
        Me.StartDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateEdit.Properties.Appearance.Options.UseFont = True
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.Mask.BeepOnError = True
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Size = New System.Drawing.Size(180, 40)
        Me.StartDateEdit.TabIndex = 110
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(5, 178)
        Me.EndDateEdit.Name = "txtDataFine"
        Me.EndDateEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateEdit.Properties.Appearance.Options.UseFont = True
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.Mask.BeepOnError = True
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Size = New System.Drawing.Size(180, 40)
        Me.EndDateEdit.TabIndex = 113
        '
        'PrintReportButton
        '
        Me.PrintReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PrintReportButton.Appearance.Options.UseFont = True
        Me.PrintReportButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PrintReportButton.ImageOptions.Image = ImageResources.BitmapResource029()
        Me.PrintReportButton.Location = New System.Drawing.Point(5, 350)
        Me.PrintReportButton.Name = "btnMovePrevMonth"
        Me.PrintReportButton.Size = New System.Drawing.Size(196, 85)
        Me.PrintReportButton.TabIndex = 124
        Me.PrintReportButton.Text = "Sposta dal prev meese"
        '
        'SummaryReportButton
        '
        Me.SummaryReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryReportButton.Appearance.Options.UseFont = True
        Me.SummaryReportButton.Appearance.Options.UseTextOptions = True
        Me.SummaryReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.SummaryReportButton.ImageOptions.Image = ImageResources.GetBitmap282()
        Me.SummaryReportButton.Location = New System.Drawing.Point(5, 29)
        Me.SummaryReportButton.Name = "btnMoveNextMonth"
        Me.SummaryReportButton.Size = New System.Drawing.Size(196, 101)
        Me.SummaryReportButton.TabIndex = 2
        Me.SummaryReportButton.Text = "Sposta al mese successivo"
        '
        'ReportGroup
        '
        Me.ReportGroup.AppearanceCaption.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReportGroup.AppearanceCaption.Options.UseFont = True
        Me.ReportGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.ReportGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ReportGroup.Controls.Add(Me.AboutButton)
        Me.ReportGroup.Controls.Add(Me.FileNameLabel)
        Me.ReportGroup.Controls.Add(Me.FileLabel)
        Me.ReportGroup.Controls.Add(Me.OutputFolderEdit)
        Me.ReportGroup.Controls.Add(Me.BrowseLayoutButton)
        Me.ReportGroup.Controls.Add(Me.ExportCheckBox)
        Me.ReportGroup.Controls.Add(Me.FileNameEdit)
        Me.ReportGroup.Controls.Add(Me.PeriodReportButton)
        Me.ReportGroup.Controls.Add(Me.PrintReportButton)
        Me.ReportGroup.Controls.Add(Me.VisitReportButton)
        Me.ReportGroup.Controls.Add(Me.ListReportButton)
        Me.ReportGroup.Controls.Add(Me.DetailReportButton)
        Me.ReportGroup.Controls.Add(Me.OverviewReportButton)
        Me.ReportGroup.Controls.Add(Me.ExportButton)
        Me.ReportGroup.Controls.Add(Me.SummaryReportButton)
        Me.ReportGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportGroup.Location = New System.Drawing.Point(0, 0)
        Me.ReportGroup.Name = "GroupControl1"
        Me.ReportGroup.Size = New System.Drawing.Size(611, 502)
        Me.ReportGroup.TabIndex = 7
        Me.ReportGroup.Text = "Label4"
        '
        'AboutButton
        '
        Me.AboutButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AboutButton.Appearance.Options.UseFont = True
        Me.AboutButton.Appearance.Options.UseTextOptions = True
        Me.AboutButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.AboutButton.ImageOptions.Image = ImageResources.GetBitmap74()
        Me.AboutButton.Location = New System.Drawing.Point(207, 243)
        Me.AboutButton.Name = "btnLimpida"
        Me.AboutButton.Size = New System.Drawing.Size(196, 101)
        Me.AboutButton.TabIndex = 271
        Me.AboutButton.Text = "Pulizia preferenze"
        '
        'FileNameLabel
        '
        Me.FileNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileNameLabel.Location = New System.Drawing.Point(5, 452)
        Me.FileNameLabel.Name = "LabelControl7"
        Me.FileNameLabel.Size = New System.Drawing.Size(33, 13)
        Me.FileNameLabel.TabIndex = 270
        Me.FileNameLabel.Text = "Fisiatra"
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FileLabel.Location = New System.Drawing.Point(5, 480)
        Me.FileLabel.Name = "LabelControl6"
        Me.FileLabel.Size = New System.Drawing.Size(128, 13)
        Me.FileLabel.TabIndex = 269
        Me.FileLabel.Text = "Attendibilità generatore PDF"
        '
        'OutputFolderEdit
        '
        Me.OutputFolderEdit.Location = New System.Drawing.Point(139, 477)
        Me.OutputFolderEdit.Name = "txtOperatore1"
        Me.OutputFolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OutputFolderEdit.Properties.NullValuePrompt = "Escludi"
        Me.OutputFolderEdit.Size = New System.Drawing.Size(444, 20)
        Me.OutputFolderEdit.TabIndex = 267
        '
        'BrowseLayoutButton
        '
        Me.BrowseLayoutButton.Location = New System.Drawing.Point(583, 477)
        Me.BrowseLayoutButton.Name = "btnFIGHelpReport"
        Me.BrowseLayoutButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseLayoutButton.TabIndex = 268
        Me.BrowseLayoutButton.Text = "?"
        '
        'ExportCheckBox
        '
        Me.ExportCheckBox.EditValue = True
        Me.ExportCheckBox.Location = New System.Drawing.Point(207, 387)
        Me.ExportCheckBox.Name = "LabelControl2"
        Me.ExportCheckBox.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportCheckBox.Properties.Appearance.Options.UseFont = True
        Me.ExportCheckBox.Properties.Caption = "Preview"
        Me.ExportCheckBox.Size = New System.Drawing.Size(196, 27)
        ToolTipTitleItem1.Text = "Selezionando questa opzione lo strumento genera un"
        ToolTipItem1.Text = "file anteprima di stampa."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ExportCheckBox.SuperTip = SuperToolTip1
        Me.ExportCheckBox.TabIndex = 127
        '
        'FileNameEdit
        '
        Me.FileNameEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FileNameEdit.Location = New System.Drawing.Point(44, 441)
        Me.FileNameEdit.Name = "txtOperatore"
        Me.FileNameEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FileNameEdit.Properties.Appearance.Options.UseFont = True
        Me.FileNameEdit.Properties.Mask.BeepOnError = True
        Me.FileNameEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FileNameEdit.Properties.NullValuePrompt = "Filtro Devexpress"
        Me.FileNameEdit.Size = New System.Drawing.Size(562, 30)
        Me.FileNameEdit.TabIndex = 126
        Me.FileNameEdit.TabStop = False
        '
        'PeriodReportButton
        '
        Me.PeriodReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PeriodReportButton.Appearance.Options.UseFont = True
        Me.PeriodReportButton.Appearance.Options.UseTextOptions = True
        Me.PeriodReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.PeriodReportButton.ImageOptions.Image = ImageResources.GetBitmap0672()
        Me.PeriodReportButton.Location = New System.Drawing.Point(409, 136)
        Me.PeriodReportButton.Name = "btnClearTextFullTextSearch"
        Me.PeriodReportButton.Size = New System.Drawing.Size(196, 101)
        Me.PeriodReportButton.TabIndex = 125
        Me.PeriodReportButton.Text = "Pulizia Parole chiave"
        '
        'VisitReportButton
        '
        Me.VisitReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VisitReportButton.Appearance.Options.UseFont = True
        Me.VisitReportButton.Appearance.Options.UseTextOptions = True
        Me.VisitReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.VisitReportButton.ImageOptions.Image = ImageResources.GetBitmap0342()
        Me.VisitReportButton.Location = New System.Drawing.Point(5, 243)
        Me.VisitReportButton.Name = "btnReportSituazioneSistema"
        Me.VisitReportButton.Size = New System.Drawing.Size(196, 101)
        Me.VisitReportButton.TabIndex = 7
        Me.VisitReportButton.Text = "Report dal mese scorso"
        '
        'ListReportButton
        '
        Me.ListReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListReportButton.Appearance.Options.UseFont = True
        Me.ListReportButton.Appearance.Options.UseTextOptions = True
        Me.ListReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ListReportButton.ImageOptions.Image = ImageResources.GetBitmap0852()
        Me.ListReportButton.Location = New System.Drawing.Point(207, 136)
        Me.ListReportButton.Name = "btnReportSchedeAnagraficaOSSSValidate"
        Me.ListReportButton.Size = New System.Drawing.Size(196, 101)
        Me.ListReportButton.TabIndex = 6
        Me.ListReportButton.Text = "Schede riepilogo OSS-SS Rientrate"
        '
        'DetailReportButton
        '
        Me.DetailReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DetailReportButton.Appearance.Options.UseFont = True
        Me.DetailReportButton.Appearance.Options.UseTextOptions = True
        Me.DetailReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.DetailReportButton.ImageOptions.Image = ImageResources.GetBitmap902()
        Me.DetailReportButton.Location = New System.Drawing.Point(5, 136)
        Me.DetailReportButton.Name = "btnReportSchedeOSSSAssegnate"
        Me.DetailReportButton.Size = New System.Drawing.Size(196, 101)
        Me.DetailReportButton.TabIndex = 5
        Me.DetailReportButton.Text = "OSS-SS Assegnate"
        '
        'OverviewReportButton
        '
        Me.OverviewReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OverviewReportButton.Appearance.Options.UseFont = True
        Me.OverviewReportButton.Appearance.Options.UseTextOptions = True
        Me.OverviewReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.OverviewReportButton.ImageOptions.Image = ImageResources.GetBitmap0672()
        Me.OverviewReportButton.Location = New System.Drawing.Point(409, 29)
        Me.OverviewReportButton.Name = "btnClearTxtOperatore"
        Me.OverviewReportButton.Size = New System.Drawing.Size(196, 101)
        Me.OverviewReportButton.TabIndex = 4
        Me.OverviewReportButton.Text = "Pulizia Operatore"
        '
        'ExportButton
        '
        Me.ExportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ExportButton.Appearance.Options.UseFont = True
        Me.ExportButton.Appearance.Options.UseTextOptions = True
        Me.ExportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ExportButton.ImageOptions.Image = ImageResources.GetBitmap054()
        Me.ExportButton.Location = New System.Drawing.Point(207, 29)
        Me.ExportButton.Name = "btnReportSchedeAnagraficaOSSS"
        Me.ExportButton.Size = New System.Drawing.Size(196, 101)
        Me.ExportButton.TabIndex = 3
        Me.ExportButton.Text = "Schede riepilogo OSS-SS"
        '
        'MainTabs
        '
        Me.MainTabs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MainTabs.Location = New System.Drawing.Point(267, 2)
        Me.MainTabs.Name = "XtraTabControl1"
        Me.MainTabs.SelectedTabPage = Me.ReportTab
        Me.MainTabs.Size = New System.Drawing.Size(613, 530)
        Me.MainTabs.TabIndex = 8
        Me.MainTabs.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.ReportTab, Me.ToolsTab})
        '
        'ReportTab
        '
        Me.ReportTab.Controls.Add(Me.ReportGroup)
        Me.ReportTab.ImageOptions.Image = ImageResources.GetBitmap055()
        Me.ReportTab.Name = "XtraTabPageReport"
        Me.ReportTab.Size = New System.Drawing.Size(611, 502)
        Me.ReportTab.Text = "Report"
        '
        'ToolsTab
        '
        Me.ToolsTab.Controls.Add(Me.ChartButton)
        Me.ToolsTab.Controls.Add(Me.TableButton)
        Me.ToolsTab.Controls.Add(Me.ShareReportButton)
        Me.ToolsTab.ImageOptions.Image = CType(resources.GetObject("XtraTabPagePreferenze.ImageOptions.Image"), System.Drawing.Image)
        Me.ToolsTab.Name = "XtraTabPagePreferenze"
        Me.ToolsTab.Size = New System.Drawing.Size(611, 502)
        Me.ToolsTab.Text = "Preferenze"
        '
        'ChartButton
        '
        Me.ChartButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ChartButton.Appearance.Options.UseFont = True
        Me.ChartButton.Appearance.Options.UseTextOptions = True
        Me.ChartButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ChartButton.ImageOptions.Image = CType(resources.GetObject(CallerVerifier.GetString2(-1143034453)), System.Drawing.Image)
        Me.ChartButton.Location = New System.Drawing.Point(416, 7)
        Me.ChartButton.Name = "btnPrevisioneTemperaturaRobolab"
        Me.ChartButton.Size = New System.Drawing.Size(190, 111)
        Me.ChartButton.TabIndex = 5
        Me.ChartButton.Text = "Apri Carta Meteo"
        '
        'TableButton
        '
        Me.TableButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TableButton.Appearance.Options.UseFont = True
        Me.TableButton.Appearance.Options.UseTextOptions = True
        Me.TableButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.TableButton.ImageOptions.Image = CType(resources.GetObject("btnRemoteGrillManager.ImageOptions.Image"), System.Drawing.Image)
        Me.TableButton.Location = New System.Drawing.Point(211, 7)
        Me.TableButton.Name = "btnRemoteGrillManager"
        Me.TableButton.Size = New System.Drawing.Size(190, 111)
        Me.TableButton.TabIndex = 4
        Me.TableButton.Text = "Impostazioni applicazione Remote"
        '
        'ShareReportButton
        '
        Me.ShareReportButton.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ShareReportButton.Appearance.Options.UseFont = True
        Me.ShareReportButton.Appearance.Options.UseTextOptions = True
        Me.ShareReportButton.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.ShareReportButton.ImageOptions.Image = CType(resources.GetObject("btnImportXmlDayCode.ImageOptions.Image"), System.Drawing.Image)
        Me.ShareReportButton.Location = New System.Drawing.Point(3, 7)
        Me.ShareReportButton.Name = "btnImportXmlDayCode"
        Me.ShareReportButton.Size = New System.Drawing.Size(190, 111)
        Me.ShareReportButton.TabIndex = 3
        Me.ShareReportButton.Text = "Importa Xml Giornaliera"
        '
        'MainForm12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CloseButton
        Me.ClientSize = New System.Drawing.Size(886, 541)
        Me.Controls.Add(Me.MainTabs)
        Me.Controls.Add(Me.SidePanel)
        Me.IconOptions.Icon = CType(resources.GetObject("MainForm12.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "MainForm12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Residenza Aurora"
        CType(Me.SidePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SidePanel.ResumeLayout(False)
        Me.SidePanel.PerformLayout()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportGroup.ResumeLayout(False)
        Me.ReportGroup.PerformLayout()
        CType(Me.OutputFolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExportCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainTabs.ResumeLayout(False)
        Me.ReportTab.ResumeLayout(False)
        Me.ToolsTab.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents SidePanel As DevExpress.XtraEditors.PanelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidateEndDateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ValidateStartDateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NextStartDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousStartDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OverviewReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NextEndDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviousEndDayButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DecreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncreaseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents VisitReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PrintReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PeriodReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ExportCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OutputFolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseLayoutButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AboutButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MainTabs As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents ReportTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ToolsTab As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents ShareReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ChartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TableButton As DevExpress.XtraEditors.SimpleButton
End Class
