<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DataGridForm21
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
        Dim superToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataGridForm21))
        Dim toolTipSeparatorItem1 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim superToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem2 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem7 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem8 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem3 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem9 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim superToolTip7 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim toolTipTitleItem10 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim toolTipItem7 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim toolTipSeparatorItem4 As DevExpress.Utils.ToolTipSeparatorItem = New DevExpress.Utils.ToolTipSeparatorItem()
        Dim toolTipTitleItem11 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Me.barManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.bar1 = New DevExpress.XtraBars.Bar()
        Me.barButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.barCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.barCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.barButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.bar2 = New DevExpress.XtraBars.Bar()
        Me.YeniEkleClone = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.barButtonItem4 = New DevExpress.XtraBars.BarButtonItem()
        Me.barDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl5 = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.barCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.barButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.barStaticItem3 = New DevExpress.XtraBars.BarStaticItem()
        Me.barStaticItem2 = New DevExpress.XtraBars.BarStaticItem()
        Me.YeniEkleCloneDurum = New DevExpress.XtraBars.BarStaticItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.contextMenuStrip2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SatirEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyrintiEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.MusteriEkle = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SilSatir = New System.Windows.Forms.ToolStripMenuItem()
        Me.TemizleSatir = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.contextMenuStrip2.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'barManager1
        '
        Me.barManager1.AllowCustomization = False
        Me.barManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.bar1, Me.bar2})
        Me.barManager1.DockControls.Add(Me.barDockControl2)
        Me.barManager1.DockControls.Add(Me.barDockControl4)
        Me.barManager1.DockControls.Add(Me.barDockControl5)
        Me.barManager1.DockControls.Add(Me.barDockControl1)
        Me.barManager1.Form = Me
        Me.barManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barCheckItem3, Me.barButtonItem4, Me.barCheckItem2, Me.barButtonItem8, Me.barButtonItem1, Me.barCheckItem1, Me.barStaticItem1, Me.barButtonItem2, Me.barButtonItem3, Me.YeniEkleClone})
        Me.barManager1.MainMenu = Me.bar1
        Me.barManager1.MaxItemId = 15
        Me.barManager1.StatusBar = Me.bar2
        '
        'bar1
        '
        Me.bar1.BarName = "Main menu"
        Me.bar1.DockCol = 0
        Me.bar1.DockRow = 0
        Me.bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barCheckItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem3), New DevExpress.XtraBars.LinkPersistInfo(Me.barStaticItem1)})
        Me.bar1.OptionsBar.AllowQuickCustomization = False
        Me.bar1.OptionsBar.DrawDragBorder = False
        Me.bar1.OptionsBar.MultiLine = True
        Me.bar1.OptionsBar.UseWholeRow = True
        Me.bar1.Text = "Main menu"
        '
        'barButtonItem1
        '
        Me.barButtonItem1.Caption = "Güncelle"
        Me.barButtonItem1.Id = 7
        Me.barButtonItem1.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.barButtonItem1.Name = "barButtonItem1"
        Me.barButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckItem2
        '
        Me.barCheckItem2.AllowRightClickInMenu = False
        Me.barCheckItem2.Caption = "Filtre Yapılsın"
        Me.barCheckItem2.Id = 5
        Me.barCheckItem2.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.barCheckItem2.Name = "barCheckItem2"
        Me.barCheckItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barCheckItem1
        '
        Me.barCheckItem1.Caption = "Filtre Yapılsın"
        Me.barCheckItem1.Id = 8
        Me.barCheckItem1.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.barCheckItem1.Name = "barCheckItem1"
        Me.barCheckItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barButtonItem3
        '
        Me.barButtonItem3.Caption = "İlk Fiyat Listesini Günceller"
        Me.barButtonItem3.Id = 12
        Me.barButtonItem3.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.barButtonItem3.Name = "barButtonItem3"
        Me.barButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem1
        '
        Me.barStaticItem1.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem1.Id = 9
        Me.barStaticItem1.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem1.Name = "barStaticItem1"
        Me.barStaticItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem1.Text = "Genel Bilgiler"
        toolTipItem1.LeftIndent = 6
        toolTipItem1.Text = resources.GetString("toolTipItem1.Text")
        toolTipTitleItem2.LeftIndent = 6
        toolTipTitleItem2.Text = "Lütfen Kontrol Ediniz"
        superToolTip1.Items.Add(toolTipTitleItem1)
        superToolTip1.Items.Add(toolTipItem1)
        superToolTip1.Items.Add(toolTipSeparatorItem1)
        superToolTip1.Items.Add(toolTipTitleItem2)
        Me.barStaticItem1.SuperTip = superToolTip1
        '
        'bar2
        '
        Me.bar2.BarName = "Status bar"
        Me.bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.bar2.DockCol = 0
        Me.bar2.DockRow = 0
        Me.bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.YeniEkleClone), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.barButtonItem4)})
        Me.bar2.OptionsBar.AllowQuickCustomization = False
        Me.bar2.OptionsBar.DrawDragBorder = False
        Me.bar2.OptionsBar.UseWholeRow = True
        Me.bar2.Text = "Status bar"
        '
        'YeniEkleClone
        '
        Me.YeniEkleClone.Caption = "Yeni Satır Ekle"
        Me.YeniEkleClone.Id = 14
        Me.YeniEkleClone.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.YeniEkleClone.Name = "YeniEkleClone"
        Me.YeniEkleClone.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem3.Text = "Müşteri Plasiyer Belirle"
        toolTipItem2.LeftIndent = 6
        toolTipItem2.Text = "Seçilen Satırda buluna müşteri hizmetlerine müşteri Plasiyerleri Eşleştirmek içi" &
    "n kullanılır"
        superToolTip2.Items.Add(toolTipTitleItem3)
        superToolTip2.Items.Add(toolTipItem2)
        Me.YeniEkleClone.SuperTip = superToolTip2
        '
        'barButtonItem2
        '
        Me.barButtonItem2.Caption = "Excell Den Aktar"
        Me.barButtonItem2.Id = 11
        Me.barButtonItem2.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.barButtonItem2.Name = "barButtonItem2"
        Me.barButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem4.Text = "Müşteri Plasiyer Belirle"
        toolTipItem3.LeftIndent = 6
        toolTipItem3.Text = "Birden Fazla Müşterinin Satırlarını Alt Alta bulunuyorsa eklemek için bu butonu k" &
    "ullanabilirsiniz"
        superToolTip3.Items.Add(toolTipTitleItem4)
        superToolTip3.Items.Add(toolTipItem3)
        Me.barButtonItem2.SuperTip = superToolTip3
        '
        'barButtonItem4
        '
        Me.barButtonItem4.Caption = "Etiket Yazdır"
        Me.barButtonItem4.Id = 4
        Me.barButtonItem4.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.barButtonItem4.Name = "barButtonItem4"
        Me.barButtonItem4.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem5.Text = "Etiket Yazdır"
        toolTipItem4.LeftIndent = 6
        toolTipItem4.Text = "Seçtiğiniz Satırları  Etiket Olarak Yazdırmanızı sağlar"
        superToolTip4.Items.Add(toolTipTitleItem5)
        superToolTip4.Items.Add(toolTipItem4)
        Me.barButtonItem4.SuperTip = superToolTip4
        '
        'barDockControl2
        '
        Me.barDockControl2.CausesValidation = False
        Me.barDockControl2.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControl2.Location = New System.Drawing.Point(0, 0)
        Me.barDockControl2.Manager = Me.barManager1
        Me.barDockControl2.Size = New System.Drawing.Size(462, 24)
        '
        'barDockControl4
        '
        Me.barDockControl4.CausesValidation = False
        Me.barDockControl4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControl4.Location = New System.Drawing.Point(0, 494)
        Me.barDockControl4.Manager = Me.barManager1
        Me.barDockControl4.Size = New System.Drawing.Size(462, 26)
        '
        'barDockControl5
        '
        Me.barDockControl5.CausesValidation = False
        Me.barDockControl5.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControl5.Location = New System.Drawing.Point(0, 24)
        Me.barDockControl5.Manager = Me.barManager1
        Me.barDockControl5.Size = New System.Drawing.Size(0, 470)
        '
        'barDockControl1
        '
        Me.barDockControl1.CausesValidation = False
        Me.barDockControl1.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControl1.Location = New System.Drawing.Point(462, 24)
        Me.barDockControl1.Manager = Me.barManager1
        Me.barDockControl1.Size = New System.Drawing.Size(0, 470)
        '
        'barCheckItem3
        '
        Me.barCheckItem3.Caption = "Filtre Yapılsın"
        Me.barCheckItem3.Id = 1
        Me.barCheckItem3.Name = "barCheckItem3"
        '
        'barButtonItem8
        '
        Me.barButtonItem8.Caption = "İlk Fiyat Listesini Günceller"
        Me.barButtonItem8.Id = 6
        Me.barButtonItem8.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.barButtonItem8.Name = "barButtonItem8"
        Me.barButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'barStaticItem3
        '
        Me.barStaticItem3.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem3.Id = 9
        Me.barStaticItem3.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem3.Name = "barStaticItem3"
        Me.barStaticItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem6.Text = "Genel Bilgiler"
        toolTipItem5.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem5.Appearance.Options.UseImage = True
        toolTipItem5.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem5.LeftIndent = 6
        toolTipItem5.Text = resources.GetString("toolTipItem5.Text")
        toolTipTitleItem7.LeftIndent = 6
        toolTipTitleItem7.Text = "Lütfen Kontrol Ediniz"
        superToolTip5.Items.Add(toolTipTitleItem6)
        superToolTip5.Items.Add(toolTipItem5)
        superToolTip5.Items.Add(toolTipSeparatorItem2)
        superToolTip5.Items.Add(toolTipTitleItem7)
        Me.barStaticItem3.SuperTip = superToolTip5
        '
        'barStaticItem2
        '
        Me.barStaticItem2.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.barStaticItem2.Id = 9
        Me.barStaticItem2.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.barStaticItem2.Name = "barStaticItem2"
        Me.barStaticItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem8.Text = "Genel Bilgiler"
        toolTipItem6.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem6.Appearance.Options.UseImage = True
        toolTipItem6.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem6.LeftIndent = 6
        toolTipItem6.Text = resources.GetString("toolTipItem6.Text")
        toolTipTitleItem9.LeftIndent = 6
        toolTipTitleItem9.Text = "Lütfen Kontrol Ediniz"
        superToolTip6.Items.Add(toolTipTitleItem8)
        superToolTip6.Items.Add(toolTipItem6)
        superToolTip6.Items.Add(toolTipSeparatorItem3)
        superToolTip6.Items.Add(toolTipTitleItem9)
        Me.barStaticItem2.SuperTip = superToolTip6
        '
        'YeniEkleCloneDurum
        '
        Me.YeniEkleCloneDurum.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Right
        Me.YeniEkleCloneDurum.Id = 9
        Me.YeniEkleCloneDurum.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.YeniEkleCloneDurum.Name = "YeniEkleCloneDurum"
        Me.YeniEkleCloneDurum.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        toolTipTitleItem10.Text = "Genel Bilgiler"
        toolTipItem7.Appearance.Image = ImageResources.GetBitmap48()
        toolTipItem7.Appearance.Options.UseImage = True
        toolTipItem7.ImageOptions.Image = ImageResources.GetBitmap48()
        toolTipItem7.LeftIndent = 6
        toolTipItem7.Text = resources.GetString("toolTipItem7.Text")
        toolTipTitleItem11.LeftIndent = 6
        toolTipTitleItem11.Text = "Lütfen Kontrol Ediniz"
        superToolTip7.Items.Add(toolTipTitleItem10)
        superToolTip7.Items.Add(toolTipItem7)
        superToolTip7.Items.Add(toolTipSeparatorItem4)
        superToolTip7.Items.Add(toolTipTitleItem11)
        Me.YeniEkleCloneDurum.SuperTip = superToolTip7
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.contextMenuStrip2
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 24)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(462, 470)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'contextMenuStrip2
        '
        Me.contextMenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SatirEkle, Me.AyrintiEkle, Me.MusteriEkle, Me.toolStripSeparator2, Me.SilSatir, Me.TemizleSatir})
        Me.contextMenuStrip2.Name = "contextMenuStrip2"
        Me.contextMenuStrip2.Size = New System.Drawing.Size(173, 120)
        '
        'SatirEkle
        '
        Me.SatirEkle.Image = ImageResources.GetBitmap303()
        Me.SatirEkle.Name = "SatirEkle"
        Me.SatirEkle.Size = New System.Drawing.Size(172, 22)
        Me.SatirEkle.Text = "Yeni Satır Ekle"
        '
        'AyrintiEkle
        '
        Me.AyrintiEkle.Image = ImageResources.BitmapResource008()
        Me.AyrintiEkle.Name = "AyrintiEkle"
        Me.AyrintiEkle.Size = New System.Drawing.Size(172, 22)
        Me.AyrintiEkle.Text = "Etiket Yazdır"
        '
        'MusteriEkle
        '
        Me.MusteriEkle.Image = ImageResources.LoadBitmap094()
        Me.MusteriEkle.Name = "MusteriEkle"
        Me.MusteriEkle.Size = New System.Drawing.Size(172, 22)
        Me.MusteriEkle.Text = "Excell Den Aktar"
        '
        'toolStripSeparator2
        '
        Me.toolStripSeparator2.Name = "toolStripSeparator2"
        Me.toolStripSeparator2.Size = New System.Drawing.Size(169, 6)
        '
        'SilSatir
        '
        Me.SilSatir.Image = ImageResources.GetBitmap085()
        Me.SilSatir.Name = "SilSatir"
        Me.SilSatir.Size = New System.Drawing.Size(172, 22)
        Me.SilSatir.Text = "Etiket Yazdır"
        '
        'TemizleSatir
        '
        Me.TemizleSatir.Image = ImageResources.GetBitmap091()
        Me.TemizleSatir.Name = "TemizleSatir"
        Me.TemizleSatir.Size = New System.Drawing.Size(172, 22)
        Me.TemizleSatir.Text = "Filtre"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Center
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 50
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[True]
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridView1.OptionsView.NewItemRowPosition = DevExpress.XtraGrid.Views.Grid.NewItemRowPosition.Bottom
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Iskoeatik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(462, 520)
        Me.Controls.Add(Me.GridControl1)
        Me.Controls.Add(Me.barDockControl5)
        Me.Controls.Add(Me.barDockControl1)
        Me.Controls.Add(Me.barDockControl4)
        Me.Controls.Add(Me.barDockControl2)
        Me.Name = "Iskoeatik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Iskoeatik"
        CType(Me.barManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.contextMenuStrip2.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents barManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl5 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barButtonItem4 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckItem2 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barCheckItem1 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents barStaticItem3 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItem2 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents YeniEkleCloneDurum As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents barButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents barButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents contextMenuStrip2 As ContextMenuStrip
    Friend WithEvents MusteriEkle As ToolStripMenuItem
    Friend WithEvents AyrintiEkle As ToolStripMenuItem
    Friend WithEvents SatirEkle As ToolStripMenuItem
    Friend WithEvents SilSatir As ToolStripMenuItem
    Friend WithEvents TemizleSatir As ToolStripMenuItem
    Friend WithEvents toolStripSeparator2 As ToolStripSeparator
    Friend WithEvents YeniEkleClone As DevExpress.XtraBars.BarButtonItem
End Class
