<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ItemPickerForm4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemPickerForm4))
        Me.BarManager = New DevExpress.XtraBars.BarManager(Me.components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.ToggleCategoriesItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ToggleItemsItem = New DevExpress.XtraBars.BarCheckItem()
        Me.NonZeroOnlyItem = New DevExpress.XtraBars.BarCheckItem()
        Me.ViewToggleItem = New DevExpress.XtraBars.BarCheckItem()
        Me.HeadingItem = New DevExpress.XtraBars.BarStaticItem()
        Me.CountItem = New DevExpress.XtraBars.BarStaticItem()
        Me.ProgressItem = New DevExpress.XtraBars.BarEditItem()
        Me.ProgressRepository = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.MenuBar = New DevExpress.XtraBars.Bar()
        Me.BottomBar = New DevExpress.XtraBars.Bar()
        Me.ApplyItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CloseItem = New DevExpress.XtraBars.BarButtonItem()
        Me.HeaderItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TotalItem = New DevExpress.XtraBars.BarStaticItem()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.SelectAllItem = New DevExpress.XtraBars.BarButtonItem()
        Me.ClearItem = New DevExpress.XtraBars.BarButtonItem()
        Me.CheckEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.CheckEditRepository = New DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit()
        Me.MoreItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MainSplitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.LeftGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CategoryPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.InnerSplitter = New DevExpress.XtraEditors.SplitContainerControl()
        Me.TopGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SubcategoryPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.ItemPanel = New System.Windows.Forms.FlowLayoutPanel()
        Me.SettingsItem = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainSplitter.SuspendLayout()
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LeftGroup.SuspendLayout()
        CType(Me.InnerSplitter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InnerSplitter.SuspendLayout()
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TopGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager
        '
        Me.BarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.MenuBar, Me.BottomBar})
        Me.BarManager.DockControls.Add(Me.TopDock)
        Me.BarManager.DockControls.Add(Me.BottomDock)
        Me.BarManager.DockControls.Add(Me.LeftDock)
        Me.BarManager.DockControls.Add(Me.RightDock)
        Me.BarManager.Form = Me
        Me.BarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.HeaderItem, Me.TotalItem, Me.SelectAllItem, Me.ClearItem, Me.CheckEditItem, Me.MoreItem, Me.ToggleCategoriesItem, Me.ToggleItemsItem, Me.ApplyItem, Me.CloseItem, Me.NonZeroOnlyItem, Me.HeadingItem, Me.CountItem, Me.ProgressItem, Me.ViewToggleItem, Me.SettingsItem})
        Me.BarManager.MainMenu = Me.MenuBar
        Me.BarManager.MaxItemId = 27
        Me.BarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CheckEditRepository, Me.ProgressRepository})
        Me.BarManager.StatusBar = Me.BottomBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Tabs"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 1
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleCategoriesItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ToggleItemsItem), New DevExpress.XtraBars.LinkPersistInfo(Me.NonZeroOnlyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ViewToggleItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.HeadingItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CountItem), New DevExpress.XtraBars.LinkPersistInfo(Me.ProgressItem)})
        Me.MainBar.Text = "Tabs"
        '
        'ToggleCategoriesItem
        '
        Me.ToggleCategoriesItem.AllowRightClickInMenu = False
        Me.ToggleCategoriesItem.Caption = "Pedido:"
        Me.ToggleCategoriesItem.Glyph = ImageResources.LoadBitmap027()
        Me.ToggleCategoriesItem.Id = 10
        Me.ToggleCategoriesItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToggleCategoriesItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ToggleCategoriesItem.Name = "BarStaticItemComanda"
        Me.ToggleCategoriesItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ToggleItemsItem
        '
        Me.ToggleItemsItem.Caption = "Mesa:"
        Me.ToggleItemsItem.Glyph = ImageResources.LoadBitmap027()
        Me.ToggleItemsItem.Id = 11
        Me.ToggleItemsItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ToggleItemsItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ToggleItemsItem.Name = "BarStaticItemNomeSolic"
        Me.ToggleItemsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'NonZeroOnlyItem
        '
        Me.NonZeroOnlyItem.Caption = "Status dos itens:"
        Me.NonZeroOnlyItem.Glyph = ImageResources.GetBitmap0452()
        Me.NonZeroOnlyItem.Id = 19
        Me.NonZeroOnlyItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NonZeroOnlyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.NonZeroOnlyItem.Name = "barStaticItemTituloStatus"
        Me.NonZeroOnlyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ViewToggleItem
        '
        Me.ViewToggleItem.Caption = "Somente itens parciais"
        Me.ViewToggleItem.Checked = True
        Me.ViewToggleItem.Glyph = ImageResources.GetPartialItemsBitmap()
        Me.ViewToggleItem.Id = 25
        Me.ViewToggleItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ViewToggleItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ViewToggleItem.Name = "BarCheckOrdPar"
        Me.ViewToggleItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HeadingItem
        '
        Me.HeadingItem.Caption = "Itens visíveis "
        Me.HeadingItem.Id = 22
        Me.HeadingItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeadingItem.ItemAppearance.Normal.Options.UseFont = True
        Me.HeadingItem.Name = "barStatusConta"
        Me.HeadingItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CountItem
        '
        Me.CountItem.Caption = "..."
        Me.CountItem.Id = 23
        Me.CountItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CountItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CountItem.Name = "barStatusPagoConfere"
        Me.CountItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'ProgressItem
        '
        Me.ProgressItem.Edit = Me.ProgressRepository
        Me.ProgressItem.Id = 24
        Me.ProgressItem.Name = "BarEditItem1"
        Me.ProgressItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.ProgressItem.Width = 120
        '
        'ProgressRepository
        '
        Me.ProgressRepository.Name = "RepositoryItemProgressBar1"
        Me.ProgressRepository.ShowTitle = True
        Me.ProgressRepository.Step = 1
        '
        'MenuBar
        '
        Me.MenuBar.BarName = "Status bar"
        Me.MenuBar.DockCol = 0
        Me.MenuBar.DockRow = 0
        Me.MenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MenuBar.OptionsBar.MultiLine = True
        Me.MenuBar.OptionsBar.UseWholeRow = True
        Me.MenuBar.Text = "Status bar"
        Me.MenuBar.Visible = False
        '
        'BottomBar
        '
        Me.BottomBar.BarName = "Custom 4"
        Me.BottomBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.BottomBar.DockCol = 0
        Me.BottomBar.DockRow = 0
        Me.BottomBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.BottomBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ApplyItem), New DevExpress.XtraBars.LinkPersistInfo(Me.CloseItem), New DevExpress.XtraBars.LinkPersistInfo(Me.HeaderItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.TotalItem), New DevExpress.XtraBars.LinkPersistInfo(Me.SettingsItem)})
        Me.BottomBar.OptionsBar.AllowQuickCustomization = False
        Me.BottomBar.OptionsBar.DrawDragBorder = False
        Me.BottomBar.OptionsBar.UseWholeRow = True
        Me.BottomBar.Text = "Custom 4"
        '
        'ApplyItem
        '
        Me.ApplyItem.Caption = "Limpar Ação"
        Me.ApplyItem.Glyph = ImageResources.GetBitmap1133()
        Me.ApplyItem.Id = 13
        Me.ApplyItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ApplyItem.ItemAppearance.Normal.Options.UseFont = True
        Me.ApplyItem.Name = "BarLimparFiltro"
        Me.ApplyItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CloseItem
        '
        Me.CloseItem.Caption = "Aplicar ação"
        Me.CloseItem.Glyph = ImageResources.BitmapResource004()
        Me.CloseItem.Id = 14
        Me.CloseItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CloseItem.ItemAppearance.Normal.Options.UseFont = True
        Me.CloseItem.Name = "BarPesquisar"
        Me.CloseItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'HeaderItem
        '
        Me.HeaderItem.Caption = "Ações disponíveis: "
        Me.HeaderItem.Glyph = ImageResources.GetBitmap943()
        Me.HeaderItem.Id = 2
        Me.HeaderItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HeaderItem.ItemAppearance.Normal.Options.UseFont = True
        Me.HeaderItem.Name = "barStaticItemTituloAcao"
        Me.HeaderItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        Me.HeaderItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TotalItem
        '
        Me.TotalItem.Caption = "..."
        Me.TotalItem.Id = 3
        Me.TotalItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalItem.ItemAppearance.Normal.Options.UseFont = True
        Me.TotalItem.Name = "barStaticItemTotal"
        Me.TotalItem.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Size = New System.Drawing.Size(1155, 61)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 662)
        Me.BottomDock.Size = New System.Drawing.Size(1155, 43)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 61)
        Me.LeftDock.Size = New System.Drawing.Size(0, 601)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1155, 61)
        Me.RightDock.Size = New System.Drawing.Size(0, 601)
        '
        'SelectAllItem
        '
        Me.SelectAllItem.Caption = "Pesquisar"
        Me.SelectAllItem.Id = 6
        Me.SelectAllItem.Name = "BarRefreshGrid"
        '
        'ClearItem
        '
        Me.ClearItem.Caption = "Mesa:"
        Me.ClearItem.Id = 7
        Me.ClearItem.Name = "BarCadastro"
        '
        'CheckEditItem
        '
        Me.CheckEditItem.Caption = "..."
        Me.CheckEditItem.Edit = Me.CheckEditRepository
        Me.CheckEditItem.Id = 8
        Me.CheckEditItem.Name = "BarEditItem2"
        '
        'CheckEditRepository
        '
        Me.CheckEditRepository.AutoHeight = False
        Me.CheckEditRepository.Name = "RepositoryItemCheckEdit1"
        '
        'MoreItem
        '
        Me.MoreItem.Caption = "BarSair"
        Me.MoreItem.Id = 9
        Me.MoreItem.Name = "BarSair"
        '
        'MainSplitter
        '
        Me.MainSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainSplitter.Location = New System.Drawing.Point(0, 61)
        Me.MainSplitter.Name = "splitContainerControl1"
        '
        'MainSplitter.Panel1
        '
        Me.MainSplitter.Panel1.Controls.Add(Me.LeftGroup)
        Me.MainSplitter.Panel1.Text = "Panel1"
        '
        'MainSplitter.Panel2
        '
        Me.MainSplitter.Panel2.Controls.Add(Me.InnerSplitter)
        Me.MainSplitter.Panel2.Text = "Panel2"
        Me.MainSplitter.Size = New System.Drawing.Size(1155, 601)
        Me.MainSplitter.SplitterPosition = 172
        Me.MainSplitter.TabIndex = 6
        Me.MainSplitter.Text = "SplitContainerControl1"
        '
        'LeftGroup
        '
        Me.LeftGroup.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LeftGroup.AppearanceCaption.Options.UseFont = True
        Me.LeftGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.LeftGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.LeftGroup.Controls.Add(Me.CategoryPanel)
        Me.LeftGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LeftGroup.Location = New System.Drawing.Point(0, 0)
        Me.LeftGroup.Name = "groupControl2"
        Me.LeftGroup.Size = New System.Drawing.Size(172, 601)
        Me.LeftGroup.TabIndex = 9
        Me.LeftGroup.Text = "Ações disponíveis "
        '
        'CategoryPanel
        '
        Me.CategoryPanel.AutoScroll = True
        Me.CategoryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CategoryPanel.Location = New System.Drawing.Point(2, 26)
        Me.CategoryPanel.Name = "pnlGrupoAcao"
        Me.CategoryPanel.Size = New System.Drawing.Size(168, 573)
        Me.CategoryPanel.TabIndex = 2
        '
        'InnerSplitter
        '
        Me.InnerSplitter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InnerSplitter.Horizontal = False
        Me.InnerSplitter.Location = New System.Drawing.Point(0, 0)
        Me.InnerSplitter.Name = "splitContainerControl2"
        '
        'InnerSplitter.Panel1
        '
        Me.InnerSplitter.Panel1.Controls.Add(Me.TopGroup)
        Me.InnerSplitter.Panel1.Text = "Panel1"
        '
        'InnerSplitter.Panel2
        '
        Me.InnerSplitter.Panel2.Controls.Add(Me.ItemPanel)
        Me.InnerSplitter.Panel2.Text = "Panel2"
        Me.InnerSplitter.Size = New System.Drawing.Size(978, 601)
        Me.InnerSplitter.SplitterPosition = 121
        Me.InnerSplitter.TabIndex = 0
        Me.InnerSplitter.Text = "SplitContainerControl1"
        '
        'TopGroup
        '
        Me.TopGroup.AppearanceCaption.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TopGroup.AppearanceCaption.Options.UseFont = True
        Me.TopGroup.AppearanceCaption.Options.UseTextOptions = True
        Me.TopGroup.AppearanceCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.TopGroup.Controls.Add(Me.SubcategoryPanel)
        Me.TopGroup.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TopGroup.Location = New System.Drawing.Point(0, 0)
        Me.TopGroup.Name = "groupControl3"
        Me.TopGroup.Size = New System.Drawing.Size(978, 121)
        Me.TopGroup.TabIndex = 10
        Me.TopGroup.Text = "Status de itens"
        '
        'SubcategoryPanel
        '
        Me.SubcategoryPanel.AutoScroll = True
        Me.SubcategoryPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SubcategoryPanel.Location = New System.Drawing.Point(2, 26)
        Me.SubcategoryPanel.Name = "pnlProduto"
        Me.SubcategoryPanel.Size = New System.Drawing.Size(974, 93)
        Me.SubcategoryPanel.TabIndex = 2
        '
        'ItemPanel
        '
        Me.ItemPanel.AutoScroll = True
        Me.ItemPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ItemPanel.Location = New System.Drawing.Point(0, 0)
        Me.ItemPanel.Name = "pnlStatusItens"
        Me.ItemPanel.Size = New System.Drawing.Size(978, 475)
        Me.ItemPanel.TabIndex = 4
        '
        'SettingsItem
        '
        Me.SettingsItem.Caption = "Re-imprimir último comprovante"
        Me.SettingsItem.Glyph = ImageResources.GetBitmap091()
        Me.SettingsItem.Id = 26
        Me.SettingsItem.ItemAppearance.Normal.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SettingsItem.ItemAppearance.Normal.Options.UseFont = True
        Me.SettingsItem.Name = "BarReImprimirUltimaComprovante"
        Me.SettingsItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ItemPickerForm4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1155, 705)
        Me.Controls.Add(Me.MainSplitter)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ItemPickerForm4"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Produtos"
        CType(Me.BarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEditRepository, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainSplitter.ResumeLayout(False)
        CType(Me.LeftGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LeftGroup.ResumeLayout(False)
        CType(Me.InnerSplitter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InnerSplitter.ResumeLayout(False)
        CType(Me.TopGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TopGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager As DevExpress.XtraBars.BarManager
    Friend WithEvents MainBar As DevExpress.XtraBars.Bar
    Friend WithEvents MenuBar As DevExpress.XtraBars.Bar
    Friend WithEvents BottomBar As DevExpress.XtraBars.Bar
    Friend WithEvents TopDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents LeftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents HeaderItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents TotalItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MainSplitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents LeftGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents InnerSplitter As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents TopGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SubcategoryPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents SelectAllItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ClearItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MoreItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CheckEditItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents CheckEditRepository As DevExpress.XtraEditors.Repository.RepositoryItemCheckEdit
    Friend WithEvents ToggleCategoriesItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ToggleItemsItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ApplyItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CloseItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents NonZeroOnlyItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents ItemPanel As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents HeadingItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents CountItem As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents ProgressItem As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ProgressRepository As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents ViewToggleItem As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SettingsItem As DevExpress.XtraBars.BarButtonItem
End Class
