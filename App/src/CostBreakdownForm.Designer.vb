<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class CostBreakdownForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CostBreakdownForm))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.SplitContainer = New DevExpress.XtraEditors.SplitContainerControl()
        Me.grpMuaHang = New DevExpress.XtraEditors.GroupControl()
        Me.TreeList = New DevExpress.XtraTreeList.TreeList()
        Me.ImageList = New DevExpress.Utils.ImageCollection(Me.components)
        Me.btnDisplayCtrl = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DifferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.ToolBar = New DevExpress.XtraBars.Bar()
        Me.CollapseMenu = New DevExpress.XtraBars.BarSubItem()
        Me.CollapseAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseRootItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseLevel1Item = New DevExpress.XtraBars.BarButtonItem()
        Me.CollapseLevel2Item = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandMenu = New DevExpress.XtraBars.BarSubItem()
        Me.ExpandAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandRootItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandLevel1Item = New DevExpress.XtraBars.BarButtonItem()
        Me.ExpandLevel2Item = New DevExpress.XtraBars.BarButtonItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainMenu = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.DifferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActualTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ActualTotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PlannedTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.DateGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndLabel = New System.Windows.Forms.Label()
        Me.StartLabel = New System.Windows.Forms.Label()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.AutoRefreshCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel1.SuspendLayout()
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer.Panel2.SuspendLayout()
        Me.SplitContainer.SuspendLayout()
        CType(Me.grpMuaHang, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMuaHang.SuspendLayout()
        CType(Me.TreeList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImageList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TotalsGroup.SuspendLayout()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActualTotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PlannedTotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateGroup.SuspendLayout()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoRefreshCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SplitContainer
        '
        Me.SplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer.Location = New System.Drawing.Point(0, 45)
        Me.SplitContainer.Name = "SplitContainerControl1"
        '
        'SplitContainer.Panel1
        '
        Me.SplitContainer.Panel1.Controls.Add(Me.grpMuaHang)
        Me.SplitContainer.Panel1.Text = "Panel1"
        '
        'SplitContainer.Panel2
        '
        Me.SplitContainer.Panel2.Controls.Add(Me.btnDisplayCtrl)
        Me.SplitContainer.Panel2.Controls.Add(Me.TotalsGroup)
        Me.SplitContainer.Panel2.Controls.Add(Me.DateGroup)
        Me.SplitContainer.Panel2.Text = "Panel2"
        Me.SplitContainer.Size = New System.Drawing.Size(938, 645)
        Me.SplitContainer.SplitterPosition = 557
        Me.SplitContainer.TabIndex = 0
        Me.SplitContainer.Text = "SplitContainerControl1"
        '
        'grpMuaHang
        '
        Me.grpMuaHang.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMuaHang.Controls.Add(Me.TreeList)
        Me.grpMuaHang.Location = New System.Drawing.Point(0, 0)
        Me.grpMuaHang.Name = "grpMuaHang"
        Me.grpMuaHang.Size = New System.Drawing.Size(553, 645)
        Me.grpMuaHang.TabIndex = 1
        Me.grpMuaHang.Text = "GroupControl1"
        '
        'TreeList
        '
        Me.TreeList.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.TreeList.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.TreeList.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.TreeList.ColumnPanelRowHeight = 35
        Me.TreeList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TreeList.Location = New System.Drawing.Point(2, 23)
        Me.TreeList.Name = "TlMain"
        Me.TreeList.OptionsBehavior.Editable = False
        Me.TreeList.OptionsView.AutoCalcPreviewLineCount = True
        Me.TreeList.OptionsView.AutoWidth = False
        Me.TreeList.OptionsView.CheckBoxStyle = DevExpress.XtraTreeList.DefaultNodeCheckBoxStyle.Check
        Me.TreeList.OptionsView.EnableAppearanceEvenRow = True
        Me.TreeList.OptionsView.EnableAppearanceOddRow = True
        Me.TreeList.OptionsView.ShowHorzLines = False
        Me.TreeList.OptionsView.ShowSummaryFooter = True
        Me.TreeList.OptionsView.TreeLineStyle = DevExpress.XtraTreeList.LineStyle.Solid
        Me.TreeList.SelectImageList = Me.ImageList
        Me.TreeList.Size = New System.Drawing.Size(549, 620)
        Me.TreeList.TabIndex = 1
        Me.TreeList.TreeLevelWidth = 30
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ilMain.ImageStream"), DevExpress.Utils.ImageCollectionStreamer)
        Me.ImageList.InsertImage(ImageResources.GetBitmap0062(), "folder", GetType(ImageResources), 0)
        Me.ImageList.Images.SetKeyName(0, "folder")
        Me.ImageList.InsertImage(ImageResources.GetBitmap732(), "form", GetType(ImageResources), 1)
        Me.ImageList.Images.SetKeyName(1, "form")
        Me.ImageList.Images.SetKeyName(2, "form_1")
        Me.ImageList.Images.SetKeyName(3, "form_2")
        Me.ImageList.InsertImage(ImageResources.GetBitmap762(), "form_3", GetType(ImageResources), 4)
        Me.ImageList.Images.SetKeyName(4, "form_3")
        '
        'btnDisplayCtrl
        '
        Me.btnDisplayCtrl.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.btnDisplayCtrl.Appearance.Options.UseFont = True
        Me.btnDisplayCtrl.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.btnDisplayCtrl.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleRight
        Me.btnDisplayCtrl.Location = New System.Drawing.Point(107, 193)
        Me.btnDisplayCtrl.Name = "btnDisplayCtrl"
        Me.btnDisplayCtrl.Size = New System.Drawing.Size(160, 33)
        Me.btnDisplayCtrl.TabIndex = 39
        Me.btnDisplayCtrl.TabStop = False
        Me.btnDisplayCtrl.Text = "Display Control"
        '
        'TotalsGroup
        '
        Me.TotalsGroup.Controls.Add(Me.DifferenceEdit)
        Me.TotalsGroup.Controls.Add(Me.DifferenceLabel)
        Me.TotalsGroup.Controls.Add(Me.ActualTotalEdit)
        Me.TotalsGroup.Controls.Add(Me.ActualTotalLabel)
        Me.TotalsGroup.Controls.Add(Me.PlannedTotalEdit)
        Me.TotalsGroup.Controls.Add(Me.LabelControl7)
        Me.TotalsGroup.Location = New System.Drawing.Point(4, 91)
        Me.TotalsGroup.Name = "gctAbcd"
        Me.TotalsGroup.Size = New System.Drawing.Size(365, 96)
        Me.TotalsGroup.TabIndex = 37
        Me.TotalsGroup.Text = "Kế hoạch"
        '
        'DifferenceEdit
        '
        Me.DifferenceEdit.Location = New System.Drawing.Point(245, 53)
        Me.DifferenceEdit.MenuManager = Me.BarManager
        Me.DifferenceEdit.Name = "TextEdit5"
        Me.DifferenceEdit.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DifferenceEdit.Properties.Appearance.Options.UseFont = True
        Me.DifferenceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DifferenceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DifferenceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DifferenceEdit.Properties.MaskSettings.Set("Mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.DifferenceEdit.Properties.MaskSettings.Set("MaskType", "Numeric")
        Me.DifferenceEdit.Size = New System.Drawing.Size(115, 26)
        Me.DifferenceEdit.TabIndex = 37
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.ToolBar, Me.MainMenu, Me.StatusBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintItem, Me.CollapseMenu, Me.CollapseRootItem, Me.CollapseLevel1Item, Me.CollapseLevel2Item, Me.ExpandMenu, Me.ExpandRootItem, Me.ExpandLevel1Item, Me.ExpandLevel2Item, Me.CollapseAllItem, Me.ExpandAllItem, Me.RefreshItem})
        Me.BarManager.MainMenu = Me.MainMenu
        Me.BarManager.MaxItemId = 15
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'ToolBar
        '
        Me.ToolBar.BarName = "Tools"
        Me.ToolBar.DockCol = 0
        Me.ToolBar.DockRow = 1
        Me.ToolBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.ToolBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandMenu), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem, True)})
        Me.ToolBar.Text = "Tools"
        '
        'CollapseMenu
        '
        Me.CollapseMenu.Caption = "Menu Chính"
        Me.CollapseMenu.Id = 3
        Me.CollapseMenu.ImageOptions.Image = ImageResources.GetBitmap0652()
        Me.CollapseMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseAllItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseRootItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseLevel1Item), New DevExpress.XtraBars.LinkPersistInfo(Me.CollapseLevel2Item)})
        Me.CollapseMenu.Name = "mnuMainMenu"
        Me.CollapseMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'CollapseAllItem
        '
        Me.CollapseAllItem.Caption = "Thu nhỏ tất cả"
        Me.CollapseAllItem.Id = 11
        Me.CollapseAllItem.Name = "BarButtonItem10"
        '
        'CollapseRootItem
        '
        Me.CollapseRootItem.Caption = "Chuyển sang Excel"
        Me.CollapseRootItem.Id = 4
        Me.CollapseRootItem.Name = "linkConvertExcel"
        '
        'CollapseLevel1Item
        '
        Me.CollapseLevel1Item.Caption = "Chuyển sang Excel 2007"
        Me.CollapseLevel1Item.Id = 5
        Me.CollapseLevel1Item.Name = "barItemOutLookStyle"
        '
        'CollapseLevel2Item
        '
        Me.CollapseLevel2Item.Caption = "Chuyển sang Excel 2003"
        Me.CollapseLevel2Item.Id = 6
        Me.CollapseLevel2Item.Name = "barItemAddShortcutToDesktop"
        '
        'ExpandMenu
        '
        Me.ExpandMenu.Caption = "Giao diện OL"
        Me.ExpandMenu.Id = 7
        Me.ExpandMenu.ImageOptions.Image = ImageResources.BitmapResource037()
        Me.ExpandMenu.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandAllItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandRootItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandLevel1Item), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpandLevel2Item)})
        Me.ExpandMenu.Name = "BarSubItem1"
        Me.ExpandMenu.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'ExpandAllItem
        '
        Me.ExpandAllItem.Caption = "Thu nhỏ tất cả"
        Me.ExpandAllItem.Id = 12
        Me.ExpandAllItem.Name = "BarButtonItem11"
        '
        'ExpandRootItem
        '
        Me.ExpandRootItem.Caption = "Chuyển sang Excel"
        Me.ExpandRootItem.Id = 8
        Me.ExpandRootItem.Name = "BarButtonItem12"
        '
        'ExpandLevel1Item
        '
        Me.ExpandLevel1Item.Caption = "Chuyển sang Excel 2007"
        Me.ExpandLevel1Item.Id = 9
        Me.ExpandLevel1Item.Name = "BarButtonItem5"
        '
        'ExpandLevel2Item
        '
        Me.ExpandLevel2Item.Caption = "Chuyển sang Excel 2003"
        Me.ExpandLevel2Item.Id = 10
        Me.ExpandLevel2Item.Name = "BarButtonItem3"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Xuất Excel"
        Me.PrintItem.Id = 2
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "bbiExportToExcel"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Lượng"
        Me.RefreshItem.Id = 14
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "BarButtonItem13"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionInMenu
        '
        'MainMenu
        '
        Me.MainMenu.BarName = "Main menu"
        Me.MainMenu.DockCol = 0
        Me.MainMenu.DockRow = 0
        Me.MainMenu.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenu.OptionsBar.MultiLine = True
        Me.MainMenu.OptionsBar.UseWholeRow = True
        Me.MainMenu.Text = "Main menu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        Me.StatusBar.Visible = False
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager
        Me.TopDock.Size = New System.Drawing.Size(938, 45)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 690)
        Me.BottomDock.Manager = Me.BarManager
        Me.BottomDock.Size = New System.Drawing.Size(938, 20)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 45)
        Me.LeftDock.Manager = Me.BarManager
        Me.LeftDock.Size = New System.Drawing.Size(0, 645)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(938, 45)
        Me.RightDock.Manager = Me.BarManager
        Me.RightDock.Size = New System.Drawing.Size(0, 645)
        '
        'DifferenceLabel
        '
        Me.DifferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DifferenceLabel.Location = New System.Drawing.Point(286, 34)
        Me.DifferenceLabel.Name = "LabelControl2"
        Me.DifferenceLabel.Size = New System.Drawing.Size(44, 13)
        Me.DifferenceLabel.TabIndex = 38
        Me.DifferenceLabel.Text = "Số tiền đến"
        '
        'ActualTotalEdit
        '
        Me.ActualTotalEdit.Location = New System.Drawing.Point(124, 53)
        Me.ActualTotalEdit.MenuManager = Me.BarManager
        Me.ActualTotalEdit.Name = "TextEdit1"
        Me.ActualTotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ActualTotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ActualTotalEdit.Properties.Appearance.Options.UseFont = True
        Me.ActualTotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ActualTotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ActualTotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ActualTotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ActualTotalEdit.Properties.MaskSettings.Set("Mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.ActualTotalEdit.Properties.MaskSettings.Set("MaskType", "Numeric")
        Me.ActualTotalEdit.Size = New System.Drawing.Size(115, 26)
        Me.ActualTotalEdit.TabIndex = 6
        '
        'ActualTotalLabel
        '
        Me.ActualTotalLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ActualTotalLabel.Appearance.Options.UseForeColor = True
        Me.ActualTotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ActualTotalLabel.Location = New System.Drawing.Point(169, 34)
        Me.ActualTotalLabel.Name = "LabelControl1"
        Me.ActualTotalLabel.Size = New System.Drawing.Size(31, 13)
        Me.ActualTotalLabel.TabIndex = 36
        Me.ActualTotalLabel.Text = "Đã bán"
        '
        'PlannedTotalEdit
        '
        Me.PlannedTotalEdit.Location = New System.Drawing.Point(5, 53)
        Me.PlannedTotalEdit.MenuManager = Me.BarManager
        Me.PlannedTotalEdit.Name = "TextEdit7"
        Me.PlannedTotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Times New Roman", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PlannedTotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PlannedTotalEdit.Properties.Appearance.Options.UseFont = True
        Me.PlannedTotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.PlannedTotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PlannedTotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PlannedTotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PlannedTotalEdit.Properties.MaskSettings.Set("Mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.PlannedTotalEdit.Properties.MaskSettings.Set("MaskType", "Numeric")
        Me.PlannedTotalEdit.Size = New System.Drawing.Size(113, 26)
        Me.PlannedTotalEdit.TabIndex = 5
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl7.Appearance.Options.UseForeColor = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(44, 34)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(32, 13)
        Me.LabelControl7.TabIndex = 34
        Me.LabelControl7.Text = "Lượng"
        '
        'DateGroup
        '
        Me.DateGroup.Controls.Add(Me.ShowDetailsCheck)
        Me.DateGroup.Controls.Add(Me.RefreshButton)
        Me.DateGroup.Controls.Add(Me.EndLabel)
        Me.DateGroup.Controls.Add(Me.StartLabel)
        Me.DateGroup.Controls.Add(Me.EndDate)
        Me.DateGroup.Controls.Add(Me.StartDate)
        Me.DateGroup.Controls.Add(Me.AutoRefreshCheck)
        Me.DateGroup.Location = New System.Drawing.Point(4, 0)
        Me.DateGroup.Name = "GroupControl2"
        Me.DateGroup.Size = New System.Drawing.Size(364, 79)
        Me.DateGroup.TabIndex = 0
        Me.DateGroup.Text = "Bộ Lọc"
        '
        'ShowDetailsCheck
        '
        Me.ShowDetailsCheck.EditValue = True
        Me.ShowDetailsCheck.Location = New System.Drawing.Point(236, 26)
        Me.ShowDetailsCheck.MenuManager = Me.BarManager
        Me.ShowDetailsCheck.Name = "CheckEdit2"
        Me.ShowDetailsCheck.Properties.Caption = "Lượng"
        Me.ShowDetailsCheck.Size = New System.Drawing.Size(94, 20)
        ToolTipTitleItem1.Text = "Hiển thị Lượng"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ShowDetailsCheck.SuperTip = SuperToolTip1
        Me.ShowDetailsCheck.TabIndex = 99
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(137, 24)
        Me.RefreshButton.Name = "btnSearch"
        Me.RefreshButton.Size = New System.Drawing.Size(84, 22)
        Me.RefreshButton.TabIndex = 98
        Me.RefreshButton.Text = "Tìm kiếm"
        '
        'EndLabel
        '
        Me.EndLabel.AutoSize = True
        Me.EndLabel.Location = New System.Drawing.Point(12, 53)
        Me.EndLabel.Name = "lblVatMax"
        Me.EndLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndLabel.TabIndex = 97
        Me.EndLabel.Text = "Đến "
        '
        'StartLabel
        '
        Me.StartLabel.AutoSize = True
        Me.StartLabel.Location = New System.Drawing.Point(12, 27)
        Me.StartLabel.Name = "lblVatMin"
        Me.StartLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartLabel.TabIndex = 94
        Me.StartLabel.Text = "Từ "
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(44, 50)
        Me.EndDate.Name = "txtToDate"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 96
        Me.EndDate.TabStop = False
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(44, 24)
        Me.StartDate.Name = "txtFromDate"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 95
        Me.StartDate.TabStop = False
        '
        'AutoRefreshCheck
        '
        Me.AutoRefreshCheck.EditValue = True
        Me.AutoRefreshCheck.Location = New System.Drawing.Point(135, 51)
        Me.AutoRefreshCheck.MenuManager = Me.BarManager
        Me.AutoRefreshCheck.Name = "CheckEdit1"
        Me.AutoRefreshCheck.Properties.Caption = "Đơn vị/Kho"
        Me.AutoRefreshCheck.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem2.Text = "Hiển thị Kho"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Kho các cộng tác viên"
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Hiển thị tổng số kho"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        SuperToolTip2.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        Me.AutoRefreshCheck.SuperTip = SuperToolTip2
        Me.AutoRefreshCheck.TabIndex = 0
        '
        'CostBreakdownForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(938, 710)
        Me.Controls.Add(Me.SplitContainer)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.KeyPreview = True
        Me.Name = "CostBreakdownForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Giám sát tình trạng nợ Khách Hàng - Northwind"
        CType(Me.SplitContainer.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel1.ResumeLayout(False)
        CType(Me.SplitContainer.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer.ResumeLayout(False)
        CType(Me.grpMuaHang, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMuaHang.ResumeLayout(False)
        CType(Me.TreeList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TotalsGroup.ResumeLayout(False)
        Me.TotalsGroup.PerformLayout()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActualTotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PlannedTotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateGroup.ResumeLayout(False)
        Me.DateGroup.PerformLayout()
        CType(Me.ShowDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoRefreshCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents SplitContainer As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TreeList As DevExpress.XtraTreeList.TreeList
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents ToolBar As DevExpress.XtraBars.Bar
    Friend WithEvents MainMenu As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ImageList As DevExpress.Utils.ImageCollection
    Friend WithEvents DateGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents AutoRefreshCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents grpMuaHang As DevExpress.XtraEditors.GroupControl
    Friend WithEvents EndLabel As System.Windows.Forms.Label
    Friend WithEvents StartLabel As System.Windows.Forms.Label
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TotalsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ActualTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ActualTotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PlannedTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DifferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DifferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CollapseRootItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseLevel1Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseLevel2Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandMenu As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ExpandRootItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandLevel1Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandLevel2Item As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CollapseAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ExpandAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDisplayCtrl As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ShowDetailsCheck As DevExpress.XtraEditors.CheckEdit
End Class
