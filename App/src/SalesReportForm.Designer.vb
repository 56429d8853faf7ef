<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesReportForm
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SalesReportForm))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GroupingCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.GroupingLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.StatusItem = New DevExpress.XtraBars.BarStaticItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ValueEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ValueRepository = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ExportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FieldsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FilterBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.AutoRefreshItem = New DevExpress.XtraBars.BarCheckItem()
        Me.SummaryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PivotGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SummaryTypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.GridGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PivotGrid = New DevExpress.XtraPivotGrid.PivotGridControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupingCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SummaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PivotGroup.SuspendLayout()
        CType(Me.LayoutCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridGroup.SuspendLayout()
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
        Me.FilterGroup.Text = "钟点计费"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(38, 24)
        Me.StartDate.Name = "StartDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(82, 20)
        Me.StartDate.TabIndex = 79
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartDateLabel.Location = New System.Drawing.Point(13, 27)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartDateLabel.TabIndex = 80
        Me.StartDateLabel.Text = "從"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(38, 50)
        Me.EndDate.Name = "EndDate"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(82, 20)
        Me.EndDate.TabIndex = 81
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 53)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.EndDateLabel.TabIndex = 82
        Me.EndDateLabel.Text = "至"
        '
        'GroupingCombo
        '
        Me.GroupingCombo.Location = New System.Drawing.Point(14, 50)
        Me.GroupingCombo.Name = "GroupingCombo"
        Me.GroupingCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GroupingCombo.Properties.Items.AddRange(New Object() {"整年", "整月", "整周", "整日", "整小时"})
        Me.GroupingCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.GroupingCombo.Size = New System.Drawing.Size(90, 20)
        Me.GroupingCombo.TabIndex = 97
        '
        'GroupingLabel
        '
        Me.GroupingLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.GroupingLabel.Location = New System.Drawing.Point(14, 31)
        Me.GroupingLabel.Name = "GroupingLabel"
        Me.GroupingLabel.Size = New System.Drawing.Size(83, 13)
        Me.GroupingLabel.TabIndex = 98
        Me.GroupingLabel.Text = "標簽:"
        '
        'ResetButton
        '
        Me.ResetButton.Image = ImageResources.BitmapResource013()
        Me.ResetButton.Location = New System.Drawing.Point(149, 48)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(135, 22)
        Me.ResetButton.TabIndex = 87
        Me.ResetButton.Text = "加載數據"
        '
        'BarManager
        '
        Me.BarManager.AllowQuickCustomization = False
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.StatusBar, Me.FilterBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintItem, Me.StatusItem, Me.ValueEditItem, Me.ExportItem, Me.FieldsItem})
        Me.BarManager.MainMenu = Me.MainBar
        Me.BarManager.MaxItemId = 29
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ValueRepository})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "菜單"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "菜單"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "状态栏"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.StatusItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ValueEditItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FieldsItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "状态栏"
        '
        'StatusItem
        '
        Me.StatusItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.StatusItem.Glyph = ImageResources.GetBitmap49()
        Me.StatusItem.Id = 9
        Me.StatusItem.Name = "StatusItem"
        Me.StatusItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.StatusItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "打印" + Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 6
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ValueEditItem
        '
        Me.ValueEditItem.Caption = "數據編碼轉換"
        Me.ValueEditItem.Edit = Me.ValueRepository
        Me.ValueEditItem.Id = 17
        Me.ValueEditItem.Name = "ValueEditItem"
        Me.ValueEditItem.Width = 170
        '
        'ValueRepository
        '
        Me.ValueRepository.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.ValueRepository.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ValueRepository.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ValueRepository.Name = "ValueRepository"
        Me.ValueRepository.ValidateOnEnterKey = True
        '
        'ExportItem
        '
        Me.ExportItem.Caption = "過濾欄"
        Me.ExportItem.Glyph = ImageResources.BitmapResource038()
        Me.ExportItem.Id = 18
        Me.ExportItem.Name = "ExportItem"
        Me.ExportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FieldsItem
        '
        Me.FieldsItem.Caption = "字段欄"
        Me.FieldsItem.Glyph = ImageResources.GetBitmap0682()
        Me.FieldsItem.Id = 28
        Me.FieldsItem.Name = "FieldsItem"
        Me.FieldsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FilterBar
        '
        Me.FilterBar.BarName = "columnChooserBar"
        Me.FilterBar.DockCol = 0
        Me.FilterBar.DockRow = 1
        Me.FilterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.FilterBar.Text = "columnChooserBar"
        Me.FilterBar.Visible = False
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
        Me.RefreshItem.Caption = "精靈"
        Me.RefreshItem.Glyph = ImageResources.GetBitmap0682()
        Me.RefreshItem.Id = 12
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoRefreshItem
        '
        Me.AutoRefreshItem.Caption = "精簡報表"
        Me.AutoRefreshItem.Glyph = ImageResources.BitmapResource032()
        Me.AutoRefreshItem.Id = 14
        Me.AutoRefreshItem.Name = "AutoRefreshItem"
        Me.AutoRefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SummaryCombo
        '
        Me.SummaryCombo.Location = New System.Drawing.Point(110, 50)
        Me.SummaryCombo.Name = "SummaryCombo"
        Me.SummaryCombo.Properties.Appearance.BackColor = System.Drawing.Color.LemonChiffon
        Me.SummaryCombo.Properties.Appearance.Options.UseBackColor = True
        Me.SummaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SummaryCombo.Properties.Items.AddRange(New Object() {"全顯", "頂上", "頂尾", "尾橫", "尾頂"})
        Me.SummaryCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SummaryCombo.Size = New System.Drawing.Size(94, 20)
        Me.SummaryCombo.TabIndex = 99
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = ImageResources.GetBitmap1155()
        Me.ApplyButton.Location = New System.Drawing.Point(149, 76)
        Me.ApplyButton.Name = "ApplyButton"
        Me.ApplyButton.Size = New System.Drawing.Size(135, 22)
        Me.ApplyButton.TabIndex = 104
        Me.ApplyButton.Text = "導出"
        '
        'PivotGroup
        '
        Me.PivotGroup.Controls.Add(Me.SummaryLabel)
        Me.PivotGroup.Controls.Add(Me.LayoutCombo)
        Me.PivotGroup.Controls.Add(Me.SummaryTypeLabel)
        Me.PivotGroup.Controls.Add(Me.GroupingCombo)
        Me.PivotGroup.Controls.Add(Me.GroupingLabel)
        Me.PivotGroup.Controls.Add(Me.SummaryCombo)
        Me.PivotGroup.Location = New System.Drawing.Point(290, 23)
        Me.PivotGroup.Name = "PivotGroup"
        Me.PivotGroup.Size = New System.Drawing.Size(326, 81)
        Me.PivotGroup.TabIndex = 109
        Me.PivotGroup.Text = "選項"
        '
        'SummaryLabel
        '
        Me.SummaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SummaryLabel.Location = New System.Drawing.Point(210, 31)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(100, 13)
        Me.SummaryLabel.TabIndex = 102
        Me.SummaryLabel.Text = "裏面字段:"
        '
        'LayoutCombo
        '
        Me.LayoutCombo.Location = New System.Drawing.Point(210, 50)
        Me.LayoutCombo.Name = "LayoutCombo"
        Me.LayoutCombo.Properties.Appearance.BackColor = System.Drawing.Color.MistyRose
        Me.LayoutCombo.Properties.Appearance.Options.UseBackColor = True
        Me.LayoutCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LayoutCombo.Properties.Items.AddRange(New Object() {"常用1", "常用2", "常用3", "常用4", "常用5"})
        Me.LayoutCombo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.LayoutCombo.Size = New System.Drawing.Size(100, 20)
        Me.LayoutCombo.TabIndex = 101
        '
        'SummaryTypeLabel
        '
        Me.SummaryTypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SummaryTypeLabel.Location = New System.Drawing.Point(110, 31)
        Me.SummaryTypeLabel.Name = "SummaryTypeLabel"
        Me.SummaryTypeLabel.Size = New System.Drawing.Size(94, 13)
        Me.SummaryTypeLabel.TabIndex = 100
        Me.SummaryTypeLabel.Text = "大的体型"
        '
        'GridGroup
        '
        Me.GridGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridGroup.Controls.Add(Me.PivotGrid)
        Me.GridGroup.Location = New System.Drawing.Point(3, 110)
        Me.GridGroup.Name = "GridGroup"
        Me.GridGroup.Size = New System.Drawing.Size(1009, 530)
        Me.GridGroup.TabIndex = 114
        Me.GridGroup.Text = "表格显示"
        '
        'PivotGrid
        '
        Me.PivotGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PivotGrid.Location = New System.Drawing.Point(2, 21)
        Me.PivotGrid.Name = "PivotGrid"
        Me.PivotGrid.Size = New System.Drawing.Size(1005, 507)
        Me.PivotGrid.TabIndex = 0
        '
        'SalesReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 670)
        Me.Controls.Add(Me.GridGroup)
        Me.Controls.Add(Me.PivotGroup)
        Me.Controls.Add(Me.ApplyButton)
        Me.Controls.Add(Me.ResetButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "SalesReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "批量导出"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupingCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SummaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PivotGroup.ResumeLayout(False)
        Me.PivotGroup.PerformLayout()
        CType(Me.LayoutCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridGroup.ResumeLayout(False)
        CType(Me.PivotGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents GroupingCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GroupingLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents StatusItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ValueEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ValueRepository As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents ExportItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FilterBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoRefreshItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents FieldsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SummaryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PivotGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryTypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents GridGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PivotGrid As DevExpress.XtraPivotGrid.PivotGridControl

End Class
