<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AttributeGroupForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AttributeGroupForm))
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.RefreshItem = New DevExpress.XtraBars.BarButtonItem()
        Me.FindPanelItem = New DevExpress.XtraBars.BarCheckItem()
        Me.AutoFilterItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintPreviewItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusNoteItem = New DevExpress.XtraBars.BarStaticItem()
        Me.VisibilityBar = New DevExpress.XtraBars.Bar()
        Me.AddItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SaveItem = New DevExpress.XtraBars.BarButtonItem()
        Me.DeleteItem = New DevExpress.XtraBars.BarButtonItem()
        Me.SessionItem = New DevExpress.XtraBars.BarCheckItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SearchCheckItem = New DevExpress.XtraBars.BarCheckItem()
        Me.PrintItem = New DevExpress.XtraBars.BarButtonItem()
        Me.StatusLeadItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusHintItem = New DevExpress.XtraBars.BarStaticItem()
        Me.StatusCountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.AddRowMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorTop = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearSelectionMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContextSeparatorBottom = New System.Windows.Forms.ToolStripSeparator()
        Me.PasteMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.VisibilityBar})
        Me.BarManager1.DockControls.Add(Me.TopDock)
        Me.BarManager1.DockControls.Add(Me.BottomDock)
        Me.BarManager1.DockControls.Add(Me.LeftDock)
        Me.BarManager1.DockControls.Add(Me.RightDock)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.SearchCheckItem, Me.DeleteItem, Me.FindPanelItem, Me.PrintItem, Me.RefreshItem, Me.AutoFilterItem, Me.StatusNoteItem, Me.SaveItem, Me.PrintPreviewItem, Me.AddItem, Me.SessionItem})
        Me.BarManager1.MainMenu = Me.MainBar
        Me.BarManager1.MaxItemId = 17
        Me.BarManager1.StatusBar = Me.VisibilityBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "MainMenu"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 0
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.RefreshItem), New DevExpress.XtraBars.LinkPersistInfo(Me.FindPanelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.AutoFilterItem), New DevExpress.XtraBars.LinkPersistInfo(Me.PrintPreviewItem), New DevExpress.XtraBars.LinkPersistInfo(Me.StatusNoteItem)})
        Me.MainBar.OptionsBar.AllowQuickCustomization = False
        Me.MainBar.OptionsBar.DrawDragBorder = False
        Me.MainBar.OptionsBar.MultiLine = True
        Me.MainBar.OptionsBar.UseWholeRow = True
        Me.MainBar.Text = "MainMenu"
        '
        'RefreshItem
        '
        Me.RefreshItem.Caption = "Atjaunot"
        Me.RefreshItem.Id = 7
        Me.RefreshItem.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.RefreshItem.Name = "RefreshItem"
        Me.RefreshItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'FindPanelItem
        '
        Me.FindPanelItem.AllowRightClickInMenu = False
        Me.FindPanelItem.Caption = "Meklēt"
        Me.FindPanelItem.Id = 5
        Me.FindPanelItem.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.FindPanelItem.Name = "FindPanelItem"
        Me.FindPanelItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'AutoFilterItem
        '
        Me.AutoFilterItem.Caption = "Filtrs"
        Me.AutoFilterItem.Id = 8
        Me.AutoFilterItem.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.AutoFilterItem.Name = "AutoFilterItem"
        Me.AutoFilterItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'PrintPreviewItem
        '
        Me.PrintPreviewItem.Caption = "Drukāt"
        Me.PrintPreviewItem.Id = 12
        Me.PrintPreviewItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintPreviewItem.Name = "PrintPreviewItem"
        Me.PrintPreviewItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusNoteItem
        '
        Me.StatusNoteItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusNoteItem.Id = 9
        Me.StatusNoteItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusNoteItem.Name = "StatusNoteItem"
        Me.StatusNoteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem1.Text = "Atrādīt filtra funkciju"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = resources.GetString("ToolTipItem1.Text")
        ToolTipTitleItem2.LeftIndent = 6
        ToolTipTitleItem2.Text = "F7"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        SuperToolTip1.Items.Add(ToolTipSeparatorItem1)
        SuperToolTip1.Items.Add(ToolTipTitleItem2)
        Me.StatusNoteItem.SuperTip = SuperToolTip1
        '
        'VisibilityBar
        '
        Me.VisibilityBar.BarName = "VisibilityBar"
        Me.VisibilityBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.VisibilityBar.DockCol = 0
        Me.VisibilityBar.DockRow = 0
        Me.VisibilityBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.VisibilityBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.AddItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SaveItem), New DevExpress.XtraBars.LinkPersistInfo(Me.DeleteItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SessionItem, True)})
        Me.VisibilityBar.OptionsBar.AllowQuickCustomization = False
        Me.VisibilityBar.OptionsBar.DrawDragBorder = False
        Me.VisibilityBar.OptionsBar.UseWholeRow = True
        Me.VisibilityBar.Text = "VisibilityBar"
        '
        'AddItem
        '
        Me.AddItem.Caption = "Pievienot"
        Me.AddItem.Id = 14
        Me.AddItem.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.AddItem.Name = "AddItem"
        Me.AddItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem3.Text = "Pievienot jaunu rindu"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "F5"
        SuperToolTip2.Items.Add(ToolTipTitleItem3)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.AddItem.SuperTip = SuperToolTip2
        '
        'SaveItem
        '
        Me.SaveItem.Caption = "Saglabāt"
        Me.SaveItem.Id = 11
        Me.SaveItem.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveItem.Name = "SaveItem"
        Me.SaveItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem4.Text = "Saglabāt izmaiņas"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "F8"
        SuperToolTip3.Items.Add(ToolTipTitleItem4)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SaveItem.SuperTip = SuperToolTip3
        '
        'DeleteItem
        '
        Me.DeleteItem.Caption = "Dzēst"
        Me.DeleteItem.Id = 4
        Me.DeleteItem.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.DeleteItem.Name = "DeleteItem"
        Me.DeleteItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem5.Text = "Dzēst atzīmētās rindas"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Delete"
        SuperToolTip4.Items.Add(ToolTipTitleItem5)
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.DeleteItem.SuperTip = SuperToolTip4
        '
        'SessionItem
        '
        Me.SessionItem.Caption = "Rādīt bērnus"
        Me.SessionItem.Id = 16
        Me.SessionItem.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SessionItem.Name = "SessionItem"
        Me.SessionItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.BarManager1
        Me.TopDock.Size = New System.Drawing.Size(510, 24)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 492)
        Me.BottomDock.Manager = Me.BarManager1
        Me.BottomDock.Size = New System.Drawing.Size(510, 28)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 24)
        Me.LeftDock.Manager = Me.BarManager1
        Me.LeftDock.Size = New System.Drawing.Size(0, 468)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(510, 24)
        Me.RightDock.Manager = Me.BarManager1
        Me.RightDock.Size = New System.Drawing.Size(0, 468)
        '
        'SearchCheckItem
        '
        Me.SearchCheckItem.Caption = "Meklēšana"
        Me.SearchCheckItem.Id = 1
        Me.SearchCheckItem.Name = "SearchCheckItem"
        '
        'PrintItem
        '
        Me.PrintItem.Caption = "Drukāt"
        Me.PrintItem.Id = 6
        Me.PrintItem.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PrintItem.Name = "PrintItem"
        Me.PrintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'StatusLeadItem
        '
        Me.StatusLeadItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusLeadItem.Id = 9
        Me.StatusLeadItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusLeadItem.Name = "StatusLeadItem"
        Me.StatusLeadItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem6.Text = "Atrādīt papildus lauka filtrus"
        ToolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem5.Appearance.Options.UseImage = True
        ToolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = resources.GetString("ToolTipItem5.Text")
        ToolTipTitleItem7.LeftIndent = 6
        ToolTipTitleItem7.Text = "Alt+F4"
        SuperToolTip5.Items.Add(ToolTipTitleItem6)
        SuperToolTip5.Items.Add(ToolTipItem5)
        SuperToolTip5.Items.Add(ToolTipSeparatorItem2)
        SuperToolTip5.Items.Add(ToolTipTitleItem7)
        Me.StatusLeadItem.SuperTip = SuperToolTip5
        '
        'StatusHintItem
        '
        Me.StatusHintItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusHintItem.Id = 9
        Me.StatusHintItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusHintItem.Name = "StatusHintItem"
        Me.StatusHintItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem8.Text = "Atrādīt papildus lauka filtrus"
        ToolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem6.Appearance.Options.UseImage = True
        ToolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        ToolTipTitleItem9.LeftIndent = 6
        ToolTipTitleItem9.Text = "Alt+F4"
        SuperToolTip6.Items.Add(ToolTipTitleItem8)
        SuperToolTip6.Items.Add(ToolTipItem6)
        SuperToolTip6.Items.Add(ToolTipSeparatorItem3)
        SuperToolTip6.Items.Add(ToolTipTitleItem9)
        Me.StatusHintItem.SuperTip = SuperToolTip6
        '
        'StatusCountItem
        '
        Me.StatusCountItem.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.StatusCountItem.Id = 9
        Me.StatusCountItem.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.StatusCountItem.Name = "StatusCountItem"
        Me.StatusCountItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem10.Text = "Atrādīt papildus lauka filtrus"
        ToolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem7.Appearance.Options.UseImage = True
        ToolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        ToolTipItem7.LeftIndent = 6
        ToolTipItem7.Text = resources.GetString("ToolTipItem7.Text")
        ToolTipTitleItem11.LeftIndent = 6
        ToolTipTitleItem11.Text = "Alt+F4"
        SuperToolTip7.Items.Add(ToolTipTitleItem10)
        SuperToolTip7.Items.Add(ToolTipItem7)
        SuperToolTip7.Items.Add(ToolTipSeparatorItem4)
        SuperToolTip7.Items.Add(ToolTipTitleItem11)
        Me.StatusCountItem.SuperTip = SuperToolTip7
        '
        'MainGrid
        '
        Me.MainGrid.ContextMenuStrip = Me.GridContextMenu
        Me.MainGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainGrid.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.MainGrid.Location = New System.Drawing.Point(0, 24)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "MainGrid"
        Me.MainGrid.Size = New System.Drawing.Size(510, 468)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.UseEmbeddedNavigator = True
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddRowMenuItem, Me.DeleteMenuItem, Me.SaveMenuItem, Me.ContextSeparatorTop, Me.SelectAllMenuItem, Me.ClearSelectionMenuItem, Me.ContextSeparatorBottom, Me.PasteMenuItem})
        Me.GridContextMenu.Name = "GridContextMenu"
        Me.GridContextMenu.Size = New System.Drawing.Size(185, 148)
        '
        'AddRowMenuItem
        '
        Me.AddRowMenuItem.Image = ImageResources.GetBitmap303()
        Me.AddRowMenuItem.Name = "AddRowMenuItem"
        Me.AddRowMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.AddRowMenuItem.Text = "Pievienot"
        '
        'DeleteMenuItem
        '
        Me.DeleteMenuItem.Image = ImageResources.BitmapResource008()
        Me.DeleteMenuItem.Name = "DeleteMenuItem"
        Me.DeleteMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.DeleteMenuItem.Text = "Dzēst"
        '
        'SaveMenuItem
        '
        Me.SaveMenuItem.Image = ImageResources.LoadBitmap094()
        Me.SaveMenuItem.Name = "SaveMenuItem"
        Me.SaveMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SaveMenuItem.Text = "Saglabāt"
        '
        'ContextSeparatorTop
        '
        Me.ContextSeparatorTop.Name = "ContextSeparatorTop"
        Me.ContextSeparatorTop.Size = New System.Drawing.Size(181, 6)
        '
        'SelectAllMenuItem
        '
        Me.SelectAllMenuItem.Image = ImageResources.GetBitmap085()
        Me.SelectAllMenuItem.Name = "SelectAllMenuItem"
        Me.SelectAllMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.SelectAllMenuItem.Text = "Marēt visu"
        '
        'ClearSelectionMenuItem
        '
        Me.ClearSelectionMenuItem.Image = ImageResources.GetBitmap091()
        Me.ClearSelectionMenuItem.Name = "ClearSelectionMenuItem"
        Me.ClearSelectionMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ClearSelectionMenuItem.Text = "Atiestatīt"
        '
        'ContextSeparatorBottom
        '
        Me.ContextSeparatorBottom.Name = "ContextSeparatorBottom"
        Me.ContextSeparatorBottom.Size = New System.Drawing.Size(181, 6)
        '
        'PasteMenuItem
        '
        Me.PasteMenuItem.Image = ImageResources.GetBitmap303()
        Me.PasteMenuItem.Name = "PasteMenuItem"
        Me.PasteMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.PasteMenuItem.Text = "Kopēt"
        '
        'MainGridView
        '
        Me.MainGridView.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MainGridView.Appearance.HeaderPanel.Options.UseFont = True
        Me.MainGridView.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.MainGridView.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.MainGridView.ColumnPanelRowHeight = 45
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.Name = "MainGridView"
        Me.MainGridView.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.MainGridView.OptionsSelection.MultiSelect = True
        Me.MainGridView.OptionsView.EnableAppearanceEvenRow = True
        Me.MainGridView.OptionsView.EnableAppearanceOddRow = True
        Me.MainGridView.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.MainGridView.OptionsView.RowAutoHeight = True
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'AttributeGroupForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 520)
        Me.Controls.Add(Me.MainGrid)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "AttributeGroupForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Aprises bilances konti"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents VisibilityBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents SearchCheckItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents DeleteItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents FindPanelItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PrintItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RefreshItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents AutoFilterItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents StatusLeadItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusNoteItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusHintItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents StatusCountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SaveItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PrintPreviewItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridContextMenu As ContextMenuStrip
    Friend WithEvents SaveMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteMenuItem As ToolStripMenuItem
    Friend WithEvents AddRowMenuItem As ToolStripMenuItem
    Friend WithEvents SelectAllMenuItem As ToolStripMenuItem
    Friend WithEvents ClearSelectionMenuItem As ToolStripMenuItem
    Friend WithEvents ContextSeparatorTop As ToolStripSeparator
    Friend WithEvents AddItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents SessionItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents PasteMenuItem As ToolStripMenuItem
    Friend WithEvents ContextSeparatorBottom As ToolStripSeparator
End Class
