Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentEntryForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentEntryForm))
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.MaskLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PaymentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PaymentCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ColumnLabelTwo = New DevExpress.XtraEditors.LabelControl()
        Me.ColumnLabelOne = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FirstRowLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondRowLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SlashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TrailingEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NumberEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FaxLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FaxEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CreditLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FirstListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FirstListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondListButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SubItemLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ProjectLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SubItemAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ItemAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProjectCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProjectTotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CounterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RequiredLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PaymentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrailingEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.ItemLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubItemLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubItemAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProjectTotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(6, 24)
        Me.CodeEdit.Name = "TextEdit2"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(314, 20)
        Me.CodeEdit.TabIndex = 574
        Me.CodeEdit.TabStop = False
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.Location = New System.Drawing.Point(12, 124)
        Me.CategoryLookUp.Name = "LookUpEdit1"
        Me.CategoryLookUp.Properties.BestFitRowCount = 100
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 10
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Properties.ReadOnly = True
        Me.CategoryLookUp.Properties.ValidateOnEnterKey = True
        Me.CategoryLookUp.Size = New System.Drawing.Size(326, 20)
        Me.CategoryLookUp.TabIndex = 576
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(12, 105)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(134, 13)
        Me.TitleLabel.TabIndex = 577
        Me.TitleLabel.Text = "Müşteri (Firma Bilgileri)"
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.EnterMoveNextControl = True
        Me.ReferenceEdit.Location = New System.Drawing.Point(198, 150)
        Me.ReferenceEdit.Name = "TextEdit3"
        Me.ReferenceEdit.Properties.Mask.BeepOnError = True
        Me.ReferenceEdit.Properties.Mask.EditMask = "\d*"
        Me.ReferenceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.ReferenceEdit.Properties.MaxLength = 10
        Me.ReferenceEdit.Size = New System.Drawing.Size(41, 20)
        Me.ReferenceEdit.TabIndex = 579
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.EnterMoveNextControl = True
        Me.DateEdit.Location = New System.Drawing.Point(107, 150)
        Me.DateEdit.Name = "DateEdit1"
        Me.DateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy ddd"
        Me.DateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy ddd"
        Me.DateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.Mask.EditMask = "dd/MM/yyyy ddd"
        Me.DateEdit.Properties.ShowWeekNumbers = True
        Me.DateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit.TabIndex = 578
        '
        'MaskLabel
        '
        Me.MaskLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.MaskLabel.Appearance.Options.UseFont = True
        Me.MaskLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MaskLabel.Location = New System.Drawing.Point(14, 153)
        Me.MaskLabel.Name = "LabelControl2"
        Me.MaskLabel.Size = New System.Drawing.Size(66, 13)
        Me.MaskLabel.TabIndex = 580
        Me.MaskLabel.Text = "İrsaliye No/Tar"
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalLabel.Appearance.Options.UseFont = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TotalLabel.Location = New System.Drawing.Point(18, 355)
        Me.TotalLabel.Name = "LabelControl5"
        Me.TotalLabel.Size = New System.Drawing.Size(101, 13)
        Me.TotalLabel.TabIndex = 582
        Me.TotalLabel.Text = "Sevk Yapılan Adres :"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(344, 442)
        Me.SaveButton.Name = "SimpleButton1"
        Me.SaveButton.Size = New System.Drawing.Size(157, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = "Kaydet"
        '
        'PaymentEdit
        '
        Me.PaymentEdit.EditValue = "0,00"
        Me.PaymentEdit.EnterMoveNextControl = True
        Me.PaymentEdit.Location = New System.Drawing.Point(260, 374)
        Me.PaymentEdit.Name = "TextEdit4"
        Me.PaymentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PaymentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PaymentEdit.Properties.Mask.EditMask = "n2"
        Me.PaymentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PaymentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PaymentEdit.Size = New System.Drawing.Size(78, 20)
        Me.PaymentEdit.TabIndex = 584
        '
        'PaymentCaptionLabel
        '
        Me.PaymentCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.PaymentCaptionLabel.Appearance.Options.UseFont = True
        Me.PaymentCaptionLabel.Location = New System.Drawing.Point(249, 355)
        Me.PaymentCaptionLabel.Name = "LabelControl6"
        Me.PaymentCaptionLabel.Size = New System.Drawing.Size(89, 13)
        Me.PaymentCaptionLabel.TabIndex = 585
        Me.PaymentCaptionLabel.Text = "İrsaliye Bağlantısı :"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.AmountEdit)
        Me.DetailsGroup.Controls.Add(Me.ColumnLabelTwo)
        Me.DetailsGroup.Controls.Add(Me.ColumnLabelOne)
        Me.DetailsGroup.Controls.Add(Me.BalanceEdit)
        Me.DetailsGroup.Controls.Add(Me.FirstRowLabel)
        Me.DetailsGroup.Controls.Add(Me.SecondRowLabel)
        Me.DetailsGroup.Controls.Add(Me.SlashLabel)
        Me.DetailsGroup.Controls.Add(Me.TrailingEdit)
        Me.DetailsGroup.Controls.Add(Me.AddressEdit)
        Me.DetailsGroup.Controls.Add(Me.TitleEdit)
        Me.DetailsGroup.Controls.Add(Me.NumberEdit)
        Me.DetailsGroup.Controls.Add(Me.PhoneLabel)
        Me.DetailsGroup.Controls.Add(Me.FaxLabel)
        Me.DetailsGroup.Controls.Add(Me.FaxEdit)
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 180)
        Me.DetailsGroup.Name = "GroupControl1"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 586
        Me.DetailsGroup.Text = "Firma Bilgileri"
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "0,000"
        Me.AmountEdit.Location = New System.Drawing.Point(49, 138)
        Me.AmountEdit.Name = "TextEdit26"
        Me.AmountEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.AmountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.AmountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.AmountEdit.Properties.Appearance.Options.UseFont = True
        Me.AmountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.BeepOnError = True
        Me.AmountEdit.Properties.Mask.EditMask = "n3"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Properties.NullText = "0,00"
        Me.AmountEdit.Properties.ReadOnly = True
        Me.AmountEdit.Properties.ValidateOnEnterKey = True
        Me.AmountEdit.Size = New System.Drawing.Size(85, 20)
        Me.AmountEdit.TabIndex = 586
        Me.AmountEdit.TabStop = False
        '
        'ColumnLabelTwo
        '
        Me.ColumnLabelTwo.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ColumnLabelTwo.Appearance.Options.UseForeColor = True
        Me.ColumnLabelTwo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ColumnLabelTwo.Location = New System.Drawing.Point(189, 119)
        Me.ColumnLabelTwo.Name = "LabelControl23"
        Me.ColumnLabelTwo.Size = New System.Drawing.Size(65, 13)
        Me.ColumnLabelTwo.TabIndex = 590
        Me.ColumnLabelTwo.Text = "Vergi Dairesi : "
        '
        'ColumnLabelOne
        '
        Me.ColumnLabelOne.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ColumnLabelOne.Appearance.Options.UseForeColor = True
        Me.ColumnLabelOne.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ColumnLabelOne.Location = New System.Drawing.Point(49, 119)
        Me.ColumnLabelOne.Name = "LabelControl30"
        Me.ColumnLabelOne.Size = New System.Drawing.Size(82, 13)
        Me.ColumnLabelOne.TabIndex = 585
        Me.ColumnLabelOne.Text = "Vergi Numarası : "
        '
        'BalanceEdit
        '
        Me.BalanceEdit.EditValue = "0,000"
        Me.BalanceEdit.Location = New System.Drawing.Point(163, 138)
        Me.BalanceEdit.Name = "LabelControl29"
        Me.BalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceEdit.Properties.Mask.BeepOnError = True
        Me.BalanceEdit.Properties.Mask.EditMask = "n3"
        Me.BalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceEdit.Properties.NullText = "0,00"
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Properties.ValidateOnEnterKey = True
        Me.BalanceEdit.Size = New System.Drawing.Size(91, 20)
        Me.BalanceEdit.TabIndex = 589
        Me.BalanceEdit.TabStop = False
        '
        'FirstRowLabel
        '
        Me.FirstRowLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstRowLabel.Location = New System.Drawing.Point(6, 72)
        Me.FirstRowLabel.Name = "LabelControl28"
        Me.FirstRowLabel.Size = New System.Drawing.Size(38, 13)
        Me.FirstRowLabel.TabIndex = 584
        Me.FirstRowLabel.Text = "Ad/Unvan"
        '
        'SecondRowLabel
        '
        Me.SecondRowLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondRowLabel.Location = New System.Drawing.Point(6, 93)
        Me.SecondRowLabel.Name = "LabelControl78"
        Me.SecondRowLabel.Size = New System.Drawing.Size(25, 13)
        Me.SecondRowLabel.TabIndex = 583
        Me.SecondRowLabel.Text = "Yetkili"
        '
        'SlashLabel
        '
        Me.SlashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SlashLabel.Location = New System.Drawing.Point(260, 93)
        Me.SlashLabel.Name = "LabelControl79"
        Me.SlashLabel.Size = New System.Drawing.Size(16, 13)
        Me.SlashLabel.TabIndex = 582
        Me.SlashLabel.Text = "Cep :"
        '
        'TrailingEdit
        '
        Me.TrailingEdit.Location = New System.Drawing.Point(278, 90)
        Me.TrailingEdit.Name = "TextEdit12"
        Me.TrailingEdit.Properties.ReadOnly = True
        Me.TrailingEdit.Size = New System.Drawing.Size(42, 20)
        Me.TrailingEdit.TabIndex = 581
        Me.TrailingEdit.TabStop = False
        '
        'AddressEdit
        '
        Me.AddressEdit.Location = New System.Drawing.Point(49, 90)
        Me.AddressEdit.Name = "TextEdit13"
        Me.AddressEdit.Properties.ReadOnly = True
        Me.AddressEdit.Size = New System.Drawing.Size(205, 20)
        Me.AddressEdit.TabIndex = 580
        Me.AddressEdit.TabStop = False
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(49, 70)
        Me.TitleEdit.Name = "TextEdit24"
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(271, 20)
        Me.TitleEdit.TabIndex = 579
        Me.TitleEdit.TabStop = False
        '
        'NumberEdit
        '
        Me.NumberEdit.Location = New System.Drawing.Point(49, 50)
        Me.NumberEdit.Name = "TextEdit25"
        Me.NumberEdit.Properties.Mask.BeepOnError = True
        Me.NumberEdit.Properties.ReadOnly = True
        Me.NumberEdit.Size = New System.Drawing.Size(76, 20)
        Me.NumberEdit.TabIndex = 575
        Me.NumberEdit.TabStop = False
        '
        'PhoneLabel
        '
        Me.PhoneLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PhoneLabel.Location = New System.Drawing.Point(6, 53)
        Me.PhoneLabel.Name = "LabelControl42"
        Me.PhoneLabel.Size = New System.Drawing.Size(23, 13)
        Me.PhoneLabel.TabIndex = 576
        Me.PhoneLabel.Text = "Tel. :"
        '
        'FaxLabel
        '
        Me.FaxLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FaxLabel.Location = New System.Drawing.Point(133, 53)
        Me.FaxLabel.Name = "LabelControl43"
        Me.FaxLabel.Size = New System.Drawing.Size(21, 13)
        Me.FaxLabel.TabIndex = 578
        Me.FaxLabel.Text = "Fax :"
        '
        'FaxEdit
        '
        Me.FaxEdit.Location = New System.Drawing.Point(160, 50)
        Me.FaxEdit.Name = "TextEdit16"
        Me.FaxEdit.Properties.Mask.BeepOnError = True
        Me.FaxEdit.Properties.ReadOnly = True
        Me.FaxEdit.Size = New System.Drawing.Size(160, 20)
        Me.FaxEdit.TabIndex = 577
        Me.FaxEdit.TabStop = False
        '
        'CreditLabel
        '
        Me.CreditLabel.Location = New System.Drawing.Point(344, 161)
        Me.CreditLabel.Name = "LabelControl44"
        Me.CreditLabel.Size = New System.Drawing.Size(32, 13)
        Me.CreditLabel.TabIndex = 588
        Me.CreditLabel.Text = "Notlar"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 180)
        Me.NotesMemo.Name = "MemoEdit1"
        Me.NotesMemo.Size = New System.Drawing.Size(157, 169)
        Me.NotesMemo.TabIndex = 587
        '
        'FirstListButton
        '
        Me.FirstListButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.FirstListButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.FirstListButton.Location = New System.Drawing.Point(229, 31)
        Me.FirstListButton.Name = "SimpleButton2"
        Me.FirstListButton.Size = New System.Drawing.Size(25, 20)
        Me.FirstListButton.TabIndex = 591
        Me.FirstListButton.TabStop = False
        Me.FirstListButton.Text = "SimpleButton2"
        '
        'FirstListLabel
        '
        Me.FirstListLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstListLabel.Location = New System.Drawing.Point(16, 31)
        Me.FirstListLabel.Name = "LabelControl45"
        Me.FirstListLabel.Size = New System.Drawing.Size(180, 13)
        Me.FirstListLabel.TabIndex = 592
        Me.FirstListLabel.Text = "Ürünler İçin İade Nedeni Açıklaması :"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.SecondListButton)
        Me.HeaderGroup.Controls.Add(Me.SecondListLabel)
        Me.HeaderGroup.Controls.Add(Me.FirstListButton)
        Me.HeaderGroup.Controls.Add(Me.FirstListLabel)
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 12)
        Me.HeaderGroup.Name = "GroupControl2"
        Me.HeaderGroup.Size = New System.Drawing.Size(326, 87)
        Me.HeaderGroup.TabIndex = 593
        Me.HeaderGroup.Text = "Genel Açıklama"
        '
        'SecondListButton
        '
        Me.SecondListButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SecondListButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SecondListButton.Location = New System.Drawing.Point(229, 59)
        Me.SecondListButton.Name = "SimpleButton3"
        Me.SecondListButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondListButton.TabIndex = 593
        Me.SecondListButton.TabStop = False
        Me.SecondListButton.Text = "SimpleButton3"
        '
        'SecondListLabel
        '
        Me.SecondListLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondListLabel.Location = New System.Drawing.Point(16, 59)
        Me.SecondListLabel.Name = "LabelControl52"
        Me.SecondListLabel.Size = New System.Drawing.Size(182, 13)
        Me.SecondListLabel.TabIndex = 594
        Me.SecondListLabel.Text = "Fatura Genel Açıklaması : (Notlar)"
        '
        'ItemLookUp
        '
        Me.ItemLookUp.EnterMoveNextControl = True
        Me.ItemLookUp.Location = New System.Drawing.Point(14, 426)
        Me.ItemLookUp.Name = "LookUpEdit2"
        Me.ItemLookUp.Properties.BestFitRowCount = 100
        Me.ItemLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemLookUp.Properties.DropDownRows = 9
        Me.ItemLookUp.Properties.NullText = ""
        Me.ItemLookUp.Properties.ValidateOnEnterKey = True
        Me.ItemLookUp.Size = New System.Drawing.Size(240, 20)
        Me.ItemLookUp.TabIndex = 596
        '
        'SubItemLookUp
        '
        Me.SubItemLookUp.EnterMoveNextControl = True
        Me.SubItemLookUp.Location = New System.Drawing.Point(14, 400)
        Me.SubItemLookUp.Name = "LookUpEdit3"
        Me.SubItemLookUp.Properties.BestFitRowCount = 100
        Me.SubItemLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SubItemLookUp.Properties.DropDownRows = 9
        Me.SubItemLookUp.Properties.NullText = ""
        Me.SubItemLookUp.Properties.ValidateOnEnterKey = True
        Me.SubItemLookUp.Size = New System.Drawing.Size(240, 20)
        Me.SubItemLookUp.TabIndex = 595
        '
        'ProjectLookUp
        '
        Me.ProjectLookUp.EnterMoveNextControl = True
        Me.ProjectLookUp.Location = New System.Drawing.Point(14, 374)
        Me.ProjectLookUp.Name = "LookUpEdit4"
        Me.ProjectLookUp.Properties.BestFitRowCount = 100
        Me.ProjectLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProjectLookUp.Properties.DropDownRows = 9
        Me.ProjectLookUp.Properties.NullText = ""
        Me.ProjectLookUp.Properties.ValidateOnEnterKey = True
        Me.ProjectLookUp.Size = New System.Drawing.Size(240, 20)
        Me.ProjectLookUp.TabIndex = 594
        '
        'SubItemAmountEdit
        '
        Me.SubItemAmountEdit.EditValue = "0,00"
        Me.SubItemAmountEdit.EnterMoveNextControl = True
        Me.SubItemAmountEdit.Location = New System.Drawing.Point(260, 400)
        Me.SubItemAmountEdit.Name = "TextEdit17"
        Me.SubItemAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SubItemAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SubItemAmountEdit.Properties.Mask.EditMask = "n2"
        Me.SubItemAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SubItemAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SubItemAmountEdit.Size = New System.Drawing.Size(78, 20)
        Me.SubItemAmountEdit.TabIndex = 597
        '
        'ItemAmountEdit
        '
        Me.ItemAmountEdit.EditValue = "0,00"
        Me.ItemAmountEdit.EnterMoveNextControl = True
        Me.ItemAmountEdit.Location = New System.Drawing.Point(260, 426)
        Me.ItemAmountEdit.Name = "TextEdit18"
        Me.ItemAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ItemAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ItemAmountEdit.Properties.Mask.EditMask = "n2"
        Me.ItemAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ItemAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ItemAmountEdit.Size = New System.Drawing.Size(78, 20)
        Me.ItemAmountEdit.TabIndex = 598
        '
        'TotalEdit
        '
        Me.TotalEdit.EditValue = "0,00"
        Me.TotalEdit.EnterMoveNextControl = True
        Me.TotalEdit.Location = New System.Drawing.Point(260, 452)
        Me.TotalEdit.Name = "TextEdit19"
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = "n2"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(78, 20)
        Me.TotalEdit.TabIndex = 599
        '
        'TotalCaptionLabel
        '
        Me.TotalCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalCaptionLabel.Appearance.Options.UseFont = True
        Me.TotalCaptionLabel.Location = New System.Drawing.Point(201, 453)
        Me.TotalCaptionLabel.Name = "LabelControl64"
        Me.TotalCaptionLabel.Size = New System.Drawing.Size(42, 13)
        Me.TotalCaptionLabel.TabIndex = 600
        Me.TotalCaptionLabel.Text = "GenelTop"
        '
        'ProjectCaptionLabel
        '
        Me.ProjectCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProjectCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ProjectCaptionLabel.Appearance.Options.UseFont = True
        Me.ProjectCaptionLabel.Appearance.Options.UseForeColor = True
        Me.ProjectCaptionLabel.Location = New System.Drawing.Point(20, 455)
        Me.ProjectCaptionLabel.Name = "LabelControl68"
        Me.ProjectCaptionLabel.Size = New System.Drawing.Size(81, 13)
        Me.ProjectCaptionLabel.TabIndex = 602
        Me.ProjectCaptionLabel.Text = "ÖDENECEKTOP"
        '
        'ProjectTotalEdit
        '
        Me.ProjectTotalEdit.EditValue = "0,00"
        Me.ProjectTotalEdit.EnterMoveNextControl = True
        Me.ProjectTotalEdit.Location = New System.Drawing.Point(107, 452)
        Me.ProjectTotalEdit.Name = "TextEdit22"
        Me.ProjectTotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ProjectTotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ProjectTotalEdit.Properties.Appearance.Options.UseFont = True
        Me.ProjectTotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ProjectTotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ProjectTotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ProjectTotalEdit.Properties.Mask.EditMask = "n2"
        Me.ProjectTotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ProjectTotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ProjectTotalEdit.Properties.ReadOnly = True
        Me.ProjectTotalEdit.Size = New System.Drawing.Size(78, 20)
        Me.ProjectTotalEdit.TabIndex = 601
        '
        'CounterLabel
        '
        Me.CounterLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CounterLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CounterLabel.Appearance.Options.UseFont = True
        Me.CounterLabel.Appearance.Options.UseForeColor = True
        Me.CounterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CounterLabel.Location = New System.Drawing.Point(294, 105)
        Me.CounterLabel.Name = "LabelControl71"
        Me.CounterLabel.Size = New System.Drawing.Size(7, 13)
        Me.CounterLabel.TabIndex = 604
        Me.CounterLabel.Text = ""
        '
        'RequiredLabel
        '
        Me.RequiredLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredLabel.Appearance.Options.UseForeColor = True
        Me.RequiredLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RequiredLabel.Location = New System.Drawing.Point(198, 105)
        Me.RequiredLabel.Name = "LabelControl72"
        Me.RequiredLabel.Size = New System.Drawing.Size(90, 13)
        Me.RequiredLabel.TabIndex = 603
        Me.RequiredLabel.Text = "Müşteri Döviz Cinsi"
        '
        'PaymentEntryForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(505, 478)
        Me.Controls.Add(Me.CounterLabel)
        Me.Controls.Add(Me.RequiredLabel)
        Me.Controls.Add(Me.ProjectCaptionLabel)
        Me.Controls.Add(Me.ProjectTotalEdit)
        Me.Controls.Add(Me.TotalCaptionLabel)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.ItemAmountEdit)
        Me.Controls.Add(Me.SubItemAmountEdit)
        Me.Controls.Add(Me.ItemLookUp)
        Me.Controls.Add(Me.SubItemLookUp)
        Me.Controls.Add(Me.ProjectLookUp)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.CreditLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.PaymentEdit)
        Me.Controls.Add(Me.PaymentCaptionLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.ReferenceEdit)
        Me.Controls.Add(Me.DateEdit)
        Me.Controls.Add(Me.MaskLabel)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.CategoryLookUp)
        Me.IconOptions.Icon = CType(resources.GetObject("ExcelKaydet.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ExcelKaydet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "İrsaliye Tanımı"
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PaymentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrailingEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumberEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FaxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.ItemLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubItemLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubItemAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProjectTotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents MaskLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PaymentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PaymentCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FirstRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondRowLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SlashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TrailingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NumberEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PhoneLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FaxLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CreditLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ColumnLabelOne As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnLabelTwo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FirstListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondListButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SubItemLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProjectLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SubItemAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ItemAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProjectTotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CounterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RequiredLabel As DevExpress.XtraEditors.LabelControl
End Class
