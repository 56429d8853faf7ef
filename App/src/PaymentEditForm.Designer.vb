<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentEditForm))
        Me.CodeText = New DevExpress.XtraEditors.TextEdit()
        Me.PageLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.PageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReceiptNumberText = New DevExpress.XtraEditors.TextEdit()
        Me.DocumentDate = New DevExpress.XtraEditors.DateEdit()
        Me.ReceiptLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TotalAmountText = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StatusText = New DevExpress.XtraEditors.TextEdit()
        Me.RequiredLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceText = New DevExpress.XtraEditors.TextEdit()
        Me.DetailLabelA = New DevExpress.XtraEditors.LabelControl()
        Me.DetailLabelB = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OrderCodeText = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerNameText = New DevExpress.XtraEditors.TextEdit()
        Me.AddressText = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneText = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.YearLabel = New DevExpress.XtraEditors.LabelControl()
        Me.YearText = New DevExpress.XtraEditors.TextEdit()
        Me.CurrencyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DayCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaidAmountText = New DevExpress.XtraEditors.TextEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ChangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PaymentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SumText = New DevExpress.XtraEditors.TextEdit()
        Me.BalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DiscountText = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ApplyDiscountCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.CodeText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptNumberText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalAmountText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.StatusText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OrderCodeText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerNameText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.YearText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.PaidAmountText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SumText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyDiscountCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeText
        '
        Me.CodeText.Location = New System.Drawing.Point(6, 24)
        Me.CodeText.Name = "eku_MagentoId_tb"
        Me.CodeText.Properties.ReadOnly = True
        Me.CodeText.Size = New System.Drawing.Size(314, 20)
        Me.CodeText.TabIndex = 574
        Me.CodeText.TabStop = False
        '
        'PageLookup
        '
        Me.PageLookup.Location = New System.Drawing.Point(12, 102)
        Me.PageLookup.Name = "eku_TransportCompany_lue"
        Me.PageLookup.Properties.BestFitRowCount = 100
        Me.PageLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageLookup.Properties.DropDownRows = 10
        Me.PageLookup.Properties.NullText = ""
        Me.PageLookup.Properties.ReadOnly = True
        Me.PageLookup.Properties.ValidateOnEnterKey = True
        Me.PageLookup.Size = New System.Drawing.Size(326, 20)
        Me.PageLookup.TabIndex = 576
        '
        'PageLabel
        '
        Me.PageLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PageLabel.Appearance.Options.UseFont = True
        Me.PageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PageLabel.Location = New System.Drawing.Point(12, 83)
        Me.PageLabel.Name = "eku_MagentoStoreId_lbl"
        Me.PageLabel.Size = New System.Drawing.Size(133, 13)
        Me.PageLabel.TabIndex = 577
        Me.PageLabel.Text = "Εταιρία μεταφορών :"
        '
        'ReceiptNumberText
        '
        Me.ReceiptNumberText.EnterMoveNextControl = True
        Me.ReceiptNumberText.Location = New System.Drawing.Point(195, 128)
        Me.ReceiptNumberText.Name = "eku_new_tb"
        Me.ReceiptNumberText.Properties.Mask.BeepOnError = True
        Me.ReceiptNumberText.Properties.Mask.EditMask = "\d{0,5}(\.\d{0,2})?"
        Me.ReceiptNumberText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ReceiptNumberText.Properties.MaxLength = 10
        Me.ReceiptNumberText.Size = New System.Drawing.Size(41, 20)
        Me.ReceiptNumberText.TabIndex = 579
        '
        'DocumentDate
        '
        Me.DocumentDate.EditValue = Nothing
        Me.DocumentDate.EnterMoveNextControl = True
        Me.DocumentDate.Location = New System.Drawing.Point(104, 128)
        Me.DocumentDate.Name = "eku_Date_de"
        Me.DocumentDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocumentDate.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DocumentDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.DocumentDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DocumentDate.Properties.EditFormat.FormatString = "dd/MM/yyyy HH:mm"
        Me.DocumentDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DocumentDate.Properties.Mask.EditMask = "dd/MM/yyyy HH:mm"
        Me.DocumentDate.Properties.ShowWeekNumbers = True
        Me.DocumentDate.Size = New System.Drawing.Size(85, 20)
        Me.DocumentDate.TabIndex = 578
        '
        'ReceiptLabel
        '
        Me.ReceiptLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ReceiptLabel.Appearance.Options.UseFont = True
        Me.ReceiptLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReceiptLabel.Location = New System.Drawing.Point(14, 131)
        Me.ReceiptLabel.Name = "LabelControl20"
        Me.ReceiptLabel.Size = New System.Drawing.Size(66, 13)
        Me.ReceiptLabel.TabIndex = 580
        Me.ReceiptLabel.Text = "Παραλαβή :"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(344, 12)
        Me.TitleLabel.Name = "LabelControl16"
        Me.TitleLabel.Size = New System.Drawing.Size(159, 19)
        Me.TitleLabel.TabIndex = 582
        Me.TitleLabel.Text = "Διαχειριστής παραγγελίας"
        '
        'CustomerLookup
        '
        Me.CustomerLookup.EnterMoveNextControl = True
        Me.CustomerLookup.Location = New System.Drawing.Point(344, 35)
        Me.CustomerLookup.Name = "eku_Customer_lue"
        Me.CustomerLookup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CustomerLookup.Properties.Appearance.Options.UseFont = True
        Me.CustomerLookup.Properties.BestFitRowCount = 100
        Me.CustomerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookup.Properties.DropDownRows = 9
        Me.CustomerLookup.Properties.NullText = ""
        Me.CustomerLookup.Properties.ValidateOnEnterKey = True
        Me.CustomerLookup.Size = New System.Drawing.Size(242, 26)
        Me.CustomerLookup.TabIndex = 581
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(201, 333)
        Me.SaveButton.Name = "SimpleButton1"
        Me.SaveButton.Size = New System.Drawing.Size(137, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = "Αποθήκευση"
        '
        'TotalAmountText
        '
        Me.TotalAmountText.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalAmountText.EnterMoveNextControl = True
        Me.TotalAmountText.Location = New System.Drawing.Point(344, 92)
        Me.TotalAmountText.Name = "eku_TransportCost_tb"
        Me.TotalAmountText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalAmountText.Properties.Appearance.Options.UseFont = True
        Me.TotalAmountText.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalAmountText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalAmountText.Properties.Mask.EditMask = "c2"
        Me.TotalAmountText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalAmountText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalAmountText.Size = New System.Drawing.Size(148, 30)
        Me.TotalAmountText.TabIndex = 584
        '
        'CustomerLabel
        '
        Me.CustomerLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CustomerLabel.Appearance.Options.UseFont = True
        Me.CustomerLabel.Location = New System.Drawing.Point(344, 67)
        Me.CustomerLabel.Name = "LabelControl19"
        Me.CustomerLabel.Size = New System.Drawing.Size(143, 19)
        Me.CustomerLabel.TabIndex = 585
        Me.CustomerLabel.Text = "Κόστος μεταφορών"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.StatusText)
        Me.DetailsGroup.Controls.Add(Me.RequiredLabel)
        Me.DetailsGroup.Controls.Add(Me.NameLabel)
        Me.DetailsGroup.Controls.Add(Me.BalanceText)
        Me.DetailsGroup.Controls.Add(Me.DetailLabelA)
        Me.DetailsGroup.Controls.Add(Me.DetailLabelB)
        Me.DetailsGroup.Controls.Add(Me.SeparatorLabel)
        Me.DetailsGroup.Controls.Add(Me.OrderCodeText)
        Me.DetailsGroup.Controls.Add(Me.CustomerNameText)
        Me.DetailsGroup.Controls.Add(Me.AddressText)
        Me.DetailsGroup.Controls.Add(Me.PhoneText)
        Me.DetailsGroup.Controls.Add(Me.PhoneLabel)
        Me.DetailsGroup.Controls.Add(Me.YearLabel)
        Me.DetailsGroup.Controls.Add(Me.YearText)
        Me.DetailsGroup.Controls.Add(Me.CodeText)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 158)
        Me.DetailsGroup.Name = "GroupControl1"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 586
        Me.DetailsGroup.Text = "Στοιχεία Παραγγελίας στη πλατφορμα"
        '
        'StatusText
        '
        Me.StatusText.EditValue = "0"
        Me.StatusText.Location = New System.Drawing.Point(49, 138)
        Me.StatusText.Name = "ett_EshopStatusDescr_tb"
        Me.StatusText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StatusText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StatusText.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.StatusText.Properties.Appearance.Options.UseFont = True
        Me.StatusText.Properties.Appearance.Options.UseForeColor = True
        Me.StatusText.Properties.Appearance.Options.UseTextOptions = True
        Me.StatusText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StatusText.Properties.Mask.BeepOnError = True
        Me.StatusText.Properties.Mask.EditMask = "c2"
        Me.StatusText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StatusText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StatusText.Properties.NullText = "0"
        Me.StatusText.Properties.ReadOnly = True
        Me.StatusText.Properties.ValidateOnEnterKey = True
        Me.StatusText.Size = New System.Drawing.Size(85, 20)
        Me.StatusText.TabIndex = 586
        Me.StatusText.TabStop = False
        '
        'RequiredLabel
        '
        Me.RequiredLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabel.Appearance.Options.UseForeColor = True
        Me.RequiredLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RequiredLabel.Location = New System.Drawing.Point(189, 119)
        Me.RequiredLabel.Name = "LabelControl39"
        Me.RequiredLabel.Size = New System.Drawing.Size(65, 13)
        Me.RequiredLabel.TabIndex = 590
        Me.RequiredLabel.Text = "Backorder :"
        '
        'NameLabel
        '
        Me.NameLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NameLabel.Appearance.Options.UseForeColor = True
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.NameLabel.Location = New System.Drawing.Point(49, 119)
        Me.NameLabel.Name = "Lable"
        Me.NameLabel.Size = New System.Drawing.Size(82, 13)
        Me.NameLabel.TabIndex = 585
        Me.NameLabel.Text = "Ημ. ενημέρωσης :"
        '
        'BalanceText
        '
        Me.BalanceText.EditValue = "0"
        Me.BalanceText.Location = New System.Drawing.Point(163, 138)
        Me.BalanceText.Name = "eku_TransportDeliveryDate_tb"
        Me.BalanceText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BalanceText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BalanceText.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BalanceText.Properties.Appearance.Options.UseFont = True
        Me.BalanceText.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceText.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceText.Properties.Mask.BeepOnError = True
        Me.BalanceText.Properties.Mask.EditMask = "c2"
        Me.BalanceText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceText.Properties.NullText = "0"
        Me.BalanceText.Properties.ReadOnly = True
        Me.BalanceText.Properties.ValidateOnEnterKey = True
        Me.BalanceText.Size = New System.Drawing.Size(91, 20)
        Me.BalanceText.TabIndex = 589
        Me.BalanceText.TabStop = False
        '
        'DetailLabelA
        '
        Me.DetailLabelA.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DetailLabelA.Location = New System.Drawing.Point(6, 72)
        Me.DetailLabelA.Name = "LabelControl18"
        Me.DetailLabelA.Size = New System.Drawing.Size(38, 13)
        Me.DetailLabelA.TabIndex = 584
        Me.DetailLabelA.Text = "Status :"
        '
        'DetailLabelB
        '
        Me.DetailLabelB.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DetailLabelB.Location = New System.Drawing.Point(6, 93)
        Me.DetailLabelB.Name = "LabelControl17"
        Me.DetailLabelB.Size = New System.Drawing.Size(25, 13)
        Me.DetailLabelB.TabIndex = 583
        Me.DetailLabelB.Text = "Awb :"
        '
        'SeparatorLabel
        '
        Me.SeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SeparatorLabel.Location = New System.Drawing.Point(260, 93)
        Me.SeparatorLabel.Name = "LabelControl14"
        Me.SeparatorLabel.Size = New System.Drawing.Size(16, 13)
        Me.SeparatorLabel.TabIndex = 582
        Me.SeparatorLabel.Text = "Νέα:"
        '
        'OrderCodeText
        '
        Me.OrderCodeText.Location = New System.Drawing.Point(278, 90)
        Me.OrderCodeText.Name = "eku_OrderNum_tb"
        Me.OrderCodeText.Properties.ReadOnly = True
        Me.OrderCodeText.Size = New System.Drawing.Size(42, 20)
        Me.OrderCodeText.TabIndex = 581
        Me.OrderCodeText.TabStop = False
        '
        'CustomerNameText
        '
        Me.CustomerNameText.Location = New System.Drawing.Point(49, 90)
        Me.CustomerNameText.Name = "ett_EsShopStatus_tb"
        Me.CustomerNameText.Properties.ReadOnly = True
        Me.CustomerNameText.Size = New System.Drawing.Size(205, 20)
        Me.CustomerNameText.TabIndex = 580
        Me.CustomerNameText.TabStop = False
        '
        'AddressText
        '
        Me.AddressText.Location = New System.Drawing.Point(49, 70)
        Me.AddressText.Name = "AddressText"
        Me.AddressText.Properties.ReadOnly = True
        Me.AddressText.Size = New System.Drawing.Size(271, 20)
        Me.AddressText.TabIndex = 579
        Me.AddressText.TabStop = False
        '
        'PhoneText
        '
        Me.PhoneText.Location = New System.Drawing.Point(49, 50)
        Me.PhoneText.Name = "PhoneText"
        Me.PhoneText.Properties.Mask.BeepOnError = True
        Me.PhoneText.Properties.ReadOnly = True
        Me.PhoneText.Size = New System.Drawing.Size(76, 20)
        Me.PhoneText.TabIndex = 575
        Me.PhoneText.TabStop = False
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PhoneLabel.Location = New System.Drawing.Point(6, 53)
        Me.PhoneLabel.Name = "PhoneLabel"
        Me.PhoneLabel.Size = New System.Drawing.Size(23, 13)
        Me.PhoneLabel.TabIndex = 576
        Me.PhoneLabel.Text = ""
        '
        'YearLabel
        '
        Me.YearLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.YearLabel.Location = New System.Drawing.Point(133, 53)
        Me.YearLabel.Name = "LabelControl12"
        Me.YearLabel.Size = New System.Drawing.Size(21, 13)
        Me.YearLabel.TabIndex = 578
        Me.YearLabel.Text = "Ημ :"
        '
        'YearText
        '
        Me.YearText.Location = New System.Drawing.Point(160, 50)
        Me.YearText.Name = "YearText"
        Me.YearText.Properties.Mask.BeepOnError = True
        Me.YearText.Properties.ReadOnly = True
        Me.YearText.Size = New System.Drawing.Size(160, 20)
        Me.YearText.TabIndex = 577
        Me.YearText.TabStop = False
        '
        'CurrencyLabel
        '
        Me.CurrencyLabel.Location = New System.Drawing.Point(344, 248)
        Me.CurrencyLabel.Name = "eku_AwbTicket_tb"
        Me.CurrencyLabel.Size = New System.Drawing.Size(32, 13)
        Me.CurrencyLabel.TabIndex = 588
        Me.CurrencyLabel.Text = ""
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 267)
        Me.NotesMemo.Name = "eku_Remark_me"
        Me.NotesMemo.Size = New System.Drawing.Size(243, 96)
        Me.NotesMemo.TabIndex = 587
        '
        'BrowseButton
        '
        Me.BrowseButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.BrowseButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.BrowseButton.Location = New System.Drawing.Point(229, 31)
        Me.BrowseButton.Name = "SimpleButton2"
        Me.BrowseButton.Size = New System.Drawing.Size(25, 20)
        Me.BrowseButton.TabIndex = 591
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "SimpleButton2"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.HintLabel.Location = New System.Drawing.Point(16, 31)
        Me.HintLabel.Name = "LabelControl1"
        Me.HintLabel.Size = New System.Drawing.Size(203, 13)
        Me.HintLabel.TabIndex = 592
        Me.HintLabel.Text = "Παραπομπή για εντολές μεταφοράς"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.BrowseButton)
        Me.HeaderGroup.Controls.Add(Me.HintLabel)
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 12)
        Me.HeaderGroup.Name = "GroupControl2"
        Me.HeaderGroup.Size = New System.Drawing.Size(326, 64)
        Me.HeaderGroup.TabIndex = 593
        Me.HeaderGroup.Text = "Στοιχεία Παραγγελίας "
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(195, 83)
        Me.WarningLabel.Name = "LabelControl21"
        Me.WarningLabel.Size = New System.Drawing.Size(90, 13)
        Me.WarningLabel.TabIndex = 594
        Me.WarningLabel.Text = "Id Παραγγελίας :"
        '
        'DayCountLabel
        '
        Me.DayCountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DayCountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DayCountLabel.Appearance.Options.UseFont = True
        Me.DayCountLabel.Appearance.Options.UseForeColor = True
        Me.DayCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DayCountLabel.Location = New System.Drawing.Point(291, 83)
        Me.DayCountLabel.Name = "LabelControl41"
        Me.DayCountLabel.Size = New System.Drawing.Size(7, 13)
        Me.DayCountLabel.TabIndex = 595
        Me.DayCountLabel.Text = "0"
        '
        'PaidAmountText
        '
        Me.PaidAmountText.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PaidAmountText.EnterMoveNextControl = True
        Me.PaidAmountText.Location = New System.Drawing.Point(344, 212)
        Me.PaidAmountText.Name = "eku_new_pel_tb"
        Me.PaidAmountText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PaidAmountText.Properties.Appearance.Options.UseFont = True
        Me.PaidAmountText.Properties.Appearance.Options.UseTextOptions = True
        Me.PaidAmountText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PaidAmountText.Properties.Mask.EditMask = "c2"
        Me.PaidAmountText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaidAmountText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PaidAmountText.Size = New System.Drawing.Size(148, 30)
        Me.PaidAmountText.TabIndex = 598
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.Appearance.Options.UseForeColor = True
        Me.TotalLabel.Location = New System.Drawing.Point(344, 187)
        Me.TotalLabel.Name = "LabelControl4"
        Me.TotalLabel.Size = New System.Drawing.Size(143, 19)
        Me.TotalLabel.TabIndex = 599
        Me.TotalLabel.Text = "Νέα παραγγελία"
        '
        'ChangeLabel
        '
        Me.ChangeLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ChangeLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ChangeLabel.Appearance.Options.UseFont = True
        Me.ChangeLabel.Appearance.Options.UseForeColor = True
        Me.ChangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ChangeLabel.Location = New System.Drawing.Point(344, 132)
        Me.ChangeLabel.Name = "LabelControl26"
        Me.ChangeLabel.Size = New System.Drawing.Size(159, 19)
        Me.ChangeLabel.TabIndex = 597
        Me.ChangeLabel.Text = "Νέος πελάτης"
        '
        'PaymentLookup
        '
        Me.PaymentLookup.EnterMoveNextControl = True
        Me.PaymentLookup.Location = New System.Drawing.Point(344, 155)
        Me.PaymentLookup.Name = "eku_AppStorePhoneBookNew_tb"
        Me.PaymentLookup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PaymentLookup.Properties.Appearance.Options.UseFont = True
        Me.PaymentLookup.Properties.BestFitRowCount = 100
        Me.PaymentLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PaymentLookup.Properties.DropDownRows = 9
        Me.PaymentLookup.Properties.NullText = ""
        Me.PaymentLookup.Properties.ValidateOnEnterKey = True
        Me.PaymentLookup.Size = New System.Drawing.Size(242, 26)
        Me.PaymentLookup.TabIndex = 596
        '
        'SumText
        '
        Me.SumText.EditValue = "0"
        Me.SumText.Location = New System.Drawing.Point(506, 214)
        Me.SumText.Name = "eku_neworder_sum_tb"
        Me.SumText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SumText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SumText.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SumText.Properties.Appearance.Options.UseFont = True
        Me.SumText.Properties.Appearance.Options.UseForeColor = True
        Me.SumText.Properties.Appearance.Options.UseTextOptions = True
        Me.SumText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SumText.Properties.Mask.BeepOnError = True
        Me.SumText.Properties.Mask.EditMask = "c2"
        Me.SumText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SumText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SumText.Properties.NullText = "0"
        Me.SumText.Properties.ReadOnly = True
        Me.SumText.Properties.ValidateOnEnterKey = True
        Me.SumText.Size = New System.Drawing.Size(81, 22)
        Me.SumText.TabIndex = 600
        Me.SumText.TabStop = False
        '
        'BalanceLabel
        '
        Me.BalanceLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BalanceLabel.Appearance.Options.UseForeColor = True
        Me.BalanceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BalanceLabel.Location = New System.Drawing.Point(433, 248)
        Me.BalanceLabel.Name = "LabelControl42"
        Me.BalanceLabel.Size = New System.Drawing.Size(59, 13)
        Me.BalanceLabel.TabIndex = 601
        Me.BalanceLabel.Text = "Τοποθεσία : "
        '
        'DiscountText
        '
        Me.DiscountText.EditValue = "0"
        Me.DiscountText.Location = New System.Drawing.Point(506, 242)
        Me.DiscountText.Name = "eku_AppStorePhoneBookEteria_lue"
        Me.DiscountText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DiscountText.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DiscountText.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DiscountText.Properties.Appearance.Options.UseFont = True
        Me.DiscountText.Properties.Appearance.Options.UseForeColor = True
        Me.DiscountText.Properties.Appearance.Options.UseTextOptions = True
        Me.DiscountText.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountText.Properties.Mask.BeepOnError = True
        Me.DiscountText.Properties.Mask.EditMask = "c2"
        Me.DiscountText.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DiscountText.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DiscountText.Properties.NullText = "0"
        Me.DiscountText.Properties.ReadOnly = True
        Me.DiscountText.Properties.ValidateOnEnterKey = True
        Me.DiscountText.Size = New System.Drawing.Size(81, 22)
        Me.DiscountText.TabIndex = 602
        Me.DiscountText.TabStop = False
        '
        'DiscountLabel
        '
        Me.DiscountLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.DiscountLabel.Appearance.Options.UseForeColor = True
        Me.DiscountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DiscountLabel.Location = New System.Drawing.Point(544, 195)
        Me.DiscountLabel.Name = "LabelControl25"
        Me.DiscountLabel.Size = New System.Drawing.Size(42, 13)
        Me.DiscountLabel.TabIndex = 603
        Me.DiscountLabel.Text = "Τεμ. : "
        '
        'ApplyDiscountCheck
        '
        Me.ApplyDiscountCheck.EditValue = True
        Me.ApplyDiscountCheck.Location = New System.Drawing.Point(506, 100)
        Me.ApplyDiscountCheck.Name = "eku_AppStorePhoneBookNew_cb"
        Me.ApplyDiscountCheck.Properties.Caption = "Νέα καταχώρηση"
        Me.ApplyDiscountCheck.Size = New System.Drawing.Size(73, 20)
        ToolTipTitleItem1.Text = "Νέο λογιστικό κέντρο"
        ToolTipItem1.Text = "Έλεγχος αν υπάρχει στο δεύτερο καταχωρητή"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ApplyDiscountCheck.SuperTip = SuperToolTip1
        Me.ApplyDiscountCheck.TabIndex = 604
        '
        'PaymentEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(591, 368)
        Me.Controls.Add(Me.ApplyDiscountCheck)
        Me.Controls.Add(Me.DiscountLabel)
        Me.Controls.Add(Me.DiscountText)
        Me.Controls.Add(Me.BalanceLabel)
        Me.Controls.Add(Me.SumText)
        Me.Controls.Add(Me.PaidAmountText)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.ChangeLabel)
        Me.Controls.Add(Me.PaymentLookup)
        Me.Controls.Add(Me.DayCountLabel)
        Me.Controls.Add(Me.WarningLabel)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.CurrencyLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.TotalAmountText)
        Me.Controls.Add(Me.CustomerLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.CustomerLookup)
        Me.Controls.Add(Me.ReceiptNumberText)
        Me.Controls.Add(Me.DocumentDate)
        Me.Controls.Add(Me.ReceiptLabel)
        Me.Controls.Add(Me.PageLabel)
        Me.Controls.Add(Me.PageLookup)
        Me.IconOptions.Icon = CType(resources.GetObject("PaymentEditForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "PaymentEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "AppStore Προσθήκη Παραγγελίας"
        CType(Me.CodeText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptNumberText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDate.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalAmountText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.StatusText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OrderCodeText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerNameText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.YearText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.PaidAmountText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SumText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyDiscountCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PageLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptNumberText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReceiptLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TotalAmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DetailLabelA As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailLabelB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OrderCodeText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerNameText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents YearText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CurrencyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents StatusText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DayCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaidAmountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ChangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PaymentLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SumText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DiscountText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ApplyDiscountCheck As DevExpress.XtraEditors.CheckEdit
End Class
