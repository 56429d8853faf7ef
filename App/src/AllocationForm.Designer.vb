<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllocationForm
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
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AllocationForm))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.FourceGridBarangBlanjaGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HiddenCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.MasihDalamPengembanganCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.CodeTextLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StartTime = New DevExpress.XtraEditors.TimeEdit()
        Me.DatePicker = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpenButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridLookUpEditKodeSatuan = New DevExpress.XtraEditors.SearchLookUpEdit()
        Me.AccountGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AccountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CodeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PeriodLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.PeriodLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RunButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LogCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ValidationLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FourceGridBarangBlanjaGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FourceGridBarangBlanjaGroupControl.SuspendLayout()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HiddenCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MasihDalamPengembanganCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartTime.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePicker.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DatePicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEditKodeSatuan.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FourceGridBarangBlanjaGroupControl
        '
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.TitleLabel)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.NumberEdit)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.HiddenCheck)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.MasihDalamPengembanganCheckEdit)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.CodeTextLabel)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.DetailButton)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.StartTime)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.DatePicker)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.DateLabel)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.OpenButton)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.GridLookUpEditKodeSatuan)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.AccountLabel)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.AccountButton)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.CodeLookUp)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.LabelControl3)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.CaptionLabel)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.TypeLookUp)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.PeriodLookUp)
        Me.FourceGridBarangBlanjaGroupControl.Controls.Add(Me.PeriodLabel)
        Me.FourceGridBarangBlanjaGroupControl.Location = New System.Drawing.Point(3, 2)
        Me.FourceGridBarangBlanjaGroupControl.Name = "FourceGridBarangBlanjaGroupControl"
        Me.FourceGridBarangBlanjaGroupControl.Size = New System.Drawing.Size(436, 208)
        Me.FourceGridBarangBlanjaGroupControl.TabIndex = 332
        Me.FourceGridBarangBlanjaGroupControl.Text = "Force Grid Barang Blanja"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(285, 29)
        Me.TitleLabel.Name = "LabelControl6"
        Me.TitleLabel.Size = New System.Drawing.Size(45, 13)
        Me.TitleLabel.TabIndex = 344
        Me.TitleLabel.Text = "Kode TR"
        '
        'NumberEdit
        '
        Me.NumberEdit.EditValue = "BBM"
        Me.NumberEdit.Location = New System.Drawing.Point(338, 26)
        Me.NumberEdit.Name = "KodeTextEdit"
        Me.NumberEdit.Properties.Mask.BeepOnError = True
        Me.NumberEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.NumberEdit.Properties.MaskSettings.Set("mask", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.NumberEdit.Properties.MaskSettings.Set("MaskManagerSignature", "allowLong|allowNegative|isLong")
        Me.NumberEdit.Properties.MaxLength = 19
        Me.NumberEdit.Size = New System.Drawing.Size(89, 20)
        Me.NumberEdit.TabIndex = 2
        '
        'HiddenCheck
        '
        Me.HiddenCheck.Location = New System.Drawing.Point(125, 180)
        Me.HiddenCheck.Name = "BukaGridBarangBlanjaCheckEdit"
        Me.HiddenCheck.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.HiddenCheck.Properties.Appearance.Options.UseFont = True
        Me.HiddenCheck.Properties.Caption = "Buka Grid Barang Blanja"
        Me.HiddenCheck.Size = New System.Drawing.Size(127, 20)
        ToolTipTitleItem1.Text = "Buka Grid"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Membuka barang blanja biar jumlah transaksi nya di update"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.HiddenCheck.SuperTip = SuperToolTip1
        Me.HiddenCheck.TabIndex = 343
        Me.HiddenCheck.Visible = False
        '
        'MasihDalamPengembanganCheckEdit
        '
        Me.MasihDalamPengembanganCheckEdit.Location = New System.Drawing.Point(125, 155)
        Me.MasihDalamPengembanganCheckEdit.Name = "MasihDalamPengembanganCheckEdit"
        Me.MasihDalamPengembanganCheckEdit.Properties.Caption = "Beri Comment Pada FBS"
        Me.MasihDalamPengembanganCheckEdit.Size = New System.Drawing.Size(302, 20)
        ToolTipTitleItem2.Text = "Comment"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = resources.GetString("ToolTipItem2.Text")
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.MasihDalamPengembanganCheckEdit.SuperTip = SuperToolTip2
        Me.MasihDalamPengembanganCheckEdit.TabIndex = 342
        '
        'CodeTextLabel
        '
        Me.CodeTextLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.CodeTextLabel.Appearance.Options.UseForeColor = True
        Me.CodeTextLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeTextLabel.Location = New System.Drawing.Point(291, 106)
        Me.CodeTextLabel.Name = "LabelControl5"
        Me.CodeTextLabel.Size = New System.Drawing.Size(0, 13)
        Me.CodeTextLabel.TabIndex = 341
        '
        'DetailButton
        '
        Me.DetailButton.ImageOptions.Image = CType(resources.GetObject("SimpleButton1.ImageOptions.Image"), System.Drawing.Image)
        Me.DetailButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.DetailButton.Location = New System.Drawing.Point(376, 77)
        Me.DetailButton.Name = "SimpleButton1"
        Me.DetailButton.Size = New System.Drawing.Size(25, 20)
        Me.DetailButton.TabIndex = 337
        Me.DetailButton.TabStop = False
        Me.DetailButton.Text = "SimpleButton1"
        Me.DetailButton.ToolTip = "Klik utk langsung memulai berbelanja ke rekanan yang dipilih"
        '
        'StartTime
        '
        Me.StartTime.EditValue = New Date(2012, 7, 24, 0, 0, 0, 0)
        Me.StartTime.Location = New System.Drawing.Point(218, 25)
        Me.StartTime.Name = "JamTimeEdit"
        Me.StartTime.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.StartTime.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartTime.Properties.Mask.EditMask = "HH:mm:ss"
        Me.StartTime.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartTime.Size = New System.Drawing.Size(51, 20)
        Me.StartTime.TabIndex = 336
        '
        'DatePicker
        '
        Me.DatePicker.EditValue = Nothing
        Me.DatePicker.Location = New System.Drawing.Point(127, 25)
        Me.DatePicker.Name = "TanggalDateEdit"
        Me.DatePicker.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DatePicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DatePicker.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DatePicker.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.DatePicker.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DatePicker.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.DatePicker.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DatePicker.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.DatePicker.Properties.ShowWeekNumbers = True
        Me.DatePicker.Size = New System.Drawing.Size(85, 20)
        Me.DatePicker.TabIndex = 1
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(9, 28)
        Me.DateLabel.Name = "LabelControl2"
        Me.DateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DateLabel.TabIndex = 334
        Me.DateLabel.Text = "Tgl/Jam TR"
        '
        'OpenButton
        '
        Me.OpenButton.ImageOptions.Image = CType(resources.GetObject("ButtonTambahBarang.ImageOptions.Image"), System.Drawing.Image)
        Me.OpenButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.OpenButton.Location = New System.Drawing.Point(404, 51)
        Me.OpenButton.Name = "ButtonTambahBarang"
        Me.OpenButton.Size = New System.Drawing.Size(25, 20)
        Me.OpenButton.TabIndex = 333
        Me.OpenButton.TabStop = False
        Me.OpenButton.Text = "SimpleButton1"
        Me.OpenButton.ToolTip = "Klik utk langsung memulai berbelanja ke rekanan yang dipilih"
        '
        'GridLookUpEditKodeSatuan
        '
        Me.GridLookUpEditKodeSatuan.EditValue = ""
        Me.GridLookUpEditKodeSatuan.Location = New System.Drawing.Point(127, 51)
        Me.GridLookUpEditKodeSatuan.Name = "GridLookUpEditKodeSatuan"
        Me.GridLookUpEditKodeSatuan.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.GridLookUpEditKodeSatuan.Properties.NullText = ""
        Me.GridLookUpEditKodeSatuan.Properties.PopupView = Me.AccountGridView
        Me.GridLookUpEditKodeSatuan.Size = New System.Drawing.Size(248, 20)
        Me.GridLookUpEditKodeSatuan.TabIndex = 3
        '
        'AccountGridView
        '
        Me.AccountGridView.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.AccountGridView.Name = "GridView1"
        Me.AccountGridView.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.AccountGridView.OptionsView.ShowGroupPanel = False
        '
        'AccountLabel
        '
        Me.AccountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AccountLabel.Appearance.Options.UseFont = True
        Me.AccountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AccountLabel.Location = New System.Drawing.Point(9, 54)
        Me.AccountLabel.Name = "LabelControl1"
        Me.AccountLabel.Size = New System.Drawing.Size(76, 13)
        Me.AccountLabel.TabIndex = 330
        Me.AccountLabel.Text = "Nama Rekanan"
        '
        'AccountButton
        '
        Me.AccountButton.ImageOptions.Image = CType(resources.GetObject("ButtonTambahCustomer.ImageOptions.Image"), System.Drawing.Image)
        Me.AccountButton.Location = New System.Drawing.Point(376, 51)
        Me.AccountButton.Name = "ButtonTambahCustomer"
        Me.AccountButton.Size = New System.Drawing.Size(26, 20)
        Me.AccountButton.TabIndex = 332
        Me.AccountButton.TabStop = False
        Me.AccountButton.ToolTip = "Klik utk langsung memulai berbelanja ke rekanan yang dipilih"
        '
        'CodeLookUp
        '
        Me.CodeLookUp.Location = New System.Drawing.Point(127, 77)
        Me.CodeLookUp.Name = "GridLookUpEditCustomer"
        Me.CodeLookUp.Properties.BestFitRowCount = 100
        Me.CodeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CodeLookUp.Properties.DropDownRows = 10
        Me.CodeLookUp.Properties.NullText = ""
        Me.CodeLookUp.Properties.ValidateOnEnterKey = True
        Me.CodeLookUp.Size = New System.Drawing.Size(248, 20)
        Me.CodeLookUp.TabIndex = 4
        '
        'LabelControl3
        '
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl3.Location = New System.Drawing.Point(9, 106)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(103, 13)
        Me.LabelControl3.TabIndex = 101
        Me.LabelControl3.Text = "No. DO / No. Faktur"
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CaptionLabel.Appearance.ForeColor = System.Drawing.Color.Black
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.Appearance.Options.UseForeColor = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel.Location = New System.Drawing.Point(9, 132)
        Me.CaptionLabel.Name = "ButtonTambahDepartemen"
        Me.CaptionLabel.Size = New System.Drawing.Size(50, 13)
        Me.CaptionLabel.TabIndex = 328
        Me.CaptionLabel.Text = "Unit Kerja"
        '
        'TypeLookUp
        '
        Me.TypeLookUp.Location = New System.Drawing.Point(127, 103)
        Me.TypeLookUp.Name = "GridLookUpEditUnit"
        Me.TypeLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TypeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookUp.Properties.MaxLength = 12
        Me.TypeLookUp.Properties.NullText = ""
        Me.TypeLookUp.Size = New System.Drawing.Size(158, 20)
        Me.TypeLookUp.TabIndex = 5
        '
        'PeriodLookUp
        '
        Me.PeriodLookUp.Location = New System.Drawing.Point(127, 129)
        Me.PeriodLookUp.Name = "GridLookUpEditDepartemen"
        Me.PeriodLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PeriodLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PeriodLookUp.Properties.MaxLength = 12
        Me.PeriodLookUp.Properties.NullText = ""
        Me.PeriodLookUp.Size = New System.Drawing.Size(158, 20)
        Me.PeriodLookUp.TabIndex = 6
        '
        'PeriodLabel
        '
        Me.PeriodLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PeriodLabel.Appearance.Options.UseFont = True
        Me.PeriodLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PeriodLabel.Location = New System.Drawing.Point(9, 80)
        Me.PeriodLabel.Name = "LabelControl4"
        Me.PeriodLabel.Size = New System.Drawing.Size(112, 13)
        Me.PeriodLabel.TabIndex = 327
        Me.PeriodLabel.Text = "Departemen Tujuan"
        '
        'RunButton
        '
        Me.RunButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RunButton.Appearance.Options.UseFont = True
        Me.RunButton.ImageOptions.Image = ImageResources.LoadBitmap095()
        Me.RunButton.Location = New System.Drawing.Point(288, 216)
        Me.RunButton.Name = "ButtonProcess"
        Me.RunButton.Size = New System.Drawing.Size(146, 36)
        Me.RunButton.TabIndex = 333
        Me.RunButton.Text = "PROSES"
        '
        'LogCheck
        '
        Me.LogCheck.EditValue = True
        Me.LogCheck.Location = New System.Drawing.Point(12, 224)
        Me.LogCheck.Name = "CheckEditOPC"
        Me.LogCheck.Properties.Caption = "Tambahkan Ke OPC Pembelian"
        Me.LogCheck.Size = New System.Drawing.Size(149, 20)
        ToolTipTitleItem3.Text = "Konfirmasi"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "OPC Pembelian adalah orderan barang yang dikonfirmasikan saat penerimaan barang " &
    "nya"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.LogCheck.SuperTip = SuperToolTip3
        Me.LogCheck.TabIndex = 334
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 259)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(429, 25)
        Me.ProgressBar.TabIndex = 335
        '
        'ValidationLabel
        '
        Me.ValidationLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValidationLabel.Appearance.Options.UseForeColor = True
        Me.ValidationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValidationLabel.Location = New System.Drawing.Point(12, 156)
        Me.ValidationLabel.Name = "LabelControlProses"
        Me.ValidationLabel.Size = New System.Drawing.Size(0, 13)
        Me.ValidationLabel.TabIndex = 336
        '
        'AllocationForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 291)
        Me.Controls.Add(Me.ValidationLabel)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.LogCheck)
        Me.Controls.Add(Me.RunButton)
        Me.Controls.Add(Me.FourceGridBarangBlanjaGroupControl)
        Me.MaximizeBox = False
        Me.Name = "AllocationForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Penjualan Langsung"
        CType(Me.FourceGridBarangBlanjaGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FourceGridBarangBlanjaGroupControl.ResumeLayout(False)
        Me.FourceGridBarangBlanjaGroupControl.PerformLayout()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HiddenCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MasihDalamPengembanganCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartTime.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePicker.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DatePicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEditKodeSatuan.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents FourceGridBarangBlanjaGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartTime As DevExpress.XtraEditors.TimeEdit
    Friend WithEvents DatePicker As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridLookUpEditKodeSatuan As DevExpress.XtraEditors.SearchLookUpEdit
    Friend WithEvents AccountGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents AccountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AccountButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CodeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PeriodLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PeriodLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RunButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LogCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ValidationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeTextLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HiddenCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents MasihDalamPengembanganCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NumberEdit As DevExpress.XtraEditors.TextEdit
End Class
