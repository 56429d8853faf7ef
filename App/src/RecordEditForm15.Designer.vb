<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RecordEditForm15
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RecordEditForm15))
        Me.StatusLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RequiredMarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.AmountCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RangeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.InfoEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TagLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TagEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.KindLabel = New DevExpress.XtraEditors.LabelControl()
        Me.KindLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.LimitEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.OwnerLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.HeaderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.HeaderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubtitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SubtitleCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ApplyCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BalanceCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InfoEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TagEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KindLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubtitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusLabel
        '
        Me.StatusLabel.Location = New System.Drawing.Point(344, 133)
        Me.StatusLabel.Name = "LabelControl7"
        Me.StatusLabel.Size = New System.Drawing.Size(32, 13)
        Me.StatusLabel.TabIndex = 601
        Me.StatusLabel.Text = "Note"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 152)
        Me.NotesMemo.Name = "MemoEdit1"
        Me.NotesMemo.Size = New System.Drawing.Size(155, 169)
        Me.NotesMemo.TabIndex = 600
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Controls.Add(Me.RequiredMarkLabel)
        Me.DetailsGroup.Controls.Add(Me.AmountCaptionLabel)
        Me.DetailsGroup.Controls.Add(Me.SecondCodeEdit)
        Me.DetailsGroup.Controls.Add(Me.InfoLabel)
        Me.DetailsGroup.Controls.Add(Me.NameLabel)
        Me.DetailsGroup.Controls.Add(Me.RangeLabel)
        Me.DetailsGroup.Controls.Add(Me.CountEdit)
        Me.DetailsGroup.Controls.Add(Me.NameEdit)
        Me.DetailsGroup.Controls.Add(Me.InfoEdit)
        Me.DetailsGroup.Controls.Add(Me.ReferenceEdit)
        Me.DetailsGroup.Controls.Add(Me.ReferenceLabel)
        Me.DetailsGroup.Controls.Add(Me.TagLabel)
        Me.DetailsGroup.Controls.Add(Me.TagEdit)
        Me.DetailsGroup.Controls.Add(Me.TitleEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 152)
        Me.DetailsGroup.Name = "GroupControl2"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 599
        Me.DetailsGroup.Text = "Supplier"
        '
        'CodeEdit
        '
        Me.CodeEdit.EditValue = "___.___-___/___"
        Me.CodeEdit.Location = New System.Drawing.Point(49, 138)
        Me.CodeEdit.Name = "TextEdit6"
        Me.CodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.CodeEdit.Properties.Appearance.Options.UseFont = True
        Me.CodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.CodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.CodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.CodeEdit.Properties.Mask.BeepOnError = True
        Me.CodeEdit.Properties.Mask.EditMask = "\d{3}\.\d{3}\.\d{3}-\d{2}"
        Me.CodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.CodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.CodeEdit.Properties.NullText = "___________"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Properties.ValidateOnEnterKey = True
        Me.CodeEdit.Size = New System.Drawing.Size(85, 20)
        Me.CodeEdit.TabIndex = 586
        Me.CodeEdit.TabStop = False
        '
        'RequiredMarkLabel
        '
        Me.RequiredMarkLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.RequiredMarkLabel.Appearance.Options.UseForeColor = True
        Me.RequiredMarkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RequiredMarkLabel.Location = New System.Drawing.Point(189, 119)
        Me.RequiredMarkLabel.Name = "LabelControl24"
        Me.RequiredMarkLabel.Size = New System.Drawing.Size(65, 13)
        Me.RequiredMarkLabel.TabIndex = 590
        Me.RequiredMarkLabel.Text = "Nascimento"
        '
        'AmountCaptionLabel
        '
        Me.AmountCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.AmountCaptionLabel.Appearance.Options.UseForeColor = True
        Me.AmountCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.AmountCaptionLabel.Location = New System.Drawing.Point(49, 119)
        Me.AmountCaptionLabel.Name = "LabelControl26"
        Me.AmountCaptionLabel.Size = New System.Drawing.Size(82, 13)
        Me.AmountCaptionLabel.TabIndex = 585
        Me.AmountCaptionLabel.Text = "Identidade RG"
        '
        'SecondCodeEdit
        '
        Me.SecondCodeEdit.EditValue = "___.___-___/___"
        Me.SecondCodeEdit.Location = New System.Drawing.Point(163, 138)
        Me.SecondCodeEdit.Name = "TextEdit8"
        Me.SecondCodeEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SecondCodeEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondCodeEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SecondCodeEdit.Properties.Appearance.Options.UseFont = True
        Me.SecondCodeEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SecondCodeEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondCodeEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondCodeEdit.Properties.Mask.BeepOnError = True
        Me.SecondCodeEdit.Properties.Mask.EditMask = "\d{3}\.\d{3}\.\d{3}-\d{2}"
        Me.SecondCodeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.SecondCodeEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondCodeEdit.Properties.NullText = "___________"
        Me.SecondCodeEdit.Properties.ReadOnly = True
        Me.SecondCodeEdit.Properties.ValidateOnEnterKey = True
        Me.SecondCodeEdit.Size = New System.Drawing.Size(91, 20)
        Me.SecondCodeEdit.TabIndex = 589
        Me.SecondCodeEdit.TabStop = False
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.InfoLabel.Location = New System.Drawing.Point(6, 72)
        Me.InfoLabel.Name = "LabelControl19"
        Me.InfoLabel.Size = New System.Drawing.Size(38, 13)
        Me.InfoLabel.TabIndex = 584
        Me.InfoLabel.Text = "Escola"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(6, 93)
        Me.NameLabel.Name = "LabelControl18"
        Me.NameLabel.Size = New System.Drawing.Size(25, 13)
        Me.NameLabel.TabIndex = 583
        Me.NameLabel.Text = "Cargo"
        '
        'RangeLabel
        '
        Me.RangeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RangeLabel.Location = New System.Drawing.Point(260, 93)
        Me.RangeLabel.Name = "LabelControl17"
        Me.RangeLabel.Size = New System.Drawing.Size(16, 13)
        Me.RangeLabel.TabIndex = 582
        Me.RangeLabel.Text = "Sala"
        '
        'CountEdit
        '
        Me.CountEdit.Location = New System.Drawing.Point(278, 90)
        Me.CountEdit.Name = "TextEdit5"
        Me.CountEdit.Properties.ReadOnly = True
        Me.CountEdit.Size = New System.Drawing.Size(42, 20)
        Me.CountEdit.TabIndex = 581
        Me.CountEdit.TabStop = False
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(49, 90)
        Me.NameEdit.Name = "TextEdit27"
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(205, 20)
        Me.NameEdit.TabIndex = 580
        Me.NameEdit.TabStop = False
        '
        'InfoEdit
        '
        Me.InfoEdit.Location = New System.Drawing.Point(49, 70)
        Me.InfoEdit.Name = "TextEdit26"
        Me.InfoEdit.Properties.ReadOnly = True
        Me.InfoEdit.Size = New System.Drawing.Size(271, 20)
        Me.InfoEdit.TabIndex = 579
        Me.InfoEdit.TabStop = False
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Location = New System.Drawing.Point(49, 50)
        Me.ReferenceEdit.Name = "TextEdit25"
        Me.ReferenceEdit.Properties.Mask.BeepOnError = True
        Me.ReferenceEdit.Properties.ReadOnly = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(76, 20)
        Me.ReferenceEdit.TabIndex = 575
        Me.ReferenceEdit.TabStop = False
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReferenceLabel.Location = New System.Drawing.Point(6, 53)
        Me.ReferenceLabel.Name = "LabelControl14"
        Me.ReferenceLabel.Size = New System.Drawing.Size(23, 13)
        Me.ReferenceLabel.TabIndex = 576
        Me.ReferenceLabel.Text = "CPF"
        '
        'TagLabel
        '
        Me.TagLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TagLabel.Location = New System.Drawing.Point(133, 53)
        Me.TagLabel.Name = "LabelControl13"
        Me.TagLabel.Size = New System.Drawing.Size(21, 13)
        Me.TagLabel.TabIndex = 578
        Me.TagLabel.Text = "CNPJ"
        '
        'TagEdit
        '
        Me.TagEdit.Location = New System.Drawing.Point(160, 50)
        Me.TagEdit.Name = "TextEdit24"
        Me.TagEdit.Properties.Mask.BeepOnError = True
        Me.TagEdit.Properties.ReadOnly = True
        Me.TagEdit.Size = New System.Drawing.Size(160, 20)
        Me.TagEdit.TabIndex = 577
        Me.TagEdit.TabStop = False
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(6, 24)
        Me.TitleEdit.Name = "TextEdit23"
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(314, 20)
        Me.TitleEdit.TabIndex = 574
        Me.TitleEdit.TabStop = False
        '
        'QuantityEdit
        '
        Me.QuantityEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.QuantityEdit.EnterMoveNextControl = True
        Me.QuantityEdit.Location = New System.Drawing.Point(260, 346)
        Me.QuantityEdit.Name = "TextEdit22"
        Me.QuantityEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.QuantityEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.QuantityEdit.Properties.Mask.EditMask = "n2"
        Me.QuantityEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.QuantityEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.QuantityEdit.Size = New System.Drawing.Size(87, 20)
        Me.QuantityEdit.TabIndex = 597
        '
        'TotalsLabel
        '
        Me.TotalsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalsLabel.Appearance.Options.UseFont = True
        Me.TotalsLabel.Location = New System.Drawing.Point(249, 327)
        Me.TotalsLabel.Name = CallerVerifier.GetString2(-1144102543)
        Me.TotalsLabel.Size = New System.Drawing.Size(98, 13)
        Me.TotalsLabel.TabIndex = 598
        Me.TotalsLabel.Text = CallerVerifier.GetString2(-1144492315)
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(366, 336)
        Me.SaveButton.Name = "SimpleButton4"
        Me.SaveButton.Size = New System.Drawing.Size(133, 30)
        Me.SaveButton.TabIndex = 596
        Me.SaveButton.Text = "Registrar Despesa"
        '
        'KindLabel
        '
        Me.KindLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.KindLabel.Appearance.Options.UseFont = True
        Me.KindLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.KindLabel.Location = New System.Drawing.Point(12, 327)
        Me.KindLabel.Name = "LabelControl5"
        Me.KindLabel.Size = New System.Drawing.Size(110, 13)
        Me.KindLabel.TabIndex = 595
        Me.KindLabel.Text = "Histórico da Despesa"
        '
        'KindLookUp
        '
        Me.KindLookUp.EnterMoveNextControl = True
        Me.KindLookUp.Location = New System.Drawing.Point(12, 346)
        Me.KindLookUp.Name = "TextEdit19"
        Me.KindLookUp.Properties.BestFitRowCount = 100
        Me.KindLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.KindLookUp.Properties.DropDownRows = 9
        Me.KindLookUp.Properties.NullText = ""
        Me.KindLookUp.Properties.ValidateOnEnterKey = True
        Me.KindLookUp.Size = New System.Drawing.Size(242, 20)
        Me.KindLookUp.TabIndex = 594
        '
        'LimitEdit
        '
        Me.LimitEdit.EnterMoveNextControl = True
        Me.LimitEdit.Location = New System.Drawing.Point(195, 122)
        Me.LimitEdit.Name = "TextEdit28"
        Me.LimitEdit.Properties.Mask.BeepOnError = True
        Me.LimitEdit.Properties.Mask.EditMask = "\d{10}"
        Me.LimitEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.LimitEdit.Properties.MaxLength = 10
        Me.LimitEdit.Size = New System.Drawing.Size(41, 20)
        Me.LimitEdit.TabIndex = 592
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.EnterMoveNextControl = True
        Me.DateEdit.Location = New System.Drawing.Point(104, 122)
        Me.DateEdit.Name = "DateEdit1"
        Me.DateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit.Properties.DisplayFormat.FormatString = "g"
        Me.DateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.EditFormat.FormatString = "g"
        Me.DateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.Mask.EditMask = "g"
        Me.DateEdit.Properties.ShowWeekNumbers = True
        Me.DateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit.TabIndex = 591
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DateLabel.Location = New System.Drawing.Point(14, 125)
        Me.DateLabel.Name = "LabelControl6"
        Me.DateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DateLabel.TabIndex = 593
        Me.DateLabel.Text = "Identidade"
        '
        'OwnerLabel
        '
        Me.OwnerLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.OwnerLabel.Appearance.Options.UseFont = True
        Me.OwnerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.OwnerLabel.Location = New System.Drawing.Point(12, 77)
        Me.OwnerLabel.Name = "LabelControl3"
        Me.OwnerLabel.Size = New System.Drawing.Size(134, 13)
        Me.OwnerLabel.TabIndex = 590
        Me.OwnerLabel.Text = "Plano de Contas Contábil"
        '
        'OwnerLookUp
        '
        Me.OwnerLookUp.Location = New System.Drawing.Point(12, 96)
        Me.OwnerLookUp.Name = "LookUpEdit1"
        Me.OwnerLookUp.Properties.BestFitRowCount = 100
        Me.OwnerLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.OwnerLookUp.Properties.DropDownRows = 10
        Me.OwnerLookUp.Properties.NullText = ""
        Me.OwnerLookUp.Properties.ReadOnly = True
        Me.OwnerLookUp.Properties.ValidateOnEnterKey = True
        Me.OwnerLookUp.Size = New System.Drawing.Size(326, 20)
        Me.OwnerLookUp.TabIndex = 589
        '
        'HeaderEdit
        '
        Me.HeaderEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderEdit.EditValue = "___________"
        Me.HeaderEdit.Location = New System.Drawing.Point(401, 12)
        Me.HeaderEdit.Name = "TextEdit18"
        Me.HeaderEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HeaderEdit.Properties.Appearance.Options.UseForeColor = True
        Me.HeaderEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.HeaderEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.HeaderEdit.Properties.Mask.EditMask = "\d+"
        Me.HeaderEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HeaderEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HeaderEdit.Properties.ReadOnly = True
        Me.HeaderEdit.Properties.ValidateOnEnterKey = True
        Me.HeaderEdit.Size = New System.Drawing.Size(90, 20)
        Me.HeaderEdit.TabIndex = 603
        '
        'HeaderLabel
        '
        Me.HeaderLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderLabel.Location = New System.Drawing.Point(287, 15)
        Me.HeaderLabel.Name = "LabelControl1"
        Me.HeaderLabel.Size = New System.Drawing.Size(101, 13)
        Me.HeaderLabel.TabIndex = 602
        Me.HeaderLabel.Text = "* Código Despesa"
        '
        'HeaderValueEdit
        '
        Me.HeaderValueEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HeaderValueEdit.EditValue = "___________"
        Me.HeaderValueEdit.Location = New System.Drawing.Point(401, 38)
        Me.HeaderValueEdit.Name = "TextEdit16"
        Me.HeaderValueEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.HeaderValueEdit.Properties.Appearance.Options.UseForeColor = True
        Me.HeaderValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.HeaderValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.HeaderValueEdit.Properties.Mask.EditMask = "\d+"
        Me.HeaderValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.HeaderValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.HeaderValueEdit.Properties.ReadOnly = True
        Me.HeaderValueEdit.Properties.ValidateOnEnterKey = True
        Me.HeaderValueEdit.Size = New System.Drawing.Size(90, 20)
        Me.HeaderValueEdit.TabIndex = 605
        '
        'SubtitleLabel
        '
        Me.SubtitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SubtitleLabel.Location = New System.Drawing.Point(226, 41)
        Me.SubtitleLabel.Name = "LabelControl21"
        Me.SubtitleLabel.Size = New System.Drawing.Size(162, 13)
        Me.SubtitleLabel.TabIndex = 604
        Me.SubtitleLabel.Text = "* Data Vencimento Despesa"
        '
        'SubtitleEdit
        '
        Me.SubtitleEdit.EditValue = "___.___-___/___"
        Me.SubtitleEdit.Location = New System.Drawing.Point(400, 64)
        Me.SubtitleEdit.Name = "TextEdit14"
        Me.SubtitleEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SubtitleEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubtitleEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SubtitleEdit.Properties.Appearance.Options.UseFont = True
        Me.SubtitleEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SubtitleEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SubtitleEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SubtitleEdit.Properties.Mask.BeepOnError = True
        Me.SubtitleEdit.Properties.Mask.EditMask = "n2"
        Me.SubtitleEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SubtitleEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SubtitleEdit.Properties.NullText = "___________"
        Me.SubtitleEdit.Properties.ReadOnly = True
        Me.SubtitleEdit.Properties.ValidateOnEnterKey = True
        Me.SubtitleEdit.Size = New System.Drawing.Size(91, 22)
        Me.SubtitleEdit.TabIndex = 608
        Me.SubtitleEdit.TabStop = False
        '
        'SubtitleCaptionLabel
        '
        Me.SubtitleCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.SubtitleCaptionLabel.Appearance.Options.UseForeColor = True
        Me.SubtitleCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SubtitleCaptionLabel.Location = New System.Drawing.Point(324, 67)
        Me.SubtitleCaptionLabel.Name = "LabelControl10"
        Me.SubtitleCaptionLabel.Size = New System.Drawing.Size(64, 13)
        Me.SubtitleCaptionLabel.TabIndex = 609
        Me.SubtitleCaptionLabel.Text = "Vl. Despesa"
        '
        'TotalEdit
        '
        Me.TotalEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.TotalEdit.EnterMoveNextControl = True
        Me.TotalEdit.Location = New System.Drawing.Point(260, 392)
        Me.TotalEdit.Name = "TextEdit13"
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = "n2"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Size = New System.Drawing.Size(87, 20)
        Me.TotalEdit.TabIndex = 612
        '
        'TotalCaptionLabel
        '
        Me.TotalCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalCaptionLabel.Appearance.Options.UseFont = True
        Me.TotalCaptionLabel.Location = New System.Drawing.Point(249, 373)
        Me.TotalCaptionLabel.Name = "LabelControl8"
        Me.TotalCaptionLabel.Size = New System.Drawing.Size(98, 13)
        Me.TotalCaptionLabel.TabIndex = 613
        Me.TotalCaptionLabel.Text = "* Valor cobrado"
        '
        'CategoryLabel
        '
        Me.CategoryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CategoryLabel.Appearance.Options.UseFont = True
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(12, 373)
        Me.CategoryLabel.Name = "LabelControl27"
        Me.CategoryLabel.Size = New System.Drawing.Size(110, 13)
        Me.CategoryLabel.TabIndex = 611
        Me.CategoryLabel.Text = "Forma de Pagamento"
        '
        'CategoryLookUp
        '
        Me.CategoryLookUp.EnterMoveNextControl = True
        Me.CategoryLookUp.Location = New System.Drawing.Point(12, 392)
        Me.CategoryLookUp.Name = "LookUpEdit2"
        Me.CategoryLookUp.Properties.BestFitRowCount = 100
        Me.CategoryLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookUp.Properties.DropDownRows = 9
        Me.CategoryLookUp.Properties.NullText = ""
        Me.CategoryLookUp.Properties.ValidateOnEnterKey = True
        Me.CategoryLookUp.Size = New System.Drawing.Size(242, 20)
        Me.CategoryLookUp.TabIndex = 610
        '
        'ApplyCheck
        '
        Me.ApplyCheck.EditValue = True
        Me.ApplyCheck.Location = New System.Drawing.Point(163, 324)
        Me.ApplyCheck.Name = "CheckEdit1"
        Me.ApplyCheck.Properties.Caption = "c/ desc."
        Me.ApplyCheck.Size = New System.Drawing.Size(73, 20)
        ToolTipTitleItem1.Text = "Desconto"
        ToolTipItem1.Text = "Vl. C/ desconto"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.ApplyCheck.SuperTip = SuperToolTip1
        Me.ApplyCheck.TabIndex = 614
        '
        'BalanceEdit
        '
        Me.BalanceEdit.EditValue = "___.___-___/___"
        Me.BalanceEdit.Location = New System.Drawing.Point(400, 90)
        Me.BalanceEdit.Name = "TextEdit11"
        Me.BalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceEdit.Properties.Mask.BeepOnError = True
        Me.BalanceEdit.Properties.Mask.EditMask = "n2"
        Me.BalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceEdit.Properties.NullText = "___________"
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Properties.ValidateOnEnterKey = True
        Me.BalanceEdit.Size = New System.Drawing.Size(91, 22)
        Me.BalanceEdit.TabIndex = 615
        Me.BalanceEdit.TabStop = False
        '
        'BalanceCaptionLabel
        '
        Me.BalanceCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BalanceCaptionLabel.Appearance.Options.UseForeColor = True
        Me.BalanceCaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BalanceCaptionLabel.Location = New System.Drawing.Point(346, 93)
        Me.BalanceCaptionLabel.Name = "LabelControl12"
        Me.BalanceCaptionLabel.Size = New System.Drawing.Size(42, 13)
        Me.BalanceCaptionLabel.TabIndex = 616
        Me.BalanceCaptionLabel.Text = "Vl. Final"
        '
        'RecordEditForm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(503, 421)
        Me.Controls.Add(Me.BalanceCaptionLabel)
        Me.Controls.Add(Me.BalanceEdit)
        Me.Controls.Add(Me.ApplyCheck)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.TotalCaptionLabel)
        Me.Controls.Add(Me.CategoryLabel)
        Me.Controls.Add(Me.CategoryLookUp)
        Me.Controls.Add(Me.SubtitleCaptionLabel)
        Me.Controls.Add(Me.SubtitleEdit)
        Me.Controls.Add(Me.HeaderValueEdit)
        Me.Controls.Add(Me.SubtitleLabel)
        Me.Controls.Add(Me.HeaderEdit)
        Me.Controls.Add(Me.HeaderLabel)
        Me.Controls.Add(Me.StatusLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.QuantityEdit)
        Me.Controls.Add(Me.TotalsLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.KindLabel)
        Me.Controls.Add(Me.KindLookUp)
        Me.Controls.Add(Me.LimitEdit)
        Me.Controls.Add(Me.DateEdit)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.OwnerLabel)
        Me.Controls.Add(Me.OwnerLookUp)
        Me.IconOptions.Icon = CType(resources.GetObject("RecordEditForm15.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "RecordEditForm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Accounts Payable"
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InfoEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TagEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KindLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LimitEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OwnerLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubtitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RequiredMarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AmountCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RangeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents InfoEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TagLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TagEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents KindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents KindLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LimitEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OwnerLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents HeaderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents HeaderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubtitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SubtitleCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ApplyCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceCaptionLabel As DevExpress.XtraEditors.LabelControl
End Class
