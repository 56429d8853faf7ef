<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class PivotReportForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PivotReportForm))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupByCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupByLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemsBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.HeaderItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.GroupRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CustomizeItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ParametersBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FieldListCheck = New DevExpress.XtraBars.BarCheckItem()
        Me.SummaryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RebuildButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SettingsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ContentGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupByCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SettingsGroup.SuspendLayout()
        CType(Me.LayoutCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContentGroup.SuspendLayout()
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.StartDate)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDate)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(3, 23)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(140, 81)
        Me.FilterGroup.TabIndex = 85
        Me.FilterGroup.Text = "Periode Tanggal"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(38, 24)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "d-MMM-yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "d-MMM-yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "d-MMM-yyyy"
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(82, 20)
        Me.StartDate.TabIndex = 79
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartDateLabel.Location = New System.Drawing.Point(13, 27)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartDateLabel.TabIndex = 80
        Me.StartDateLabel.Text = "Dari"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(38, 50)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "d-MMM-yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "d-MMM-yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "d-MMM-yyyy"
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(82, 20)
        Me.EndDate.TabIndex = 81
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 53)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.EndDateLabel.TabIndex = 82
        Me.EndDateLabel.Text = "s/d"
        '
        'GroupByCombo
        '
        Me.GroupByCombo.Location = New System.Drawing.Point(14, 50)
        Me.GroupByCombo.Name = "GroupByCombo"
        Me.GroupByCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupByCombo.Properties.Items.AddRange(New Object() {"Harian", "Minggu", "Tanggal", "Bulan", "Tahun"})
        Me.GroupByCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.GroupByCombo.Size = New System.Drawing.Size(90, 20)
        Me.GroupByCombo.TabIndex = 97
        '
        'GroupByLabel
        '
        Me.GroupByLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.GroupByLabel.Location = New System.Drawing.Point(14, 31)
        Me.GroupByLabel.Name = "GroupByLabel"
        Me.GroupByLabel.Size = New System.Drawing.Size(83, 13)
        Me.GroupByLabel.TabIndex = 98
        Me.GroupByLabel.Text = "Kelompok Data"
        '
        'ResetButton
        '
        Me.ResetButton.Image = ImageResources.BitmapResource013()
        Me.ResetButton.Location = New System.Drawing.Point(149, 48)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(135, 22)
        Me.ResetButton.TabIndex = 87
        Me.ResetButton.Text = "&Tampilkan Data"
        '
        'ItemsBarManager
        '
        Me.ItemsBarManager.AllowQuickCustomization = False
        Me.ItemsBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.StatusBar, Me.ParametersBar})
        Me.ItemsBarManager.DockControls.Add(Me.TopDock)
        Me.ItemsBarManager.DockControls.Add(Me.BottomDock)
        Me.ItemsBarManager.DockControls.Add(Me.LeftDock)
        Me.ItemsBarManager.DockControls.Add(Me.RightDock)
        Me.ItemsBarManager.Form = Me
        Me.ItemsBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintItem, Me.HeaderItem, Me.GroupEditItem, Me.ExportItem, Me.CustomizeItem})
        Me.ItemsBarManager.MainMenu = Me.MainMenuBar
        Me.ItemsBarManager.MaxItemId = 29
        Me.ItemsBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.GroupRepository})
        Me.ItemsBarManager.StatusBar = Me.StatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Main menu"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CustomizeItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'HeaderItem
        '
        Me.HeaderItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.HeaderItem.Glyph = ImageResources.GetBitmap49()
        Me.HeaderItem.Id = 9
        Me.HeaderItem.Name = "HeaderItem"
        Me.HeaderItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.HeaderItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Tampilkan Data"
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 6
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupEditItem
        '
        Me.GroupEditItem.Caption = "Layout"
        Me.GroupEditItem.Edit = Me.GroupRepository
        Me.GroupEditItem.Id = 17
        Me.GroupEditItem.Name = "GroupEditItem"
        Me.GroupEditItem.Width = 170
        '
        'GroupRepository
        '
        Me.GroupRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.GroupRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.GroupRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupRepository.Name = "GroupRepository"
        Me.GroupRepository.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "Field Chooser"
        Me.ExportItem.Glyph = ImageResources.BitmapResource038()
        Me.ExportItem.Id = 18
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CustomizeItem
        '
        Me.CustomizeItem.Caption = "Cetak"
        Me.CustomizeItem.Glyph = ImageResources.GetBitmap0682()
        Me.CustomizeItem.Id = 28
        Me.CustomizeItem.Name = "CustomizeItem"
        Me.CustomizeItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ParametersBar
        '
        Me.ParametersBar.BarName = "Custom 3"
        Me.ParametersBar.DockCol = 0
        Me.ParametersBar.DockRow = 1
        Me.ParametersBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ParametersBar.Text = "Custom 3"
        Me.ParametersBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(1012, 51)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 643)
        Me.BottomDock.Size = New System.Drawing.Size(1012, 27)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 51)
        Me.LeftDock.Size = New System.Drawing.Size(0, 592)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1012, 51)
        Me.RightDock.Size = New System.Drawing.Size(0, 592)
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Reset Filter"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap0682()
        Me.RefreshItem.Id = 12
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FieldListCheck
        '
        Me.FieldListCheck.Caption = "Tampilkan Header"
        Me.FieldListCheck.Glyph = ImageResources.BitmapResource032()
        Me.FieldListCheck.Id = 14
        Me.FieldListCheck.Name = "FieldListCheck"
        Me.FieldListCheck.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SummaryCombo
        '
        Me.SummaryCombo.Location = New System.Drawing.Point(110, 50)
        Me.SummaryCombo.Name = "SummaryCombo"
        Me.SummaryCombo.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.SummaryCombo.Properties.Appearance.Options.UseBackColor = True
        Me.SummaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SummaryCombo.Properties.Items.AddRange(New Object() {"Angka", "Rata-rata", "Rupiah", "Minimum", "Maximum"})
        Me.SummaryCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SummaryCombo.Size = New System.Drawing.Size(94, 20)
        Me.SummaryCombo.TabIndex = 99
        '
        'RebuildButton
        '
        Me.RebuildButton.Image = ImageResources.GetBitmap1155()
        Me.RebuildButton.Location = New System.Drawing.Point(149, 76)
        Me.RebuildButton.Name = "RebuildButton"
        Me.RebuildButton.Size = New System.Drawing.Size(135, 22)
        Me.RebuildButton.TabIndex = 104
        Me.RebuildButton.Text = "&Reset Struktur"
        '
        'SettingsGroup
        '
        Me.SettingsGroup.Controls.Add(Me.LayoutLabel)
        Me.SettingsGroup.Controls.Add(Me.LayoutCombo)
        Me.SettingsGroup.Controls.Add(Me.SummaryLabel)
        Me.SettingsGroup.Controls.Add(Me.GroupByCombo)
        Me.SettingsGroup.Controls.Add(Me.GroupByLabel)
        Me.SettingsGroup.Controls.Add(Me.SummaryCombo)
        Me.SettingsGroup.Location = New System.Drawing.Point(290, 23)
        Me.SettingsGroup.Name = "SettingsGroup"
        Me.SettingsGroup.Size = New System.Drawing.Size(326, 81)
        Me.SettingsGroup.TabIndex = 109
        Me.SettingsGroup.Text = "Pengelompokan"
        '
        'LayoutLabel
        '
        Me.LayoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LayoutLabel.Location = New System.Drawing.Point(210, 31)
        Me.LayoutLabel.Name = "LayoutLabel"
        Me.LayoutLabel.Size = New System.Drawing.Size(100, 13)
        Me.LayoutLabel.TabIndex = 102
        Me.LayoutLabel.Text = "Periode Pembanding"
        '
        'LayoutCombo
        '
        Me.LayoutCombo.Location = New System.Drawing.Point(210, 50)
        Me.LayoutCombo.Name = "LayoutCombo"
        Me.LayoutCombo.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.LayoutCombo.Properties.Appearance.Options.UseBackColor = True
        Me.LayoutCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LayoutCombo.Properties.Items.AddRange(New Object() {"Sebelumnya", "Tahun Lalu", "Tidak"})
        Me.LayoutCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.LayoutCombo.Size = New System.Drawing.Size(100, 20)
        Me.LayoutCombo.TabIndex = 101
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SummaryLabel.Location = New System.Drawing.Point(110, 31)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(94, 13)
        Me.SummaryLabel.TabIndex = 100
        Me.SummaryLabel.Text = "Minggu Dimulai Dari"
        '
        'ContentGroup
        '
        Me.ContentGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ContentGroup.Controls.Add(Me.PivotGrid)
        Me.ContentGroup.Location = New System.Drawing.Point(3, 110)
        Me.ContentGroup.Name = "ContentGroup"
        Me.ContentGroup.Size = New System.Drawing.Size(1009, 530)
        Me.ContentGroup.TabIndex = 114
        Me.ContentGroup.Text = "Hasil Query Data"
        '
        'PivotGrid
        '
        Me.PivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGrid.Location = New System.Drawing.Point(2, 21)
        Me.PivotGrid.Name = "PivotGrid"
        Me.PivotGrid.Size = New System.Drawing.Size(1005, 507)
        Me.PivotGrid.TabIndex = 0
        '
        'PivotReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 670)
        Me.Controls.Add(Me.ContentGroup)
        Me.Controls.Add(Me.SettingsGroup)
        Me.Controls.Add(Me.RebuildButton)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "PivotReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Summary"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupByCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SettingsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SettingsGroup.ResumeLayout(False)
        Me.SettingsGroup.PerformLayout()
        CType(Me.LayoutCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContentGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContentGroup.ResumeLayout(False)
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupByCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupByLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents HeaderItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GroupEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents GroupRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ParametersBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FieldListCheck As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CustomizeItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SummaryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RebuildButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ContentGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl
End Class
