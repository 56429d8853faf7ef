Partial Public NotInheritable Class DataEditorForm
    Inherits DevExpress.XtraEditors.XtraForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem17 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem11 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem18 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem12 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem19 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem13 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataEditorForm))
        Dim SuperToolTip6 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem20 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem14 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem21 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem15 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem22 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem16 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.TabControl1 = New DevExpress.XtraTab.XtraTabControl()
        Me.xtraTabPage1 = New DevExpress.XtraTab.XtraTabPage()
        Me.templatePriceRate = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl44 = New DevExpress.XtraEditors.LabelControl()
        Me.templateTab = New DevExpress.XtraEditors.SimpleButton()
        Me.templateAddr = New DevExpress.XtraEditors.TextEdit()
        Me.templateLogoRedo = New DevExpress.XtraEditors.SimpleButton()
        Me.templateLogoSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.stockItemSellByExpire = New DevExpress.XtraEditors.CheckEdit()
        Me.templateMail = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl34 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl43 = New DevExpress.XtraEditors.LabelControl()
        Me.templateLogo = New DevExpress.XtraEditors.PictureEdit()
        Me.stockItemCycleCount = New DevExpress.XtraEditors.CheckEdit()
        Me.stockItemMandatorySerial = New DevExpress.XtraEditors.CheckEdit()
        Me.templateBank = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl7 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.templateTel = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl48 = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl()
        Me.ServiceFeeRate = New DevExpress.XtraEditors.SimpleButton()
        Me.templatePrice = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl11 = New DevExpress.XtraEditors.LabelControl()
        Me.latePaymentCharged = New DevExpress.XtraEditors.SimpleButton()
        Me.akedDaysChanged = New DevExpress.XtraEditors.TextEdit()
        Me.variableBankIncluded = New DevExpress.XtraEditors.TextEdit()
        Me.templateIncludeTaxVat = New DevExpress.XtraEditors.LabelControl()
        Me.templateTax = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl46 = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.variableTax = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl62 = New DevExpress.XtraEditors.PictureEdit()
        Me.VatAmount = New DevExpress.XtraEditors.SimpleButton()
        Me.validDays = New DevExpress.XtraEditors.ProgressBarControl()
        Me.TelephoneNumbertextEdit3 = New DevExpress.XtraEditors.TextEdit()
        Me.PanelControl1 = New DevExpress.XtraEditors.SimpleButton()
        Me.xtraTabPage2 = New DevExpress.XtraTab.XtraTabPage()
        Me.stockItemReturn = New DevExpress.XtraEditors.CheckEdit()
        Me.btnClearSelect = New DevExpress.XtraEditors.SimpleButton()
        Me.templateCondition = New DevExpress.XtraEditors.SimpleButton()
        Me.templateRemarkMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.LabelControl13 = New DevExpress.XtraEditors.LabelControl()
        Me.xtraTabPage5 = New DevExpress.XtraTab.XtraTabPage()
        Me.templateFooter = New DevExpress.XtraEditors.SimpleButton()
        Me.templatePayment = New DevExpress.XtraEditors.SimpleButton()
        Me.templateDelivery = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl16 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl15 = New DevExpress.XtraEditors.SimpleButton()
        Me.termDesc = New DevExpress.XtraEditors.MemoEdit()
        Me.xtraTabPage6 = New DevExpress.XtraTab.XtraTabPage()
        Me.taxInvoiceHeader = New DevExpress.XtraEditors.SimpleButton()
        Me.taxInvoiceFooter = New DevExpress.XtraEditors.LabelControl()
        Me.taxInvoiceCondition = New DevExpress.XtraEditors.SimpleButton()
        Me.taxInvoiceRemark = New DevExpress.XtraEditors.MemoEdit()
        Me.ctx = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.ItemBrowse = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.xtraTabPage1.SuspendLayout()
        CType(Me.templateAddr.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.stockItemSellByExpire.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateMail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateLogo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stockItemCycleCount.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.stockItemMandatorySerial.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateBank.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateTel.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templatePrice.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.akedDaysChanged.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.variableBankIncluded.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelControl46.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelControl62.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.validDays.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TelephoneNumbertextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtraTabPage2.SuspendLayout()
        CType(Me.stockItemReturn.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.templateRemarkMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtraTabPage5.SuspendLayout()
        CType(Me.termDesc.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.xtraTabPage6.SuspendLayout()
        CType(Me.taxInvoiceRemark.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctx.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 0)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedTabPage = Me.xtraTabPage1
        Me.TabControl1.Size = New System.Drawing.Size(658, 704)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.TabPages.AddRange(New DevExpress.XtraTab.XtraTabPage() {Me.xtraTabPage1, Me.xtraTabPage2, Me.xtraTabPage5, Me.xtraTabPage6})
        '
        'xtraTabPage1
        '
        Me.xtraTabPage1.Controls.Add(Me.templatePriceRate)
        Me.xtraTabPage1.Controls.Add(Me.LabelControl44)
        Me.xtraTabPage1.Controls.Add(Me.templateTab)
        Me.xtraTabPage1.Controls.Add(Me.templateAddr)
        Me.xtraTabPage1.Controls.Add(Me.templateLogoRedo)
        Me.xtraTabPage1.Controls.Add(Me.templateLogoSelect)
        Me.xtraTabPage1.Controls.Add(Me.LabelControl8)
        Me.xtraTabPage1.Controls.Add(Me.GroupControl1)
        Me.xtraTabPage1.Controls.Add(Me.validDays)
        Me.xtraTabPage1.Controls.Add(Me.TelephoneNumbertextEdit3)
        Me.xtraTabPage1.Controls.Add(Me.PanelControl1)
        Me.xtraTabPage1.ImageOptions.Image = ImageResources.GetBitmap32()
        Me.xtraTabPage1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtraTabPage1.Name = "xtraTabPage1"
        Me.xtraTabPage1.Size = New System.Drawing.Size(656, 674)
        Me.xtraTabPage1.Text = "เทมเพลท"
        '
        'templatePriceRate
        '
        Me.templatePriceRate.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templatePriceRate.Appearance.Options.UseFont = True
        Me.templatePriceRate.ImageOptions.Image = ImageResources.GetBitmap0462()
        Me.templatePriceRate.Location = New System.Drawing.Point(436, 599)
        Me.templatePriceRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templatePriceRate.Name = "templatePriceRate"
        Me.templatePriceRate.Size = New System.Drawing.Size(216, 59)
        Me.templatePriceRate.TabIndex = 627
        Me.templatePriceRate.Text = "คำนวณเรท"
        Me.templatePriceRate.ToolTipTitle = "ตารางราคา"
        '
        'LabelControl44
        '
        Me.LabelControl44.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl44.Location = New System.Drawing.Point(7, 22)
        Me.LabelControl44.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl44.Name = "LabelControl44"
        Me.LabelControl44.Size = New System.Drawing.Size(44, 16)
        Me.LabelControl44.TabIndex = 621
        Me.LabelControl44.Text = "โลโก้บริษัท"
        '
        'templateTab
        '
        Me.templateTab.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateTab.Appearance.Options.UseFont = True
        Me.templateTab.ImageOptions.Image = ImageResources.GetBitmap094()
        Me.templateTab.Location = New System.Drawing.Point(187, 599)
        Me.templateTab.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateTab.Name = "templateTab"
        Me.templateTab.Size = New System.Drawing.Size(243, 59)
        Me.templateTab.TabIndex = 626
        Me.templateTab.Text = "ตารางราคา"
        Me.templateTab.ToolTipTitle = "ตารางราคา"
        '
        'templateAddr
        '
        Me.templateAddr.Location = New System.Drawing.Point(72, 16)
        Me.templateAddr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateAddr.Name = "โลโก้บริษัท"
        Me.templateAddr.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.templateAddr.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateAddr.Properties.Appearance.Options.UseFont = True
        Me.templateAddr.Properties.MaxLength = 50
        Me.templateAddr.Size = New System.Drawing.Size(212, 26)
        Me.templateAddr.TabIndex = 620
        '
        'templateLogoRedo
        '
        Me.templateLogoRedo.ImageOptions.Image = ImageResources.GetSpinBitmap()
        Me.templateLogoRedo.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.templateLogoRedo.Location = New System.Drawing.Point(292, 16)
        Me.templateLogoRedo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateLogoRedo.Name = "templateLogoRedo"
        Me.templateLogoRedo.Size = New System.Drawing.Size(31, 27)
        Me.templateLogoRedo.TabIndex = 619
        Me.templateLogoRedo.Text = "..."
        Me.templateLogoRedo.ToolTip = "..."
        '
        'templateLogoSelect
        '
        Me.templateLogoSelect.ImageOptions.Image = ImageResources.GetSpinBitmap()
        Me.templateLogoSelect.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.templateLogoSelect.Location = New System.Drawing.Point(596, 16)
        Me.templateLogoSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateLogoSelect.Name = "templateLogoSelect"
        Me.templateLogoSelect.Size = New System.Drawing.Size(29, 27)
        Me.templateLogoSelect.TabIndex = 618
        Me.templateLogoSelect.Text = "..."
        Me.templateLogoSelect.ToolTip = "..."
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl8.Location = New System.Drawing.Point(341, 22)
        Me.LabelControl8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(78, 16)
        Me.LabelControl8.TabIndex = 617
        Me.LabelControl8.Text = "โลโก้ปี 2568"
        '
        'GroupControl1
        '
        Me.GroupControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupControl1.Controls.Add(Me.stockItemSellByExpire)
        Me.GroupControl1.Controls.Add(Me.templateMail)
        Me.GroupControl1.Controls.Add(Me.LabelControl34)
        Me.GroupControl1.Controls.Add(Me.LabelControl43)
        Me.GroupControl1.Controls.Add(Me.templateLogo)
        Me.GroupControl1.Controls.Add(Me.stockItemCycleCount)
        Me.GroupControl1.Controls.Add(Me.stockItemMandatorySerial)
        Me.GroupControl1.Controls.Add(Me.templateBank)
        Me.GroupControl1.Controls.Add(Me.LabelControl7)
        Me.GroupControl1.Controls.Add(Me.LabelControl2)
        Me.GroupControl1.Controls.Add(Me.templateTel)
        Me.GroupControl1.Controls.Add(Me.LabelControl48)
        Me.GroupControl1.Controls.Add(Me.LabelControl4)
        Me.GroupControl1.Controls.Add(Me.ServiceFeeRate)
        Me.GroupControl1.Controls.Add(Me.templatePrice)
        Me.GroupControl1.Controls.Add(Me.LabelControl11)
        Me.GroupControl1.Controls.Add(Me.latePaymentCharged)
        Me.GroupControl1.Controls.Add(Me.akedDaysChanged)
        Me.GroupControl1.Controls.Add(Me.variableBankIncluded)
        Me.GroupControl1.Controls.Add(Me.templateIncludeTaxVat)
        Me.GroupControl1.Controls.Add(Me.templateTax)
        Me.GroupControl1.Controls.Add(Me.LabelControl46)
        Me.GroupControl1.Controls.Add(Me.PictureEdit1)
        Me.GroupControl1.Controls.Add(Me.variableTax)
        Me.GroupControl1.Controls.Add(Me.LabelControl62)
        Me.GroupControl1.Controls.Add(Me.VatAmount)
        Me.GroupControl1.Location = New System.Drawing.Point(3, 53)
        Me.GroupControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(649, 500)
        Me.GroupControl1.TabIndex = 611
        Me.GroupControl1.Text = "เคลื่อนไหวสินค้า"
        '
        'stockItemSellByExpire
        '
        Me.stockItemSellByExpire.Location = New System.Drawing.Point(384, 166)
        Me.stockItemSellByExpire.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.stockItemSellByExpire.Name = "stockItemSellByExpire"
        Me.stockItemSellByExpire.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.stockItemSellByExpire.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.stockItemSellByExpire.Properties.Appearance.Options.UseFont = True
        Me.stockItemSellByExpire.Properties.Appearance.Options.UseForeColor = True
        Me.stockItemSellByExpire.Properties.Caption = "ขายตามวันหมดอายุ"
        Me.stockItemSellByExpire.Size = New System.Drawing.Size(105, 24)
        ToolTipTitleItem17.Text = "เรต"
        ToolTipItem11.Text = "สินค้าหลายหน่วยนับ"
        SuperToolTip1.Items.Add(ToolTipTitleItem17)
        SuperToolTip1.Items.Add(ToolTipItem11)
        Me.stockItemSellByExpire.SuperTip = SuperToolTip1
        Me.stockItemSellByExpire.TabIndex = 652
        '
        'templateMail
        '
        Me.templateMail.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.templateMail.Location = New System.Drawing.Point(182, 149)
        Me.templateMail.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateMail.Name = "templateMail"
        Me.templateMail.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 16.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateMail.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.templateMail.Properties.Appearance.Options.UseFont = True
        Me.templateMail.Properties.Appearance.Options.UseForeColor = True
        Me.templateMail.Properties.Appearance.Options.UseTextOptions = True
        Me.templateMail.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.templateMail.Properties.BeepOnError = True
        Me.templateMail.Properties.Mask.BeepOnError = True
        Me.templateMail.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.templateMail.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.templateMail.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull")
        Me.templateMail.Properties.ReadOnly = True
        Me.templateMail.Size = New System.Drawing.Size(194, 40)
        Me.templateMail.TabIndex = 651
        '
        'LabelControl34
        '
        Me.LabelControl34.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl34.Appearance.Options.UseForeColor = True
        Me.LabelControl34.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl34.Location = New System.Drawing.Point(184, 126)
        Me.LabelControl34.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl34.Name = "LabelControl34"
        Me.LabelControl34.Size = New System.Drawing.Size(52, 16)
        Me.LabelControl34.TabIndex = 650
        Me.LabelControl34.Text = "ยอดมัดจำ"
        '
        'LabelControl43
        '
        Me.LabelControl43.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl43.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl43.Appearance.Options.UseFont = True
        Me.LabelControl43.Appearance.Options.UseForeColor = True
        Me.LabelControl43.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl43.Location = New System.Drawing.Point(383, 132)
        Me.LabelControl43.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl43.Name = "LabelControl43"
        Me.LabelControl43.Size = New System.Drawing.Size(263, 19)
        ToolTipTitleItem18.Text = "เรต"
        ToolTipItem12.Text = "อัตราค่าธรรมเนียมการขาย"
        SuperToolTip4.Items.Add(ToolTipTitleItem18)
        SuperToolTip4.Items.Add(ToolTipItem12)
        Me.LabelControl43.SuperTip = SuperToolTip4
        Me.LabelControl43.TabIndex = 648
        Me.LabelControl43.Text = "PromptPay ร้าน26 jalneno"
        Me.LabelControl43.Visible = False
        '
        'templateLogo
        '
        Me.templateLogo.EditValue = ImageResources.GetBitmap0142()
        Me.templateLogo.Location = New System.Drawing.Point(589, 458)
        Me.templateLogo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateLogo.Name = "templateLogo"
        Me.templateLogo.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.templateLogo.Size = New System.Drawing.Size(26, 25)
        Me.templateLogo.TabIndex = 646
        '
        'stockItemCycleCount
        '
        Me.stockItemCycleCount.EditValue = True
        Me.stockItemCycleCount.Location = New System.Drawing.Point(476, 458)
        Me.stockItemCycleCount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.stockItemCycleCount.Name = "stockItemCycleCount"
        Me.stockItemCycleCount.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.stockItemCycleCount.Properties.Appearance.Options.UseForeColor = True
        Me.stockItemCycleCount.Properties.Caption = "สแกนนับสินค้า"
        Me.stockItemCycleCount.Size = New System.Drawing.Size(106, 24)
        ToolTipTitleItem19.Text = "เรต"
        ToolTipItem13.Text = resources.GetString("ToolTipItem13.Text")
        SuperToolTip5.Items.Add(ToolTipTitleItem19)
        SuperToolTip5.Items.Add(ToolTipItem13)
        Me.stockItemCycleCount.SuperTip = SuperToolTip5
        Me.stockItemCycleCount.TabIndex = 644
        '
        'stockItemMandatorySerial
        '
        Me.stockItemMandatorySerial.EditValue = True
        Me.stockItemMandatorySerial.Location = New System.Drawing.Point(476, 398)
        Me.stockItemMandatorySerial.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.stockItemMandatorySerial.Name = "stockItemMandatorySerial"
        Me.stockItemMandatorySerial.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.stockItemMandatorySerial.Properties.Appearance.Options.UseForeColor = True
        Me.stockItemMandatorySerial.Properties.Caption = "บังคับสแกนซีเรียล"
        Me.stockItemMandatorySerial.Size = New System.Drawing.Size(146, 24)
        ToolTipTitleItem20.Text = "เรต"
        ToolTipItem14.Text = "สินค้าหลายหน่วยนับ"
        SuperToolTip6.Items.Add(ToolTipTitleItem20)
        SuperToolTip6.Items.Add(ToolTipItem14)
        Me.stockItemMandatorySerial.SuperTip = SuperToolTip6
        Me.stockItemMandatorySerial.TabIndex = 643
        '
        'templateBank
        '
        Me.templateBank.Location = New System.Drawing.Point(511, 427)
        Me.templateBank.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateBank.Name = "templateBank"
        Me.templateBank.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.templateBank.Properties.MaxLength = 50
        Me.templateBank.Size = New System.Drawing.Size(127, 22)
        Me.templateBank.TabIndex = 642
        '
        'LabelControl7
        '
        Me.LabelControl7.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl7.Location = New System.Drawing.Point(476, 430)
        Me.LabelControl7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl7.Name = "LabelControl7"
        Me.LabelControl7.Size = New System.Drawing.Size(29, 16)
        Me.LabelControl7.TabIndex = 641
        Me.LabelControl7.Text = "ธนาคาร"
        '
        'LabelControl2
        '
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl2.Appearance.ForeColor = System.Drawing.Color.Red
        Me.LabelControl2.Appearance.Options.UseFont = True
        Me.LabelControl2.Appearance.Options.UseForeColor = True
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl2.Location = New System.Drawing.Point(324, 33)
        Me.LabelControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(53, 19)
        Me.LabelControl2.TabIndex = 640
        Me.LabelControl2.Text = "เบอร์โทร"
        Me.LabelControl2.Visible = False
        '
        'templateTel
        '
        Me.templateTel.Location = New System.Drawing.Point(384, 30)
        Me.templateTel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateTel.Name = "templateTel"
        Me.templateTel.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.templateTel.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateTel.Properties.Appearance.Options.UseFont = True
        Me.templateTel.Properties.MaxLength = 50
        Me.templateTel.Size = New System.Drawing.Size(238, 26)
        Me.templateTel.TabIndex = 639
        Me.templateTel.Visible = False
        '
        'LabelControl48
        '
        Me.LabelControl48.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl48.Appearance.Options.UseFont = True
        Me.LabelControl48.ImageOptions.Image = ImageResources.GetBitmap1065()
        Me.LabelControl48.Location = New System.Drawing.Point(3, 437)
        Me.LabelControl48.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl48.Name = "LabelControl48"
        Me.LabelControl48.Size = New System.Drawing.Size(142, 59)
        ToolTipTitleItem21.Text = "เรต"
        ToolTipItem15.Text = "สินค้าหลายหน่วยนับ"
        SuperToolTip2.Items.Add(ToolTipTitleItem21)
        SuperToolTip2.Items.Add(ToolTipItem15)
        Me.LabelControl48.SuperTip = SuperToolTip2
        Me.LabelControl48.TabIndex = 638
        Me.LabelControl48.Text = "เรตค่าบริการ"
        Me.LabelControl48.ToolTipTitle = "เรต"
        '
        'LabelControl4
        '
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl4.Location = New System.Drawing.Point(3, 197)
        Me.LabelControl4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(46, 16)
        Me.LabelControl4.TabIndex = 626
        Me.LabelControl4.Text = "ชำระหลัง"
        '
        'ServiceFeeRate
        '
        Me.ServiceFeeRate.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ServiceFeeRate.Appearance.Options.UseFont = True
        Me.ServiceFeeRate.ImageOptions.Image = ImageResources.GetBitmap0032()
        Me.ServiceFeeRate.Location = New System.Drawing.Point(384, 223)
        Me.ServiceFeeRate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ServiceFeeRate.Name = "ServiceFeeRate"
        Me.ServiceFeeRate.Size = New System.Drawing.Size(238, 68)
        Me.ServiceFeeRate.TabIndex = 625
        Me.ServiceFeeRate.Text = "สินค้าคงคลัง"
        '
        'templatePrice
        '
        Me.templatePrice.EditValue = 0
        Me.templatePrice.Location = New System.Drawing.Point(183, 231)
        Me.templatePrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templatePrice.Name = "templatePrice"
        Me.templatePrice.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templatePrice.Properties.Appearance.Options.UseFont = True
        Me.templatePrice.Properties.Appearance.Options.UseTextOptions = True
        Me.templatePrice.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.templatePrice.Properties.BeepOnError = True
        Me.templatePrice.Properties.Mask.BeepOnError = True
        Me.templatePrice.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.templatePrice.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.templatePrice.Properties.MaskSettings.Set("MaskManagerSignature", "isNumeric(allowNull,minValue=0,maxValue=1000000000,fractionDigitsCount=2)")
        Me.templatePrice.Size = New System.Drawing.Size(194, 48)
        Me.templatePrice.TabIndex = 623
        '
        'LabelControl11
        '
        Me.LabelControl11.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl11.Appearance.Options.UseFont = True
        Me.LabelControl11.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl11.Location = New System.Drawing.Point(188, 197)
        Me.LabelControl11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl11.Name = "LabelControl11"
        Me.LabelControl11.Size = New System.Drawing.Size(172, 29)
        Me.LabelControl11.TabIndex = 624
        Me.LabelControl11.Text = "ยอดจ่ายขั้นต่ำ"
        '
        'latePaymentCharged
        '
        Me.latePaymentCharged.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.latePaymentCharged.Appearance.Options.UseFont = True
        Me.latePaymentCharged.ImageOptions.Image = ImageResources.GetBitmap0032()
        Me.latePaymentCharged.Location = New System.Drawing.Point(384, 322)
        Me.latePaymentCharged.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.latePaymentCharged.Name = "latePaymentCharged"
        Me.latePaymentCharged.Size = New System.Drawing.Size(238, 68)
        Me.latePaymentCharged.TabIndex = 622
        Me.latePaymentCharged.Text = "สินค้าคงคลัง"
        '
        'akedDaysChanged
        '
        Me.akedDaysChanged.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.akedDaysChanged.Location = New System.Drawing.Point(183, 332)
        Me.akedDaysChanged.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.akedDaysChanged.Name = "akedDaysChanged"
        Me.akedDaysChanged.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.akedDaysChanged.Properties.Appearance.Options.UseFont = True
        Me.akedDaysChanged.Properties.Appearance.Options.UseTextOptions = True
        Me.akedDaysChanged.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.akedDaysChanged.Properties.BeepOnError = True
        Me.akedDaysChanged.Properties.Mask.BeepOnError = True
        Me.akedDaysChanged.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.akedDaysChanged.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.akedDaysChanged.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull")
        Me.akedDaysChanged.Size = New System.Drawing.Size(194, 48)
        Me.akedDaysChanged.TabIndex = 620
        '
        'variableBankIncluded
        '
        Me.variableBankIncluded.Location = New System.Drawing.Point(136, 192)
        Me.variableBankIncluded.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.variableBankIncluded.Name = "variableBankIncluded"
        Me.variableBankIncluded.Size = New System.Drawing.Size(40, 22)
        Me.variableBankIncluded.TabIndex = 614
        Me.variableBankIncluded.Visible = False
        '
        'templateIncludeTaxVat
        '
        Me.templateIncludeTaxVat.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateIncludeTaxVat.Appearance.Options.UseFont = True
        Me.templateIncludeTaxVat.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.templateIncludeTaxVat.Location = New System.Drawing.Point(188, 295)
        Me.templateIncludeTaxVat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateIncludeTaxVat.Name = "templateIncludeTaxVat"
        Me.templateIncludeTaxVat.Size = New System.Drawing.Size(131, 29)
        Me.templateIncludeTaxVat.TabIndex = 621
        Me.templateIncludeTaxVat.Text = "ไม่รวม vat"
        '
        'templateTax
        '
        Me.templateTax.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.templateTax.Appearance.Options.UseFont = True
        Me.templateTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.templateTax.Location = New System.Drawing.Point(188, 383)
        Me.templateTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateTax.Name = "templateTax"
        Me.templateTax.Size = New System.Drawing.Size(12, 41)
        Me.templateTax.TabIndex = 619
        Me.templateTax.Text = "%"
        '
        'LabelControl46
        '
        Me.LabelControl46.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.LabelControl46.Location = New System.Drawing.Point(183, 69)
        Me.LabelControl46.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl46.Name = "LabelControl46"
        Me.LabelControl46.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl46.Properties.Appearance.Options.UseFont = True
        Me.LabelControl46.Properties.Appearance.Options.UseTextOptions = True
        Me.LabelControl46.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.LabelControl46.Properties.BeepOnError = True
        Me.LabelControl46.Properties.Mask.BeepOnError = True
        Me.LabelControl46.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.LabelControl46.Properties.MaskSettings.Set("MaskManagerType", GetType(DevExpress.Data.Mask.NumericMaskManager))
        Me.LabelControl46.Properties.MaskSettings.Set("MaskManagerSignature", "allowNull")
        Me.LabelControl46.Properties.ReadOnly = True
        Me.LabelControl46.Size = New System.Drawing.Size(194, 48)
        Me.LabelControl46.TabIndex = 617
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = ImageResources.GetBitmap1004()
        Me.PictureEdit1.Location = New System.Drawing.Point(384, 398)
        Me.PictureEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Size = New System.Drawing.Size(85, 85)
        Me.PictureEdit1.TabIndex = 616
        '
        'variableTax
        '
        Me.variableTax.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.variableTax.Appearance.Options.UseFont = True
        Me.variableTax.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.variableTax.Location = New System.Drawing.Point(183, 33)
        Me.variableTax.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.variableTax.Name = "variableTax"
        Me.variableTax.Size = New System.Drawing.Size(56, 29)
        Me.variableTax.TabIndex = 618
        Me.variableTax.Text = "ยอดรวม"
        '
        'LabelControl62
        '
        Me.LabelControl62.EditValue = ImageResources.GetBitmap1132()
        Me.LabelControl62.Location = New System.Drawing.Point(0, 30)
        Me.LabelControl62.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl62.Name = "LabelControl62"
        Me.LabelControl62.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Stretch
        Me.LabelControl62.Size = New System.Drawing.Size(176, 160)
        Me.LabelControl62.TabIndex = 565
        '
        'VatAmount
        '
        Me.VatAmount.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.VatAmount.Appearance.Options.UseFont = True
        Me.VatAmount.ImageOptions.Image = ImageResources.GetBitmap1152()
        Me.VatAmount.Location = New System.Drawing.Point(384, 60)
        Me.VatAmount.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.VatAmount.Name = "VatAmount"
        Me.VatAmount.Size = New System.Drawing.Size(238, 70)
        ToolTipTitleItem22.Text = "เรต"
        ToolTipItem16.Text = "สินค้าหลายหน่วยนับ"
        SuperToolTip3.Items.Add(ToolTipTitleItem22)
        SuperToolTip3.Items.Add(ToolTipItem16)
        Me.VatAmount.SuperTip = SuperToolTip3
        Me.VatAmount.TabIndex = 565
        Me.VatAmount.Text = "ใบเสร็จ"
        '
        'validDays
        '
        Me.validDays.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.validDays.Location = New System.Drawing.Point(3, 561)
        Me.validDays.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.validDays.Name = "validDays"
        Me.validDays.Properties.ShowTitle = True
        Me.validDays.Properties.Step = 1
        Me.validDays.Size = New System.Drawing.Size(649, 31)
        Me.validDays.TabIndex = 610
        '
        'TelephoneNumbertextEdit3
        '
        Me.TelephoneNumbertextEdit3.Location = New System.Drawing.Point(425, 16)
        Me.TelephoneNumbertextEdit3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TelephoneNumbertextEdit3.Name = "TelephoneNumbertextEdit3"
        Me.TelephoneNumbertextEdit3.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TelephoneNumbertextEdit3.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TelephoneNumbertextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TelephoneNumbertextEdit3.Properties.MaxLength = 50
        Me.TelephoneNumbertextEdit3.Size = New System.Drawing.Size(164, 26)
        Me.TelephoneNumbertextEdit3.TabIndex = 616
        '
        'PanelControl1
        '
        Me.PanelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PanelControl1.Appearance.Options.UseFont = True
        Me.PanelControl1.ImageOptions.Image = ImageResources.GetBitmap223()
        Me.PanelControl1.Location = New System.Drawing.Point(3, 599)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(176, 59)
        Me.PanelControl1.TabIndex = 556
        Me.PanelControl1.Text = "มัดจำ"
        '
        'xtraTabPage2
        '
        Me.xtraTabPage2.Controls.Add(Me.stockItemReturn)
        Me.xtraTabPage2.Controls.Add(Me.btnClearSelect)
        Me.xtraTabPage2.Controls.Add(Me.templateCondition)
        Me.xtraTabPage2.Controls.Add(Me.templateRemarkMemo)
        Me.xtraTabPage2.Controls.Add(Me.LabelControl13)
        Me.xtraTabPage2.ImageOptions.Image = CType(resources.GetObject("xtraTabPage2.ImageOptions.Image"), System.Drawing.Image)
        Me.xtraTabPage2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtraTabPage2.Name = "xtraTabPage2"
        Me.xtraTabPage2.Size = New System.Drawing.Size(656, 674)
        Me.xtraTabPage2.Text = "การตั้งค่า"
        '
        'stockItemReturn
        '
        Me.stockItemReturn.Location = New System.Drawing.Point(346, 4)
        Me.stockItemReturn.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.stockItemReturn.Name = "stockItemReturn"
        Me.stockItemReturn.Properties.Caption = "คืนสินค้า"
        Me.stockItemReturn.Size = New System.Drawing.Size(127, 24)
        Me.stockItemReturn.TabIndex = 642
        '
        'btnClearSelect
        '
        Me.btnClearSelect.ImageOptions.Image = ImageResources.GetBitmap0982()
        Me.btnClearSelect.Location = New System.Drawing.Point(108, 4)
        Me.btnClearSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClearSelect.Name = "btnClearSelect"
        Me.btnClearSelect.Size = New System.Drawing.Size(28, 23)
        Me.btnClearSelect.TabIndex = 571
        Me.btnClearSelect.ToolTip = "กำหนดค่าเริ่มต้น"
        Me.btnClearSelect.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'templateCondition
        '
        Me.templateCondition.ImageOptions.Image = ImageResources.GetDefaultBitmap()
        Me.templateCondition.Location = New System.Drawing.Point(58, 4)
        Me.templateCondition.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateCondition.Name = "templateCondition"
        Me.templateCondition.Size = New System.Drawing.Size(28, 23)
        Me.templateCondition.TabIndex = 570
        Me.templateCondition.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'templateRemarkMemo
        '
        Me.templateRemarkMemo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.templateRemarkMemo.Location = New System.Drawing.Point(0, 34)
        Me.templateRemarkMemo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateRemarkMemo.Name = "templateRemarkMemo"
        Me.templateRemarkMemo.Size = New System.Drawing.Size(649, 631)
        Me.templateRemarkMemo.TabIndex = 568
        '
        'LabelControl13
        '
        Me.LabelControl13.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl13.Location = New System.Drawing.Point(3, 7)
        Me.LabelControl13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl13.Name = "LabelControl13"
        Me.LabelControl13.Size = New System.Drawing.Size(30, 16)
        Me.LabelControl13.TabIndex = 567
        Me.LabelControl13.Text = "การตั้งค่า"
        '
        'xtraTabPage5
        '
        Me.xtraTabPage5.Controls.Add(Me.templateFooter)
        Me.xtraTabPage5.Controls.Add(Me.templatePayment)
        Me.xtraTabPage5.Controls.Add(Me.templateDelivery)
        Me.xtraTabPage5.Controls.Add(Me.LabelControl16)
        Me.xtraTabPage5.Controls.Add(Me.LabelControl15)
        Me.xtraTabPage5.Controls.Add(Me.termDesc)
        Me.xtraTabPage5.ImageOptions.Image = CType(resources.GetObject("xtraTabPage5.ImageOptions.Image"), System.Drawing.Image)
        Me.xtraTabPage5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtraTabPage5.Name = "xtraTabPage5"
        Me.xtraTabPage5.Size = New System.Drawing.Size(656, 674)
        Me.xtraTabPage5.Text = "เอกสารข้อมูล"
        '
        'templateFooter
        '
        Me.templateFooter.ImageOptions.Image = ImageResources.GetBitmap0982()
        Me.templateFooter.Location = New System.Drawing.Point(120, 7)
        Me.templateFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateFooter.Name = "templateFooter"
        Me.templateFooter.Size = New System.Drawing.Size(28, 23)
        Me.templateFooter.TabIndex = 617
        Me.templateFooter.ToolTip = "กำหนดค่าเริ่มต้น"
        Me.templateFooter.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'templatePayment
        '
        Me.templatePayment.ImageOptions.Image = ImageResources.BitmapResource083()
        Me.templatePayment.Location = New System.Drawing.Point(477, 11)
        Me.templatePayment.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templatePayment.Name = "templatePayment"
        Me.templatePayment.Size = New System.Drawing.Size(161, 30)
        Me.templatePayment.TabIndex = 616
        Me.templatePayment.Text = "เลือกสถานะได้หลายค่า"
        Me.templatePayment.ToolTip = "เลือกสถานะได้หลายค่า"
        '
        'templateDelivery
        '
        Me.templateDelivery.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.templateDelivery.Appearance.Options.UseFont = True
        Me.templateDelivery.ImageOptions.Image = ImageResources.GetBitmap99()
        Me.templateDelivery.Location = New System.Drawing.Point(216, 9)
        Me.templateDelivery.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.templateDelivery.Name = "templateDelivery"
        Me.templateDelivery.Size = New System.Drawing.Size(254, 33)
        Me.templateDelivery.TabIndex = 571
        Me.templateDelivery.Text = "Zaltevan ระบบจัดการหลังบ้านฟรี"
        Me.templateDelivery.ToolTip = "โปรแกรม Zaltevan ระบบหลังบ้านฟรี"
        '
        'LabelControl16
        '
        Me.LabelControl16.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LabelControl16.Location = New System.Drawing.Point(5, 11)
        Me.LabelControl16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl16.Name = "LabelControl16"
        Me.LabelControl16.Size = New System.Drawing.Size(56, 16)
        Me.LabelControl16.TabIndex = 570
        Me.LabelControl16.Text = "เอกสารข้อมูล"
        '
        'LabelControl15
        '
        Me.LabelControl15.ImageOptions.Image = ImageResources.GetDefaultBitmap()
        Me.LabelControl15.Location = New System.Drawing.Point(68, 7)
        Me.LabelControl15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl15.Name = "LabelControl15"
        Me.LabelControl15.Size = New System.Drawing.Size(28, 23)
        Me.LabelControl15.TabIndex = 569
        Me.LabelControl15.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'termDesc
        '
        Me.termDesc.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.termDesc.Location = New System.Drawing.Point(3, 48)
        Me.termDesc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.termDesc.Name = "termDesc"
        Me.termDesc.Size = New System.Drawing.Size(649, 618)
        Me.termDesc.TabIndex = 564
        '
        'xtraTabPage6
        '
        Me.xtraTabPage6.Controls.Add(Me.taxInvoiceHeader)
        Me.xtraTabPage6.Controls.Add(Me.taxInvoiceFooter)
        Me.xtraTabPage6.Controls.Add(Me.taxInvoiceCondition)
        Me.xtraTabPage6.Controls.Add(Me.taxInvoiceRemark)
        Me.xtraTabPage6.ImageOptions.Image = ImageResources.GetBitmap1053()
        Me.xtraTabPage6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.xtraTabPage6.Name = "xtraTabPage6"
        Me.xtraTabPage6.Size = New System.Drawing.Size(656, 674)
        Me.xtraTabPage6.Text = "ใบวางบิล"
        '
        'taxInvoiceHeader
        '
        Me.taxInvoiceHeader.ImageOptions.Image = ImageResources.GetDefaultBitmap()
        Me.taxInvoiceHeader.Location = New System.Drawing.Point(115, 7)
        Me.taxInvoiceHeader.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.taxInvoiceHeader.Name = "taxInvoiceHeader"
        Me.taxInvoiceHeader.Size = New System.Drawing.Size(28, 23)
        Me.taxInvoiceHeader.TabIndex = 573
        Me.taxInvoiceHeader.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'taxInvoiceFooter
        '
        Me.taxInvoiceFooter.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.taxInvoiceFooter.Location = New System.Drawing.Point(6, 11)
        Me.taxInvoiceFooter.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.taxInvoiceFooter.Name = "taxInvoiceFooter"
        Me.taxInvoiceFooter.Size = New System.Drawing.Size(44, 16)
        Me.taxInvoiceFooter.TabIndex = 572
        Me.taxInvoiceFooter.Text = "ใบวางบิล"
        '
        'taxInvoiceCondition
        '
        Me.taxInvoiceCondition.ImageOptions.Image = ImageResources.GetFolderBitmap()
        Me.taxInvoiceCondition.Location = New System.Drawing.Point(80, 7)
        Me.taxInvoiceCondition.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.taxInvoiceCondition.Name = "taxInvoiceCondition"
        Me.taxInvoiceCondition.Size = New System.Drawing.Size(28, 23)
        Me.taxInvoiceCondition.TabIndex = 571
        Me.taxInvoiceCondition.ToolTipTitle = "กำหนดค่าเริ่มต้น"
        '
        'taxInvoiceRemark
        '
        Me.taxInvoiceRemark.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.taxInvoiceRemark.Location = New System.Drawing.Point(0, 38)
        Me.taxInvoiceRemark.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.taxInvoiceRemark.Name = "taxInvoiceRemark"
        Me.taxInvoiceRemark.Size = New System.Drawing.Size(656, 628)
        Me.taxInvoiceRemark.TabIndex = 565
        '
        'ctx
        '
        Me.ctx.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctx.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemBrowse, Me.ToolStripSeparator1, Me.ToolStripMenuItem1, Me.EditToolStripMenuItem})
        Me.ctx.Name = "ctx"
        Me.ctx.Size = New System.Drawing.Size(297, 88)
        '
        'ItemBrowse
        '
        Me.ItemBrowse.Image = ImageResources.GetBitmap0542()
        Me.ItemBrowse.Name = "ItemBrowse"
        Me.ItemBrowse.Size = New System.Drawing.Size(296, 26)
        Me.ItemBrowse.Text = "อัพโหลดภาพเทมเพลท"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(293, 6)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = ImageResources.GetBitmap084()
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(296, 26)
        Me.ToolStripMenuItem1.Text = "ชำระระบบ"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Image = ImageResources.BitmapResource039()
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(296, 26)
        Me.EditToolStripMenuItem.Text = "เวอร์ชั่น : xxx"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'DataEditorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(658, 704)
        Me.Controls.Add(Me.TabControl1)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "DataEditorForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ตั้งค่า"
        CType(Me.TabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.xtraTabPage1.ResumeLayout(False)
        Me.xtraTabPage1.PerformLayout()
        CType(Me.templateAddr.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.stockItemSellByExpire.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateMail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateLogo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stockItemCycleCount.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.stockItemMandatorySerial.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateBank.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateTel.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templatePrice.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.akedDaysChanged.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.variableBankIncluded.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelControl46.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelControl62.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.validDays.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TelephoneNumbertextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtraTabPage2.ResumeLayout(False)
        Me.xtraTabPage2.PerformLayout()
        CType(Me.stockItemReturn.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.templateRemarkMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtraTabPage5.ResumeLayout(False)
        Me.xtraTabPage5.PerformLayout()
        CType(Me.termDesc.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.xtraTabPage6.ResumeLayout(False)
        Me.xtraTabPage6.PerformLayout()
        CType(Me.taxInvoiceRemark.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctx.ResumeLayout(False)
        ' The controls the code uses that the designer does not create, in one scrolling panel.
        Me.ResponseMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.RequestMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.DetailMemoEdit = New DevExpress.XtraEditors.MemoEdit()
        Me.CycleCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.ReferenceTwoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.txtRate = New DevExpress.XtraEditors.TextEdit()
        Me.SubmitTypeTwoButton = New DevExpress.XtraEditors.SimpleButton()
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusPictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.SubmitTypeOneButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LoadTableButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryOptionCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.OwnboxInMarketingSendMail = New DevExpress.XtraEditors.TextEdit()
        Me.PasswordInMarketingSendMail = New DevExpress.XtraEditors.TextEdit()
        Me.btnShowTransactions = New DevExpress.XtraEditors.SimpleButton()
        Me.txtDefaultRate = New DevExpress.XtraEditors.TextEdit()
        Me.btnSubmit = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceTwoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceOneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToggleCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.chkRunImport = New DevExpress.XtraEditors.CheckEdit()
        Me.txtStatus = New DevExpress.XtraEditors.TextEdit()
        Me.chkPrint = New DevExpress.XtraEditors.CheckEdit()
        Me.picStatus = New DevExpress.XtraEditors.PictureEdit()
        Me.txtSecondRate = New DevExpress.XtraEditors.TextEdit()
        Me.txtLimit = New DevExpress.XtraEditors.TextEdit()
        Me.txtReference = New DevExpress.XtraEditors.TextEdit()
        Me.MemoSubjectInMarketingSendMail = New DevExpress.XtraEditors.MemoEdit()
        Me.MemoToLogInMarketingSendMail = New DevExpress.XtraEditors.MemoEdit()
        Me.memoDetails = New DevExpress.XtraEditors.MemoEdit()
        Me.chkDelay = New DevExpress.XtraEditors.CheckEdit()
        Me.chkOption = New DevExpress.XtraEditors.CheckEdit()
        Me.lblElapsed = New DevExpress.XtraEditors.LabelControl()
        Dim layout As New System.Windows.Forms.FlowLayoutPanel()
        layout.Dock = System.Windows.Forms.DockStyle.Fill
        layout.AutoScroll = True
        layout.Controls.AddRange(New System.Windows.Forms.Control() {Me.ResponseMemoEdit, Me.RequestMemoEdit, Me.DetailMemoEdit, Me.CycleCheckEdit, Me.ReferenceTwoTextEdit, Me.txtRate,
            Me.SubmitTypeTwoButton, Me.StatusLabel, Me.StatusPictureEdit, Me.SubmitTypeOneButton, Me.LoadTableButton, Me.PrimaryOptionCheckEdit,
            Me.OwnboxInMarketingSendMail, Me.PasswordInMarketingSendMail, Me.btnShowTransactions, Me.txtDefaultRate, Me.btnSubmit, Me.AmountEdit,
            Me.ReferenceTwoLabel, Me.ReferenceOneTextEdit, Me.ToggleCheckEdit, Me.SecondAmountEdit, Me.chkRunImport, Me.txtStatus,
            Me.chkPrint, Me.picStatus, Me.txtSecondRate, Me.txtLimit, Me.txtReference, Me.MemoSubjectInMarketingSendMail,
            Me.MemoToLogInMarketingSendMail, Me.memoDetails, Me.chkDelay, Me.chkOption, Me.lblElapsed})
        Me.Controls.Add(layout)
        Me.ResumeLayout(False)

    End Sub

End Class
