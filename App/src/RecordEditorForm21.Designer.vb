<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditorForm21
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
        Dim SuperToolTip22 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem74 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem29 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditorForm21))
        Dim ToolTipSeparatorItem6 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem75 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip23 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem76 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem30 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem7 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem77 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip24 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem78 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem31 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem8 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem79 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim SuperToolTip25 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem80 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem32 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipSeparatorItem9 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim ToolTipTitleItem81 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.BarLargeButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarLargeButtonItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarLargeButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarLargeButtonItem6 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.BarCheckFindPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.BarLargeButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarStaticString = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem4 = New DevExpress.XtraBars.BarStaticItem()
        Me.BarStaticItem8 = New DevExpress.XtraBars.BarStaticItem()
        Me.GridcontrolMain = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.YeniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DuzenleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SeçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.YazdırToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridviewMain = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridcontrolMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridviewMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar1, Me.Bar2})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckFindPanel, Me.BarButtonItem4, Me.BarCheckItem1, Me.BarLargeButtonItem4, Me.BarLargeButtonItem5, Me.BarLargeButtonItem1, Me.BarStaticItem3, Me.BarLargeButtonItem6, Me.BarLargeButtonItem3, Me.BarButtonItem1})
        Me.BarManager1.MainMenu = Me.Bar1
        Me.BarManager1.MaxItemId = 15
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'Bar1
        '
        Me.Bar1.BarName = "Main menu"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem3)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.MultiLine = True
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Main menu"
        '
        'BarLargeButtonItem5
        '
        Me.BarLargeButtonItem5.Caption = "Aktif Sütünlar"
        Me.BarLargeButtonItem5.Glyph = ImageResources.GetBitmap083()
        Me.BarLargeButtonItem5.Id = 7
        Me.BarLargeButtonItem5.Name = "BarLargeButtonItem5"
        Me.BarLargeButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.AllowRightClickInMenu = False
        Me.BarCheckItem1.Caption = "Detaylı Arama Paneli"
        Me.BarCheckItem1.Glyph = ImageResources.BitmapResource058()
        Me.BarCheckItem1.Id = 5
        Me.BarCheckItem1.Name = "BarCheckItem1"
        Me.BarCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem1
        '
        Me.BarLargeButtonItem1.Caption = "Filtre"
        Me.BarLargeButtonItem1.Glyph = ImageResources.BitmapResource068()
        Me.BarLargeButtonItem1.Id = 8
        Me.BarLargeButtonItem1.Name = "BarLargeButtonItem1"
        Me.BarLargeButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarLargeButtonItem3
        '
        Me.BarLargeButtonItem3.Caption = "Yeni Kayıt"
        Me.BarLargeButtonItem3.Glyph = ImageResources.LoadBitmap049()
        Me.BarLargeButtonItem3.Id = 12
        Me.BarLargeButtonItem3.Name = "BarLargeButtonItem3"
        Me.BarLargeButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticItem3
        '
        Me.BarStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem3.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem3.Id = 9
        Me.BarStaticItem3.Name = "BarStaticItem3"
        Me.BarStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem74.Text = "Yardım"
        ToolTipItem29.LeftIndent = 6
        ToolTipItem29.Text = resources.GetString("ToolTipItem29.Text")
        ToolTipTitleItem75.LeftIndent = 6
        ToolTipTitleItem75.Text = "Satır filtreleme yapmak için bu sekmeyi kullanabilirsiniz."
        SuperToolTip22.Items.Add(ToolTipTitleItem74)
        SuperToolTip22.Items.Add(ToolTipItem29)
        SuperToolTip22.Items.Add(ToolTipSeparatorItem6)
        SuperToolTip22.Items.Add(ToolTipTitleItem75)
        Me.BarStaticItem3.SuperTip = SuperToolTip22
        Me.BarStaticItem3.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.BarLargeButtonItem6), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem4)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status bar"
        '
        'BarLargeButtonItem6
        '
        Me.BarLargeButtonItem6.Caption = TranslationModule.Translate("Düzenle")
        Me.BarLargeButtonItem6.Glyph = ImageResources.LoadBitmap094()
        Me.BarLargeButtonItem6.Id = 11
        Me.BarLargeButtonItem6.Name = "BarLargeButtonItem6"
        Me.BarLargeButtonItem6.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem4
        '
        Me.BarButtonItem4.Caption = "Sil"
        Me.BarButtonItem4.Glyph = ImageResources.BitmapResource008()
        Me.BarButtonItem4.Id = 4
        Me.BarButtonItem4.Name = "BarButtonItem4"
        Me.BarButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 493)
        Me.barDockControlBottom.Size = New System.Drawing.Size(462, 27)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 24)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 469)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(462, 24)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 469)
        '
        'BarCheckFindPanel
        '
        Me.BarCheckFindPanel.Caption = "Çok Amaçlı Arama Paneli"
        Me.BarCheckFindPanel.Id = 1
        Me.BarCheckFindPanel.Name = "BarCheckFindPanel"
        '
        'BarLargeButtonItem4
        '
        Me.BarLargeButtonItem4.Caption = "Yeni Kayıt"
        Me.BarLargeButtonItem4.Glyph = ImageResources.LoadBitmap049()
        Me.BarLargeButtonItem4.Id = 6
        Me.BarLargeButtonItem4.Name = "BarLargeButtonItem4"
        Me.BarLargeButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarStaticString
        '
        Me.BarStaticString.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticString.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticString.Id = 9
        Me.BarStaticString.Name = "BarStaticString"
        Me.BarStaticString.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem76.Text = "Yardım"
        ToolTipItem30.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem30.Appearance.Options.UseImage = True
        ToolTipItem30.Image = ImageResources.GetBitmap48()
        ToolTipItem30.LeftIndent = 6
        ToolTipItem30.Text = resources.GetString("ToolTipItem30.Text")
        ToolTipTitleItem77.LeftIndent = 6
        ToolTipTitleItem77.Text = "Gruplama yapmak için başlığı sürükleyip bu panele bırakın."
        SuperToolTip23.Items.Add(ToolTipTitleItem76)
        SuperToolTip23.Items.Add(ToolTipItem30)
        SuperToolTip23.Items.Add(ToolTipSeparatorItem7)
        SuperToolTip23.Items.Add(ToolTipTitleItem77)
        Me.BarStaticString.SuperTip = SuperToolTip23
        Me.BarStaticString.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem4
        '
        Me.BarStaticItem4.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem4.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem4.Id = 9
        Me.BarStaticItem4.Name = "BarStaticItem4"
        Me.BarStaticItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem78.Text = "Yardım"
        ToolTipItem31.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem31.Appearance.Options.UseImage = True
        ToolTipItem31.Image = ImageResources.GetBitmap48()
        ToolTipItem31.LeftIndent = 6
        ToolTipItem31.Text = resources.GetString("ToolTipItem31.Text")
        ToolTipTitleItem79.LeftIndent = 6
        ToolTipTitleItem79.Text = "Gruplama yapmak için başlığı sürükleyip bu panele bırakın."
        SuperToolTip24.Items.Add(ToolTipTitleItem78)
        SuperToolTip24.Items.Add(ToolTipItem31)
        SuperToolTip24.Items.Add(ToolTipSeparatorItem8)
        SuperToolTip24.Items.Add(ToolTipTitleItem79)
        Me.BarStaticItem4.SuperTip = SuperToolTip24
        Me.BarStaticItem4.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'BarStaticItem8
        '
        Me.BarStaticItem8.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.BarStaticItem8.Glyph = ImageResources.GetBitmap49()
        Me.BarStaticItem8.Id = 9
        Me.BarStaticItem8.Name = "BarStaticItem8"
        Me.BarStaticItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        ToolTipTitleItem80.Text = "Yardım"
        ToolTipItem32.Appearance.Image = ImageResources.GetBitmap48()
        ToolTipItem32.Appearance.Options.UseImage = True
        ToolTipItem32.Image = ImageResources.GetBitmap48()
        ToolTipItem32.LeftIndent = 6
        ToolTipItem32.Text = resources.GetString("ToolTipItem32.Text")
        ToolTipTitleItem81.LeftIndent = 6
        ToolTipTitleItem81.Text = "Gruplama yapmak için başlığı sürükleyip bu panele bırakın."
        SuperToolTip25.Items.Add(ToolTipTitleItem80)
        SuperToolTip25.Items.Add(ToolTipItem32)
        SuperToolTip25.Items.Add(ToolTipSeparatorItem9)
        SuperToolTip25.Items.Add(ToolTipTitleItem81)
        Me.BarStaticItem8.SuperTip = SuperToolTip25
        Me.BarStaticItem8.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'GridcontrolMain
        '
        Me.GridcontrolMain.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridcontrolMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridcontrolMain.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridcontrolMain.Location = New System.Drawing.Point(0, 24)
        Me.GridcontrolMain.MainView = Me.GridviewMain
        Me.GridcontrolMain.Name = "GridcontrolMain"
        Me.GridcontrolMain.Size = New System.Drawing.Size(462, 469)
        Me.GridcontrolMain.TabIndex = 4
        Me.GridcontrolMain.UseEmbeddedNavigator = True
        Me.GridcontrolMain.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridviewMain})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.YeniToolStripMenuItem, Me.SilToolStripMenuItem, Me.DuzenleToolStripMenuItem, Me.ToolStripSeparator2, Me.SeçToolStripMenuItem, Me.YazdırToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(173, 120)
        '
        'YeniToolStripMenuItem
        '
        Me.YeniToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.YeniToolStripMenuItem.Name = "YeniToolStripMenuItem"
        Me.YeniToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.YeniToolStripMenuItem.Text = "Yeni Ekle"
        '
        'SilToolStripMenuItem
        '
        Me.SilToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.SilToolStripMenuItem.Name = "SilToolStripMenuItem"
        Me.SilToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SilToolStripMenuItem.Text = "Sil"
        '
        'DuzenleToolStripMenuItem
        '
        Me.DuzenleToolStripMenuItem.Image = ImageResources.LoadBitmap094()
        Me.DuzenleToolStripMenuItem.Name = "DuzenleToolStripMenuItem"
        Me.DuzenleToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.DuzenleToolStripMenuItem.Text = TranslationModule.Translate("Düzenle")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'SeçToolStripMenuItem
        '
        Me.SeçToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.SeçToolStripMenuItem.Name = "SeçToolStripMenuItem"
        Me.SeçToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.SeçToolStripMenuItem.Text = "Hepsini Seç"
        '
        'YazdırToolStripMenuItem
        '
        Me.YazdırToolStripMenuItem.Image = ImageResources.GetBitmap091()
        Me.YazdırToolStripMenuItem.Name = "YazdırToolStripMenuItem"
        Me.YazdırToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.YazdırToolStripMenuItem.Text = "Yazdır"
        '
        'GridviewMain
        '
        Me.GridviewMain.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridviewMain.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridviewMain.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridviewMain.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridviewMain.ColumnPanelRowHeight = 20
        Me.GridviewMain.GridControl = Me.GridcontrolMain
        Me.GridviewMain.Name = "GridviewMain"
        Me.GridviewMain.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridviewMain.OptionsSelection.MultiSelect = True
        Me.GridviewMain.OptionsView.EnableAppearanceEvenRow = True
        Me.GridviewMain.OptionsView.EnableAppearanceOddRow = True
        Me.GridviewMain.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridviewMain.OptionsView.RowAutoHeight = True
        Me.GridviewMain.OptionsView.ShowGroupPanel = False
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yeni Ekle"
        Me.BarButtonItem1.Glyph = ImageResources.GetBitmap303()
        Me.BarButtonItem1.Id = 14
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'RecordEditorForm21
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.GridcontrolMain)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ayarmain"
        Me.Text = "Ayar Kullanıcı Sütün Ayarları"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridcontrolMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridviewMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarCheckFindPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarLargeButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLargeButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLargeButtonItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarStaticString As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem4 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem8 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridcontrolMain As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridviewMain As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarLargeButtonItem6 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarLargeButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents DuzenleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YeniToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SeçToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents YazdırToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
End Class
