Partial Class BarGridForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BarGridForm))
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me._components)
        Me.MainMenuBar = New DevExpress.XtraBars.Bar()
        Me.bbi_recovery = New DevExpress.XtraBars.BarSubItem()
        Me.bbi_ekran_recovery = New DevExpress.XtraBars.BarSubItem()
        Me.bbi_alert_recovery_after_20_gun_done = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_add_kunye_alert_recovery_after_30_gun_done = New DevExpress.XtraBars.BarButtonItem()
        Me.RepositoryItemCheckEdit1 = New DevExpress.XtraBars.BarCheckItem()
        Me.Bar2 = New DevExpress.XtraBars.Bar()
        Me.bbi_label_recovery_info_bg_texts = New DevExpress.XtraBars.BarStaticItem()
        Me.bbi_btn_refresh_info = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi = New DevExpress.XtraBars.BarEditItem()
        Me.RepositoryItemComboBox1 = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.bbi_check_edit_info_donen_fatura = New DevExpress.XtraBars.BarButtonItem()
        Me.EditValueItem = New DevExpress.XtraBars.BarEditItem()
        Me.TextEditor = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.bbi_add_flan = New DevExpress.XtraBars.BarButtonItem()
        Me.Bar1 = New DevExpress.XtraBars.Bar()
        Me.bbi_recovery_events = New DevExpress.XtraBars.BarSubItem()
        Me.bbi_btn_open_event_notepad = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_btn_recovery_kab_checks = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_btn_sonduzenleme = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_btn_stok_sifir = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_check_edit_show_all_trendyol = New DevExpress.XtraBars.BarCheckItem()
        Me.bbi_btn_select_load_backup_event = New DevExpress.XtraBars.BarCheckItem()
        Me.bbi_check_edit_show_all_pttavm = New DevExpress.XtraBars.BarCheckItem()
        Me.bbi_btn_select_kab_stok_recovery = New DevExpress.XtraBars.BarButtonItem()
        Me.bbi_check_edit_show_all_hepsiburada = New DevExpress.XtraBars.BarCheckItem()
        Me.bbi_btn_select_barkod_duzelt = New DevExpress.XtraBars.BarButtonItem()
        Me.BarCheckItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarCheckItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarDockControl1 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl2 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl3 = New DevExpress.XtraBars.BarDockControl()
        Me.BarDockControl4 = New DevExpress.XtraBars.BarDockControl()
        Me.bbi_btn_event_fly = New DevExpress.XtraBars.BarCheckItem()
        Me.grid_control_notepad_events = New DevExpress.XtraGrid.GridControl()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.DüzenleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_new = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_preview = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_send_to_trash = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.PaylaşToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_pencere_event_detail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_paylas_mail_event_detail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_events_donen_fatura_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_events_kab_check_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_paylas_siparis_request_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_flan_sendto_pallet = New System.Windows.Forms.ToolStripMenuItem()
        Me.AktarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_bilgileri_kopyala = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_excel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_dosya_bulutu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.FotoğraflarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_event_photos_anadolu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemGek = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuItemGel = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuItemGem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_aktar_13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_last_edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_last_edit_pencere = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_last_edit_note = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_pencere_withdashes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_whatsapp_web = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_last_edit_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_donen_fatura_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_kab_check_alert = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_last_edit_dosya_bulutu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.YenileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_scanned = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReorootToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.TümünüSeçToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.KaysetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem_clear_events = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ŞablonAlertsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeliverxToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem_paylas_show_delivery_cards = New System.Windows.Forms.ToolStripMenuItem()
        Me.GridView_notepad_events = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.BarSubItem1 = New DevExpress.XtraBars.BarButtonItem()
        Me.GridSplitContainer = New DevExpress.XtraGrid.GridSplitContainer()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEditor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grid_control_notepad_events, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.GridView_notepad_events, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GridSplitContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.MainMenuBar, Me.Bar2, Me.Bar1})
        Me.BarManager1.DockControls.Add(Me.BarDockControl1)
        Me.BarManager1.DockControls.Add(Me.BarDockControl2)
        Me.BarManager1.DockControls.Add(Me.BarDockControl3)
        Me.BarManager1.DockControls.Add(Me.BarDockControl4)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarCheckItem1, Me.bbi_btn_select_load_backup_event, Me.bbi_btn_refresh_info, Me.bbi_btn_stok_sifir, Me.bbi_check_edit_show_all_pttavm, Me.bbi_label_recovery_info_bg_texts, Me.bbi_btn_select_barkod_duzelt, Me.bbi_check_edit_show_all_hepsiburada, Me.bbi_btn_select_kab_stok_recovery, Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi, Me.bbi_check_edit_info_donen_fatura, Me.bbi_recovery, Me.bbi_check_edit_show_all_trendyol, Me.RepositoryItemCheckEdit1, Me.bbi_ekran_recovery, Me.bbi_alert_recovery_after_20_gun_done, Me.bbi_add_kunye_alert_recovery_after_30_gun_done, Me.bbi_btn_event_fly, Me.BarCheckItem2, Me.bbi_recovery_events, Me.bbi_btn_open_event_notepad, Me.bbi_btn_recovery_kab_checks, Me.bbi_btn_sonduzenleme, Me.bbi_add_flan, Me.EditValueItem})
        Me.BarManager1.MainMenu = Me.MainMenuBar
        Me.BarManager1.MaxItemId = 34
        Me.BarManager1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemComboBox1, Me.TextEditor})
        Me.BarManager1.StatusBar = Me.Bar2
        '
        'MainMenuBar
        '
        Me.MainMenuBar.BarName = "Tools"
        Me.MainMenuBar.DockCol = 0
        Me.MainMenuBar.DockRow = 0
        Me.MainMenuBar.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.MainMenuBar.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_recovery)})
        Me.MainMenuBar.OptionsBar.AllowQuickCustomization = False
        Me.MainMenuBar.OptionsBar.DrawDragBorder = False
        Me.MainMenuBar.OptionsBar.MultiLine = True
        Me.MainMenuBar.OptionsBar.UseWholeRow = True
        Me.MainMenuBar.Text = "Tools"
        '
        'bbi_recovery
        '
        Me.bbi_recovery.Caption = "Kurtarma"
        Me.bbi_recovery.Id = 20
        Me.bbi_recovery.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_ekran_recovery), New DevExpress.XtraBars.LinkPersistInfo(Me.RepositoryItemCheckEdit1)})
        Me.bbi_recovery.Name = "bbi_recovery"
        '
        'bbi_ekran_recovery
        '
        Me.bbi_ekran_recovery.Caption = "Ekran Kurtarma"
        Me.bbi_ekran_recovery.Id = 23
        Me.bbi_ekran_recovery.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_alert_recovery_after_20_gun_done), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_add_kunye_alert_recovery_after_30_gun_done)})
        Me.bbi_ekran_recovery.Name = "bbi_ekran_recovery"
        '
        'bbi_alert_recovery_after_20_gun_done
        '
        Me.bbi_alert_recovery_after_20_gun_done.Caption = "Alerti (20) Günü Geri Getir"
        Me.bbi_alert_recovery_after_20_gun_done.Id = 24
        Me.bbi_alert_recovery_after_20_gun_done.Name = "bbi_alert_recovery_after_20_gun_done"
        '
        'bbi_add_kunye_alert_recovery_after_30_gun_done
        '
        Me.bbi_add_kunye_alert_recovery_after_30_gun_done.Caption = "Kunye Ekle E Sonrası (30 Gun)"
        Me.bbi_add_kunye_alert_recovery_after_30_gun_done.Id = 25
        Me.bbi_add_kunye_alert_recovery_after_30_gun_done.Name = "bbi_add_kunye_alert_recovery_after_30_gun_done"
        '
        'RepositoryItemCheckEdit1
        '
        Me.RepositoryItemCheckEdit1.BindableChecked = True
        Me.RepositoryItemCheckEdit1.Caption = "Kunye Dogrulugu"
        Me.RepositoryItemCheckEdit1.Checked = True
        Me.RepositoryItemCheckEdit1.Id = 22
        Me.RepositoryItemCheckEdit1.Name = "RepositoryItemCheckEdit1"
        '
        'Bar2
        '
        Me.Bar2.BarName = "Status Bar"
        Me.Bar2.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar2.DockCol = 0
        Me.Bar2.DockRow = 0
        Me.Bar2.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar2.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_label_recovery_info_bg_texts), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_refresh_info), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_check_edit_info_donen_fatura), New DevExpress.XtraBars.LinkPersistInfo(Me.EditValueItem, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_add_flan)})
        Me.Bar2.OptionsBar.AllowQuickCustomization = False
        Me.Bar2.OptionsBar.DrawDragBorder = False
        Me.Bar2.OptionsBar.UseWholeRow = True
        Me.Bar2.Text = "Status Bar"
        '
        'bbi_label_recovery_info_bg_texts
        '
        Me.bbi_label_recovery_info_bg_texts.Alignment = DevExpress.XtraBars.BarItemLinkAlignment.Left
        Me.bbi_label_recovery_info_bg_texts.Id = 9
        Me.bbi_label_recovery_info_bg_texts.ImageOptions.Image = ImageResources.GetBitmap49()
        Me.bbi_label_recovery_info_bg_texts.Name = "bbi_label_recovery_info_bg_texts"
        Me.bbi_label_recovery_info_bg_texts.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_refresh_info
        '
        Me.bbi_btn_refresh_info.Caption = "Not Defterini Yeniden Sırala"
        Me.bbi_btn_refresh_info.Id = 6
        Me.bbi_btn_refresh_info.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.bbi_btn_refresh_info.Name = "bbi_btn_refresh_info"
        Me.bbi_btn_refresh_info.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_lookupedit_info_all_kalite_kontrol_sinifi
        '
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi.Caption = "Tüm Kalite Kontrol Sınıfı"
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi.Edit = Me.RepositoryItemComboBox1
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi.EditWidth = 170
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi.Id = 17
        Me.bbi_lookupedit_info_all_kalite_kontrol_sinifi.Name = "bbi_lookupedit_info_all_kalite_kontrol_sinifi"
        '
        'RepositoryItemComboBox1
        '
        Me.RepositoryItemComboBox1.AllowDropDownWhenReadOnly = DevExpress.Utils.DefaultBoolean.[True]
        Me.RepositoryItemComboBox1.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.RepositoryItemComboBox1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemComboBox1.Name = "RepositoryItemComboBox1"
        Me.RepositoryItemComboBox1.ValidateOnEnterKey = True
        '
        'bbi_check_edit_info_donen_fatura
        '
        Me.bbi_check_edit_info_donen_fatura.Caption = "Sadece İade"
        Me.bbi_check_edit_info_donen_fatura.Id = 18
        Me.bbi_check_edit_info_donen_fatura.ImageOptions.Image = ImageResources.BitmapResource038()
        Me.bbi_check_edit_info_donen_fatura.Name = "bbi_check_edit_info_donen_fatura"
        Me.bbi_check_edit_info_donen_fatura.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'EditValueItem
        '
        Me.EditValueItem.Caption = "Export"
        Me.EditValueItem.Edit = Me.TextEditor
        Me.EditValueItem.EditValue = "\\Tumleri Başla"
        Me.EditValueItem.Id = 33
        Me.EditValueItem.Name = "bbi_btn_export_for_sort"
        Me.EditValueItem.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.Caption
        '
        'TextEditor
        '
        Me.TextEditor.Appearance.Options.UseTextOptions = True
        Me.TextEditor.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TextEditor.AutoHeight = False
        Me.TextEditor.Name = "RepositoryItemTextEdit1"
        '
        'bbi_add_flan
        '
        Me.bbi_add_flan.Caption = "Pencere Paylaş"
        Me.bbi_add_flan.Id = 32
        Me.bbi_add_flan.ImageOptions.Image = ImageResources.GetBitmap095()
        Me.bbi_add_flan.Name = "bbi_add_flan"
        Me.bbi_add_flan.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'Bar1
        '
        Me.Bar1.BarName = "Custom 3"
        Me.Bar1.DockCol = 0
        Me.Bar1.DockRow = 1
        Me.Bar1.DockStyle = DevExpress.XtraBars.BarDockStyle.Top
        Me.Bar1.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_recovery_events), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_stok_sifir), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_check_edit_show_all_trendyol, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_select_load_backup_event, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_check_edit_show_all_pttavm), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_select_kab_stok_recovery), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_check_edit_show_all_hepsiburada), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_select_barkod_duzelt, True), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_event_fly), New DevExpress.XtraBars.LinkPersistInfo(Me.BarCheckItem2)})
        Me.Bar1.Text = "Custom 3"
        '
        'bbi_recovery_events
        '
        Me.bbi_recovery_events.Caption = "Events"
        Me.bbi_recovery_events.Id = 28
        Me.bbi_recovery_events.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.bbi_recovery_events.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_open_event_notepad), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_recovery_kab_checks), New DevExpress.XtraBars.LinkPersistInfo(Me.bbi_btn_sonduzenleme)})
        Me.bbi_recovery_events.Name = "bbi_recovery_events"
        Me.bbi_recovery_events.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_open_event_notepad
        '
        Me.bbi_btn_open_event_notepad.Caption = "Not Defteri Aç"
        Me.bbi_btn_open_event_notepad.Id = 29
        Me.bbi_btn_open_event_notepad.ImageOptions.Image = ImageResources.GetBitmap303()
        Me.bbi_btn_open_event_notepad.Name = "bbi_btn_open_event_notepad"
        Me.bbi_btn_open_event_notepad.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_recovery_kab_checks
        '
        Me.bbi_btn_recovery_kab_checks.Caption = "Kab Checklerini Oto. Kontrol Et"
        Me.bbi_btn_recovery_kab_checks.Id = 30
        Me.bbi_btn_recovery_kab_checks.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.bbi_btn_recovery_kab_checks.Name = "bbi_btn_recovery_kab_checks"
        Me.bbi_btn_recovery_kab_checks.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_sonduzenleme
        '
        Me.bbi_btn_sonduzenleme.Caption = "Son Düzenleme"
        Me.bbi_btn_sonduzenleme.Id = 31
        Me.bbi_btn_sonduzenleme.ImageOptions.Image = ImageResources.BitmapResource008()
        Me.bbi_btn_sonduzenleme.Name = "bbi_btn_sonduzenleme"
        Me.bbi_btn_sonduzenleme.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_stok_sifir
        '
        Me.bbi_btn_stok_sifir.Caption = "Stok Sıfır"
        Me.bbi_btn_stok_sifir.Id = 7
        Me.bbi_btn_stok_sifir.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.bbi_btn_stok_sifir.Name = "bbi_btn_stok_sifir"
        Me.bbi_btn_stok_sifir.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_check_edit_show_all_trendyol
        '
        Me.bbi_check_edit_show_all_trendyol.BindableChecked = True
        Me.bbi_check_edit_show_all_trendyol.Caption = "Tümü"
        Me.bbi_check_edit_show_all_trendyol.Checked = True
        Me.bbi_check_edit_show_all_trendyol.Id = 21
        Me.bbi_check_edit_show_all_trendyol.ImageOptions.Image = ImageResources.GetBitmap021()
        Me.bbi_check_edit_show_all_trendyol.Name = "bbi_check_edit_show_all_trendyol"
        Me.bbi_check_edit_show_all_trendyol.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_select_load_backup_event
        '
        Me.bbi_btn_select_load_backup_event.AllowRightClickInMenu = False
        Me.bbi_btn_select_load_backup_event.Caption = "Yedek Pencere Yükle"
        Me.bbi_btn_select_load_backup_event.Id = 5
        Me.bbi_btn_select_load_backup_event.ImageOptions.Image = ImageResources.BitmapResource058()
        Me.bbi_btn_select_load_backup_event.Name = "bbi_btn_select_load_backup_event"
        Me.bbi_btn_select_load_backup_event.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_check_edit_show_all_pttavm
        '
        Me.bbi_check_edit_show_all_pttavm.Caption = "PttAvm"
        Me.bbi_check_edit_show_all_pttavm.Id = 8
        Me.bbi_check_edit_show_all_pttavm.ImageOptions.Image = ImageResources.BitmapResource068()
        Me.bbi_check_edit_show_all_pttavm.Name = "bbi_check_edit_show_all_pttavm"
        Me.bbi_check_edit_show_all_pttavm.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_select_kab_stok_recovery
        '
        Me.bbi_btn_select_kab_stok_recovery.Caption = "Kab Stok Kurtarma"
        Me.bbi_btn_select_kab_stok_recovery.Id = 16
        Me.bbi_btn_select_kab_stok_recovery.ImageOptions.Image = ImageResources.BitmapResource074()
        Me.bbi_btn_select_kab_stok_recovery.Name = "bbi_btn_select_kab_stok_recovery"
        Me.bbi_btn_select_kab_stok_recovery.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_check_edit_show_all_hepsiburada
        '
        Me.bbi_check_edit_show_all_hepsiburada.Caption = "Hepsiburada"
        Me.bbi_check_edit_show_all_hepsiburada.Id = 14
        Me.bbi_check_edit_show_all_hepsiburada.ImageOptions.Image = ImageResources.BitmapResource032()
        Me.bbi_check_edit_show_all_hepsiburada.Name = "bbi_check_edit_show_all_hepsiburada"
        Me.bbi_check_edit_show_all_hepsiburada.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_select_barkod_duzelt
        '
        Me.bbi_btn_select_barkod_duzelt.Caption = "Ekran Kurtarma"
        Me.bbi_btn_select_barkod_duzelt.Id = 12
        Me.bbi_btn_select_barkod_duzelt.ImageOptions.Image = ImageResources.GetBitmap0682()
        Me.bbi_btn_select_barkod_duzelt.Name = "bbi_btn_select_barkod_duzelt"
        Me.bbi_btn_select_barkod_duzelt.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'bbi_btn_event_fly
        '
        Me.bbi_btn_event_fly.Caption = "Gizle"
        Me.bbi_btn_event_fly.Id = 26
        Me.bbi_btn_event_fly.ImageOptions.Image = ImageResources.GetBitmap0702()
        Me.bbi_btn_event_fly.Name = "bbi_btn_event_fly"
        Me.bbi_btn_event_fly.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarCheckItem2
        '
        Me.BarCheckItem2.Caption = CallerVerifier.GetString2(-1143579198)
        Me.BarCheckItem2.Id = 27
        Me.BarCheckItem2.ImageOptions.Image = ImageResources.GetBitmap0062()
        Me.BarCheckItem2.Name = CallerVerifier.GetString2(-1143579223)
        Me.BarCheckItem2.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'BarDockControl1
        '
        Me.BarDockControl1.CausesValidation = False
        Me.BarDockControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.BarDockControl1.Location = New System.Drawing.Point(0, 0)
        Me.BarDockControl1.Manager = Me.BarManager1
        Me.BarDockControl1.Size = New System.Drawing.Size(1007, 53)
        '
        'BarDockControl2
        '
        Me.BarDockControl2.CausesValidation = False
        Me.BarDockControl2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BarDockControl2.Location = New System.Drawing.Point(0, 583)
        Me.BarDockControl2.Manager = Me.BarManager1
        Me.BarDockControl2.Size = New System.Drawing.Size(1007, 26)
        '
        'BarDockControl3
        '
        Me.BarDockControl3.CausesValidation = False
        Me.BarDockControl3.Dock = System.Windows.Forms.DockStyle.Left
        Me.BarDockControl3.Location = New System.Drawing.Point(0, 53)
        Me.BarDockControl3.Manager = Me.BarManager1
        Me.BarDockControl3.Size = New System.Drawing.Size(0, 530)
        '
        'BarDockControl4
        '
        Me.BarDockControl4.CausesValidation = False
        Me.BarDockControl4.Dock = System.Windows.Forms.DockStyle.Right
        Me.BarDockControl4.Location = New System.Drawing.Point(1007, 53)
        Me.BarDockControl4.Manager = Me.BarManager1
        Me.BarDockControl4.Size = New System.Drawing.Size(0, 530)
        '
        'BarCheckItem1
        '
        Me.BarCheckItem1.Caption = CallerVerifier.GetString2(-1144201643)
        Me.BarCheckItem1.Id = 1
        Me.BarCheckItem1.Name = CallerVerifier.GetString2(-1144201694)
        '
        'grid_control_notepad_events
        '
        Me.grid_control_notepad_events.ContextMenuStrip = Me.ContextMenuStrip1
        Me.grid_control_notepad_events.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grid_control_notepad_events.EmbeddedNavigator.Buttons.Append.Visible = False
        Me.grid_control_notepad_events.EmbeddedNavigator.Buttons.CancelEdit.Visible = False
        Me.grid_control_notepad_events.EmbeddedNavigator.Buttons.Edit.Visible = False
        Me.grid_control_notepad_events.EmbeddedNavigator.Buttons.EndEdit.Visible = False
        Me.grid_control_notepad_events.EmbeddedNavigator.Buttons.Remove.Visible = False
        Me.grid_control_notepad_events.Location = New System.Drawing.Point(0, 0)
        Me.grid_control_notepad_events.MainView = Me.GridView_notepad_events
        Me.grid_control_notepad_events.Name = "grid_control_notepad_events"
        Me.grid_control_notepad_events.Size = New System.Drawing.Size(1007, 530)
        Me.grid_control_notepad_events.TabIndex = 4
        Me.grid_control_notepad_events.UseEmbeddedNavigator = True
        Me.grid_control_notepad_events.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView_notepad_events})
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DüzenleToolStripMenuItem, Me.ToolStripMenuItem_new, Me.ToolStripMenuItem_preview, Me.ToolStripSeparator1, Me.ToolStripMenuItem_send_to_trash, Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt, Me.ToolStripSeparator2, Me.PaylaşToolStripMenuItem, Me.AktarToolStripMenuItem, Me.ToolStripMenuItem_last_edit, Me.ToolStripSeparator12, Me.YenileToolStripMenuItem, Me.ToolStripMenuItem_scanned, Me.ReorootToolStripMenuItem, Me.ToolStripSeparator13, Me.TümünüSeçToolStripMenuItem, Me.KaysetToolStripMenuItem, Me.ToolStripSeparator14, Me.ToolStripMenuItem_clear_events, Me.ToolStripSeparator15, Me.ŞablonAlertsToolStripMenuItem, Me.DeliverxToolStripMenuItem, Me.ToolStripMenuItem_paylas_show_delivery_cards})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(279, 414)
        '
        'DüzenleToolStripMenuItem
        '
        Me.DüzenleToolStripMenuItem.Image = ImageResources.GetBitmap303()
        Me.DüzenleToolStripMenuItem.Name = "DüzenleToolStripMenuItem"
        Me.DüzenleToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.DüzenleToolStripMenuItem.Text = "Not Defteri Aç"
        '
        'ToolStripMenuItem_new
        '
        Me.ToolStripMenuItem_new.Image = ImageResources.BitmapResource024()
        Me.ToolStripMenuItem_new.Name = "ToolStripMenuItem_new"
        Me.ToolStripMenuItem_new.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_new.Text = "Kab Checklerini Oto. Kontrol Et"
        '
        'ToolStripMenuItem_preview
        '
        Me.ToolStripMenuItem_preview.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_preview.Name = "ToolStripMenuItem_preview"
        Me.ToolStripMenuItem_preview.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_preview.Text = "Ön İzle"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(275, 6)
        '
        'ToolStripMenuItem_send_to_trash
        '
        Me.ToolStripMenuItem_send_to_trash.Image = ImageResources.GetBitmap085()
        Me.ToolStripMenuItem_send_to_trash.Name = "ToolStripMenuItem_send_to_trash"
        Me.ToolStripMenuItem_send_to_trash.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_send_to_trash.Text = "Sil"
        '
        'ToolStripMenuItem_open_kdvsiz_stok_name_duzelt
        '
        Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt.Image = ImageResources.GetBitmap091()
        Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt.Name = "ToolStripMenuItem_open_kdvsiz_stok_name_duzelt"
        Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_open_kdvsiz_stok_name_duzelt.Text = "Kdvsiz Stok Adı Düzelt"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(275, 6)
        '
        'PaylaşToolStripMenuItem
        '
        Me.PaylaşToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_paylas_pencere_event_detail, Me.ToolStripSeparator3, Me.ToolStripMenuItem_paylas_mail_event_detail, Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail, Me.ToolStripSeparator4, Me.ToolStripMenuItem_events_donen_fatura_alert, Me.ToolStripMenuItem_events_kab_check_alert, Me.ToolStripSeparator5, Me.ToolStripMenuItem_paylas_siparis_request_alert, Me.ToolStripMenuItem_paylas_flan_sendto_pallet})
        Me.PaylaşToolStripMenuItem.Image = ImageResources.GetBitmap410()
        Me.PaylaşToolStripMenuItem.Name = "PaylaşToolStripMenuItem"
        Me.PaylaşToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.PaylaşToolStripMenuItem.Text = "Events"
        '
        'ToolStripMenuItem_paylas_pencere_event_detail
        '
        Me.ToolStripMenuItem_paylas_pencere_event_detail.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_paylas_pencere_event_detail.Name = "ToolStripMenuItem_paylas_pencere_event_detail"
        Me.ToolStripMenuItem_paylas_pencere_event_detail.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_pencere_event_detail.Text = "Pencere"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_paylas_mail_event_detail
        '
        Me.ToolStripMenuItem_paylas_mail_event_detail.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_paylas_mail_event_detail.Name = "ToolStripMenuItem_paylas_mail_event_detail"
        Me.ToolStripMenuItem_paylas_mail_event_detail.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_mail_event_detail.Text = "Mail (-) Pencere"
        '
        'ToolStripMenuItem_paylas_whatsapp_web_event_detail
        '
        Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail.Image = ImageResources.BitmapResource040()
        Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail.Name = "ToolStripMenuItem_paylas_whatsapp_web_event_detail"
        Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_whatsapp_web_event_detail.Text = "Whatsapp (-) Pencere"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_events_donen_fatura_alert
        '
        Me.ToolStripMenuItem_events_donen_fatura_alert.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_events_donen_fatura_alert.Name = CallerVerifier.GetString2(-1142657250)
        Me.ToolStripMenuItem_events_donen_fatura_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_events_donen_fatura_alert.Text = "İade Alert (-) Pencere"
        '
        'ToolStripMenuItem_events_kab_check_alert
        '
        Me.ToolStripMenuItem_events_kab_check_alert.Image = ImageResources.BitmapResource040()
        Me.ToolStripMenuItem_events_kab_check_alert.Name = CallerVerifier.GetString2(-1142656861)
        Me.ToolStripMenuItem_events_kab_check_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_events_kab_check_alert.Text = "Kab Check (-) Pencere"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = CallerVerifier.GetString2(-1142656910)
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_paylas_siparis_request_alert
        '
        Me.ToolStripMenuItem_paylas_siparis_request_alert.Image = ImageResources.GetBitmap1123()
        Me.ToolStripMenuItem_paylas_siparis_request_alert.Name = "ToolStripMenuItem_paylas_siparis_request_alert"
        Me.ToolStripMenuItem_paylas_siparis_request_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_siparis_request_alert.Text = "Sipariş Request (+)"
        '
        'ToolStripMenuItem_paylas_flan_sendto_pallet
        '
        Me.ToolStripMenuItem_paylas_flan_sendto_pallet.Image = ImageResources.GetBitmap0142()
        Me.ToolStripMenuItem_paylas_flan_sendto_pallet.Name = "ToolStripMenuItem_paylas_flan_sendto_pallet"
        Me.ToolStripMenuItem_paylas_flan_sendto_pallet.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_flan_sendto_pallet.Text = "Alert's To Pallet(+)"
        '
        'AktarToolStripMenuItem
        '
        Me.AktarToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_aktar_bilgileri_kopyala, Me.ToolStripMenuItem_aktar_excel, Me.ToolStripMenuItem_aktar_dosya_bulutu, Me.ToolStripSeparator6, Me.FotoğraflarToolStripMenuItem, Me.ToolStripMenuItem_event_photos_anadolu, Me.ToolStripSeparator7, Me.MenuItemGek, Me.MenuItemGel, Me.ToolStripMenuItem_aktar_8, Me.ToolStripMenuItem_aktar_9, Me.ToolStripSeparator8, Me.MenuItemGem, Me.ToolStripMenuItem_aktar_11, Me.ToolStripMenuItem_aktar_12, Me.ToolStripMenuItem_aktar_13})
        Me.AktarToolStripMenuItem.Image = ImageResources.GetBitmap1164()
        Me.AktarToolStripMenuItem.Name = "AktarToolStripMenuItem"
        Me.AktarToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.AktarToolStripMenuItem.Text = "Aktar"
        '
        'ToolStripMenuItem_aktar_bilgileri_kopyala
        '
        Me.ToolStripMenuItem_aktar_bilgileri_kopyala.Name = "ToolStripMenuItem_aktar_bilgileri_kopyala"
        Me.ToolStripMenuItem_aktar_bilgileri_kopyala.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_bilgileri_kopyala.Text = "Bilgileri Kopyala"
        '
        'ToolStripMenuItem_aktar_excel
        '
        Me.ToolStripMenuItem_aktar_excel.Name = "ToolStripMenuItem_aktar_excel"
        Me.ToolStripMenuItem_aktar_excel.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_excel.Text = "Excel"
        '
        'ToolStripMenuItem_aktar_dosya_bulutu
        '
        Me.ToolStripMenuItem_aktar_dosya_bulutu.Name = "ToolStripMenuItem_aktar_dosya_bulutu"
        Me.ToolStripMenuItem_aktar_dosya_bulutu.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_dosya_bulutu.Text = "Dosya Bulutuna Yedekle"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(314, 6)
        '
        'FotoğraflarToolStripMenuItem
        '
        Me.FotoğraflarToolStripMenuItem.Image = ImageResources.GetBitmap116()
        Me.FotoğraflarToolStripMenuItem.Name = "FotoğraflarToolStripMenuItem"
        Me.FotoğraflarToolStripMenuItem.Size = New System.Drawing.Size(317, 22)
        Me.FotoğraflarToolStripMenuItem.Text = "Fotoğraflar"
        '
        'ToolStripMenuItem_event_photos_anadolu
        '
        Me.ToolStripMenuItem_event_photos_anadolu.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_event_photos_anadolu.Name = "ToolStripMenuItem_event_photos_anadolu"
        Me.ToolStripMenuItem_event_photos_anadolu.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_event_photos_anadolu.Text = "Yerleşim ve Gönderim"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(314, 6)
        '
        'MenuItemGek
        '
        Me.MenuItemGek.Image = ImageResources.GetBitmap116()
        Me.MenuItemGek.Name = CallerVerifier.GetString2(-1142656109)
        Me.MenuItemGek.Size = New System.Drawing.Size(317, 22)
        Me.MenuItemGek.Text = CallerVerifier.GetString2(-1143381363)
        '
        'MenuItemGel
        '
        Me.MenuItemGel.Image = ImageResources.GetBitmap114()
        Me.MenuItemGel.Name = CallerVerifier.GetString2(-1142656248)
        Me.MenuItemGel.Size = New System.Drawing.Size(317, 22)
        Me.MenuItemGel.Text = CallerVerifier.GetString2(-1143381410)
        '
        'ToolStripMenuItem_aktar_8
        '
        Me.ToolStripMenuItem_aktar_8.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_aktar_8.Name = CallerVerifier.GetString2(-1142655813)
        Me.ToolStripMenuItem_aktar_8.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_8.Text = CallerVerifier.GetString2(-1143381011)
        '
        'ToolStripMenuItem_aktar_9
        '
        Me.ToolStripMenuItem_aktar_9.Image = ImageResources.BitmapResource040()
        Me.ToolStripMenuItem_aktar_9.Name = CallerVerifier.GetString2(-1142655916)
        Me.ToolStripMenuItem_aktar_9.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_9.Text = CallerVerifier.GetString2(-1143381070)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(314, 6)
        '
        'MenuItemGem
        '
        Me.MenuItemGem.Image = ImageResources.GetBitmap116()
        Me.MenuItemGem.Name = CallerVerifier.GetString2(-1142655547)
        Me.MenuItemGem.Size = New System.Drawing.Size(317, 22)
        Me.MenuItemGem.Text = CallerVerifier.GetString2(-1143381177)
        '
        'ToolStripMenuItem_aktar_11
        '
        Me.ToolStripMenuItem_aktar_11.Image = ImageResources.GetBitmap114()
        Me.ToolStripMenuItem_aktar_11.Name = CallerVerifier.GetString2(-1142655618)
        Me.ToolStripMenuItem_aktar_11.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_11.Text = CallerVerifier.GetString2(-1143381218)
        '
        'ToolStripMenuItem_aktar_12
        '
        Me.ToolStripMenuItem_aktar_12.Image = ImageResources.GetBitmap38()
        Me.ToolStripMenuItem_aktar_12.Name = CallerVerifier.GetString2(-1142655723)
        Me.ToolStripMenuItem_aktar_12.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_12.Text = CallerVerifier.GetString2(-1143380821)
        '
        'ToolStripMenuItem_aktar_13
        '
        Me.ToolStripMenuItem_aktar_13.Image = ImageResources.BitmapResource040()
        Me.ToolStripMenuItem_aktar_13.Name = CallerVerifier.GetString2(-1142655358)
        Me.ToolStripMenuItem_aktar_13.Size = New System.Drawing.Size(317, 22)
        Me.ToolStripMenuItem_aktar_13.Text = CallerVerifier.GetString2(-1143380890)
        '
        'ToolStripMenuItem_last_edit
        '
        Me.ToolStripMenuItem_last_edit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem_last_edit_pencere, Me.ToolStripSeparator9, Me.ToolStripMenuItem_last_edit_note, Me.ToolStripMenuItem_paylas_pencere_withdashes, Me.ToolStripMenuItem_paylas_whatsapp_web, Me.ToolStripSeparator10, Me.ToolStripMenuItem_last_edit_alert, Me.ToolStripMenuItem_paylas_donen_fatura_alert, Me.ToolStripMenuItem_paylas_kab_check_alert, Me.ToolStripSeparator11, Me.ToolStripMenuItem_last_edit_dosya_bulutu})
        Me.ToolStripMenuItem_last_edit.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_last_edit.Name = CallerVerifier.GetString2(-1142655425)
        Me.ToolStripMenuItem_last_edit.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_last_edit.Text = "Son Düzenleme"
        '
        'ToolStripMenuItem_last_edit_pencere
        '
        Me.ToolStripMenuItem_last_edit_pencere.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_last_edit_pencere.Name = CallerVerifier.GetString2(-1142655004)
        Me.ToolStripMenuItem_last_edit_pencere.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_last_edit_pencere.Text = "Pencere"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_last_edit_note
        '
        Me.ToolStripMenuItem_last_edit_note.Image = ImageResources.GetBitmap203()
        Me.ToolStripMenuItem_last_edit_note.Name = CallerVerifier.GetString2(-1142655127)
        Me.ToolStripMenuItem_last_edit_note.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_last_edit_note.Text = CallerVerifier.GetString2(-1144287360)
        '
        'ToolStripMenuItem_paylas_pencere_withdashes
        '
        Me.ToolStripMenuItem_paylas_pencere_withdashes.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_paylas_pencere_withdashes.Name = "ToolStripMenuItem_paylas_pencere_withdashes"
        Me.ToolStripMenuItem_paylas_pencere_withdashes.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_pencere_withdashes.Text = "Mail (-) Pencere"
        '
        'ToolStripMenuItem_paylas_whatsapp_web
        '
        Me.ToolStripMenuItem_paylas_whatsapp_web.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_paylas_whatsapp_web.Name = "ToolStripMenuItem_paylas_whatsapp_web"
        Me.ToolStripMenuItem_paylas_whatsapp_web.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_whatsapp_web.Text = "Whatsapp (-) Pencere"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = CallerVerifier.GetString2(-1142654820)
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_last_edit_alert
        '
        Me.ToolStripMenuItem_last_edit_alert.Image = ImageResources.GetBitmap203()
        Me.ToolStripMenuItem_last_edit_alert.Name = CallerVerifier.GetString2(-1142654854)
        Me.ToolStripMenuItem_last_edit_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_last_edit_alert.Text = CallerVerifier.GetString2(-1144287409)
        '
        'ToolStripMenuItem_paylas_donen_fatura_alert
        '
        Me.ToolStripMenuItem_paylas_donen_fatura_alert.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_paylas_donen_fatura_alert.Name = "ToolStripMenuItem_paylas_donen_fatura_alert"
        Me.ToolStripMenuItem_paylas_donen_fatura_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_donen_fatura_alert.Text = "İade Alert (-) Pencere"
        '
        'ToolStripMenuItem_paylas_kab_check_alert
        '
        Me.ToolStripMenuItem_paylas_kab_check_alert.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_paylas_kab_check_alert.Name = "ToolStripMenuItem_paylas_kab_check_alert"
        Me.ToolStripMenuItem_paylas_kab_check_alert.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_paylas_kab_check_alert.Text = "Kab Check (-) Pencere"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = CallerVerifier.GetString2(-1142654569)
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(234, 6)
        '
        'ToolStripMenuItem_last_edit_dosya_bulutu
        '
        Me.ToolStripMenuItem_last_edit_dosya_bulutu.Image = ImageResources.BitmapResource008()
        Me.ToolStripMenuItem_last_edit_dosya_bulutu.Name = CallerVerifier.GetString2(-1142654596)
        Me.ToolStripMenuItem_last_edit_dosya_bulutu.Size = New System.Drawing.Size(237, 22)
        Me.ToolStripMenuItem_last_edit_dosya_bulutu.Text = "Dosya Bulutuna Yedekle"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = CallerVerifier.GetString2(-1142654661)
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(275, 6)
        '
        'YenileToolStripMenuItem
        '
        Me.YenileToolStripMenuItem.Image = ImageResources.LoadBitmap058()
        Me.YenileToolStripMenuItem.Name = "YenileToolStripMenuItem"
        Me.YenileToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.YenileToolStripMenuItem.Text = "Not Defterini Yeniden Sırala"
        '
        'ToolStripMenuItem_scanned
        '
        Me.ToolStripMenuItem_scanned.Image = ImageResources.LoadBitmap049()
        Me.ToolStripMenuItem_scanned.Name = "ToolStripMenuItem_scanned"
        Me.ToolStripMenuItem_scanned.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_scanned.Text = "Okutuldu"
        '
        'ReorootToolStripMenuItem
        '
        Me.ReorootToolStripMenuItem.Image = ImageResources.LoadBitmap028()
        Me.ReorootToolStripMenuItem.Name = "ReorootToolStripMenuItem"
        Me.ReorootToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ReorootToolStripMenuItem.Text = "Moda Kaldır"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = CallerVerifier.GetString2(-1142653942)
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(275, 6)
        '
        'TümünüSeçToolStripMenuItem
        '
        Me.TümünüSeçToolStripMenuItem.Image = ImageResources.BitmapResource032()
        Me.TümünüSeçToolStripMenuItem.Name = "TümünüSeçToolStripMenuItem"
        Me.TümünüSeçToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.TümünüSeçToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.TümünüSeçToolStripMenuItem.Text = "Tümünü Seç"
        '
        'KaysetToolStripMenuItem
        '
        Me.KaysetToolStripMenuItem.Image = ImageResources.GetBitmap1174()
        Me.KaysetToolStripMenuItem.Name = "KaysetToolStripMenuItem"
        Me.KaysetToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.KaysetToolStripMenuItem.Text = "Kaydet"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = CallerVerifier.GetString2(-1142653626)
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(275, 6)
        '
        'ToolStripMenuItem_clear_events
        '
        Me.ToolStripMenuItem_clear_events.Image = ImageResources.GetBitmap1155()
        Me.ToolStripMenuItem_clear_events.Name = "ToolStripMenuItem_clear_events"
        Me.ToolStripMenuItem_clear_events.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_clear_events.Text = "Temizle"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = CallerVerifier.GetString2(-1142653283)
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(275, 6)
        '
        'ŞablonAlertsToolStripMenuItem
        '
        Me.ŞablonAlertsToolStripMenuItem.Image = ImageResources.GetBitmap410()
        Me.ŞablonAlertsToolStripMenuItem.Name = "ŞablonAlertsToolStripMenuItem"
        Me.ŞablonAlertsToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.ŞablonAlertsToolStripMenuItem.Text = "Website"
        '
        'DeliverxToolStripMenuItem
        '
        Me.DeliverxToolStripMenuItem.Image = ImageResources.GetBitmap992()
        Me.DeliverxToolStripMenuItem.Name = "DeliverxToolStripMenuItem"
        Me.DeliverxToolStripMenuItem.Size = New System.Drawing.Size(278, 22)
        Me.DeliverxToolStripMenuItem.Text = "Deliverx"
        '
        'ToolStripMenuItem_paylas_show_delivery_cards
        '
        Me.ToolStripMenuItem_paylas_show_delivery_cards.Image = ImageResources.GetBitmap203()
        Me.ToolStripMenuItem_paylas_show_delivery_cards.Name = "ToolStripMenuItem_paylas_show_delivery_cards"
        Me.ToolStripMenuItem_paylas_show_delivery_cards.Size = New System.Drawing.Size(278, 22)
        Me.ToolStripMenuItem_paylas_show_delivery_cards.Text = "Göster"
        '
        'GridView_notepad_events
        '
        Me.GridView_notepad_events.Appearance.HeaderPanel.Options.UseTextOptions = True
        Me.GridView_notepad_events.Appearance.HeaderPanel.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.GridView_notepad_events.ColumnPanelRowHeight = 50
        Me.GridView_notepad_events.GridControl = Me.grid_control_notepad_events
        Me.GridView_notepad_events.HorzScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Always
        Me.GridView_notepad_events.IndicatorWidth = 45
        Me.GridView_notepad_events.Name = "GridView_notepad_events"
        Me.GridView_notepad_events.OptionsBehavior.AllowIncrementalSearch = True
        Me.GridView_notepad_events.OptionsBehavior.Editable = False
        Me.GridView_notepad_events.OptionsBehavior.ReadOnly = True
        Me.GridView_notepad_events.OptionsCustomization.AllowRowSizing = True
        Me.GridView_notepad_events.OptionsFind.AlwaysVisible = True
        Me.GridView_notepad_events.OptionsFind.FindMode = DevExpress.XtraEditors.FindMode.Always
        Me.GridView_notepad_events.OptionsMenu.EnableGroupRowMenu = True
        Me.GridView_notepad_events.OptionsMenu.ShowConditionalFormattingItem = True
        Me.GridView_notepad_events.OptionsMenu.ShowFooterItem = True
        Me.GridView_notepad_events.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.GridView_notepad_events.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView_notepad_events.OptionsSelection.MultiSelect = True
        Me.GridView_notepad_events.OptionsView.ColumnAutoWidth = False
        Me.GridView_notepad_events.OptionsView.EnableAppearanceEvenRow = True
        Me.GridView_notepad_events.OptionsView.EnableAppearanceOddRow = True
        Me.GridView_notepad_events.OptionsView.RowAutoHeight = True
        Me.GridView_notepad_events.OptionsView.ShowAutoFilterRow = True
        '
        'BarSubItem1
        '
        Me.BarSubItem1.Caption = "Stok Sıfır"
        Me.BarSubItem1.Id = 7
        Me.BarSubItem1.ImageOptions.Image = ImageResources.GetBitmap083()
        Me.BarSubItem1.Name = "BarSubItem1"
        Me.BarSubItem1.PaintStyle = DevExpress.XtraBars.BarItemPaintStyle.CaptionGlyph
        '
        'GridSplitContainer
        '
        Me.GridSplitContainer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridSplitContainer.Grid = Me.grid_control_notepad_events
        Me.GridSplitContainer.Location = New System.Drawing.Point(0, 53)
        Me.GridSplitContainer.Name = "SplitGridControl_notepad_events"
        Me.GridSplitContainer.Panel1.Controls.Add(Me.grid_control_notepad_events)
        Me.GridSplitContainer.Size = New System.Drawing.Size(1007, 530)
        Me.GridSplitContainer.TabIndex = 9
        '
        'BarGridForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1007, 609)
        Me.Controls.Add(Me.GridSplitContainer)
        Me.Controls.Add(Me.BarDockControl3)
        Me.Controls.Add(Me.BarDockControl4)
        Me.Controls.Add(Me.BarDockControl2)
        Me.Controls.Add(Me.BarDockControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("bp.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "BarGridForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Uretim Takip"
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemComboBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEditor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grid_control_notepad_events, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.GridView_notepad_events, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridSplitContainer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GridSplitContainer.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        ' Bar items that the code of the other pieces uses and no designer piece creates, on the main
        ' menu bar, each check item starting the handler that reads it.
        Me.ctvMultiSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.barPage3FindControl = New DevExpress.XtraBars.BarCheckItem()
        Me.barViewGroupbyBox = New DevExpress.XtraBars.BarCheckItem()
        Me.barViewFilterBar = New DevExpress.XtraBars.BarCheckItem()
        Me.barPage3MultiSelect = New DevExpress.XtraBars.BarCheckItem()
        Me.barPage3AutoWidth = New DevExpress.XtraBars.BarCheckItem()
        Me.barPage3ShowFooter = New DevExpress.XtraBars.BarCheckItem()
        Me.viewOptionItem1 = New DevExpress.XtraBars.BarCheckItem()
        Me.viewOptionItem2 = New DevExpress.XtraBars.BarCheckItem()
        Me.BarItem17 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarItem19 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarItem20 = New DevExpress.XtraBars.BarButtonItem()
        Me.BarItem21 = New DevExpress.XtraBars.BarButtonItem()
        Me.comboBarEditItem = New DevExpress.XtraBars.BarEditItem()
        Me.comboBarEditItem.Edit = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        AddHandler Me.barPage3FindControl.CheckedChanged, AddressOf ToggleFindPanel
        AddHandler Me.barViewGroupbyBox.CheckedChanged, AddressOf ToggleGroupPanel
        AddHandler Me.barViewFilterBar.CheckedChanged, AddressOf ToggleAutoFilterRow
        AddHandler Me.ctvMultiSelect.CheckedChanged, AddressOf ToggleMultiSelectMode
        AddHandler Me.barPage3MultiSelect.CheckedChanged, AddressOf ToggleMultiSelect
        AddHandler Me.barPage3AutoWidth.CheckedChanged, AddressOf ToggleColumnAutoWidth
        AddHandler Me.barPage3ShowFooter.CheckedChanged, AddressOf ToggleFooter
        Me.MainMenuBar.ItemLinks.AddRange(New DevExpress.XtraBars.BarItem() {Me.ctvMultiSelect, Me.barPage3FindControl, Me.barViewGroupbyBox, Me.barViewFilterBar,
            Me.barPage3MultiSelect, Me.barPage3AutoWidth, Me.barPage3ShowFooter, Me.viewOptionItem1, Me.viewOptionItem2, Me.BarItem17, Me.BarItem19, Me.BarItem20,
            Me.BarItem21, Me.comboBarEditItem})
    End Sub

End Class
