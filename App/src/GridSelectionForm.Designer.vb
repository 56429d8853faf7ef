<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class GridSelectionForm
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
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.SubItemView = New DevExpress.XtraBars.BarSubItem()
        Me.SubItemMDI = New DevExpress.XtraBars.BarSubItem()
        Me.CancelItem = New DevExpress.XtraBars.BarButtonItem()
        Me.期間一覧表ToolStripMenuItem = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSubtotal = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.Bar6 = New DevExpress.XtraBars.Bar()
        Me.MenuDebug = New DevExpress.XtraBars.BarButtonItem()
        Me.ItemCheckAll = New DevExpress.XtraBars.BarCheckItem()
        Me.MenuText = New DevExpress.XtraBars.BarCheckItem()
        Me.MenuPic = New DevExpress.XtraBars.BarCheckItem()
        Me.MenuFilterEditor = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuGroupPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.MenuCustomize = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuSet = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar5 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.MenuRow = New DevExpress.XtraBars.BarStaticItem()
        Me.CmbMain = New DevExpress.XtraBars.BarButtonItem()
        Me.CmbMore = New DevExpress.XtraBars.BarButtonItem()
        Me.CmbDisplay = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar4 = New DevExpress.XtraBars.Bar()
        Me.SelectAllButton = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuParma = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.MenuCopy = New DevExpress.XtraBars.BarButtonItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckItem7 = New DevExpress.XtraBars.BarCheckItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.BarItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2, Me.Bar6, Me.Bar5, Me.Bar4})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem7, Me.MenuText, Me.MenuDebug, Me.MenuPic, Me.MenuCustomize, Me.MenuGroupPanel, Me.MenuFilterEditor, Me.SubItemView, Me.ItemCheckAll, Me.MenuSubtotal, Me.SubItemMDI, Me.CancelItem, Me.期間一覧表ToolStripMenuItem, Me.MenuSet, Me.CmbMain, Me.CmbDisplay, Me.BarStaticItem1, Me.MenuRow, Me.CmbMore, Me.SelectAllButton, Me.MenuParma, Me.MenuItem2, Me.MenuCopy})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 37
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SubItemView)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'SubItemView
        '
        Me.SubItemView.Caption = "表示"
        Me.SubItemView.Id = 20
        Me.SubItemView.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SubItemMDI), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSubtotal)})
        Me.SubItemView.Name = "SubItemView"
        '
        'SubItemMDI
        '
        Me.SubItemMDI.Caption = "マルチウィンドウ"
        Me.SubItemMDI.Id = 23
        Me.SubItemMDI.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.CancelItem), New DevExpress.XtraBars.LinkPersistInfo(Me.期間一覧表ToolStripMenuItem)})
        Me.SubItemMDI.Name = "SubItemMDI"
        '
        'CancelItem
        '
        Me.CancelItem.Caption = "キャンセル"
        Me.CancelItem.Id = 24
        Me.CancelItem.Name = "CancelItem"
        '
        '期間一覧表ToolStripMenuItem
        '
        Me.期間一覧表ToolStripMenuItem.Caption = "複数行選択"
        Me.期間一覧表ToolStripMenuItem.Id = 25
        Me.期間一覧表ToolStripMenuItem.Name = "期間一覧表ToolStripMenuItem"
        '
        'MenuSubtotal
        '
        Me.MenuSubtotal.Caption = "すべて選択"
        Me.MenuSubtotal.Checked = True
        Me.MenuSubtotal.Id = 22
        Me.MenuSubtotal.Name = "MenuSubtotal"
        '
        'Bar2
        '
        Me.Bar2.BarName = "ステータスバー"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "ステータスバー"
        Me.Bar2.Visible = False
        '
        'Bar6
        '
        Me.Bar6.BarName = "Tools"
        Me.Bar6.DockCol = 0
        Me.Bar6.DockRow = 1
        Me.Bar6.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar6.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.MenuDebug), New DevExpress.XtraBars.LinkPersistInfo(Me.ItemCheckAll, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuText, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuPic), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuFilterEditor), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuGroupPanel), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuCustomize, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuSet)})
        Me.Bar6.Text = "Tools"
        '
        'MenuDebug
        '
        Me.MenuDebug.Caption = "BarButtonItem4"
        Me.MenuDebug.Glyph = ImageResources.GetBitmap083()
        Me.MenuDebug.Id = 7
        Me.MenuDebug.Name = "MenuDebug"
        Me.MenuDebug.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'ItemCheckAll
        '
        Me.ItemCheckAll.Caption = TranslationModule.Translate("選択を解除")
        Me.ItemCheckAll.Checked = True
        Me.ItemCheckAll.Glyph = ImageResources.GetBitmap021()
        Me.ItemCheckAll.Id = 21
        Me.ItemCheckAll.Name = "ItemCheckAll"
        Me.ItemCheckAll.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuText
        '
        Me.MenuText.AllowRightClickInMenu = False
        Me.MenuText.Caption = "印刷プレビュー"
        Me.MenuText.Glyph = ImageResources.BitmapResource058()
        Me.MenuText.Id = 5
        Me.MenuText.Name = "MenuText"
        Me.MenuText.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuPic
        '
        Me.MenuPic.Caption = "改ページ青線"
        Me.MenuPic.Glyph = ImageResources.BitmapResource068()
        Me.MenuPic.Id = 8
        Me.MenuPic.Name = "MenuPic"
        Me.MenuPic.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuFilterEditor
        '
        Me.MenuFilterEditor.Caption = "フィルターエディター"
        Me.MenuFilterEditor.Glyph = ImageResources.BitmapResource074()
        Me.MenuFilterEditor.Id = 16
        Me.MenuFilterEditor.Name = "MenuFilterEditor"
        Me.MenuFilterEditor.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuGroupPanel
        '
        Me.MenuGroupPanel.Caption = "グループパネル"
        Me.MenuGroupPanel.Glyph = ImageResources.BitmapResource032()
        Me.MenuGroupPanel.Id = 14
        Me.MenuGroupPanel.Name = "MenuGroupPanel"
        Me.MenuGroupPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuCustomize
        '
        Me.MenuCustomize.Caption = "マルチウィンドウ"
        Me.MenuCustomize.Glyph = ImageResources.GetBitmap0682()
        Me.MenuCustomize.Id = 12
        Me.MenuCustomize.Name = "MenuCustomize"
        Me.MenuCustomize.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuSet
        '
        Me.MenuSet.Caption = "累計"
        Me.MenuSet.Glyph = ImageResources.GetBitmap0702()
        Me.MenuSet.Id = 26
        Me.MenuSet.Name = "MenuSet"
        Me.MenuSet.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar5
        '
        Me.Bar5.BarName = "Custom 2"
        Me.Bar5.DockCol = 0
        Me.Bar5.DockRow = 3
        Me.Bar5.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar5.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuRow), New DevExpress.XtraBars.LinkPersistInfo(Me.CmbMain), New DevExpress.XtraBars.LinkPersistInfo(Me.CmbMore), New DevExpress.XtraBars.LinkPersistInfo(Me.CmbDisplay)})
        Me.Bar5.Offset = 1
        Me.Bar5.OptionsBar.AllowQuickCustomization = False
        Me.Bar5.Text = "クイックアクセス ツールバー"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "valueItem"
        Me.BarStaticItem1.Id = 30
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'MenuRow
        '
        Me.MenuRow.Caption = "個数:"
        Me.MenuRow.Id = 31
        Me.MenuRow.ItemAppearance.Normal.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MenuRow.ItemAppearance.Normal.ForeColor = System.Drawing.Color.Blue
        Me.MenuRow.ItemAppearance.Normal.Options.UseFont = True
        Me.MenuRow.ItemAppearance.Normal.Options.UseForeColor = True
        Me.MenuRow.Name = "MenuRow"
        Me.MenuRow.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'CmbMain
        '
        Me.CmbMain.Caption = "複数行選択"
        Me.CmbMain.Glyph = ImageResources.GetBitmap42()
        Me.CmbMain.Id = 27
        Me.CmbMain.ItemAppearance.Normal.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CmbMain.ItemAppearance.Normal.Options.UseFont = True
        Me.CmbMain.Name = "CmbMain"
        Me.CmbMain.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CmbMore
        '
        Me.CmbMore.Caption = "印刷"
        Me.CmbMore.Glyph = ImageResources.GetBitmap42()
        Me.CmbMore.Id = 32
        Me.CmbMore.ItemAppearance.Normal.Font = New System.Drawing.Font("MS UI Gothic", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CmbMore.ItemAppearance.Normal.Options.UseFont = True
        Me.CmbMore.Name = "CmbMore"
        Me.CmbMore.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'CmbDisplay
        '
        Me.CmbDisplay.Caption = "フィルター"
        Me.CmbDisplay.Glyph = ImageResources.GetBitmap0142()
        Me.CmbDisplay.Id = 28
        Me.CmbDisplay.Name = "CmbDisplay"
        Me.CmbDisplay.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar4
        '
        Me.Bar4.BarName = "Custom 3"
        Me.Bar4.DockCol = 0
        Me.Bar4.DockRow = 2
        Me.Bar4.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.SelectAllButton), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuParma), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuItem2, True), New DevExpress.XtraBars.LinkPersistInfo(Me.MenuCopy)})
        Me.Bar4.Text = "Custom 3"
        '
        'SelectAllButton
        '
        Me.SelectAllButton.Caption = "すべて選択"
        Me.SelectAllButton.Glyph = ImageResources.GetBitmap133()
        Me.SelectAllButton.Id = 33
        Me.SelectAllButton.Name = "SelectAllButton"
        Me.SelectAllButton.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuParma
        '
        Me.MenuParma.Caption = "選択を解除"
        Me.MenuParma.Glyph = ImageResources.BitmapResource027()
        Me.MenuParma.Id = 34
        Me.MenuParma.Name = "MenuParma"
        Me.MenuParma.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuItem2
        '
        Me.MenuItem2.Caption = "部番"
        Me.MenuItem2.Glyph = ImageResources.GetBitmap1123()
        Me.MenuItem2.Id = 35
        Me.MenuItem2.Name = "MenuItem2"
        Me.MenuItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'MenuCopy
        '
        Me.MenuCopy.Caption = "部品表"
        Me.MenuCopy.Glyph = ImageResources.BitmapResource027()
        Me.MenuCopy.Id = 36
        Me.MenuCopy.Name = "MenuCopy"
        Me.MenuCopy.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Size = New System.Drawing.Size(940, 125)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 659)
        Me.BarDockControl2.Size = New System.Drawing.Size(940, 23)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 125)
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 534)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(940, 125)
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 534)
        '
        'BarCheckItem7
        '
        Me.BarCheckItem7.Caption = "縦比率"
        Me.BarCheckItem7.Id = 1
        Me.BarCheckItem7.Name = "BarCheckItem7"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem9, Me.ToolStripSeparator5, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator3, Me.ToolStripMenuItem8, Me.ToolStripMenuItem7, Me.ToolStripSeparator1, Me.ToolStripMenuItem3})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(195, 198)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = ImageResources.GetBitmap42()
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem1.Text = "複数行選択"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = ImageResources.GetBitmap0142()
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem2.Text = "フィルター"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Image = ImageResources.GetBitmap42()
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem9.Text = "印刷"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(191, 6)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Image = ImageResources.GetBitmap133()
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem4.Text = "すべて選択"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem5.Text = "選択を解除"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(191, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Image = ImageResources.GetBitmap1123()
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem8.Text = "部番"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem7.Text = "部品表"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(191, 6)
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Image = ImageResources.GetBitmap410()
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(194, 22)
        Me.ToolStripMenuItem3.Text = "選択リセット"
        '
        'BarItem6
        '
        Me.BarItem6.Caption = "BarButtonItem4"
        Me.BarItem6.Glyph = ImageResources.GetBitmap083()
        Me.BarItem6.Id = 7
        Me.BarItem6.Name = "BarItem6"
        Me.BarItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.NextPage.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.PrevPage.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 125)
        Me.GridControl1.LookAndFeel.SkinName = "Lilian"
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(940, 534)
        Me.GridControl1.TabIndex = 10
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView1.ColumnPanelRowHeight = 55
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 45
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.AutoUpdateTotalSummary = False
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'GridSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(940, 682)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.Name = "GridSelectionForm"
        Me.Text = "DataGrid List"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents MenuDebug As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuText As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MenuPic As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckItem7 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents Bar6 As DevExpress.XtraBars.Bar
    Friend WithEvents MenuCustomize As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuGroupPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MenuFilterEditor As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents SubItemView As DevExpress.XtraBars.BarSubItem
    Friend WithEvents ItemCheckAll As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents SubItemMDI As DevExpress.XtraBars.BarSubItem
    Friend WithEvents CancelItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents 期間一覧表ToolStripMenuItem As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuSubtotal As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents MenuSet As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents CmbMain As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents CmbDisplay As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents Bar5 As DevExpress.XtraBars.Bar
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents MenuRow As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ToolStripSeparator5 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As ToolStripMenuItem
    Friend WithEvents CmbMore As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents Bar4 As DevExpress.XtraBars.Bar
    Friend WithEvents SelectAllButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuParma As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents MenuCopy As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As ToolStripMenuItem
End Class
