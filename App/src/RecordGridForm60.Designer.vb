<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordGridForm60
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordGridForm60))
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
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.KeyEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.KeyEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GenerateRowsItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SetDateCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HeaderInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ActionHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CustomizationItem = New DevExpress.XtraBars.BarCheckItem()
        Me.BottomStatusBar = New DevExpress.XtraBars.Bar()
        Me.AddNewRowItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ChildFormItem = New DevExpress.XtraBars.BarCheckItem()
        Me.InfoBar = New DevExpress.XtraBars.Bar()
        Me.InfoCaptionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CounterBar = New DevExpress.XtraBars.Bar()
        Me.CounterCaptionItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ExpectedCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ExpectedLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ActualCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DifferenceLabelItem = New DevExpress.XtraBars.BarStaticItem()
        Me.DifferenceCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.RightDockControl = New DevExpress.XtraBars.BarDockControl()
        Me.ToolbarCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SelectionInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ItemInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.FooterInfoItem = New DevExpress.XtraBars.BarStaticItem()
        Me.RecordsGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MenuAddRowItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDeleteItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSaveItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSelectAllItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuClearSelectionItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuImportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuExportItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileMenuSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuUngroupItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecordsView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KeyEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.BottomStatusBar, Me.InfoBar, Me.CounterBar})
        Me.MainBarManager.DockControls.Add(Me.TopDockControl)
        Me.MainBarManager.DockControls.Add(Me.BottomDockControl)
        Me.MainBarManager.DockControls.Add(Me.LeftDockControl)
        Me.MainBarManager.DockControls.Add(Me.RightDockControl)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.RefreshItem, Me.AutoFilterItem, Me.HeaderInfoItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddNewRowItem, Me.InfoCaptionItem, Me.ChildFormItem, Me.CounterCaptionItem, Me.ExpectedCountItem, Me.ExpectedLabelItem, Me.ActualCountItem, Me.DifferenceLabelItem, Me.DifferenceCountItem, Me.ActionHintItem, Me.KeyEditItem, Me.SetDateCheckItem, Me.GenerateRowsItem, Me.CustomizationItem})
        Me.MainBarManager.MainMenu = Me.MainMenuBar
        Me.MainBarManager.MaxItemId = 31
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.KeyEditor})
        Me.MainBarManager.StatusBar = Me.BottomStatusBar
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = CallerVerifier.GetString2(-1144025303)
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.KeyEditItem), New DevExpress.XtraBars.LinkPersistInfo(Me.GenerateRowsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SetDateCheckItem), New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderInfoItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ActionHintItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CustomizationItem)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = CallerVerifier.GetString2(-1144025303)
        '
        'KeyEditItem
        '
        Me.KeyEditItem.Caption = CallerVerifier.GetString2(-1142516348)
        Me.KeyEditItem.Edit = Me.KeyEditor
        Me.KeyEditItem.EditWidth = 90
        Me.KeyEditItem.Id = 27
        Me.KeyEditItem.Name = CallerVerifier.GetString2(-1144309557)
        '
        'KeyEditor
        '
        Me.KeyEditor.AutoHeight = False
        Me.KeyEditor.Name = CallerVerifier.GetString2(-1144309671)
        Me.KeyEditor.NullValuePrompt = CallerVerifier.GetString2(-1144309576)
        Me.KeyEditor.ValidateOnEnterKey = True
        '
        'GenerateRowsItem
        '
        Me.GenerateRowsItem.Caption = CallerVerifier.GetString2(-1142516330)
        Me.GenerateRowsItem.Id = 29
        Me.GenerateRowsItem.ImageOptions.Image = ImageResources.GetBitmap65()
        Me.GenerateRowsItem.Name = CallerVerifier.GetString2(-1142516359)
        Me.GenerateRowsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SetDateCheckItem
        '
        Me.SetDateCheckItem.BindableChecked = True
        Me.SetDateCheckItem.Caption = CallerVerifier.GetString2(-1142516413)
        Me.SetDateCheckItem.Checked = True
        Me.SetDateCheckItem.Id = 28
        Me.SetDateCheckItem.Name = CallerVerifier.GetString2(-1142516448)
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = CallerVerifier.GetString2(-1144202452)
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = CallerVerifier.GetString2(-1144202443)
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = CallerVerifier.GetString2(-1144202466)
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = CallerVerifier.GetString2(-1144202011)
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = CallerVerifier.GetString2(-1144202038)
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = CallerVerifier.GetString2(-1144202017)
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = CallerVerifier.GetString2(-1144202101)
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HeaderInfoItem
        '
        Me.HeaderInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.HeaderInfoItem.Id = 9
        Me.HeaderInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.HeaderInfoItem.Name = CallerVerifier.GetString2(-1144202083)
        Me.HeaderInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = CallerVerifier.GetString2(-1144202144)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString(CallerVerifier.GetString2(-1144054522))
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = CallerVerifier.GetString2(-1144202165)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.HeaderInfoItem.SuperTip = SuperToolTip1
        '
        'ActionHintItem
        '
        Me.ActionHintItem.Id = 26
        Me.ActionHintItem.Name = CallerVerifier.GetString2(-1143052555)
        '
        'CustomizationItem
        '
        Me.CustomizationItem.Caption = CallerVerifier.GetString2(-1144292419)
        Me.CustomizationItem.Id = 30
        Me.CustomizationItem.Name = CallerVerifier.GetString2(-1144292339)
        Me.CustomizationItem.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'BottomStatusBar
        '
        Me.BottomStatusBar.BarName = CallerVerifier.GetString2(-1144024158)
        Me.BottomStatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomStatusBar.DockCol = 0
        Me.BottomStatusBar.DockRow = 0
        Me.BottomStatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomStatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddNewRowItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ChildFormItem, True)})
        Me.BottomStatusBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomStatusBar.OptionsBar.DrawDragBorder = False
        Me.BottomStatusBar.OptionsBar.UseWholeRow = True
        Me.BottomStatusBar.Text = CallerVerifier.GetString2(-1144024158)
        '
        'AddNewRowItem
        '
        Me.AddNewRowItem.Caption = CallerVerifier.GetString2(-1144241714)
        Me.AddNewRowItem.Id = 14
        Me.AddNewRowItem.ImageOptions.Image = ImageResources.GetBitmap303()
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
        Me.SaveItem.Caption = CallerVerifier.GetString2(-1144025067)
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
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
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = CallerVerifier.GetString2(-1144201544)
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = CallerVerifier.GetString2(-1144201598)
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = CallerVerifier.GetString2(-1144024539)
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'ChildFormItem
        '
        Me.ChildFormItem.Caption = CallerVerifier.GetString2(-1144310159)
        Me.ChildFormItem.Id = 19
        Me.ChildFormItem.ImageOptions.Image = ImageResources.GetBitmap273()
        Me.ChildFormItem.Name = CallerVerifier.GetString2(-1144674501)
        Me.ChildFormItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'InfoBar
        '
        Me.InfoBar.BarName = CallerVerifier.GetString2(-1144034262)
        Me.InfoBar.DockCol = 0
        Me.InfoBar.DockRow = 1
        Me.InfoBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.InfoBar.FloatLocation = New System.Drawing.Point(119, 607)
        Me.InfoBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.InfoCaptionItem)})
        Me.InfoBar.Text = CallerVerifier.GetString2(-1144034262)
        '
        'InfoCaptionItem
        '
        Me.InfoCaptionItem.Caption = CallerVerifier.GetString2(-1143354977)
        Me.InfoCaptionItem.Id = 17
        Me.InfoCaptionItem.Name = CallerVerifier.GetString2(-1142516427)
        '
        'CounterBar
        '
        Me.CounterBar.BarName = CallerVerifier.GetString2(-1142516456)
        Me.CounterBar.DockCol = 0
        Me.CounterBar.DockRow = 2
        Me.CounterBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.CounterBar.FloatLocation = New System.Drawing.Point(132, 576)
        Me.CounterBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CounterCaptionItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpectedCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ExpectedLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ActualCountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DifferenceLabelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DifferenceCountItem)})
        Me.CounterBar.Offset = 2
        Me.CounterBar.Text = CallerVerifier.GetString2(-1142516456)
        '
        'CounterCaptionItem
        '
        Me.CounterCaptionItem.Caption = CallerVerifier.GetString2(-1142515985)
        Me.CounterCaptionItem.Id = 20
        Me.CounterCaptionItem.Name = CallerVerifier.GetString2(-1144303356)
        '
        'ExpectedCountItem
        '
        Me.ExpectedCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.ExpectedCountItem.Id = 21
        Me.ExpectedCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ExpectedCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ExpectedCountItem.Name = CallerVerifier.GetString2(-1144302984)
        '
        'ExpectedLabelItem
        '
        Me.ExpectedLabelItem.Caption = CallerVerifier.GetString2(-1142516030)
        Me.ExpectedLabelItem.Id = 22
        Me.ExpectedLabelItem.Name = CallerVerifier.GetString2(-1142516049)
        '
        'ActualCountItem
        '
        Me.ActualCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.ActualCountItem.Id = 23
        Me.ActualCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.ActualCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ActualCountItem.Name = CallerVerifier.GetString2(-1142516046)
        '
        'DifferenceLabelItem
        '
        Me.DifferenceLabelItem.Caption = CallerVerifier.GetString2(-1144303094)
        Me.DifferenceLabelItem.Id = 24
        Me.DifferenceLabelItem.Name = CallerVerifier.GetString2(-1142516069)
        '
        'DifferenceCountItem
        '
        Me.DifferenceCountItem.Caption = CallerVerifier.GetString2(-1144099316)
        Me.DifferenceCountItem.Id = 25
        Me.DifferenceCountItem.ItemAppearance.Normal.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.DifferenceCountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.DifferenceCountItem.Name = CallerVerifier.GetString2(-1142516114)
        '
        'TopDockControl
        '
        Me.TopDockControl.CausesValidation = False
        Me.TopDockControl.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDockControl.Location = New System.Drawing.Point(0, 0)
        Me.TopDockControl.Manager = Me.MainBarManager
        Me.TopDockControl.Size = New System.Drawing.Size(762, 24)
        '
        'BottomDockControl
        '
        Me.BottomDockControl.CausesValidation = False
        Me.BottomDockControl.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDockControl.Location = New System.Drawing.Point(0, 452)
        Me.BottomDockControl.Manager = Me.MainBarManager
        Me.BottomDockControl.Size = New System.Drawing.Size(762, 68)
        '
        'LeftDockControl
        '
        Me.LeftDockControl.CausesValidation = False
        Me.LeftDockControl.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDockControl.Location = New System.Drawing.Point(0, 24)
        Me.LeftDockControl.Manager = Me.MainBarManager
        Me.LeftDockControl.Size = New System.Drawing.Size(0, 428)
        '
        'RightDockControl
        '
        Me.RightDockControl.CausesValidation = False
        Me.RightDockControl.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDockControl.Location = New System.Drawing.Point(762, 24)
        Me.RightDockControl.Manager = Me.MainBarManager
        Me.RightDockControl.Size = New System.Drawing.Size(0, 428)
        '
        'ToolbarCheckItem
        '
        Me.ToolbarCheckItem.Caption = CallerVerifier.GetString2(-1144201643)
        Me.ToolbarCheckItem.Id = 1
        Me.ToolbarCheckItem.Name = CallerVerifier.GetString2(-1144201694)
        '
        'PrintItem
        '
        Me.PrintItem.Caption = CallerVerifier.GetString2(-1144202078)
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = CallerVerifier.GetString2(-1144201674)
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'SelectionInfoItem
        '
        Me.SelectionInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.SelectionInfoItem.Id = 9
        Me.SelectionInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.SelectionInfoItem.Name = CallerVerifier.GetString2(-1144021480)
        Me.SelectionInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString(CallerVerifier.GetString2(-1144024187))
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.SelectionInfoItem.SuperTip = SuperToolTip5
        '
        'ItemInfoItem
        '
        Me.ItemInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.ItemInfoItem.Id = 9
        Me.ItemInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.ItemInfoItem.Name = CallerVerifier.GetString2(-1144233763)
        Me.ItemInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString(CallerVerifier.GetString2(-1144205946))
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.ItemInfoItem.SuperTip = SuperToolTip6
        '
        'FooterInfoItem
        '
        Me.FooterInfoItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.FooterInfoItem.Id = 9
        Me.FooterInfoItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.FooterInfoItem.Name = CallerVerifier.GetString2(-1144201703)
        Me.FooterInfoItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = CallerVerifier.GetString2(-1144021012)
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString(CallerVerifier.GetString2(-1144023189))
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = CallerVerifier.GetString2(-1144021084)
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.FooterInfoItem.SuperTip = SuperToolTip7
        '
        'RecordsGrid
        '
        Me.RecordsGrid.ContextMenuStrip = Me.GridContextMenu
        Me.RecordsGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RecordsGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.RecordsGrid.Location = New System.Drawing.Point(0, 24)
        Me.RecordsGrid.MainView = Me.RecordsView
        Me.RecordsGrid.Name = CallerVerifier.GetString2(-1144058852)
        Me.RecordsGrid.Size = New System.Drawing.Size(762, 428)
        Me.RecordsGrid.TabIndex = 4
        Me.RecordsGrid.UseEmbeddedNavigator = True
        Me.RecordsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.RecordsView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAddRowItem, Me.MenuDeleteItem, Me.MenuSaveItem, Me.MenuSeparator, Me.MenuSelectAllItem, Me.MenuClearSelectionItem, Me.FileMenuItem})
        Me.GridContextMenu.Name = CallerVerifier.GetString2(-1144102331)
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 142)
        '
        'MenuAddRowItem
        '
        Me.MenuAddRowItem.Image = ImageResources.GetBitmap303()
        Me.MenuAddRowItem.Name = CallerVerifier.GetString2(-1144201236)
        Me.MenuAddRowItem.Size = New System.Drawing.Size(172, 22)
        Me.MenuAddRowItem.Text = CallerVerifier.GetString2(-1144241714)
        '
        'MenuDeleteItem
        '
        Me.MenuDeleteItem.Image = ImageResources.BitmapResource008()
        Me.MenuDeleteItem.Name = CallerVerifier.GetString2(-1144057294)
        Me.MenuDeleteItem.Size = New System.Drawing.Size(172, 22)
        Me.MenuDeleteItem.Text = CallerVerifier.GetString2(-1144024499)
        '
        'MenuSaveItem
        '
        Me.MenuSaveItem.Image = ImageResources.LoadBitmap094()
        Me.MenuSaveItem.Name = CallerVerifier.GetString2(-1144201301)
        Me.MenuSaveItem.Size = New System.Drawing.Size(172, 22)
        Me.MenuSaveItem.Text = CallerVerifier.GetString2(-1144025067)
        '
        'MenuSeparator
        '
        Me.MenuSeparator.Name = CallerVerifier.GetString2(-1144057260)
        Me.MenuSeparator.Size = New System.Drawing.Size(169, 6)
        '
        'MenuSelectAllItem
        '
        Me.MenuSelectAllItem.Image = ImageResources.GetBitmap085()
        Me.MenuSelectAllItem.Name = CallerVerifier.GetString2(-1144056889)
        Me.MenuSelectAllItem.Size = New System.Drawing.Size(172, 22)
        Me.MenuSelectAllItem.Text = CallerVerifier.GetString2(-1144056960)
        '
        'MenuClearSelectionItem
        '
        Me.MenuClearSelectionItem.Image = ImageResources.GetBitmap091()
        Me.MenuClearSelectionItem.Name = CallerVerifier.GetString2(-1144056991)
        Me.MenuClearSelectionItem.Size = New System.Drawing.Size(172, 22)
        Me.MenuClearSelectionItem.Text = CallerVerifier.GetString2(-1144057052)
        '
        'FileMenuItem
        '
        Me.FileMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuImportItem, Me.MenuExportItem, Me.FileMenuSeparator, Me.MenuGroupItem, Me.MenuUngroupItem})
        Me.FileMenuItem.Name = CallerVerifier.GetString2(-1142516106)
        Me.FileMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.FileMenuItem.Text = CallerVerifier.GetString2(-1142516163)
        '
        'MenuImportItem
        '
        Me.MenuImportItem.Name = CallerVerifier.GetString2(-1142516218)
        Me.MenuImportItem.Size = New System.Drawing.Size(276, 22)
        Me.MenuImportItem.Text = CallerVerifier.GetString2(-1142515747)
        '
        'MenuExportItem
        '
        Me.MenuExportItem.Name = CallerVerifier.GetString2(-1142515788)
        Me.MenuExportItem.Size = New System.Drawing.Size(276, 22)
        Me.MenuExportItem.Text = CallerVerifier.GetString2(-1142515903)
        '
        'FileMenuSeparator
        '
        Me.FileMenuSeparator.Name = CallerVerifier.GetString2(-1144057722)
        Me.FileMenuSeparator.Size = New System.Drawing.Size(273, 6)
        '
        'MenuGroupItem
        '
        Me.MenuGroupItem.Name = CallerVerifier.GetString2(-1142515906)
        Me.MenuGroupItem.Size = New System.Drawing.Size(276, 22)
        Me.MenuGroupItem.Text = CallerVerifier.GetString2(-1142515505)
        '
        'MenuUngroupItem
        '
        Me.MenuUngroupItem.Name = CallerVerifier.GetString2(-1142515528)
        Me.MenuUngroupItem.Size = New System.Drawing.Size(276, 22)
        Me.MenuUngroupItem.Text = CallerVerifier.GetString2(-1142515619)
        '
        'RecordsView
        '
        Me.RecordsView.Appearance.HeaderPanel.Font = New System.Drawing.Font(CallerVerifier.GetString2(-1144102588), 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecordsView.Appearance.HeaderPanel.Options.UseFont = True
        Me.RecordsView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.RecordsView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.RecordsView.ColumnPanelRowHeight = 45
        Me.RecordsView.GridControl = Me.RecordsGrid
        Me.RecordsView.Name = CallerVerifier.GetString2(-1144057057)
        Me.RecordsView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.RecordsView.OptionsSelection.MultiSelect = True
        Me.RecordsView.OptionsView.EnableAppearanceEvenRow = True
        Me.RecordsView.OptionsView.EnableAppearanceOddRow = True
        Me.RecordsView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.RecordsView.OptionsView.RowAutoHeight = True
        Me.RecordsView.OptionsView.ShowGroupPanel = False
        '
        'RecordGridForm60
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(762, 520)
        Me.Controls.Add(Me.RecordsGrid)
        Me.Controls.Add(Me.LeftDockControl)
        Me.Controls.Add(Me.RightDockControl)
        Me.Controls.Add(Me.BottomDockControl)
        Me.Controls.Add(Me.TopDockControl)
        Me.Name = CallerVerifier.GetString2(-1142515696)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1142515226)
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KeyEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.RecordsView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MainBarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainMenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomStatusBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDockControl As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SelectionInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents HeaderInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ItemInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents FooterInfoItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents RecordsGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents RecordsView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MenuSaveItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuDeleteItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuAddRowItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSelectAllItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuClearSelectionItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AddNewRowItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents InfoBar As DevExpress.XtraBars.Bar
    Friend WithEvents InfoCaptionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ChildFormItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CounterBar As DevExpress.XtraBars.Bar
    Friend WithEvents CounterCaptionItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExpectedCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ExpectedLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ActualCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DifferenceLabelItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents DifferenceCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents KeyEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents KeyEditor As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents SetDateCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ActionHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GenerateRowsItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FileMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuImportItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuExportItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenuSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MenuGroupItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuUngroupItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CustomizationItem As DevExpress.XtraBars.BarCheckItem
End Class
