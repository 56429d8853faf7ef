<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EntryEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EntryEditForm))
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CustomerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.CustomerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReceiptNumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DocumentDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DocumentDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.OpeningBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RequiredLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OpeningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClosingBalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CodeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PeriodSeparatorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PeriodEndEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.ViewItemButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CompanyLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ViewCustomerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CustomerCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NextNumberLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ValidationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AutoCalculateCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceAmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ResultEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AdjustmentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AdjustmentCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AdjustmentLookUp = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReceiptNumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.OpeningBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClosingBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PeriodEndEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.AutoCalculateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdjustmentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdjustmentLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(6, 24)
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.ReferenceEdit.Properties.ReadOnly = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(314, 20)
        Me.ReferenceEdit.TabIndex = 574
        Me.ReferenceEdit.TabStop = False
        '
        'CustomerLookUp
        '
        Me.CustomerLookUp.Location = New System.Drawing.Point(12, 124)
        Me.CustomerLookUp.Name = "CustomerLookUp"
        Me.CustomerLookUp.Properties.BestFitRowCount = 100
        Me.CustomerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerLookUp.Properties.DropDownRows = 10
        Me.CustomerLookUp.Properties.NullText = ""
        Me.CustomerLookUp.Properties.ReadOnly = True
        Me.CustomerLookUp.Properties.ValidateOnEnterKey = True
        Me.CustomerLookUp.Size = New System.Drawing.Size(326, 20)
        Me.CustomerLookUp.TabIndex = 576
        '
        'CustomerLabel
        '
        Me.CustomerLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CustomerLabel.Appearance.Options.UseFont = True
        Me.CustomerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CustomerLabel.Location = New System.Drawing.Point(12, 105)
        Me.CustomerLabel.Name = "CustomerLabel"
        Me.CustomerLabel.Size = New System.Drawing.Size(134, 13)
        Me.CustomerLabel.TabIndex = 577
        Me.CustomerLabel.Text = "Supplier Name    :"
        '
        'ReceiptNumberEdit
        '
        Me.ReceiptNumberEdit.EnterMoveNextControl = True
        Me.ReceiptNumberEdit.Location = New System.Drawing.Point(195, 150)
        Me.ReceiptNumberEdit.Name = "ReceiptNumberEdit"
        Me.ReceiptNumberEdit.Properties.Mask.BeepOnError = True
        Me.ReceiptNumberEdit.Properties.Mask.EditMask = "\d\d\d\d\d\d\d\d\d\d"
        Me.ReceiptNumberEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ReceiptNumberEdit.Properties.MaxLength = 10
        Me.ReceiptNumberEdit.Size = New System.Drawing.Size(41, 20)
        Me.ReceiptNumberEdit.TabIndex = 579
        '
        'DocumentDateEdit
        '
        Me.DocumentDateEdit.EditValue = Nothing
        Me.DocumentDateEdit.EnterMoveNextControl = True
        Me.DocumentDateEdit.Location = New System.Drawing.Point(104, 150)
        Me.DocumentDateEdit.Name = "DocumentDateEdit"
        Me.DocumentDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DocumentDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DocumentDateEdit.Properties.DisplayFormat.FormatString = "dd-MMMM-yyyy"
        Me.DocumentDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DocumentDateEdit.Properties.EditFormat.FormatString = "dd-MMMM-yyyy"
        Me.DocumentDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DocumentDateEdit.Properties.Mask.EditMask = "dd-MMMM-yyyy"
        Me.DocumentDateEdit.Properties.ShowWeekNumbers = True
        Me.DocumentDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DocumentDateEdit.TabIndex = 578
        '
        'DocumentDateLabel
        '
        Me.DocumentDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DocumentDateLabel.Appearance.Options.UseFont = True
        Me.DocumentDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DocumentDateLabel.Location = New System.Drawing.Point(14, 153)
        Me.DocumentDateLabel.Name = "DocumentDateLabel"
        Me.DocumentDateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DocumentDateLabel.TabIndex = 580
        Me.DocumentDateLabel.Text = "Payment Date :"
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(344, 12)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(159, 19)
        Me.TitleLabel.TabIndex = 582
        Me.TitleLabel.Text = "Recording Username"
        '
        'ItemLookUp
        '
        Me.ItemLookUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ItemLookUp.EnterMoveNextControl = True
        Me.ItemLookUp.Location = New System.Drawing.Point(344, 38)
        Me.ItemLookUp.Name = "ItemLookUp"
        Me.ItemLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemLookUp.Properties.Appearance.Options.UseFont = True
        Me.ItemLookUp.Properties.BestFitRowCount = 100
        Me.ItemLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemLookUp.Properties.DropDownRows = 9
        Me.ItemLookUp.Properties.NullText = ""
        Me.ItemLookUp.Properties.ValidateOnEnterKey = True
        Me.ItemLookUp.Size = New System.Drawing.Size(242, 26)
        Me.ItemLookUp.TabIndex = 581
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(201, 355)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(137, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = "SAVE RECORD"
        '
        'AmountEdit
        '
        Me.AmountEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AmountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(344, 97)
        Me.AmountEdit.Name = "AmountEdit"
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = "n0"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Size = New System.Drawing.Size(143, 30)
        Me.AmountEdit.TabIndex = 584
        '
        'TotalCaptionLabel
        '
        Me.TotalCaptionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TotalCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalCaptionLabel.Appearance.Options.UseFont = True
        Me.TotalCaptionLabel.Location = New System.Drawing.Point(344, 73)
        Me.TotalCaptionLabel.Name = "TotalCaptionLabel"
        Me.TotalCaptionLabel.Size = New System.Drawing.Size(143, 19)
        Me.TotalCaptionLabel.TabIndex = 585
        Me.TotalCaptionLabel.Text = "Payment Amount"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.OpeningBalanceEdit)
        Me.DetailsGroup.Controls.Add(Me.RequiredLabel)
        Me.DetailsGroup.Controls.Add(Me.OpeningLabel)
        Me.DetailsGroup.Controls.Add(Me.ClosingBalanceEdit)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.SeparatorLabel)
        Me.DetailsGroup.Controls.Add(Me.DashLabel)
        Me.DetailsGroup.Controls.Add(Me.TotalEdit)
        Me.DetailsGroup.Controls.Add(Me.DescriptionEdit)
        Me.DetailsGroup.Controls.Add(Me.AddressEdit)
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Controls.Add(Me.CodeLabel)
        Me.DetailsGroup.Controls.Add(Me.PeriodSeparatorLabel)
        Me.DetailsGroup.Controls.Add(Me.PeriodEndEdit)
        Me.DetailsGroup.Controls.Add(Me.ReferenceEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 180)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 586
        Me.DetailsGroup.Text = "Purchase Info"
        '
        'OpeningBalanceEdit
        '
        Me.OpeningBalanceEdit.EditValue = "MANUAL"
        Me.OpeningBalanceEdit.Location = New System.Drawing.Point(49, 138)
        Me.OpeningBalanceEdit.Name = "OpeningBalanceEdit"
        Me.OpeningBalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.OpeningBalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.OpeningBalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.OpeningBalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.OpeningBalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.OpeningBalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.OpeningBalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.OpeningBalanceEdit.Properties.Mask.BeepOnError = True
        Me.OpeningBalanceEdit.Properties.Mask.EditMask = "[0-9]"
        Me.OpeningBalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.OpeningBalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.OpeningBalanceEdit.Properties.NullText = "0"
        Me.OpeningBalanceEdit.Properties.ReadOnly = True
        Me.OpeningBalanceEdit.Properties.ValidateOnEnterKey = True
        Me.OpeningBalanceEdit.Size = New System.Drawing.Size(85, 20)
        Me.OpeningBalanceEdit.TabIndex = 586
        Me.OpeningBalanceEdit.TabStop = False
        '
        'RequiredLabel
        '
        Me.RequiredLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabel.Appearance.Options.UseForeColor = True
        Me.RequiredLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RequiredLabel.Location = New System.Drawing.Point(189, 119)
        Me.RequiredLabel.Name = "RequiredLabel"
        Me.RequiredLabel.Size = New System.Drawing.Size(65, 13)
        Me.RequiredLabel.TabIndex = 590
        Me.RequiredLabel.Text = "Cash Amount"
        '
        'OpeningLabel
        '
        Me.OpeningLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.OpeningLabel.Appearance.Options.UseForeColor = True
        Me.OpeningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OpeningLabel.Location = New System.Drawing.Point(49, 119)
        Me.OpeningLabel.Name = "OpeningLabel"
        Me.OpeningLabel.Size = New System.Drawing.Size(82, 13)
        Me.OpeningLabel.TabIndex = 585
        Me.OpeningLabel.Text = "Invoice Amount"
        '
        'ClosingBalanceEdit
        '
        Me.ClosingBalanceEdit.EditValue = "MANUAL"
        Me.ClosingBalanceEdit.Location = New System.Drawing.Point(163, 138)
        Me.ClosingBalanceEdit.Name = "ClosingBalanceEdit"
        Me.ClosingBalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ClosingBalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClosingBalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ClosingBalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.ClosingBalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ClosingBalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ClosingBalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ClosingBalanceEdit.Properties.Mask.BeepOnError = True
        Me.ClosingBalanceEdit.Properties.Mask.EditMask = "[0-9]"
        Me.ClosingBalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ClosingBalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ClosingBalanceEdit.Properties.NullText = "0"
        Me.ClosingBalanceEdit.Properties.ReadOnly = True
        Me.ClosingBalanceEdit.Properties.ValidateOnEnterKey = True
        Me.ClosingBalanceEdit.Size = New System.Drawing.Size(91, 20)
        Me.ClosingBalanceEdit.TabIndex = 589
        Me.ClosingBalanceEdit.TabStop = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.QuantityLabel.Location = New System.Drawing.Point(6, 72)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(38, 13)
        Me.QuantityLabel.TabIndex = 584
        Me.QuantityLabel.Text = "Code no"
        '
        'SeparatorLabel
        '
        Me.SeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SeparatorLabel.Location = New System.Drawing.Point(6, 93)
        Me.SeparatorLabel.Name = "SeparatorLabel"
        Me.SeparatorLabel.Size = New System.Drawing.Size(25, 13)
        Me.SeparatorLabel.TabIndex = 583
        Me.SeparatorLabel.Text = "Total"
        '
        'DashLabel
        '
        Me.DashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DashLabel.Location = New System.Drawing.Point(260, 93)
        Me.DashLabel.Name = "DashLabel"
        Me.DashLabel.Size = New System.Drawing.Size(16, 13)
        Me.DashLabel.TabIndex = 582
        Me.DashLabel.Text = "Rate"
        '
        'TotalEdit
        '
        Me.TotalEdit.Location = New System.Drawing.Point(278, 90)
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(42, 20)
        Me.TotalEdit.TabIndex = 581
        Me.TotalEdit.TabStop = False
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(49, 90)
        Me.DescriptionEdit.Name = "DescriptionEdit"
        Me.DescriptionEdit.Properties.ReadOnly = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(205, 20)
        Me.DescriptionEdit.TabIndex = 580
        Me.DescriptionEdit.TabStop = False
        '
        'AddressEdit
        '
        Me.AddressEdit.Location = New System.Drawing.Point(49, 70)
        Me.AddressEdit.Name = "AddressEdit"
        Me.AddressEdit.Properties.ReadOnly = True
        Me.AddressEdit.Size = New System.Drawing.Size(271, 20)
        Me.AddressEdit.TabIndex = 579
        Me.AddressEdit.TabStop = False
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(49, 50)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(76, 20)
        Me.CodeEdit.TabIndex = 575
        Me.CodeEdit.TabStop = False
        '
        'CodeLabel
        '
        Me.CodeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CodeLabel.Location = New System.Drawing.Point(6, 53)
        Me.CodeLabel.Name = "CodeLabel"
        Me.CodeLabel.Size = New System.Drawing.Size(23, 13)
        Me.CodeLabel.TabIndex = 576
        Me.CodeLabel.Text = "Code"
        '
        'PeriodSeparatorLabel
        '
        Me.PeriodSeparatorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PeriodSeparatorLabel.Location = New System.Drawing.Point(133, 53)
        Me.PeriodSeparatorLabel.Name = "PeriodSeparatorLabel"
        Me.PeriodSeparatorLabel.Size = New System.Drawing.Size(21, 13)
        Me.PeriodSeparatorLabel.TabIndex = 578
        Me.PeriodSeparatorLabel.Text = "To"
        '
        'PeriodEndEdit
        '
        Me.PeriodEndEdit.Location = New System.Drawing.Point(160, 50)
        Me.PeriodEndEdit.Name = "PeriodEndEdit"
        Me.PeriodEndEdit.Properties.Mask.BeepOnError = True
        Me.PeriodEndEdit.Properties.ReadOnly = True
        Me.PeriodEndEdit.Size = New System.Drawing.Size(160, 20)
        Me.PeriodEndEdit.TabIndex = 577
        Me.PeriodEndEdit.TabStop = False
        '
        'ValueLabel
        '
        Me.ValueLabel.Location = New System.Drawing.Point(344, 257)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(32, 13)
        Me.ValueLabel.TabIndex = 588
        Me.ValueLabel.Text = "Rem..."
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 276)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(245, 109)
        Me.NotesMemo.TabIndex = 587
        '
        'ViewItemButton
        '
        Me.ViewItemButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ViewItemButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ViewItemButton.Location = New System.Drawing.Point(229, 31)
        Me.ViewItemButton.Name = "ViewItemButton"
        Me.ViewItemButton.Size = New System.Drawing.Size(25, 20)
        Me.ViewItemButton.TabIndex = 591
        Me.ViewItemButton.TabStop = False
        Me.ViewItemButton.Text = "ViewItemButton"
        '
        'CompanyLabel
        '
        Me.CompanyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CompanyLabel.Location = New System.Drawing.Point(16, 31)
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Size = New System.Drawing.Size(195, 13)
        Me.CompanyLabel.TabIndex = 592
        Me.CompanyLabel.Text = "Supplier (Commission) Account Code"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.ViewCustomerButton)
        Me.HeaderGroup.Controls.Add(Me.CustomerCaptionLabel)
        Me.HeaderGroup.Controls.Add(Me.ViewItemButton)
        Me.HeaderGroup.Controls.Add(Me.CompanyLabel)
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 12)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(326, 87)
        Me.HeaderGroup.TabIndex = 593
        Me.HeaderGroup.Text = "Supplier Detail"
        '
        'ViewCustomerButton
        '
        Me.ViewCustomerButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ViewCustomerButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.TopLeft
        Me.ViewCustomerButton.Location = New System.Drawing.Point(229, 59)
        Me.ViewCustomerButton.Name = "ViewCustomerButton"
        Me.ViewCustomerButton.Size = New System.Drawing.Size(25, 20)
        Me.ViewCustomerButton.TabIndex = 593
        Me.ViewCustomerButton.TabStop = False
        Me.ViewCustomerButton.Text = "ViewCustomerButton"
        '
        'CustomerCaptionLabel
        '
        Me.CustomerCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CustomerCaptionLabel.Location = New System.Drawing.Point(16, 59)
        Me.CustomerCaptionLabel.Name = "CustomerCaptionLabel"
        Me.CustomerCaptionLabel.Size = New System.Drawing.Size(197, 13)
        Me.CustomerCaptionLabel.TabIndex = 594
        Me.CustomerCaptionLabel.Text = "Supplier (Payment) Account Code"
        '
        'NextNumberLabel
        '
        Me.NextNumberLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.NextNumberLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.NextNumberLabel.Appearance.Options.UseFont = True
        Me.NextNumberLabel.Appearance.Options.UseForeColor = True
        Me.NextNumberLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NextNumberLabel.Location = New System.Drawing.Point(297, 105)
        Me.NextNumberLabel.Name = "NextNumberLabel"
        Me.NextNumberLabel.Size = New System.Drawing.Size(7, 13)
        Me.NextNumberLabel.TabIndex = 597
        Me.NextNumberLabel.Text = "0"
        '
        'ValidationLabel
        '
        Me.ValidationLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ValidationLabel.Appearance.Options.UseForeColor = True
        Me.ValidationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValidationLabel.Location = New System.Drawing.Point(201, 105)
        Me.ValidationLabel.Name = "ValidationLabel"
        Me.ValidationLabel.Size = New System.Drawing.Size(90, 13)
        Me.ValidationLabel.TabIndex = 596
        Me.ValidationLabel.Text = "Allow Cashpayment"
        '
        'AutoCalculateCheck
        '
        Me.AutoCalculateCheck.EditValue = True
        Me.AutoCalculateCheck.Location = New System.Drawing.Point(506, 105)
        Me.AutoCalculateCheck.Name = "AutoCalculateCheck"
        Me.AutoCalculateCheck.Properties.Caption = "AUTO"
        Me.AutoCalculateCheck.Size = New System.Drawing.Size(73, 20)
        ToolTipTitleItem1.Text = "Information"
        ToolTipItem1.Text = "AUTO SET Cashpayment Account and if you uncheck this can edit it be careful"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.AutoCalculateCheck.SuperTip = SuperToolTip1
        Me.AutoCalculateCheck.TabIndex = 613
        '
        'TaxLabel
        '
        Me.TaxLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TaxLabel.Appearance.Options.UseForeColor = True
        Me.TaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TaxLabel.Location = New System.Drawing.Point(544, 200)
        Me.TaxLabel.Name = "TaxLabel"
        Me.TaxLabel.Size = New System.Drawing.Size(42, 13)
        Me.TaxLabel.TabIndex = 612
        Me.TaxLabel.Text = "P- amt"
        '
        'SourceAmountEdit
        '
        Me.SourceAmountEdit.EditValue = "MANUAL"
        Me.SourceAmountEdit.Location = New System.Drawing.Point(506, 247)
        Me.SourceAmountEdit.Name = "SourceAmountEdit"
        Me.SourceAmountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceAmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceAmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SourceAmountEdit.Properties.Appearance.Options.UseFont = True
        Me.SourceAmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SourceAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SourceAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SourceAmountEdit.Properties.Mask.BeepOnError = True
        Me.SourceAmountEdit.Properties.Mask.EditMask = "n0"
        Me.SourceAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SourceAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SourceAmountEdit.Properties.NullText = "0"
        Me.SourceAmountEdit.Properties.ReadOnly = True
        Me.SourceAmountEdit.Properties.ValidateOnEnterKey = True
        Me.SourceAmountEdit.Size = New System.Drawing.Size(81, 22)
        Me.SourceAmountEdit.TabIndex = 611
        Me.SourceAmountEdit.TabStop = False
        '
        'SourceAmountLabel
        '
        Me.SourceAmountLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SourceAmountLabel.Appearance.Options.UseForeColor = True
        Me.SourceAmountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SourceAmountLabel.Location = New System.Drawing.Point(433, 253)
        Me.SourceAmountLabel.Name = "SourceAmountLabel"
        Me.SourceAmountLabel.Size = New System.Drawing.Size(59, 13)
        Me.SourceAmountLabel.TabIndex = 610
        Me.SourceAmountLabel.Text = "Balance amt"
        '
        'ResultEdit
        '
        Me.ResultEdit.EditValue = "MANUAL"
        Me.ResultEdit.Location = New System.Drawing.Point(506, 219)
        Me.ResultEdit.Name = "ResultEdit"
        Me.ResultEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ResultEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ResultEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ResultEdit.Properties.Appearance.Options.UseFont = True
        Me.ResultEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ResultEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ResultEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ResultEdit.Properties.Mask.BeepOnError = True
        Me.ResultEdit.Properties.Mask.EditMask = "n0"
        Me.ResultEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ResultEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ResultEdit.Properties.NullText = "0"
        Me.ResultEdit.Properties.ReadOnly = True
        Me.ResultEdit.Properties.ValidateOnEnterKey = True
        Me.ResultEdit.Size = New System.Drawing.Size(81, 22)
        Me.ResultEdit.TabIndex = 609
        Me.ResultEdit.TabStop = False
        '
        'AdjustmentEdit
        '
        Me.AdjustmentEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.AdjustmentEdit.EnterMoveNextControl = True
        Me.AdjustmentEdit.Location = New System.Drawing.Point(344, 217)
        Me.AdjustmentEdit.Name = "AdjustmentEdit"
        Me.AdjustmentEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AdjustmentEdit.Properties.Appearance.Options.UseFont = True
        Me.AdjustmentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AdjustmentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AdjustmentEdit.Properties.Mask.EditMask = "n0"
        Me.AdjustmentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AdjustmentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AdjustmentEdit.Size = New System.Drawing.Size(148, 30)
        Me.AdjustmentEdit.TabIndex = 607
        '
        'AdjustmentCaptionLabel
        '
        Me.AdjustmentCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AdjustmentCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.AdjustmentCaptionLabel.Appearance.Options.UseFont = True
        Me.AdjustmentCaptionLabel.Appearance.Options.UseForeColor = True
        Me.AdjustmentCaptionLabel.Location = New System.Drawing.Point(344, 192)
        Me.AdjustmentCaptionLabel.Name = "AdjustmentCaptionLabel"
        Me.AdjustmentCaptionLabel.Size = New System.Drawing.Size(143, 19)
        Me.AdjustmentCaptionLabel.TabIndex = 608
        Me.AdjustmentCaptionLabel.Text = "Invoice Amount"
        '
        'ItemCaptionLabel
        '
        Me.ItemCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ItemCaptionLabel.Appearance.Options.UseFont = True
        Me.ItemCaptionLabel.Appearance.Options.UseForeColor = True
        Me.ItemCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ItemCaptionLabel.Location = New System.Drawing.Point(344, 137)
        Me.ItemCaptionLabel.Name = "ItemCaptionLabel"
        Me.ItemCaptionLabel.Size = New System.Drawing.Size(159, 19)
        Me.ItemCaptionLabel.TabIndex = 606
        Me.ItemCaptionLabel.Text = "Is Today Payment"
        '
        'AdjustmentLookUp
        '
        Me.AdjustmentLookUp.EnterMoveNextControl = True
        Me.AdjustmentLookUp.Location = New System.Drawing.Point(344, 160)
        Me.AdjustmentLookUp.Name = "AdjustmentLookUp"
        Me.AdjustmentLookUp.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AdjustmentLookUp.Properties.Appearance.Options.UseFont = True
        Me.AdjustmentLookUp.Properties.BestFitRowCount = 100
        Me.AdjustmentLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.AdjustmentLookUp.Properties.DropDownRows = 9
        Me.AdjustmentLookUp.Properties.NullText = ""
        Me.AdjustmentLookUp.Properties.ValidateOnEnterKey = True
        Me.AdjustmentLookUp.Size = New System.Drawing.Size(242, 26)
        Me.AdjustmentLookUp.TabIndex = 605
        '
        'EntryEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(593, 389)
        Me.Controls.Add(Me.AutoCalculateCheck)
        Me.Controls.Add(Me.TaxLabel)
        Me.Controls.Add(Me.SourceAmountEdit)
        Me.Controls.Add(Me.SourceAmountLabel)
        Me.Controls.Add(Me.ResultEdit)
        Me.Controls.Add(Me.AdjustmentEdit)
        Me.Controls.Add(Me.AdjustmentCaptionLabel)
        Me.Controls.Add(Me.ItemCaptionLabel)
        Me.Controls.Add(Me.AdjustmentLookUp)
        Me.Controls.Add(Me.NextNumberLabel)
        Me.Controls.Add(Me.ValidationLabel)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.ValueLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.AmountEdit)
        Me.Controls.Add(Me.TotalCaptionLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.ItemLookUp)
        Me.Controls.Add(Me.ReceiptNumberEdit)
        Me.Controls.Add(Me.DocumentDateEdit)
        Me.Controls.Add(Me.DocumentDateLabel)
        Me.Controls.Add(Me.CustomerLabel)
        Me.Controls.Add(Me.CustomerLookUp)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "EntryEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SUPPLIER PAYMENT"
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReceiptNumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.OpeningBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClosingBalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PeriodEndEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.AutoCalculateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ResultEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdjustmentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdjustmentLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CustomerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CustomerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReceiptNumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DocumentDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DocumentDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CodeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodSeparatorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PeriodEndEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents OpeningBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OpeningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClosingBalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ViewItemButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CompanyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ViewCustomerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CustomerCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NextNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValidationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AutoCalculateCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceAmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResultEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdjustmentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AdjustmentCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AdjustmentLookUp As DevExpress.XtraEditors.LookUpEdit
End Class
