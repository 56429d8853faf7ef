<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchPostingForm2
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
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem1 = New DevExpress.Utils.ToolTipItem()
        SuperToolTip2 = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        ToolTipItem2 = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchPostingForm2))
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.TabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.cmd_tambah_relasi = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd_cetak = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd_hapus_relasi = New DevExpress.XtraEditors.SimpleButton()
        Me.txt_kode = New DevExpress.XtraEditors.LabelControl()
        Me.txt_counter = New DevExpress.XtraEditors.TextEdit()
        Me.lbl_counter = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl6 = New DevExpress.XtraEditors.LabelControl()
        Me.lookgudang = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBarControl1 = New DevExpress.XtraEditors.ProgressBarControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.LabelControl27 = New DevExpress.XtraEditors.LabelControl()
        Me.Cmd_intgritas = New DevExpress.XtraEditors.SimpleButton()
        Me.Cmd_cek_harga = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd_tambah_pph22_oleh = New DevExpress.XtraEditors.SimpleButton()
        Me.Label4 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_baki_pph22 = New DevExpress.XtraEditors.TextEdit()
        Me.Label5 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_akumulasi_ppn = New DevExpress.XtraEditors.TextEdit()
        Me.Label9 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_tarif_ppn = New DevExpress.XtraEditors.TextEdit()
        Me.Label8 = New DevExpress.XtraEditors.LabelControl()
        Me.txt_baki_ppn = New DevExpress.XtraEditors.TextEdit()
        Me.LookjmlSatuan2 = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl14 = New DevExpress.XtraEditors.LabelControl()
        Me.infoitem = New DevExpress.XtraEditors.LabelControl()
        Me.Cmb_Cari_Pembelian_BahanBaku = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView3 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.satuanstrip = New DevExpress.XtraEditors.LabelControl()
        Me.lookpengeluaran = New DevExpress.XtraEditors.MemoEdit()
        Me.refnumeric = New DevExpress.XtraEditors.TextEdit()
        Me.itmnumeric = New DevExpress.XtraEditors.LabelControl()
        Me.Chk_Aktif = New DevExpress.XtraEditors.CheckEdit()
        Me.Cmb_Cari_Suplier = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.Label7 = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEdit1 = New DevExpress.XtraEditors.TimeEdit()
        Me.DateEdit1 = New DevExpress.XtraEditors.DateEdit()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl()
        Me.cbo_customer_oleh = New DevExpress.XtraEditors.LookUpEdit()
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.cmd_tambah = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.txt_counter.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookgudang.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.txt_baki_pph22.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_akumulasi_ppn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_tarif_ppn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt_baki_ppn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookjmlSatuan2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cmb_Cari_Pembelian_BahanBaku.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lookpengeluaran.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.refnumeric.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chk_Aktif.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cmb_Cari_Suplier.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cbo_customer_oleh.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabPage = Me.TabPage1
        Me.TabControl1.Size = New System.Drawing.Size(595, 526)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.TabPage1})
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmd_tambah_relasi)
        Me.TabPage1.Controls.Add(Me.cmd_cetak)
        Me.TabPage1.Controls.Add(Me.cmd_hapus_relasi)
        Me.TabPage1.Controls.Add(Me.txt_kode)
        Me.TabPage1.Controls.Add(Me.txt_counter)
        Me.TabPage1.Controls.Add(Me.lbl_counter)
        Me.TabPage1.Controls.Add(Me.LabelControl6)
        Me.TabPage1.Controls.Add(Me.lookgudang)
        Me.TabPage1.Controls.Add(Me.LabelControl3)
        Me.TabPage1.Controls.Add(Me.ProgressBarControl1)
        Me.TabPage1.Controls.Add(Me.GroupControl1)
        Me.TabPage1.Controls.Add(Me.cmd_tambah)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(593, 501)
        Me.TabPage1.Text = "Perkiraan Hutang Penjualan"
        '
        'cmd_tambah_relasi
        '
        Me.cmd_tambah_relasi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_tambah_relasi.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmd_tambah_relasi.Appearance.Options.UseFont = True
        Me.cmd_tambah_relasi.ImageOptions.Image = CType(ImageResources.GetBitmap092(), System.Drawing.Image)
        Me.cmd_tambah_relasi.Location = New System.Drawing.Point(309, 434)
        Me.cmd_tambah_relasi.Name = "cmd_tambah_relasi"
        Me.cmd_tambah_relasi.Size = New System.Drawing.Size(120, 30)
        Me.cmd_tambah_relasi.TabIndex = 523
        Me.cmd_tambah_relasi.Text = "Entry Relasi"
        '
        'cmd_cetak
        '
        Me.cmd_cetak.ImageOptions.Image = CType(ImageResources.GetBitmap42(), System.Drawing.Image)
        Me.cmd_cetak.Location = New System.Drawing.Point(146, 4)
        Me.cmd_cetak.Name = "cmd_cetak"
        Me.cmd_cetak.Size = New System.Drawing.Size(359, 24)
        Me.cmd_cetak.TabIndex = 522
        Me.cmd_cetak.TabStop = False
        Me.cmd_cetak.Text = "Buka Kode Transaksi"
        Me.cmd_cetak.ToolTip = "Open Data Piutang Berdasarkan Kode transaksi"
        '
        'cmd_hapus_relasi
        '
        Me.cmd_hapus_relasi.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.cmd_hapus_relasi.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmd_hapus_relasi.Location = New System.Drawing.Point(480, 34)
        Me.cmd_hapus_relasi.Name = "cmd_hapus_relasi"
        Me.cmd_hapus_relasi.Size = New System.Drawing.Size(25, 20)
        Me.cmd_hapus_relasi.TabIndex = 521
        Me.cmd_hapus_relasi.TabStop = False
        Me.cmd_hapus_relasi.Text = "cmd_tambah_pph22_oleh"
        Me.cmd_hapus_relasi.ToolTip = "Hapus Kode Pembelian BB"
        '
        'txt_kode
        '
        Me.txt_kode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_kode.Appearance.ForeColor = System.Drawing.Color.Red
        Me.txt_kode.Appearance.Options.UseForeColor = True
        Me.txt_kode.Location = New System.Drawing.Point(4, 453)
        Me.txt_kode.Name = "txt_kode"
        Me.txt_kode.Size = New System.Drawing.Size(4, 13)
        Me.txt_kode.TabIndex = 520
        Me.txt_kode.Text = "0"
        '
        'txt_counter
        '
        Me.txt_counter.EditValue = CallerVerifier.GetString2(-1144099316)
        Me.txt_counter.Location = New System.Drawing.Point(145, 431)
        Me.txt_counter.Name = "txt_counter"
        Me.txt_counter.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.txt_counter.Properties.Appearance.Options.UseForeColor = True
        Me.txt_counter.Properties.Appearance.Options.UseTextOptions = True
        Me.txt_counter.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.txt_counter.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.txt_counter.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144344607), GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.txt_counter.Properties.MaskSettings.Set(CallerVerifier.GetString2(-1144058925), CallerVerifier.GetString2(-1144227077))
        Me.txt_counter.Properties.ReadOnly = True
        Me.txt_counter.Properties.ValidateOnEnterKey = True
        Me.txt_counter.Size = New System.Drawing.Size(54, 20)
        Me.txt_counter.TabIndex = 519
        Me.txt_counter.TabStop = False
        '
        'lbl_counter
        '
        Me.lbl_counter.Location = New System.Drawing.Point(7, 434)
        Me.lbl_counter.Name = "lbl_counter"
        Me.lbl_counter.Size = New System.Drawing.Size(104, 13)
        Me.lbl_counter.TabIndex = 518
        Me.lbl_counter.Text = CallerVerifier.GetString2(-1142527718)
        '
        'LabelControl6
        '
        Me.LabelControl6.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl6.Appearance.Options.UseFont = True
        Me.LabelControl6.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl6.Location = New System.Drawing.Point(13, 34)
        Me.LabelControl6.Name = "LabelControl6"
        Me.LabelControl6.Size = New System.Drawing.Size(43, 13)
        Me.LabelControl6.TabIndex = 515
        Me.LabelControl6.Text = "Gudang"
        '
        'lookgudang
        '
        Me.lookgudang.Location = New System.Drawing.Point(145, 34)
        Me.lookgudang.Name = "lookgudang"
        Me.lookgudang.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.lookgudang.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lookgudang.Properties.MaxLength = 12
        Me.lookgudang.Properties.NullText = ""
        Me.lookgudang.Size = New System.Drawing.Size(334, 20)
        Me.lookgudang.TabIndex = 3
        '
        'LabelControl3
        '
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl3.Appearance.Options.UseFont = True
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(13, 10)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(48, 13)
        Me.LabelControl3.TabIndex = 514
        Me.LabelControl3.Text = "Kode PJ."
        '
        'ProgressBarControl1
        '
        Me.ProgressBarControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarControl1.Location = New System.Drawing.Point(3, 470)
        Me.ProgressBarControl1.Name = "ProgressBarControl1"
        Me.ProgressBarControl1.Properties.ShowTitle = True
        Me.ProgressBarControl1.Properties.Step = 1
        Me.ProgressBarControl1.Size = New System.Drawing.Size(582, 25)
        Me.ProgressBarControl1.TabIndex = 513
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.LabelControl27)
        Me.GroupControl1.Controls.Add(Me.Cmd_intgritas)
        Me.GroupControl1.Controls.Add(Me.Cmd_cek_harga)
        Me.GroupControl1.Controls.Add(Me.cmd_tambah_pph22_oleh)
        Me.GroupControl1.Controls.Add(Me.Label4)
        Me.GroupControl1.Controls.Add(Me.txt_baki_pph22)
        Me.GroupControl1.Controls.Add(Me.Label5)
        Me.GroupControl1.Controls.Add(Me.txt_akumulasi_ppn)
        Me.GroupControl1.Controls.Add(Me.Label9)
        Me.GroupControl1.Controls.Add(Me.txt_tarif_ppn)
        Me.GroupControl1.Controls.Add(Me.Label8)
        Me.GroupControl1.Controls.Add(Me.txt_baki_ppn)
        Me.GroupControl1.Controls.Add(Me.LookjmlSatuan2)
        Me.GroupControl1.Controls.Add(Me.LabelControl14)
        Me.GroupControl1.Controls.Add(Me.infoitem)
        Me.GroupControl1.Controls.Add(Me.Cmb_Cari_Pembelian_BahanBaku)
        Me.GroupControl1.Controls.Add(Me.satuanstrip)
        Me.GroupControl1.Controls.Add(Me.lookpengeluaran)
        Me.GroupControl1.Controls.Add(Me.refnumeric)
        Me.GroupControl1.Controls.Add(Me.itmnumeric)
        Me.GroupControl1.Controls.Add(Me.Chk_Aktif)
        Me.GroupControl1.Controls.Add(Me.Cmb_Cari_Suplier)
        Me.GroupControl1.Controls.Add(Me.Label7)
        Me.GroupControl1.Controls.Add(Me.TimeEdit1)
        Me.GroupControl1.Controls.Add(Me.DateEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.LookUpEdit1)
        Me.GroupControl1.Controls.Add(Me.LabelControl5)
        Me.GroupControl1.Controls.Add(Me.LabelControl10)
        Me.GroupControl1.Controls.Add(Me.cbo_customer_oleh)
        Me.GroupControl1.Controls.Add(Me.LookUpEdit2)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Location = New System.Drawing.Point(4, 60)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(581, 365)
        Me.GroupControl1.TabIndex = 335
        Me.GroupControl1.Text = "Relasi Piutang Penjualan"
        '
        'LabelControl27
        '
        Me.LabelControl27.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.LabelControl27.Appearance.Options.UseForeColor = True
        Me.LabelControl27.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl27.Location = New System.Drawing.Point(523, 110)
        Me.LabelControl27.Name = "LabelControl27"
        Me.LabelControl27.Size = New System.Drawing.Size(38, 13)
        Me.LabelControl27.TabIndex = 538
        Me.LabelControl27.Text = "Rp / Pcs"
        '
        'Cmd_intgritas
        '
        Me.Cmd_intgritas.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.Cmd_intgritas.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Cmd_intgritas.Location = New System.Drawing.Point(427, 51)
        Me.Cmd_intgritas.Name = "Cmd_intgritas"
        Me.Cmd_intgritas.Size = New System.Drawing.Size(25, 20)
        Me.Cmd_intgritas.TabIndex = 537
        Me.Cmd_intgritas.TabStop = False
        Me.Cmd_intgritas.Text = "Cmd_intgritas"
        '
        'Cmd_cek_harga
        '
        Me.Cmd_cek_harga.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.Cmd_cek_harga.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.Cmd_cek_harga.Location = New System.Drawing.Point(427, 207)
        Me.Cmd_cek_harga.Name = "Cmd_cek_harga"
        Me.Cmd_cek_harga.Size = New System.Drawing.Size(25, 20)
        Me.Cmd_cek_harga.TabIndex = 536
        Me.Cmd_cek_harga.TabStop = False
        Me.Cmd_cek_harga.Text = "Cmd_cek_harga"
        Me.Cmd_cek_harga.ToolTip = "Hapus Kode Pembelian BB"
        '
        'cmd_tambah_pph22_oleh
        '
        Me.cmd_tambah_pph22_oleh.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.cmd_tambah_pph22_oleh.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.cmd_tambah_pph22_oleh.Location = New System.Drawing.Point(427, 129)
        Me.cmd_tambah_pph22_oleh.Name = "cmd_tambah_pph22_oleh"
        Me.cmd_tambah_pph22_oleh.Size = New System.Drawing.Size(25, 20)
        Me.cmd_tambah_pph22_oleh.TabIndex = 535
        Me.cmd_tambah_pph22_oleh.TabStop = False
        Me.cmd_tambah_pph22_oleh.Text = "cmd_tambah_pph22_oleh"
        Me.cmd_tambah_pph22_oleh.ToolTip = "Hapus Kode Pembelian BB"
        '
        'Label4
        '
        Me.Label4.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label4.Appearance.Options.UseForeColor = True
        Me.Label4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label4.Location = New System.Drawing.Point(7, 236)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 534
        Me.Label4.Text = "BAKI PPH 22"
        '
        'txt_baki_pph22
        '
        Me.txt_baki_pph22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_baki_pph22.Location = New System.Drawing.Point(142, 233)
        Me.txt_baki_pph22.Name = "txt_baki_pph22"
        Me.txt_baki_pph22.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txt_baki_pph22.Size = New System.Drawing.Size(430, 20)
        Me.txt_baki_pph22.TabIndex = 22
        '
        'Label5
        '
        Me.Label5.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Appearance.Options.UseForeColor = True
        Me.Label5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label5.Location = New System.Drawing.Point(7, 158)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(61, 13)
        Me.Label5.TabIndex = 532
        Me.Label5.Text = "AKM PPN"
        '
        'txt_akumulasi_ppn
        '
        Me.txt_akumulasi_ppn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_akumulasi_ppn.Location = New System.Drawing.Point(142, 155)
        Me.txt_akumulasi_ppn.Name = "txt_akumulasi_ppn"
        Me.txt_akumulasi_ppn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txt_akumulasi_ppn.Size = New System.Drawing.Size(430, 20)
        Me.txt_akumulasi_ppn.TabIndex = 16
        '
        'Label9
        '
        Me.Label9.Appearance.ForeColor = System.Drawing.Color.Red
        Me.Label9.Appearance.Options.UseForeColor = True
        Me.Label9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label9.Location = New System.Drawing.Point(7, 262)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 530
        Me.Label9.Text = "PPROJ"
        '
        'txt_tarif_ppn
        '
        Me.txt_tarif_ppn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_tarif_ppn.Location = New System.Drawing.Point(142, 259)
        Me.txt_tarif_ppn.Name = "txt_tarif_ppn"
        Me.txt_tarif_ppn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txt_tarif_ppn.Size = New System.Drawing.Size(430, 20)
        Me.txt_tarif_ppn.TabIndex = 25
        '
        'Label8
        '
        Me.Label8.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Appearance.Options.UseForeColor = True
        Me.Label8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label8.Location = New System.Drawing.Point(7, 184)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 528
        Me.Label8.Text = "BAKI"
        '
        'txt_baki_ppn
        '
        Me.txt_baki_ppn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt_baki_ppn.Location = New System.Drawing.Point(142, 181)
        Me.txt_baki_ppn.Name = "txt_baki_ppn"
        Me.txt_baki_ppn.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txt_baki_ppn.Size = New System.Drawing.Size(430, 20)
        Me.txt_baki_ppn.TabIndex = 19
        '
        'LookjmlSatuan2
        '
        Me.LookjmlSatuan2.EditValue = "0"
        Me.LookjmlSatuan2.Location = New System.Drawing.Point(514, 207)
        Me.LookjmlSatuan2.Name = "LookjmlSatuan2"
        Me.LookjmlSatuan2.Properties.Appearance.Options.UseTextOptions = True
        Me.LookjmlSatuan2.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LookjmlSatuan2.Properties.Mask.EditMask = "n"
        Me.LookjmlSatuan2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.LookjmlSatuan2.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LookjmlSatuan2.Size = New System.Drawing.Size(59, 20)
        Me.LookjmlSatuan2.TabIndex = 23
        '
        'LabelControl14
        '
        Me.LabelControl14.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl14.Location = New System.Drawing.Point(468, 210)
        Me.LabelControl14.Name = "LabelControl14"
        Me.LabelControl14.Size = New System.Drawing.Size(34, 13)
        Me.LabelControl14.TabIndex = 526
        Me.LabelControl14.Text = "NOMOR"
        '
        'infoitem
        '
        Me.infoitem.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.infoitem.Location = New System.Drawing.Point(7, 287)
        Me.infoitem.Name = "infoitem"
        Me.infoitem.Size = New System.Drawing.Size(32, 13)
        Me.infoitem.TabIndex = 524
        Me.infoitem.Text = "ITEMS"
        '
        'Cmb_Cari_Pembelian_BahanBaku
        '
        Me.Cmb_Cari_Pembelian_BahanBaku.EditValue = ""
        Me.Cmb_Cari_Pembelian_BahanBaku.Location = New System.Drawing.Point(142, 207)
        Me.Cmb_Cari_Pembelian_BahanBaku.Name = "Cmb_Cari_Pembelian_BahanBaku"
        Me.Cmb_Cari_Pembelian_BahanBaku.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cmb_Cari_Pembelian_BahanBaku.Properties.NullText = ""
        Me.Cmb_Cari_Pembelian_BahanBaku.Properties.PopupView = Me.GridView3
        Me.Cmb_Cari_Pembelian_BahanBaku.Size = New System.Drawing.Size(283, 20)
        Me.Cmb_Cari_Pembelian_BahanBaku.TabIndex = 21
        '
        'GridView3
        '
        Me.GridView3.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView3.Name = "GridView3"
        Me.GridView3.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView3.OptionsView.ShowGroupPanel = False
        '
        'satuanstrip
        '
        Me.satuanstrip.Appearance.ForeColor = System.Drawing.Color.Red
        Me.satuanstrip.Appearance.Options.UseForeColor = True
        Me.satuanstrip.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.satuanstrip.Location = New System.Drawing.Point(7, 210)
        Me.satuanstrip.Name = "satuanstrip"
        Me.satuanstrip.Size = New System.Drawing.Size(90, 13)
        Me.satuanstrip.TabIndex = 522
        Me.satuanstrip.Text = "No. Kb. PENERIMAAN"
        '
        'lookpengeluaran
        '
        Me.lookpengeluaran.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lookpengeluaran.Location = New System.Drawing.Point(142, 285)
        Me.lookpengeluaran.Name = "lookpengeluaran"
        Me.lookpengeluaran.Size = New System.Drawing.Size(431, 66)
        Me.lookpengeluaran.TabIndex = 27
        '
        'refnumeric
        '
        Me.refnumeric.EditValue = "0"
        Me.refnumeric.Location = New System.Drawing.Point(513, 129)
        Me.refnumeric.Name = "refnumeric"
        Me.refnumeric.Properties.Appearance.Options.UseTextOptions = True
        Me.refnumeric.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.refnumeric.Properties.Mask.EditMask = "n"
        Me.refnumeric.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.refnumeric.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.refnumeric.Size = New System.Drawing.Size(59, 20)
        Me.refnumeric.TabIndex = 17
        '
        'itmnumeric
        '
        Me.itmnumeric.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.itmnumeric.Location = New System.Drawing.Point(467, 132)
        Me.itmnumeric.Name = "itmnumeric"
        Me.itmnumeric.Size = New System.Drawing.Size(34, 13)
        Me.itmnumeric.TabIndex = 519
        Me.itmnumeric.Text = "NUMERIC"
        '
        'Chk_Aktif
        '
        Me.Chk_Aktif.EditValue = True
        Me.Chk_Aktif.Location = New System.Drawing.Point(290, 104)
        Me.Chk_Aktif.Name = "Chk_Aktif"
        Me.Chk_Aktif.Properties.Caption = "Aktif"
        Me.Chk_Aktif.Size = New System.Drawing.Size(144, 20)
        ToolTipTitleItem1.Text = "Pencarian DATA Relasi"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Silakan Pilih Kode Relasi *)"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.Chk_Aktif.SuperTip = SuperToolTip1
        Me.Chk_Aktif.TabIndex = 21
        '
        'Cmb_Cari_Suplier
        '
        Me.Cmb_Cari_Suplier.EditValue = ""
        Me.Cmb_Cari_Suplier.Location = New System.Drawing.Point(142, 129)
        Me.Cmb_Cari_Suplier.Name = "Cmb_Cari_Suplier"
        Me.Cmb_Cari_Suplier.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.Cmb_Cari_Suplier.Properties.NullText = ""
        Me.Cmb_Cari_Suplier.Properties.PopupView = Me.GridView1
        Me.Cmb_Cari_Suplier.Size = New System.Drawing.Size(283, 20)
        Me.Cmb_Cari_Suplier.TabIndex = 15
        '
        'GridView1
        '
        Me.GridView1.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'Label7
        '
        Me.Label7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.Label7.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Appearance.Options.UseFont = True
        Me.Label7.Appearance.Options.UseForeColor = True
        Me.Label7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.Label7.Location = New System.Drawing.Point(7, 132)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(104, 13)
        Me.Label7.TabIndex = 337
        Me.Label7.Text = "Supplier/Custumer"
        '
        'TimeEdit1
        '
        Me.TimeEdit1.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.TimeEdit1.Location = New System.Drawing.Point(232, 25)
        Me.TimeEdit1.Name = "TimeEdit1"
        Me.TimeEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.TimeEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.TimeEdit1.Properties.Mask.EditMask = "HH:mm"
        Me.TimeEdit1.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TimeEdit1.Size = New System.Drawing.Size(51, 20)
        Me.TimeEdit1.TabIndex = 7
        '
        'DateEdit1
        '
        Me.DateEdit1.EditValue = Nothing
        Me.DateEdit1.Location = New System.Drawing.Point(142, 25)
        Me.DateEdit1.Name = "DateEdit1"
        Me.DateEdit1.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit1.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit1.Properties.DisplayFormat.FormatString = "d-MMM-yyyy"
        Me.DateEdit1.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.EditFormat.FormatString = "d-MMM-yyyy"
        Me.DateEdit1.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit1.Properties.Mask.EditMask = "d-MMM-yyyy"
        Me.DateEdit1.Properties.ShowWeekNumbers = True
        Me.DateEdit1.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit1.TabIndex = 5
        '
        'LabelControl4
        '
        Me.LabelControl4.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl4.Appearance.Options.UseFont = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl4.Location = New System.Drawing.Point(7, 28)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(66, 13)
        Me.LabelControl4.TabIndex = 334
        Me.LabelControl4.Text = "Tgl. Transaksi"
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.Location = New System.Drawing.Point(142, 51)
        Me.LookUpEdit1.Name = "LookUpEdit1"
        Me.LookUpEdit1.Properties.BestFitRowCount = 100
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.DropDownRows = 10
        Me.LookUpEdit1.Properties.NullText = ""
        Me.LookUpEdit1.Properties.ValidateOnEnterKey = True
        Me.LookUpEdit1.Size = New System.Drawing.Size(283, 20)
        Me.LookUpEdit1.TabIndex = 9
        '
        'LabelControl5
        '
        Me.LabelControl5.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl5.Appearance.Options.UseFont = True
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl5.Location = New System.Drawing.Point(7, 80)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(124, 13)
        Me.LabelControl5.TabIndex = 101
        Me.LabelControl5.Text = CallerVerifier.GetString2(-1143396549)
        '
        'LabelControl10
        '
        Me.LabelControl10.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl10.Appearance.ForeColor = System.Drawing.Color.Black
        Me.LabelControl10.Appearance.Options.UseFont = True
        Me.LabelControl10.Appearance.Options.UseForeColor = True
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl10.Location = New System.Drawing.Point(7, 106)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(50, 13)
        Me.LabelControl10.TabIndex = 328
        Me.LabelControl10.Text = "A/N Kode"
        '
        'cbo_customer_oleh
        '
        Me.cbo_customer_oleh.Location = New System.Drawing.Point(142, 77)
        Me.cbo_customer_oleh.Name = "cbo_customer_oleh"
        Me.cbo_customer_oleh.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.cbo_customer_oleh.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cbo_customer_oleh.Properties.MaxLength = 12
        Me.cbo_customer_oleh.Properties.NullText = ""
        Me.cbo_customer_oleh.Size = New System.Drawing.Size(142, 20)
        ToolTipTitleItem2.Text = "Pencarian DATA Relasi"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("CodeTooltip.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cbo_customer_oleh.SuperTip = SuperToolTip2
        Me.cbo_customer_oleh.TabIndex = 11
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.Location = New System.Drawing.Point(142, 103)
        Me.LookUpEdit2.Name = "LookUpEdit2"
        Me.LookUpEdit2.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.MaxLength = 12
        Me.LookUpEdit2.Properties.NullText = ""
        Me.LookUpEdit2.Size = New System.Drawing.Size(142, 20)
        Me.LookUpEdit2.TabIndex = 13
        '
        'LabelControl7
        '
        Me.LabelControl7.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl7.Appearance.Options.UseFont = True
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl7.Location = New System.Drawing.Point(7, 54)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(112, 13)
        Me.LabelControl7.TabIndex = 327
        Me.LabelControl7.Text = "Customer/Supplier By"
        '
        'cmd_tambah
        '
        Me.cmd_tambah.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmd_tambah.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.cmd_tambah.Appearance.Options.UseFont = True
        Me.cmd_tambah.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.cmd_tambah.Location = New System.Drawing.Point(450, 434)
        Me.cmd_tambah.Name = "cmd_tambah"
        Me.cmd_tambah.Size = New System.Drawing.Size(135, 30)
        Me.cmd_tambah.TabIndex = 25
        Me.cmd_tambah.Text = "Simpan"
        '
        'BatchPostingForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(595, 526)
        Me.Controls.Add(Me.TabControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("nd.IconOptions.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Name = "BatchPostingForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PIUTANG - Kartu Piutang Kepada Pelanggan ~ KOPERASI CONTOH"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.txt_counter.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookgudang.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBarControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.txt_baki_pph22.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_akumulasi_ppn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_tarif_ppn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt_baki_ppn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookjmlSatuan2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cmb_Cari_Pembelian_BahanBaku.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lookpengeluaran.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.refnumeric.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chk_Aktif.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cmb_Cari_Suplier.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cbo_customer_oleh.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabPage1 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TimeEdit1 As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DateEdit1 As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookUpEdit1 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbo_customer_oleh As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LookUpEdit2 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmd_tambah As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBarControl1 As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookgudang As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txt_kode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_counter As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lbl_counter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmb_Cari_Suplier As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents Label7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmd_hapus_relasi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Chk_Aktif As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents refnumeric As DevExpress.XtraEditors.TextEdit
    Friend WithEvents itmnumeric As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Cmb_Cari_Pembelian_BahanBaku As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents GridView3 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents satuanstrip As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lookpengeluaran As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents infoitem As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LookjmlSatuan2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_tarif_ppn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_baki_ppn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_baki_pph22 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Label5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txt_akumulasi_ppn As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Cmd_cek_harga As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd_tambah_pph22_oleh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents Cmd_intgritas As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd_cetak As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl27 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmd_tambah_relasi As DevExpress.XtraEditors.SimpleButton
End Class
