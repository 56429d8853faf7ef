<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm7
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm7))
        Dim ToolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.ValueEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.ValueRepositoryEdit = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.AddDateItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ImportItem = New DevExpress.XtraBars.BarButtonItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.GroupInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.AddNewRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DetailsCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.ModeLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusInfoBar = New DevExpress.XtraBars.Bar()
        Me.TitleLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TargetCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TotalLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RemainingLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RemainingCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.PrintCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.TrailingInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RowInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ColumnInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommitMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValueRepositoryEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3, Me.StatusBar, Me.InfoBar, Me.StatusInfoBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.PrintCheckItem, Me.DeleteItem, Me.FindItem, Me.PrintPreviewItem, Me.RefreshItem, Me.AutoFilterItem, Me.GroupInfoItem, Me.SaveItem, Me.PrintItem, Me.AddNewRowItem, Me.ModeLabelItem, Me.DetailsCheckItem, Me.TitleLabelItem, Me.TargetCountItem, Me.TotalLabelItem, Me.RowCountItem, Me.RemainingLabelItem, Me.RemainingCountItem, Me.ValueEditItem, Me.AddDateItem, Me.ImportItem})
        Me.BarManager.MainMenu = Me.Bar3
        Me.BarManager.MaxItemId = 29
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ValueRepositoryEdit})
        Me.BarManager.StatusBar = Me.StatusBar
        '
        'Bar3
        '
        Me.Bar3.BarName = "Main menu"
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ValueEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ImportItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AddDateItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GroupInfoItem)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.MultiLine = True
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Main menu"
        '
        'ValueEditItem
        '
        Me.ValueEditItem.Caption = "پیدا کردن سریع"
        Me.ValueEditItem.Edit = Me.ValueRepositoryEdit
        Me.ValueEditItem.Id = 26
        Me.ValueEditItem.Name = "tae4"
        Me.ValueEditItem.Width = 90
        '
        'ValueRepositoryEdit
        '
        Me.ValueRepositoryEdit.AutoHeight = False
        Me.ValueRepositoryEdit.Name = "RepositoryItemTextEdit1"
        Me.ValueRepositoryEdit.NullValuePrompt = CallerVerifier.GetString2(-1144309576)
        Me.ValueRepositoryEdit.ValidateOnEnterKey = True
        '
        'AddDateItem
        '
        Me.AddDateItem.Caption = CallerVerifier.GetString2(-1142516413)
        Me.AddDateItem.Checked = True
        Me.AddDateItem.Id = 27
        Me.AddDateItem.Name = CallerVerifier.GetString2(-1142516448)
        '
        'ImportItem
        '
        Me.ImportItem.Caption = CallerVerifier.GetString2(-1142516330)
        Me.ImportItem.Glyph = ImageResources.GetBitmap65()
        Me.ImportItem.Id = 28
        Me.ImportItem.Name = CallerVerifier.GetString2(-1142516359)
        Me.ImportItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Glyph = ImageResources.GetBitmap083()
        Me.RefreshItem.Id = 7
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindItem
        '
        Me.FindItem.AllowRightClickInMenu = False
        Me.FindItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindItem.Glyph = ImageResources.BitmapResource058()
        Me.FindItem.Id = 5
        Me.FindItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Glyph = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintItem.Id = 12
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GroupInfoItem
        '
        Me.GroupInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.GroupInfoItem.Glyph = ImageResources.GetBitmap49()
        Me.GroupInfoItem.Id = 9
        Me.GroupInfoItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.GroupInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.GroupInfoItem.SuperTip = SuperToolTip1
        Me.GroupInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "Status bar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddNewRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DetailsCheckItem, True)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "Status bar"
        '
        'AddNewRowItem
        '
        Me.AddNewRowItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.AddNewRowItem.Glyph = ImageResources.GetBitmap303()
        Me.AddNewRowItem.Id = 14
        Me.AddNewRowItem.Name = CallerVerifier.GetString2(-1144201892)
        Me.AddNewRowItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = CallerVerifier.GetString2(-1144025053)
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = CallerVerifier.GetString2(-1144025058)
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddNewRowItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        Me.SaveItem.Glyph = ImageResources.LoadBitmap094()
        Me.SaveItem.Id = 11
        Me.SaveItem.Name = CallerVerifier.GetString2(-1144205561)
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = CallerVerifier.GetString2(-1144201947)
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = CallerVerifier.GetString2(-1144024627)
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = CallerVerifier.GetString2(-1144024499)
        Me.DeleteItem.Glyph = ImageResources.BitmapResource008()
        Me.DeleteItem.Id = 4
        Me.DeleteItem.Name = CallerVerifier.GetString2(-1144201544)
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'DetailsCheckItem
        '
        Me.DetailsCheckItem.Caption = CallerVerifier.GetString2(-1144310159)
        Me.DetailsCheckItem.Glyph = ImageResources.GetBitmap273()
        Me.DetailsCheckItem.Id = 19
        Me.DetailsCheckItem.Name = CallerVerifier.GetString2(-1144674501)
        Me.DetailsCheckItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = CallerVerifier.GetString2(-1144034262)
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 1
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.InfoBar.FloatLocation = New System.Drawing.Point(119, 607)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ModeLabelItem)})
        Me.InfoBar.Text = CallerVerifier.GetString2(-1144034262)
        '
        'ModeLabelItem
        '
        Me.ModeLabelItem.Caption = CallerVerifier.GetString2(-1143354977)
        Me.ModeLabelItem.Id = 17
        Me.ModeLabelItem.Name = CallerVerifier.GetString2(-1142516427)
        Me.ModeLabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'StatusInfoBar
        '
        Me.StatusInfoBar.BarName = CallerVerifier.GetString2(-1142516456)
        Me.StatusInfoBar.DockCol = 0
        Me.StatusInfoBar.DockRow = 2
        Me.StatusInfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusInfoBar.FloatLocation = New System.Drawing.Point(132, 576)
        Me.StatusInfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.TitleLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TargetCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.TotalLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RowCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RemainingLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RemainingCountItem)})
        Me.StatusInfoBar.Offset = 2
        Me.StatusInfoBar.Text = CallerVerifier.GetString2(-1142516456)
        '
        'TitleLabelItem
        '
        Me.TitleLabelItem.Caption = CallerVerifier.GetString2(-1142515985)
        Me.TitleLabelItem.Id = 20
        Me.TitleLabelItem.Name = CallerVerifier.GetString2(-1144303356)
        Me.TitleLabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TargetCountItem
        '
        Me.TargetCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.TargetCountItem.Id = 21
        Me.TargetCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TargetCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.TargetCountItem.Name = CallerVerifier.GetString2(-1144302984)
        Me.TargetCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TotalLabelItem
        '
        Me.TotalLabelItem.Caption = CallerVerifier.GetString2(-1142516030)
        Me.TotalLabelItem.Id = 22
        Me.TotalLabelItem.Name = CallerVerifier.GetString2(-1142516049)
        Me.TotalLabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RowCountItem
        '
        Me.RowCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RowCountItem.Id = 23
        Me.RowCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RowCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RowCountItem.Name = CallerVerifier.GetString2(-1142516046)
        Me.RowCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RemainingLabelItem
        '
        Me.RemainingLabelItem.Caption = CallerVerifier.GetString2(-1144303094)
        Me.RemainingLabelItem.Id = 24
        Me.RemainingLabelItem.Name = CallerVerifier.GetString2(-1142516069)
        Me.RemainingLabelItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RemainingCountItem
        '
        Me.RemainingCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.RemainingCountItem.Id = 25
        Me.RemainingCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RemainingCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.RemainingCountItem.Name = CallerVerifier.GetString2(-1142516114)
        Me.RemainingCountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(668, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 435)
        Me.BottomDock.Size = New System.Drawing.Size(668, 85)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Size = New System.Drawing.Size(0, 411)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(668, 24)
        Me.RightDock.Size = New System.Drawing.Size(0, 411)
        '
        'PrintCheckItem
        '
        Me.PrintCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.PrintCheckItem.Id = 1
        Me.PrintCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Glyph = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Id = 6
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TrailingInfoItem
        '
        Me.TrailingInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.TrailingInfoItem.Glyph = ImageResources.GetBitmap49()
        Me.TrailingInfoItem.Id = 9
        Me.TrailingInfoItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.TrailingInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.TrailingInfoItem.SuperTip = SuperToolTip5
        Me.TrailingInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'RowInfoItem
        '
        Me.RowInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.RowInfoItem.Glyph = ImageResources.GetBitmap49()
        Me.RowInfoItem.Id = 9
        Me.RowInfoItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.RowInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.RowInfoItem.SuperTip = SuperToolTip6
        Me.RowInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ColumnInfoItem
        '
        Me.ColumnInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ColumnInfoItem.Glyph = ImageResources.GetBitmap49()
        Me.ColumnInfoItem.Id = 9
        Me.ColumnInfoItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.ColumnInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.ColumnInfoItem.SuperTip = SuperToolTip7
        Me.ColumnInfoItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GridControl
        '
        Me.GridControl.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl.Location = New System.Drawing.Point(0, 24)
        Me.GridControl.MainView = Me.RecordsView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(668, 411)
        Me.GridControl.TabIndex = 4
        Me.GridControl.UseEmbeddedNavigator = True
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.CommitMenuItem, Me.MenuSeparator, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(160, 120)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.AddRowMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.AddRowMenuItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.DeleteMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.DeleteMenuItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'CommitMenuItem
        '
        Me.CommitMenuItem.Image = ImageResources.LoadBitmap094()
        Me.CommitMenuItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.CommitMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.CommitMenuItem.Text = TranslationModule.Translate(CallerVerifier.GetString2(-1144025067))
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = "ToolStripSeparator1"
        Me.MenuSeparator.Size = New System.Drawing.Size(156, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.SelectAllMenuItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(159, 22)
        Me.ClearSelectionMenuItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.HeaderPanel.Font = New System.Drawing.Font("B Yekan", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecordsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordsView.ColumnPanelRowHeight = 45
        Me.RecordsView.GridControl = Me.GridControl
        Me.RecordsView.Name = "GridViewt"
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordsView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(668, 520)
        Me.Controls.Add(Me.GridControl)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Name = CallerVerifier.GetString2(-1142463854)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cpd"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValueRepositoryEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents StatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents PrintCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents TrailingInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GroupInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ColumnInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CommitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddNewRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents ModeLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DetailsCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusInfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents TitleLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TargetCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TotalLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RowCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RemainingLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RemainingCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ValueEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ValueRepositoryEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents AddDateItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ImportItem As DevExpress.XtraBars.BarButtonItem
End Class
