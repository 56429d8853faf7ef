<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MainForm11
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainForm11))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarSubItem()
        Me.BarSubItem4 = New DevExpress.XtraBars.BarSubItem()
        Me.BtnTasarimGoster = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem3 = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.btn_BarBaslik = New DevExpress.XtraBars.BarStaticItem()
        Me.BarButtonItem2 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarEditItem1 = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem5 = New DevExpress.XtraBars.BarButtonItem()
        Me.BtnRefresh = New DevExpress.XtraBars.BarButtonItem()
        Me.BarHidden = New DevExpress.XtraBars.Bar()
        Me.BarSubItem2 = New DevExpress.XtraBars.BarSubItem()
        Me.btnYeni = New DevExpress.XtraBars.BarButtonItem()
        Me.btnYeniKopya = New DevExpress.XtraBars.BarButtonItem()
        Me.btnDuzenle = New DevExpress.XtraBars.BarButtonItem()
        Me.BarButtonItem8 = New DevExpress.XtraBars.BarButtonItem()
        Me.btn_BarFiltre = New DevExpress.XtraBars.BarCheckItem()
        Me.btn_BarGrupPanel = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem11 = New DevExpress.XtraBars.BarCheckItem()
        Me.btnAktar = New DevExpress.XtraBars.BarButtonItem()
        Me.btnKolonAutoSize = New DevExpress.XtraBars.BarCheckItem()
        Me.BarButtonItem13 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItemSutunAuto = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.barAyiracSut = New DevExpress.XtraBars.BarCheckItem()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TarihiniGostermekszinY = New System.Windows.Forms.ToolStripMenuItem()
        Me.TasarimciyiAc = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddtoFavoritesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ProjeyiVeritabandanSilToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GenisletVeAyraclar = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridEkranView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarButtonItem3 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer1 = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridContextMenu.SuspendLayout()
        CType(Me.GridEkranView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar2, Me.Bar1, Me.BarHidden})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.barAyiracSut, Me.btn_BarGrupPanel, Me.BarButtonItem2, Me.BarButtonItem8, Me.BarButtonItem11, Me.btn_BarBaslik, Me.BarButtonItem13, Me.btnKolonAutoSize, Me.btnAktar, Me.BarEditItem1, Me.BarButtonItem5, Me.BarSubItem1, Me.btn_BarFiltre, Me.BarCheckItem3, Me.BarSubItem4, Me.BtnTasarimGoster, Me.BarButtonItem1, Me.BarCheckItemSutunAuto, Me.BarSubItem2, Me.btnYeni, Me.btnYeniKopya, Me.btnDuzenle, Me.BtnRefresh})
        Me.BarManager1.MainMenu = Me.Bar2
        Me.BarManager1.MaxItemId = 33
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1})
        Me.BarManager1.StatusBar = Me.Bar1
        '
        'Bar2
        '
        Me.Bar2.BarName = "Custom Menüsü"
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem1)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.MultiLine = True
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Custom Menüsü"
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Görünüm"
        Me.BarSubItem1.Id = 20
        Me.BarSubItem1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem4), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem3)})
        Me.BarSubItem1.Name = "BarSubItem1"
        '
        'BarSubItem4
        '
        Me.BarSubItem4.Caption = "Paneller"
        Me.BarSubItem4.Id = 23
        Me.BarSubItem4.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BtnTasarimGoster), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1)})
        Me.BarSubItem4.Name = "BarSubItem4"
        '
        'BtnTasarimGoster
        '
        Me.BtnTasarimGoster.Caption = "Tasarımı Göster"
        Me.BtnTasarimGoster.Id = 24
        Me.BtnTasarimGoster.Name = "BtnTasarimGoster"
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Varsayılan Ayarlar"
        Me.BarButtonItem1.Id = 25
        Me.BarButtonItem1.Name = "BarButtonItem1"
        '
        'BarCheckItem3
        '
        Me.BarCheckItem3.BindableChecked = True
        Me.BarCheckItem3.Caption = "Otomatik Sütun Genişliği"
        Me.BarCheckItem3.Checked = True
        Me.BarCheckItem3.Id = 22
        Me.BarCheckItem3.Name = "BarCheckItem3"
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom Menüsü"
        Me.Bar1.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 0
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btn_BarBaslik), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarEditItem1, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem5), New DevExpress.XtraBars.LinkPersistInfo(Me.BtnRefresh, True)})
        Me.Bar1.OptionsBar.AllowQuickCustomization = False
        Me.Bar1.OptionsBar.DrawDragBorder = False
        Me.Bar1.OptionsBar.UseWholeRow = True
        Me.Bar1.Text = "Custom Menüsü"
        '
        'btn_BarBaslik
        '
        Me.btn_BarBaslik.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.btn_BarBaslik.Id = 9
        Me.btn_BarBaslik.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.btn_BarBaslik.Name = "btn_BarBaslik"
        Me.btn_BarBaslik.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem2
        '
        Me.BarButtonItem2.Caption = "Hızlı Filtre"
        Me.BarButtonItem2.Id = 6
        Me.BarButtonItem2.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.BarButtonItem2.Name = "BarButtonItem2"
        Me.BarButtonItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarEditItem1
        '
        Me.BarEditItem1.Caption = "Listele"
        Me.BarEditItem1.Edit = Me.RepositoryItemComboBox1
        Me.BarEditItem1.EditWidth = 170
        Me.BarEditItem1.Id = 17
        Me.BarEditItem1.Name = "BarEditItem1"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'BarButtonItem5
        '
        Me.BarButtonItem5.Caption = "Seçilileri Sil"
        Me.BarButtonItem5.Id = 18
        Me.BarButtonItem5.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BarButtonItem5.Name = "BarButtonItem5"
        Me.BarButtonItem5.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BtnRefresh
        '
        Me.BtnRefresh.Caption = "Refresh"
        Me.BtnRefresh.Id = 32
        Me.BtnRefresh.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarHidden
        '
        Me.BarHidden.BarName = "Custom Menüsü"
        Me.BarHidden.DockCol = 0
        Me.BarHidden.DockRow = 1
        Me.BarHidden.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.BarHidden.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarSubItem2), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem8), New DevExpress.XtraBars.LinkPersistInfo(Me.btn_BarFiltre, True), New DevExpress.XtraBars.LinkPersistInfo(Me.btn_BarGrupPanel, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem11), New DevExpress.XtraBars.LinkPersistInfo(Me.btnAktar), New DevExpress.XtraBars.LinkPersistInfo(Me.btnKolonAutoSize), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem13, True), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItemSutunAuto)})
        Me.BarHidden.Text = "Custom Menüsü"
        '
        'BarSubItem2
        '
        Me.BarSubItem2.Caption = "Raporlar"
        Me.BarSubItem2.Id = 28
        Me.BarSubItem2.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.BarSubItem2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeni), New DevExpress.XtraBars.LinkPersistInfo(Me.btnYeniKopya), New DevExpress.XtraBars.LinkPersistInfo(Me.btnDuzenle)})
        Me.BarSubItem2.Name = "BarSubItem2"
        Me.BarSubItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYeni
        '
        Me.btnYeni.Caption = "Yeni"
        Me.btnYeni.Id = 29
        Me.btnYeni.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.btnYeni.Name = "btnYeni"
        Me.btnYeni.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnYeniKopya
        '
        Me.btnYeniKopya.Caption = "Yeni Kopya"
        Me.btnYeniKopya.Id = 30
        Me.btnYeniKopya.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.btnYeniKopya.Name = "btnYeniKopya"
        Me.btnYeniKopya.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnDuzenle
        '
        Me.btnDuzenle.Caption = "Düzenle"
        Me.btnDuzenle.Id = 31
        Me.btnDuzenle.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.btnDuzenle.Name = "btnDuzenle"
        Me.btnDuzenle.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem8
        '
        Me.BarButtonItem8.Caption = "Filtre Editörü"
        Me.BarButtonItem8.Id = 7
        Me.BarButtonItem8.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem8.Name = "BarButtonItem8"
        Me.BarButtonItem8.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btn_BarFiltre
        '
        Me.btn_BarFiltre.BindableChecked = True
        Me.btn_BarFiltre.Caption = "Çoklu Seçim"
        Me.btn_BarFiltre.Checked = True
        Me.btn_BarFiltre.Id = 21
        Me.btn_BarFiltre.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.btn_BarFiltre.Name = "btn_BarFiltre"
        Me.btn_BarFiltre.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btn_BarGrupPanel
        '
        Me.btn_BarGrupPanel.AllowRightClickInMenu = False
        Me.btn_BarGrupPanel.Caption = "Grup Panel Göster"
        Me.btn_BarGrupPanel.Id = 5
        Me.btn_BarGrupPanel.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.btn_BarGrupPanel.Name = "btn_BarGrupPanel"
        Me.btn_BarGrupPanel.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem11
        '
        Me.BarButtonItem11.Caption = "Filtre Satırı Göster"
        Me.BarButtonItem11.Id = 8
        Me.BarButtonItem11.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.BarButtonItem11.Name = "BarButtonItem11"
        Me.BarButtonItem11.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnAktar
        '
        Me.btnAktar.Caption = "Dışarı Aktar"
        Me.btnAktar.Id = 16
        Me.btnAktar.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.btnAktar.Name = "btnAktar"
        Me.btnAktar.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'btnKolonAutoSize
        '
        Me.btnKolonAutoSize.Caption = "Kolon AauroSize"
        Me.btnKolonAutoSize.Id = 14
        Me.btnKolonAutoSize.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.btnKolonAutoSize.Name = "btnKolonAutoSize"
        Me.btnKolonAutoSize.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarButtonItem13
        '
        Me.BarButtonItem13.Caption = "Paneller"
        Me.BarButtonItem13.Id = 12
        Me.BarButtonItem13.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.BarButtonItem13.Name = "BarButtonItem13"
        Me.BarButtonItem13.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItemSutunAuto
        '
        Me.BarCheckItemSutunAuto.Caption = "Ortalanmış Sütün"
        Me.BarCheckItemSutunAuto.Id = 26
        Me.BarCheckItemSutunAuto.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.BarCheckItemSutunAuto.Name = "BarCheckItemSutunAuto"
        Me.BarCheckItemSutunAuto.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(778, 53)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 567)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(778, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 514)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(778, 53)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 514)
        '
        'barAyiracSut
        '
        Me.barAyiracSut.Caption = "Ayırıcı Sütünlar"
        Me.barAyiracSut.Id = 1
        Me.barAyiracSut.Name = "barAyiracSut"
        '
        'GridControl1
        '
        Me.GridControl1.ContextMenuStrip = Me.GridContextMenu
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridEkranView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(778, 514)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridEkranView1})
        '
        'GridContextMenu
        '
        Me.GridContextMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TarihiniGostermekszinY, Me.TasarimciyiAc, Me.AddtoFavoritesToolStripMenuItem, Me.ToolStripSeparator1, Me.ProjeyiVeritabandanSilToolStripMenuItem, Me.GenisletVeAyraclar})
        Me.GridContextMenu.Name = "ContextMenuStrip1"
        Me.GridContextMenu.Size = New System.Drawing.Size(173, 120)
        '
        'TarihiniGostermekszinY
        '
        Me.TarihiniGostermekszinY.Image = ImageResources.GetBitmap303()
        Me.TarihiniGostermekszinY.Name = "TarihiniGostermekszinY"
        Me.TarihiniGostermekszinY.Size = New System.Drawing.Size(172, 22)
        Me.TarihiniGostermekszinY.Text = "Yeni"
        '
        'TasarimciyiAc
        '
        Me.TasarimciyiAc.Image = ImageResources.BitmapResource024()
        Me.TasarimciyiAc.Name = "TasarimciyiAc"
        Me.TasarimciyiAc.Size = New System.Drawing.Size(172, 22)
        Me.TasarimciyiAc.Text = "Yeni Kopya"
        '
        'AddtoFavoritesToolStripMenuItem
        '
        Me.AddtoFavoritesToolStripMenuItem.Image = ImageResources.BitmapResource008()
        Me.AddtoFavoritesToolStripMenuItem.Name = "AddtoFavoritesToolStripMenuItem"
        Me.AddtoFavoritesToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.AddtoFavoritesToolStripMenuItem.Text = "Düzenle"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(169, 6)
        '
        'ProjeyiVeritabandanSilToolStripMenuItem
        '
        Me.ProjeyiVeritabandanSilToolStripMenuItem.Image = ImageResources.GetBitmap085()
        Me.ProjeyiVeritabandanSilToolStripMenuItem.Name = "ProjeyiVeritabandanSilToolStripMenuItem"
        Me.ProjeyiVeritabandanSilToolStripMenuItem.Size = New System.Drawing.Size(172, 22)
        Me.ProjeyiVeritabandanSilToolStripMenuItem.Text = "Seçilileri Sil"
        '
        'GenisletVeAyraclar
        '
        Me.GenisletVeAyraclar.Image = ImageResources.GetBitmap091()
        Me.GenisletVeAyraclar.Name = "GenisletVeAyraclar"
        Me.GenisletVeAyraclar.Size = New System.Drawing.Size(172, 22)
        Me.GenisletVeAyraclar.Text = "Arama Yap"
        '
        'GridEkranView1
        '
        Me.GridEkranView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridEkranView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridEkranView1.ColumnPanelRowHeight = 40
        Me.GridEkranView1.GridControl = Me.GridControl1
        Me.GridEkranView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridEkranView1.IndicatorWidth = 48
        Me.GridEkranView1.Name = "GridEkranView1"
        Me.GridEkranView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridEkranView1.OptionsBehavior.Editable = False
        Me.GridEkranView1.OptionsBehavior.ReadOnly = True
        Me.GridEkranView1.OptionsCustomization.AllowRowSizing = True
        Me.GridEkranView1.OptionsFind.AlwaysVisible = True
        Me.GridEkranView1.OptionsMenu.EnableGroupRowMenu = True
        Me.GridEkranView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridEkranView1.OptionsMenu.ShowFooterItem = True
        Me.GridEkranView1.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridEkranView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridEkranView1.OptionsSelection.MultiSelect = True
        Me.GridEkranView1.OptionsView.ColumnAutoWidth = False
        Me.GridEkranView1.OptionsView.EnableAppearanceEvenRow = True
        Me.GridEkranView1.OptionsView.EnableAppearanceOddRow = True
        Me.GridEkranView1.OptionsView.RowAutoHeight = True
        Me.GridEkranView1.OptionsView.ShowAutoFilterRow = True
        '
        'BarButtonItem3
        '
        Me.BarButtonItem3.Caption = "Filtre Editörü"
        Me.BarButtonItem3.Id = 7
        Me.BarButtonItem3.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarButtonItem3.Name = "BarButtonItem3"
        Me.BarButtonItem3.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer1
        '
        Me.GridSplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer1.Grid = Me.GridControl1
        Me.GridSplitContainer1.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer1.Name = "GridSplitContainer1"
        Me.GridSplitContainer1.Panel1.Controls.Add(Me.GridControl1)
        Me.GridSplitContainer1.Size = New System.Drawing.Size(778, 514)
        Me.GridSplitContainer1.TabIndex = 9
        '
        'Frm_RaporSablonlari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 593)
        Me.Controls.Add(Me.GridSplitContainer1)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("Frm_RaporSablonlari.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "Frm_RaporSablonlari"
        Me.Text = "Rapor Düzenleme Ekranı"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridContextMenu.ResumeLayout(False)
        CType(Me.GridEkranView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar2 As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem2 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem8 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btn_BarGrupPanel As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarButtonItem11 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btn_BarBaslik As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents Bar1 As DevExpress.XtraBars.Bar
    Friend WithEvents BarDockControl1 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl2 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl3 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarDockControl4 As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barAyiracSut As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarHidden As DevExpress.XtraBars.Bar
    Friend WithEvents BarButtonItem13 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridEkranView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents BarButtonItem3 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnKolonAutoSize As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents btnAktar As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarEditItem1 As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemComboBox1 As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem5 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarSubItem1 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btn_BarFiltre As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarSubItem4 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents BtnTasarimGoster As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BarCheckItem3 As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents BarCheckItemSutunAuto As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents GridContextMenu As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TarihiniGostermekszinY As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TasarimciyiAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddtoFavoritesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BarSubItem2 As DevExpress.XtraBars.BarSubItem
    Friend WithEvents btnYeni As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnYeniKopya As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents btnDuzenle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents BtnRefresh As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ProjeyiVeritabandanSilToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GenisletVeAyraclar As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridSplitContainer1 As DevExpress.XtraGrid.GridSplitContainer
End Class
