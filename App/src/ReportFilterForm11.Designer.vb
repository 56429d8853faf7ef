Partial Public NotInheritable Class ReportFilterForm11
    Inherits DevExpress.XtraEditors.XtraForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem6 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem6 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm11))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.MainBarManager = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainBar = New DevExpress.XtraBars.Bar()
        Me.SecondaryBar = New DevExpress.XtraBars.Bar()
        Me.StatusBar = New DevExpress.XtraBars.Bar()
        Me.ToolbarAramaBox = New DevExpress.XtraBars.BarEditItem()
        Me.AramaBoxEditor = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.BarButtonItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.kytcek = New DevExpress.XtraBars.BarButtonItem()
        Me.DurumGostergesi = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemProgressBar1 = New DevExpress.XtraEditors.Repository.RepositoryItemProgressBar()
        Me.TopDock = New DevExpress.XtraBars.BarDockControl()
        Me.BottomDock = New DevExpress.XtraBars.BarDockControl()
        Me.LeftDock = New DevExpress.XtraBars.BarDockControl()
        Me.RightDock = New DevExpress.XtraBars.BarDockControl()
        Me.saveButton = New DevExpress.XtraBars.BarButtonItem()
        Me.printButton = New DevExpress.XtraBars.BarButtonItem()
        Me.clearButton = New DevExpress.XtraBars.BarButtonItem()
        Me.reloadButton = New DevExpress.XtraBars.BarButtonItem()
        Me.applyButton = New DevExpress.XtraBars.BarButtonItem()
        Me.cancelButton = New DevExpress.XtraBars.BarButtonItem()
        Me.showButton = New DevExpress.XtraBars.BarButtonItem()
        Me.hideButton = New DevExpress.XtraBars.BarButtonItem()
        Me.searchButton = New DevExpress.XtraBars.BarButtonItem()
        Me.newButton = New DevExpress.XtraBars.BarButtonItem()
        Me.editButton = New DevExpress.XtraBars.BarButtonItem()
        Me.deleteButton = New DevExpress.XtraBars.BarButtonItem()
        Me.undoButton = New DevExpress.XtraBars.BarButtonItem()
        Me.redoButton = New DevExpress.XtraBars.BarButtonItem()
        Me.firstButton = New DevExpress.XtraBars.BarButtonItem()
        Me.lastButton = New DevExpress.XtraBars.BarButtonItem()
        Me.previewButton = New DevExpress.XtraBars.BarButtonItem()
        Me.PARABIRIMI = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.SatirParaBirimiTextEdit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.viewButton = New DevExpress.XtraEditors.DropDownButton()
        Me.viewPopup = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.cariarama = New DevExpress.XtraBars.BarEditItem()
        Me.MalzemeAramaEditorSecLabel = New DevExpress.XtraBars.BarEditItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me._components)
        Me.SplitContainerControl1 = New DevExpress.XtraEditors.SplitContainerControl()
        Me.lookupEdit = New DevExpress.XtraEditors.LookUpEdit()
        Me.TreeView1 = New System.Windows.Forms.TreeView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnu_Satir_Ekle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_SatirSil = New System.Windows.Forms.ToolStripMenuItem()
        Me.exportMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.resetMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.copyMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_TopluKayitOlustur = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnu_Tasi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_kopyala = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnt_yapistir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_KayitKilidiniKaldir = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnu_stokhareketiolustur = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.PanelControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.moreButton = New DevExpress.XtraEditors.DropDownButton()
        Me.morePopup = New DevExpress.XtraBars.PopupMenu(Me._components)
        Me.totalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.filterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.statusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
        Me.MAIN_LOKASYON = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButton2 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton9 = New DevExpress.XtraEditors.SimpleButton()
        Me.ANALIZ = New DevExpress.XtraEditors.LookUpEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton6 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton5 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton4 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton7 = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton8 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditMALZEME_CINSI = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditURETICIKODU = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEditDETAY = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.CheckedComboBoxEdit1 = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButton14 = New DevExpress.XtraEditors.SimpleButton()
        Me.checkBoxOpenPage = New DevExpress.XtraEditors.CheckEdit()
        Me.SimpleButton16 = New DevExpress.XtraEditors.SimpleButton()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dateEditFirst = New DevExpress.XtraEditors.DateEdit()
        Me.dateEditLast = New DevExpress.XtraEditors.DateEdit()
        Me.xtraTabControlMain = New DevExpress.XtraTab.XtraTabControl()
        Me.XtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AramaBoxEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PARABIRIMI, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SatirParaBirimiTextEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viewPopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel1.SuspendLayout()
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerControl1.Panel2.SuspendLayout()
        Me.SplitContainerControl1.SuspendLayout()
        CType(Me.lookupEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.morePopup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.filterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MAIN_LOKASYON.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ANALIZ.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditMALZEME_CINSI.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditURETICIKODU.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEditDETAY.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.checkBoxOpenPage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEditFirst.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEditFirst.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEditLast.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dateEditLast.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xtraTabControlMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtraTabControlMain.SuspendLayout()
        Me.XtraTabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainBarManager
        '
        Me.MainBarManager.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainBar, Me.SecondaryBar, Me.StatusBar})
        Me.MainBarManager.DockControls.Add(Me.TopDock)
        Me.MainBarManager.DockControls.Add(Me.BottomDock)
        Me.MainBarManager.DockControls.Add(Me.LeftDock)
        Me.MainBarManager.DockControls.Add(Me.RightDock)
        Me.MainBarManager.Form = Me
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.ToolbarAramaBox, Me.BarButtonItem1, Me.DurumGostergesi, Me.kytcek, Me.saveButton, Me.printButton, Me.clearButton, Me.reloadButton, Me.applyButton, Me.cancelButton, Me.showButton, Me.hideButton, Me.searchButton, Me.newButton, Me.editButton, Me.deleteButton, Me.undoButton, Me.redoButton, Me.firstButton, Me.lastButton, Me.previewButton})
        Me.MainBarManager.MainMenu = Me.SecondaryBar
        Me.MainBarManager.MaxItemId = 24
        Me.MainBarManager.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.PARABIRIMI, Me.SatirParaBirimiTextEdit, Me.AramaBoxEditor, Me.RepositoryItemProgressBar1})
        Me.MainBarManager.StatusBar = Me.StatusBar
        '
        'MainBar
        '
        Me.MainBar.BarName = "Custom 3"
        Me.MainBar.DockCol = 0
        Me.MainBar.DockRow = 1
        Me.MainBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainBar.Text = "Custom 3"
        Me.MainBar.Visible = False
        '
        'SecondaryBar
        '
        Me.SecondaryBar.BarName = "MainMenu"
        Me.SecondaryBar.DockCol = 0
        Me.SecondaryBar.DockRow = 0
        Me.SecondaryBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.SecondaryBar.OptionsBar.MultiLine = True
        Me.SecondaryBar.OptionsBar.UseWholeRow = True
        Me.SecondaryBar.Text = "MainMenu"
        '
        'StatusBar
        '
        Me.StatusBar.BarName = "StatusBar"
        Me.StatusBar.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.StatusBar.DockCol = 0
        Me.StatusBar.DockRow = 0
        Me.StatusBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.StatusBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.ToolbarAramaBox), New DevExpress.XtraBars.LinkPersistInfo(Me.BarButtonItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.kytcek, True), New DevExpress.XtraBars.LinkPersistInfo(Me.DurumGostergesi)})
        Me.StatusBar.OptionsBar.AllowQuickCustomization = False
        Me.StatusBar.OptionsBar.DrawDragBorder = False
        Me.StatusBar.OptionsBar.UseWholeRow = True
        Me.StatusBar.Text = "StatusBar"
        '
        'ToolbarAramaBox
        '
        Me.ToolbarAramaBox.Caption = "Cari Arama"
        Me.ToolbarAramaBox.Edit = Me.AramaBoxEditor
        Me.ToolbarAramaBox.EditWidth = 170
        Me.ToolbarAramaBox.Id = 3
        Me.ToolbarAramaBox.Name = "ToolbarAramaBox"
        '
        'AramaBoxEditor
        '
        Me.AramaBoxEditor.AutoHeight = False
        Me.AramaBoxEditor.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AramaBoxEditor.Name = "AramaBoxEditor"
        Me.AramaBoxEditor.ValidateOnEnterKey = True
        '
        'BarButtonItem1
        '
        Me.BarButtonItem1.Caption = "Yenile"
        Me.BarButtonItem1.Id = 1
        Me.BarButtonItem1.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.BarButtonItem1.Name = "BarButtonItem1"
        Me.BarButtonItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'kytcek
        '
        Me.kytcek.Caption = "Sonuçları Aktar"
        Me.kytcek.Id = 5
        Me.kytcek.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.kytcek.Name = "kytcek"
        Me.kytcek.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'DurumGostergesi
        '
        Me.DurumGostergesi.Caption = "Arama Kriteri"
        Me.DurumGostergesi.Edit = Me.RepositoryItemProgressBar1
        Me.DurumGostergesi.EditWidth = 150
        Me.DurumGostergesi.Id = 4
        Me.DurumGostergesi.Name = "DurumGostergesi"
        Me.DurumGostergesi.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        '
        'RepositoryItemProgressBar1
        '
        Me.RepositoryItemProgressBar1.Name = "RepositoryItemProgressBar1"
        Me.RepositoryItemProgressBar1.Step = 1
        '
        'TopDock
        '
        Me.TopDock.CausesValidation = False
        Me.TopDock.Dock = System.Windows.Forms.DockStyle.Top
        Me.TopDock.Location = New System.Drawing.Point(0, 0)
        Me.TopDock.Manager = Me.MainBarManager
        Me.TopDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TopDock.Size = New System.Drawing.Size(1693, 41)
        '
        'BottomDock
        '
        Me.BottomDock.CausesValidation = False
        Me.BottomDock.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BottomDock.Location = New System.Drawing.Point(0, 806)
        Me.BottomDock.Manager = Me.MainBarManager
        Me.BottomDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.BottomDock.Size = New System.Drawing.Size(1693, 32)
        '
        'LeftDock
        '
        Me.LeftDock.CausesValidation = False
        Me.LeftDock.Dock = System.Windows.Forms.DockStyle.Left
        Me.LeftDock.Location = New System.Drawing.Point(0, 41)
        Me.LeftDock.Manager = Me.MainBarManager
        Me.LeftDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LeftDock.Size = New System.Drawing.Size(0, 765)
        '
        'RightDock
        '
        Me.RightDock.CausesValidation = False
        Me.RightDock.Dock = System.Windows.Forms.DockStyle.Right
        Me.RightDock.Location = New System.Drawing.Point(1693, 41)
        Me.RightDock.Manager = Me.MainBarManager
        Me.RightDock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RightDock.Size = New System.Drawing.Size(0, 765)
        '
        'saveButton
        '
        Me.saveButton.Caption = "Kaydet"
        Me.saveButton.Id = 6
        Me.saveButton.ImageOptions.Image = ImageResources.GetBitmap0172()
        Me.saveButton.Name = "saveButton"
        '
        'printButton
        '
        Me.printButton.Caption = "Kopyala"
        Me.printButton.Id = 7
        Me.printButton.ImageOptions.Image = ImageResources.GetCopyBitmap()
        Me.printButton.Name = "printButton"
        '
        'clearButton
        '
        Me.clearButton.Caption = "Yapıştır"
        Me.clearButton.Id = 8
        Me.clearButton.ImageOptions.Image = ImageResources.GetBitmap065()
        Me.clearButton.Name = "clearButton"
        '
        'reloadButton
        '
        Me.reloadButton.Caption = "Kilidini Kaldır"
        Me.reloadButton.Id = 9
        Me.reloadButton.ImageOptions.Image = ImageResources.GetUnlockBitmap()
        Me.reloadButton.Name = "reloadButton"
        '
        'applyButton
        '
        Me.applyButton.Caption = "Çoklu Kayıt Düzenleyicisi"
        Me.applyButton.Id = 10
        Me.applyButton.Name = "applyButton"
        '
        'cancelButton
        '
        Me.cancelButton.Caption = "MİKTAR GRAFİK DÖKÜMÜ"
        Me.cancelButton.Id = 12
        Me.cancelButton.Name = "cancelButton"
        '
        'showButton
        '
        Me.showButton.Caption = "Cihazlari Sirali Calistir"
        Me.showButton.Id = 13
        Me.showButton.Name = "showButton"
        '
        'hideButton
        '
        Me.hideButton.Caption = "Cari Cihaz Belirle"
        Me.hideButton.Id = 14
        Me.hideButton.Name = "hideButton"
        '
        'searchButton
        '
        Me.searchButton.Caption = "Cihaz Ayarları"
        Me.searchButton.Id = 15
        Me.searchButton.Name = "searchButton"
        '
        'newButton
        '
        Me.newButton.Caption = "Malzeme En Yeni Alış Fiyatlarının Geçmiş Hareketleri"
        Me.newButton.Id = 16
        Me.newButton.Name = "newButton"
        '
        'editButton
        '
        Me.editButton.Caption = "Ülkelere Göre Konsolide Cari Tanımları"
        Me.editButton.Id = 17
        Me.editButton.Name = "editButton"
        '
        'deleteButton
        '
        Me.deleteButton.Caption = "Ana Sayfaya Dön"
        Me.deleteButton.Id = 18
        Me.deleteButton.Name = "deleteButton"
        '
        'undoButton
        '
        Me.undoButton.Caption = "Günlük Olarak Tükenmiş Malzemeler"
        Me.undoButton.Id = 19
        Me.undoButton.Name = "undoButton"
        '
        'redoButton
        '
        Me.redoButton.Caption = "Malzeme Geliş Çıkış Hareketleri"
        Me.redoButton.Id = 20
        Me.redoButton.Name = "redoButton"
        '
        'firstButton
        '
        Me.firstButton.Caption = "Satış Tutarı Poliçeleri"
        Me.firstButton.Id = 21
        Me.firstButton.Name = "firstButton"
        '
        'lastButton
        '
        Me.lastButton.Caption = "Teslimat Tutarı Poliçeleri"
        Me.lastButton.Id = 22
        Me.lastButton.Name = "lastButton"
        '
        'previewButton
        '
        Me.previewButton.Caption = "Yüzde Çalışma Poliçeleri"
        Me.previewButton.Id = 23
        Me.previewButton.Name = "previewButton"
        '
        'PARABIRIMI
        '
        Me.PARABIRIMI.AutoHeight = False
        Me.PARABIRIMI.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PARABIRIMI.Name = "PARABIRIMI"
        Me.PARABIRIMI.NullText = ""
        Me.PARABIRIMI.ValidateOnEnterKey = True
        '
        'SatirParaBirimiTextEdit
        '
        Me.SatirParaBirimiTextEdit.AutoHeight = False
        Me.SatirParaBirimiTextEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SatirParaBirimiTextEdit.Name = "SatirParaBirimiTextEdit"
        Me.SatirParaBirimiTextEdit.ValidateOnEnterKey = True
        '
        'viewButton
        '
        Me.viewButton.DropDownControl = Me.viewPopup
        Me.viewButton.ImageOptions.Image = ImageResources.BitmapResource097()
        Me.viewButton.Location = New System.Drawing.Point(932, 32)
        Me.viewButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.viewButton.MenuManager = Me.MainBarManager
        Me.viewButton.Name = "viewButton"
        Me.viewButton.Size = New System.Drawing.Size(143, 26)
        Me.viewButton.TabIndex = 544
        Me.viewButton.Text = "Raporlar"
        '
        'viewPopup
        '
        Me.viewPopup.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.applyButton), New DevExpress.XtraBars.LinkPersistInfo(Me.showButton), New DevExpress.XtraBars.LinkPersistInfo(Me.cancelButton), New DevExpress.XtraBars.LinkPersistInfo(Me.hideButton), New DevExpress.XtraBars.LinkPersistInfo(Me.undoButton), New DevExpress.XtraBars.LinkPersistInfo(Me.redoButton), New DevExpress.XtraBars.LinkPersistInfo(Me.firstButton), New DevExpress.XtraBars.LinkPersistInfo(Me.lastButton), New DevExpress.XtraBars.LinkPersistInfo(Me.deleteButton), New DevExpress.XtraBars.LinkPersistInfo(Me.searchButton), New DevExpress.XtraBars.LinkPersistInfo(Me.previewButton)})
        Me.viewPopup.Manager = Me.MainBarManager
        Me.viewPopup.Name = "viewPopup"
        '
        'MalzemeAramaEditorSecLabel
        '
        Me.MalzemeAramaEditorSecLabel.Caption = "Cari Arama"
        Me.MalzemeAramaEditorSecLabel.Edit = Me.SatirParaBirimiTextEdit
        Me.MalzemeAramaEditorSecLabel.EditWidth = 170
        Me.MalzemeAramaEditorSecLabel.Id = 2
        Me.MalzemeAramaEditorSecLabel.Name = "MalzemeAramaEditorSecLabel"
        '
        'cariarama
        '
        Me.cariarama.Caption = "Cari Arama"
        Me.cariarama.Edit = Me.PARABIRIMI
        Me.cariarama.EditWidth = 170
        Me.cariarama.Id = 0
        Me.cariarama.Name = "cariarama"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "tree.png")
        Me.ImageList1.Images.SetKeyName(1, "Func1.ico")
        Me.ImageList1.Images.SetKeyName(2, "folder.ico")
        '
        'SplitContainerControl1
        '
        Me.SplitContainerControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainerControl1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainerControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SplitContainerControl1.Name = "SplitContainerControl1"
        '
        'SplitContainerControl1.Panel1
        '
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.lookupEdit)
        Me.SplitContainerControl1.Panel1.Controls.Add(Me.TreeView1)
        Me.SplitContainerControl1.Panel1.Text = "Panel1"
        '
        'SplitContainerControl1.Panel2
        '
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.GridControl1)
        Me.SplitContainerControl1.Panel2.Controls.Add(Me.PanelControl1)
        Me.SplitContainerControl1.Panel2.Text = "Panel2"
        Me.SplitContainerControl1.Size = New System.Drawing.Size(1691, 735)
        Me.SplitContainerControl1.SplitterPosition = 283
        Me.SplitContainerControl1.TabIndex = 182
        '
        'lookupEdit
        '
        Me.lookupEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lookupEdit.Location = New System.Drawing.Point(0, 4)
        Me.lookupEdit.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.lookupEdit.MenuManager = Me.MainBarManager
        Me.lookupEdit.Name = "lookupEdit"
        Me.lookupEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookupEdit.Properties.NullText = ""
        Me.lookupEdit.Size = New System.Drawing.Size(283, 22)
        ToolTipTitleItem6.Text = "Bilgilendirme"
        ToolTipItem6.LeftIndent = 6
        ToolTipItem6.Text = resources.GetString("ToolTipItem6.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem6)
        SuperToolTip2.Items.Add(ToolTipItem6)
        Me.lookupEdit.SuperTip = SuperToolTip2
        Me.lookupEdit.TabIndex = 588
        '
        'TreeView1
        '
        Me.TreeView1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TreeView1.CheckBoxes = True
        Me.TreeView1.ImageIndex = 0
        Me.TreeView1.ImageList = Me.ImageList1
        Me.TreeView1.Location = New System.Drawing.Point(0, 36)
        Me.TreeView1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TreeView1.Name = "TreeView1"
        Me.TreeView1.SelectedImageIndex = 0
        Me.TreeView1.Size = New System.Drawing.Size(283, 700)
        Me.TreeView1.TabIndex = 179
        '
        'GridControl1
        '
        Me.GridControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GridControl1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.GridControl1.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.GridControl1.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(5, 207)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(1390, 522)
        Me.GridControl1.TabIndex = 182
        Me.GridControl1.UseEmbeddedNavigator = True
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Satir_Ekle, Me.mnu_SatirSil, Me.exportMenuItem, Me.ToolStripMenuItem3, Me.mnu_TopluKayitOlustur, Me.ToolStripSeparator3, Me.mnu_Tasi, Me.mnu_kopyala, Me.ToolStripSeparator4, Me.mnt_yapistir, Me.mnu_KayitKilidiniKaldir, Me.mnu_stokhareketiolustur})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(289, 256)
        '
        'mnu_Satir_Ekle
        '
        Me.mnu_Satir_Ekle.Image = ImageResources.GetBitmap092()
        Me.mnu_Satir_Ekle.Name = "mnu_Satir_Ekle"
        Me.mnu_Satir_Ekle.Size = New System.Drawing.Size(288, 26)
        Me.mnu_Satir_Ekle.Text = "Yeni Kayıt Ekle"
        '
        'mnu_SatirSil
        '
        Me.mnu_SatirSil.Image = ImageResources.GetBitmap0312()
        Me.mnu_SatirSil.Name = "mnu_SatirSil"
        Me.mnu_SatirSil.Size = New System.Drawing.Size(288, 26)
        Me.mnu_SatirSil.Text = "Kayıt Sil"
        '
        'exportMenuItem
        '
        Me.exportMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.resetMenuItem, Me.copyMenuItem})
        Me.exportMenuItem.Image = ImageResources.GetBitmap763()
        Me.exportMenuItem.Name = "exportMenuItem"
        Me.exportMenuItem.Size = New System.Drawing.Size(288, 26)
        Me.exportMenuItem.Text = "Raporlar"
        '
        'resetMenuItem
        '
        Me.resetMenuItem.Name = "resetMenuItem"
        Me.resetMenuItem.Size = New System.Drawing.Size(256, 26)
        Me.resetMenuItem.Text = "Ayrı Ayrı Kayıt Ekle"
        '
        'copyMenuItem
        '
        Me.copyMenuItem.Name = "copyMenuItem"
        Me.copyMenuItem.Size = New System.Drawing.Size(256, 26)
        Me.copyMenuItem.Text = "Toplu Kayıt Ekle"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(285, 6)
        '
        'mnu_TopluKayitOlustur
        '
        Me.mnu_TopluKayitOlustur.Image = ImageResources.GetBitmap0702()
        Me.mnu_TopluKayitOlustur.Name = "mnu_TopluKayitOlustur"
        Me.mnu_TopluKayitOlustur.Size = New System.Drawing.Size(288, 26)
        Me.mnu_TopluKayitOlustur.Text = "Toplu Kayıt Ekle"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(285, 6)
        '
        'mnu_Tasi
        '
        Me.mnu_Tasi.Image = ImageResources.GetBitmap0652()
        Me.mnu_Tasi.Name = "mnu_Tasi"
        Me.mnu_Tasi.Size = New System.Drawing.Size(288, 26)
        Me.mnu_Tasi.Text = "Kayıtları Taşı"
        '
        'mnu_kopyala
        '
        Me.mnu_kopyala.Image = ImageResources.BitmapResource037()
        Me.mnu_kopyala.Name = "mnu_kopyala"
        Me.mnu_kopyala.Size = New System.Drawing.Size(288, 26)
        Me.mnu_kopyala.Text = "Seçili Kayıtları Kopyala"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(285, 6)
        '
        'mnt_yapistir
        '
        Me.mnt_yapistir.Image = ImageResources.GetBitmap085()
        Me.mnt_yapistir.Name = "mnt_yapistir"
        Me.mnt_yapistir.Size = New System.Drawing.Size(288, 26)
        Me.mnt_yapistir.Text = "Kayıtları Yapıştır"
        '
        'mnu_KayitKilidiniKaldir
        '
        Me.mnu_KayitKilidiniKaldir.Image = ImageResources.GetBitmap091()
        Me.mnu_KayitKilidiniKaldir.Name = "mnu_KayitKilidiniKaldir"
        Me.mnu_KayitKilidiniKaldir.Size = New System.Drawing.Size(288, 26)
        Me.mnu_KayitKilidiniKaldir.Text = "Tüm Kayıtların Kilidini Kaldır"
        '
        'mnu_stokhareketiolustur
        '
        Me.mnu_stokhareketiolustur.Image = ImageResources.GetBitmap0972()
        Me.mnu_stokhareketiolustur.Name = "mnu_stokhareketiolustur"
        Me.mnu_stokhareketiolustur.Size = New System.Drawing.Size(288, 26)
        Me.mnu_stokhareketiolustur.Text = "-----"
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView1.Appearance.HeaderPanel.TextOptions.Trimming = DevExpress.Utils.Trimming.Character
        Me.GridView1.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.NoWrap
        Me.GridView1.ColumnPanelRowHeight = 55
        Me.GridView1.DetailHeight = 431
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView1.IndicatorWidth = 37
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsCustomization.AllowRowSizing = True
        Me.GridView1.OptionsFind.AlwaysVisible = True
        Me.GridView1.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView1.OptionsMenu.ShowFooterItem = True
        Me.GridView1.OptionsPrint.ExpandAllDetails = True
        Me.GridView1.OptionsPrint.PrintDetails = True
        Me.GridView1.OptionsPrint.PrintFilterInfo = True
        Me.GridView1.OptionsPrint.PrintPreview = True
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsView.ColumnAutoWidth = False
        Me.GridView1.OptionsView.RowAutoHeight = True
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        '
        'PanelControl1
        '
        Me.PanelControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelControl1.Controls.Add(Me.viewButton)
        Me.PanelControl1.Controls.Add(Me.moreButton)
        Me.PanelControl1.Controls.Add(Me.totalLabel)
        Me.PanelControl1.Controls.Add(Me.filterCombo)
        Me.PanelControl1.Controls.Add(Me.statusLabel)
        Me.PanelControl1.Controls.Add(Me.SimpleButton3)
        Me.PanelControl1.Controls.Add(Me.MAIN_LOKASYON)
        Me.PanelControl1.Controls.Add(Me.SimpleButton2)
        Me.PanelControl1.Controls.Add(Me.SimpleButton9)
        Me.PanelControl1.Controls.Add(Me.ANALIZ)
        Me.PanelControl1.Controls.Add(Me.SimpleButton1)
        Me.PanelControl1.Controls.Add(Me.LabelControl7)
        Me.PanelControl1.Controls.Add(Me.CheckEdit1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton6)
        Me.PanelControl1.Controls.Add(Me.SimpleButton5)
        Me.PanelControl1.Controls.Add(Me.SimpleButton4)
        Me.PanelControl1.Controls.Add(Me.SimpleButton7)
        Me.PanelControl1.Controls.Add(Me.SimpleButton8)
        Me.PanelControl1.Controls.Add(Me.LabelControl6)
        Me.PanelControl1.Controls.Add(Me.CheckedComboBoxEditMALZEME_CINSI)
        Me.PanelControl1.Controls.Add(Me.LabelControl10)
        Me.PanelControl1.Controls.Add(Me.CheckedComboBoxEditURETICIKODU)
        Me.PanelControl1.Controls.Add(Me.LabelControl4)
        Me.PanelControl1.Controls.Add(Me.CheckedComboBoxEditDETAY)
        Me.PanelControl1.Controls.Add(Me.LabelControl5)
        Me.PanelControl1.Controls.Add(Me.CheckedComboBoxEdit1)
        Me.PanelControl1.Controls.Add(Me.SimpleButton14)
        Me.PanelControl1.Controls.Add(Me.checkBoxOpenPage)
        Me.PanelControl1.Controls.Add(Me.SimpleButton16)
        Me.PanelControl1.Controls.Add(Me.Label1)
        Me.PanelControl1.Controls.Add(Me.Label2)
        Me.PanelControl1.Controls.Add(Me.dateEditFirst)
        Me.PanelControl1.Controls.Add(Me.dateEditLast)
        Me.PanelControl1.Location = New System.Drawing.Point(5, 4)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(1390, 196)
        Me.PanelControl1.TabIndex = 181
        Me.PanelControl1.Text = "Müşteri Takip"
        '
        'moreButton
        '
        Me.moreButton.DropDownControl = Me.morePopup
        Me.moreButton.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.moreButton.Location = New System.Drawing.Point(708, 62)
        Me.moreButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.moreButton.MenuManager = Me.MainBarManager
        Me.moreButton.Name = "moreButton"
        Me.moreButton.Size = New System.Drawing.Size(126, 26)
        Me.moreButton.TabIndex = 543
        Me.moreButton.Text = "Stok Kodları"
        '
        'morePopup
        '
        Me.morePopup.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.saveButton), New DevExpress.XtraBars.LinkPersistInfo(Me.printButton), New DevExpress.XtraBars.LinkPersistInfo(Me.clearButton), New DevExpress.XtraBars.LinkPersistInfo(Me.reloadButton)})
        Me.morePopup.Manager = Me.MainBarManager
        Me.morePopup.Name = "morePopup"
        '
        'totalLabel
        '
        Me.totalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.totalLabel.Location = New System.Drawing.Point(850, 68)
        Me.totalLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.totalLabel.Name = "totalLabel"
        Me.totalLabel.Size = New System.Drawing.Size(46, 16)
        Me.totalLabel.TabIndex = 541
        Me.totalLabel.Text = "Grup "
        '
        'filterCombo
        '
        Me.filterCombo.Location = New System.Drawing.Point(932, 64)
        Me.filterCombo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.filterCombo.Name = "filterCombo"
        Me.filterCombo.Properties.AllowMultiSelect = True
        Me.filterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.filterCombo.Properties.DropDownRows = 14
        Me.filterCombo.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.filterCombo.Size = New System.Drawing.Size(377, 22)
        Me.filterCombo.TabIndex = 539
        '
        'statusLabel
        '
        Me.statusLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.statusLabel.Location = New System.Drawing.Point(224, 66)
        Me.statusLabel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.statusLabel.Name = "statusLabel"
        Me.statusLabel.Size = New System.Drawing.Size(37, 16)
        Me.statusLabel.TabIndex = 538
        Me.statusLabel.Text = "Analiz"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SimpleButton3.Location = New System.Drawing.Point(671, 63)
        Me.SimpleButton3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(30, 25)
        Me.SimpleButton3.TabIndex = 537
        Me.SimpleButton3.TabStop = False
        Me.SimpleButton3.ToolTip = "Filtreyi Sil"
        '
        'MAIN_LOKASYON
        '
        Me.MAIN_LOKASYON.Location = New System.Drawing.Point(311, 63)
        Me.MAIN_LOKASYON.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MAIN_LOKASYON.Name = "MAIN_LOKASYON"
        Me.MAIN_LOKASYON.Properties.AllowMultiSelect = True
        Me.MAIN_LOKASYON.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.MAIN_LOKASYON.Properties.DropDownRows = 14
        Me.MAIN_LOKASYON.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.MAIN_LOKASYON.Size = New System.Drawing.Size(357, 22)
        Me.MAIN_LOKASYON.TabIndex = 536
        '
        'SimpleButton2
        '
        Me.SimpleButton2.ImageOptions.Image = CType(resources.GetObject("SimpleButton2.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton2.Location = New System.Drawing.Point(745, 32)
        Me.SimpleButton2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton2.Name = "SimpleButton2"
        Me.SimpleButton2.Size = New System.Drawing.Size(30, 25)
        Me.SimpleButton2.TabIndex = 535
        Me.SimpleButton2.TabStop = False
        Me.SimpleButton2.ToolTip = "Filtreyi Sil"
        '
        'SimpleButton9
        '
        Me.SimpleButton9.ImageOptions.Image = CType(resources.GetObject("SimpleButton9.ImageOptions.Image"), System.Drawing.Image)
        Me.SimpleButton9.Location = New System.Drawing.Point(708, 32)
        Me.SimpleButton9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton9.Name = "SimpleButton9"
        Me.SimpleButton9.Size = New System.Drawing.Size(30, 25)
        Me.SimpleButton9.TabIndex = 534
        Me.SimpleButton9.TabStop = False
        Me.SimpleButton9.ToolTip = "Filtreyi Sil"
        '
        'ANALIZ
        '
        Me.ANALIZ.Location = New System.Drawing.Point(932, 139)
        Me.ANALIZ.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ANALIZ.MenuManager = Me.MainBarManager
        Me.ANALIZ.Name = "ANALIZ"
        Me.ANALIZ.Properties.BestFitRowCount = 100
        Me.ANALIZ.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ANALIZ.Properties.DropDownRows = 10
        Me.ANALIZ.Properties.NullText = ""
        Me.ANALIZ.Properties.ValidateOnEnterKey = True
        Me.ANALIZ.Size = New System.Drawing.Size(234, 22)
        Me.ANALIZ.TabIndex = 533
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.ImageOptions.Image = ImageResources.GetBitmap055()
        Me.SimpleButton1.Location = New System.Drawing.Point(1174, 134)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(135, 34)
        Me.SimpleButton1.TabIndex = 532
        Me.SimpleButton1.Text = "Yenile"
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl7.Location = New System.Drawing.Point(850, 143)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(42, 16)
        Me.LabelControl7.TabIndex = 531
        Me.LabelControl7.Text = "Durum"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.EditValue = True
        Me.CheckEdit1.Location = New System.Drawing.Point(476, 162)
        Me.CheckEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckEdit1.MenuManager = Me.MainBarManager
        Me.CheckEdit1.Name = "CheckEdit1"
        Me.CheckEdit1.Properties.Caption = "Kapanmış Hareketler"
        Me.CheckEdit1.Size = New System.Drawing.Size(178, 24)
        ToolTipTitleItem1.Text = "Bilgilendirme"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Hareket Ara Butonuyla Birlikte Kullanılır"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.CheckEdit1.SuperTip = SuperToolTip1
        Me.CheckEdit1.TabIndex = 529
        '
        'SimpleButton6
        '
        Me.SimpleButton6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton6.Appearance.Options.UseFont = True
        Me.SimpleButton6.ImageOptions.Image = ImageResources.GetBitmap593()
        Me.SimpleButton6.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton6.Location = New System.Drawing.Point(187, 63)
        Me.SimpleButton6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton6.Name = "SimpleButton6"
        Me.SimpleButton6.Size = New System.Drawing.Size(30, 27)
        Me.SimpleButton6.TabIndex = 528
        Me.SimpleButton6.TabStop = False
        '
        'SimpleButton5
        '
        Me.SimpleButton5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton5.Appearance.Options.UseFont = True
        Me.SimpleButton5.ImageOptions.Image = ImageResources.GetBitmap643()
        Me.SimpleButton5.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton5.Location = New System.Drawing.Point(149, 63)
        Me.SimpleButton5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton5.Name = "SimpleButton5"
        Me.SimpleButton5.Size = New System.Drawing.Size(30, 27)
        Me.SimpleButton5.TabIndex = 527
        Me.SimpleButton5.TabStop = False
        '
        'SimpleButton4
        '
        Me.SimpleButton4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton4.Appearance.Options.UseFont = True
        Me.SimpleButton4.ImageOptions.Image = ImageResources.GetBitmap593()
        Me.SimpleButton4.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton4.Location = New System.Drawing.Point(187, 31)
        Me.SimpleButton4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton4.Name = "SimpleButton4"
        Me.SimpleButton4.Size = New System.Drawing.Size(30, 27)
        Me.SimpleButton4.TabIndex = 526
        Me.SimpleButton4.TabStop = False
        '
        'SimpleButton7
        '
        Me.SimpleButton7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton7.Appearance.Options.UseFont = True
        Me.SimpleButton7.ImageOptions.Image = ImageResources.GetBitmap643()
        Me.SimpleButton7.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton7.Location = New System.Drawing.Point(149, 31)
        Me.SimpleButton7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton7.Name = "SimpleButton7"
        Me.SimpleButton7.Size = New System.Drawing.Size(30, 27)
        Me.SimpleButton7.TabIndex = 525
        Me.SimpleButton7.TabStop = False
        '
        'SimpleButton8
        '
        Me.SimpleButton8.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SimpleButton8.Appearance.Options.UseFont = True
        Me.SimpleButton8.ImageOptions.Image = ImageResources.GetBitmap0052()
        Me.SimpleButton8.Location = New System.Drawing.Point(1174, 92)
        Me.SimpleButton8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton8.Name = "SimpleButton8"
        Me.SimpleButton8.Size = New System.Drawing.Size(135, 34)
        Me.SimpleButton8.TabIndex = 524
        Me.SimpleButton8.Text = "Filtreyi Temizle"
        '
        'LabelControl6
        '
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl6.Location = New System.Drawing.Point(850, 101)
        Me.LabelControl6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(54, 16)
        Me.LabelControl6.TabIndex = 523
        Me.LabelControl6.Text = "Malzeme"
        '
        'CheckedComboBoxEditMALZEME_CINSI
        '
        Me.CheckedComboBoxEditMALZEME_CINSI.Location = New System.Drawing.Point(932, 97)
        Me.CheckedComboBoxEditMALZEME_CINSI.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedComboBoxEditMALZEME_CINSI.Name = "CheckedComboBoxEditMALZEME_CINSI"
        Me.CheckedComboBoxEditMALZEME_CINSI.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditMALZEME_CINSI.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditMALZEME_CINSI.Properties.DropDownRows = 12
        Me.CheckedComboBoxEditMALZEME_CINSI.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.CheckedComboBoxEditMALZEME_CINSI.Size = New System.Drawing.Size(234, 22)
        Me.CheckedComboBoxEditMALZEME_CINSI.TabIndex = 522
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(224, 132)
        Me.LabelControl10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(43, 16)
        Me.LabelControl10.TabIndex = 521
        Me.LabelControl10.Text = "Detay"
        '
        'CheckedComboBoxEditURETICIKODU
        '
        Me.CheckedComboBoxEditURETICIKODU.Location = New System.Drawing.Point(311, 129)
        Me.CheckedComboBoxEditURETICIKODU.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedComboBoxEditURETICIKODU.Name = "CheckedComboBoxEditURETICIKODU"
        Me.CheckedComboBoxEditURETICIKODU.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditURETICIKODU.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditURETICIKODU.Properties.DropDownRows = 14
        Me.CheckedComboBoxEditURETICIKODU.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.CheckedComboBoxEditURETICIKODU.Size = New System.Drawing.Size(357, 22)
        Me.CheckedComboBoxEditURETICIKODU.TabIndex = 520
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Location = New System.Drawing.Point(224, 100)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(37, 16)
        Me.LabelControl4.TabIndex = 519
        Me.LabelControl4.Text = "Cinsi"
        '
        'CheckedComboBoxEditDETAY
        '
        Me.CheckedComboBoxEditDETAY.Location = New System.Drawing.Point(311, 97)
        Me.CheckedComboBoxEditDETAY.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedComboBoxEditDETAY.Name = "CheckedComboBoxEditDETAY"
        Me.CheckedComboBoxEditDETAY.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEditDETAY.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEditDETAY.Properties.DropDownRows = 14
        Me.CheckedComboBoxEditDETAY.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.CheckedComboBoxEditDETAY.Size = New System.Drawing.Size(357, 22)
        Me.CheckedComboBoxEditDETAY.TabIndex = 518
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(224, 34)
        Me.LabelControl5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl5.TabIndex = 517
        Me.LabelControl5.Text = "Grup"
        '
        'CheckedComboBoxEdit1
        '
        Me.CheckedComboBoxEdit1.Location = New System.Drawing.Point(311, 32)
        Me.CheckedComboBoxEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckedComboBoxEdit1.Name = "CheckedComboBoxEdit1"
        Me.CheckedComboBoxEdit1.Properties.AllowMultiSelect = True
        Me.CheckedComboBoxEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedComboBoxEdit1.Properties.DropDownRows = 14
        Me.CheckedComboBoxEdit1.Properties.SelectAllItemCaption = "Tümünü Seç"
        Me.CheckedComboBoxEdit1.Size = New System.Drawing.Size(357, 22)
        Me.CheckedComboBoxEdit1.TabIndex = 516
        '
        'SimpleButton14
        '
        Me.SimpleButton14.ImageOptions.Image = ImageResources.GetBitmap14()
        Me.SimpleButton14.Location = New System.Drawing.Point(671, 32)
        Me.SimpleButton14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton14.Name = "SimpleButton14"
        Me.SimpleButton14.Size = New System.Drawing.Size(30, 25)
        Me.SimpleButton14.TabIndex = 515
        Me.SimpleButton14.TabStop = False
        Me.SimpleButton14.ToolTip = "Filtreyi Sil"
        '
        'checkBoxOpenPage
        '
        Me.checkBoxOpenPage.EditValue = True
        Me.checkBoxOpenPage.Location = New System.Drawing.Point(311, 161)
        Me.checkBoxOpenPage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.checkBoxOpenPage.MenuManager = Me.MainBarManager
        Me.checkBoxOpenPage.Name = "checkBoxOpenPage"
        Me.checkBoxOpenPage.Properties.Caption = "Sekme Aç"
        Me.checkBoxOpenPage.Size = New System.Drawing.Size(157, 24)
        ToolTipTitleItem2.Text = "Bilgilendirme"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Butona basınca yeni ekran açmak için işaretleyin"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        Me.checkBoxOpenPage.SuperTip = SuperToolTip3
        Me.checkBoxOpenPage.TabIndex = 99
        '
        'SimpleButton16
        '
        Me.SimpleButton16.Location = New System.Drawing.Point(43, 95)
        Me.SimpleButton16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton16.Name = "SimpleButton16"
        Me.SimpleButton16.Size = New System.Drawing.Size(98, 27)
        Me.SimpleButton16.TabIndex = 98
        Me.SimpleButton16.Text = "Zaman Aralığı"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 17)
        Me.Label1.TabIndex = 97
        Me.Label1.Text = "Son"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 34)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(32, 17)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "İlk"
        '
        'dateEditFirst
        '
        Me.dateEditFirst.EditValue = Nothing
        Me.dateEditFirst.Location = New System.Drawing.Point(43, 63)
        Me.dateEditFirst.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dateEditFirst.Name = "dateEditFirst"
        Me.dateEditFirst.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dateEditFirst.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEditFirst.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEditFirst.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.dateEditFirst.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEditFirst.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.dateEditFirst.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEditFirst.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dateEditFirst.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.dateEditFirst.Properties.ShowWeekNumbers = True
        Me.dateEditFirst.Size = New System.Drawing.Size(99, 22)
        Me.dateEditFirst.TabIndex = 96
        Me.dateEditFirst.TabStop = False
        '
        'dateEditLast
        '
        Me.dateEditLast.EditValue = Nothing
        Me.dateEditLast.Location = New System.Drawing.Point(43, 31)
        Me.dateEditLast.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dateEditLast.Name = "dateEditLast"
        Me.dateEditLast.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.dateEditLast.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dateEditLast.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.dateEditLast.Properties.DisplayFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.dateEditLast.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEditLast.Properties.EditFormat.FormatString = "dd.MM.yyyy HH:mm"
        Me.dateEditLast.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.dateEditLast.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.dateEditLast.Properties.MaskSettings.Set("mask", "dd.MM.yyyy HH:mm")
        Me.dateEditLast.Properties.ShowWeekNumbers = True
        Me.dateEditLast.Size = New System.Drawing.Size(99, 22)
        Me.dateEditLast.TabIndex = 95
        Me.dateEditLast.TabStop = False
        '
        'xtraTabControlMain
        '
        Me.xtraTabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.xtraTabControlMain.Location = New System.Drawing.Point(0, 41)
        Me.xtraTabControlMain.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtraTabControlMain.Name = "xtraTabControlMain"
        Me.xtraTabControlMain.SelectedTabPage = Me.XtraTabPage2
        Me.xtraTabControlMain.Size = New System.Drawing.Size(1693, 765)
        Me.xtraTabControlMain.TabIndex = 187
        Me.xtraTabControlMain.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.XtraTabPage2})
        '
        'XtraTabPage2
        '
        Me.XtraTabPage2.Controls.Add(Me.SplitContainerControl1)
        Me.XtraTabPage2.ImageOptions.Image = ImageResources.BitmapResource097()
        Me.XtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.XtraTabPage2.Name = "XtraTabPage2"
        Me.XtraTabPage2.Size = New System.Drawing.Size(1691, 735)
        Me.XtraTabPage2.Text = "Hareket Grid"
        '
        'ReportFilterForm11
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1693, 838)
        Me.Controls.Add(Me.xtraTabControlMain)
        Me.Controls.Add(Me.LeftDock)
        Me.Controls.Add(Me.RightDock)
        Me.Controls.Add(Me.BottomDock)
        Me.Controls.Add(Me.TopDock)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "ReportFilterForm11"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ön Teklifler"
        CType(Me.MainBarManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AramaBoxEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemProgressBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PARABIRIMI, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SatirParaBirimiTextEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viewPopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitContainerControl1.Panel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel1.ResumeLayout(False)
        CType(Me.SplitContainerControl1.Panel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerControl1.ResumeLayout(False)
        CType(Me.lookupEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        Me.PanelControl1.PerformLayout()
        CType(Me.morePopup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.filterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MAIN_LOKASYON.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ANALIZ.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditMALZEME_CINSI.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditURETICIKODU.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEditDETAY.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedComboBoxEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.checkBoxOpenPage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEditFirst.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEditFirst.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEditLast.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dateEditLast.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xtraTabControlMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtraTabControlMain.ResumeLayout(False)
        Me.XtraTabPage2.ResumeLayout(False)
        ' The controls the other pieces' code uses that no piece creates, in one scrolling panel.
        Dim layout As New System.Windows.Forms.FlowLayoutPanel() With {.Dock = System.Windows.Forms.DockStyle.Bottom, .Height = 120, .AutoScroll = True}
        Me.FirstFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FourthFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FifthFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SixthFilterCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PeriodLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LoadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MergeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ThirdCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FifthCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectedItem = New DevExpress.XtraEditors.LookUpEdit()
        Me.storeCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.periodCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.hallCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.managerCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.departmentTypeCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.employeeCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.typeFilterControl = New DevExpress.XtraEditors.LookUpEdit()
        Me.dateFromEdit = New DevExpress.XtraEditors.DateEdit()
        Me.dateToEdit = New DevExpress.XtraEditors.DateEdit()
        Me.totalRowCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LueNgordinh = New DevExpress.XtraEditors.LookUpEdit()
        Me.LueThangThu = New DevExpress.XtraEditors.LookUpEdit()
        Me.LueTuanThu = New DevExpress.XtraEditors.LookUpEdit()
        Me.LueKPI_2023 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LueNha_May = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LueChiTieu = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LueTransfer = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LueKPIId = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.LueNhom = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.kindEdit = New DevExpress.XtraEditors.TextEdit()
        Me.companyEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StadioEpiheiriseonGroupEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmesosSynergatiGroupEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DT_checkedIListBoxControl_AansV_product_transfer_status = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.EditAciklama = New DevExpress.XtraEditors.CheckEdit()
        Me.EditKod = New DevExpress.XtraEditors.CheckEdit()
        Me.Gv_Main = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.EditUrunList = New DevExpress.XtraBars.BarEditItem()
        Me.EditUrunList.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.FirstFilterCombo, Me.SecondFilterCombo, Me.ThirdFilterCombo, Me.FourthFilterCombo, Me.FifthFilterCombo, Me.SixthFilterCombo,
            Me.PeriodLookUp, Me.TitleEdit, Me.LoadButton, Me.MergeCheck, Me.FirstCountLabel, Me.SecondCountLabel,
            Me.ThirdCountLabel, Me.FifthCountLabel, Me.SelectedItem, Me.storeCheckedCombo, Me.periodCheckedCombo, Me.hallCheckedCombo,
            Me.managerCheckedCombo, Me.departmentTypeCheckedCombo, Me.employeeCheckedCombo, Me.typeFilterControl, Me.dateFromEdit, Me.dateToEdit,
            Me.totalRowCheck, Me.LueNgordinh, Me.LueThangThu, Me.LueTuanThu, Me.LueKPI_2023, Me.LueNha_May,
            Me.LueChiTieu, Me.LueTransfer, Me.LueKPIId, Me.LueNhom, Me.kindEdit, Me.companyEdit,
            Me.StadioEpiheiriseonGroupEdit, Me.AmesosSynergatiGroupEdit, Me.DT_checkedIListBoxControl_AansV_product_transfer_status, Me.EditAciklama, Me.EditKod})
        layout.Controls.Add(New DevExpress.XtraGrid.GridControl() With {.MainView = Me.Gv_Main})
        Me.MainBarManager.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.EditUrunList})
        Me.MainBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.EditUrunList})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private _components As System.ComponentModel.IContainer
    Friend MainBarManager As DevExpress.XtraBars.BarManager
    Friend MainBar As DevExpress.XtraBars.Bar
    Friend SecondaryBar As DevExpress.XtraBars.Bar
    Friend StatusBar As DevExpress.XtraBars.Bar
    Friend TopDock As DevExpress.XtraBars.BarDockControl
    Friend BottomDock As DevExpress.XtraBars.BarDockControl
    Friend LeftDock As DevExpress.XtraBars.BarDockControl
    Friend RightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents ToolbarAramaBox As DevExpress.XtraBars.BarEditItem
    Friend WithEvents AramaBoxEditor As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BarButtonItem1 As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents kytcek As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents DurumGostergesi As DevExpress.XtraBars.BarEditItem
    Friend WithEvents RepositoryItemProgressBar1 As DevExpress.XtraEditors.Repository.RepositoryItemProgressBar
    Friend WithEvents reloadButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents cancelButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents showButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents hideButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents searchButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents newButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents editButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents deleteButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents undoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents redoButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents firstButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents lastButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents previewButton As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents PARABIRIMI As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents SatirParaBirimiTextEdit As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents viewButton As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents viewPopup As DevExpress.XtraBars.PopupMenu
    Friend WithEvents cariarama As DevExpress.XtraBars.BarEditItem
    Friend WithEvents MalzemeAramaEditorSecLabel As DevExpress.XtraBars.BarEditItem
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SplitContainerControl1 As DevExpress.XtraEditors.SplitContainerControl
    Friend WithEvents lookupEdit As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnu_Satir_Ekle As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_SatirSil As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents resetMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_TopluKayitOlustur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnu_Tasi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_kopyala As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnt_yapistir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_KayitKilidiniKaldir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnu_stokhareketiolustur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents moreButton As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents morePopup As DevExpress.XtraBars.PopupMenu
    Friend WithEvents totalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents filterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents statusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MAIN_LOKASYON As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ANALIZ As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditMALZEME_CINSI As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditURETICIKODU As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEditDETAY As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedComboBoxEdit1 As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton14 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents checkBoxOpenPage As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SimpleButton16 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dateEditFirst As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dateEditLast As DevExpress.XtraEditors.DateEdit
    Friend WithEvents xtraTabControlMain As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents XtraTabPage2 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FourthFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FifthFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SixthFilterCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PeriodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LoadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MergeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FifthCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedItem As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents storeCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents periodCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents hallCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents managerCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents departmentTypeCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents employeeCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents typeFilterControl As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents dateFromEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dateToEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents totalRowCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LueNgordinh As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LueThangThu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LueTuanThu As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LueKPI_2023 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LueNha_May As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LueChiTieu As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LueTransfer As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LueKPIId As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LueNhom As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents kindEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents companyEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StadioEpiheiriseonGroupEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmesosSynergatiGroupEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DT_checkedIListBoxControl_AansV_product_transfer_status As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents EditAciklama As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents EditKod As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Gv_Main As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents EditUrunList As DevExpress.XtraBars.BarEditItem
End Class
