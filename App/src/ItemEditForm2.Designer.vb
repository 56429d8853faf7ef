<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemEditForm2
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
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ItemEditForm2))
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PrimaryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EntryDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DifferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RemainingEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReportedEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DetailCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.InfoLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.FirstLinkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ItemLabel = New DevExpress.XtraEditors.LabelControl()
        Me.HeaderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondLinkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DocumentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PercentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ErrorLabel = New DevExpress.XtraEditors.LabelControl()
        Me.IncludeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TotalLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MismatchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SubtotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DiscountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SummaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConfirmLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemLookup = New DevExpress.XtraEditors.LookUpEdit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EntryDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemainingEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportedEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.HeaderGroup.SuspendLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubtotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(6, 24)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(314, 20)
        Me.CodeEdit.TabIndex = 574
        Me.CodeEdit.TabStop = False
        '
        'PrimaryLookup
        '
        Me.PrimaryLookup.Location = New System.Drawing.Point(12, 124)
        Me.PrimaryLookup.Name = "PrimaryLookup"
        Me.PrimaryLookup.Properties.BestFitRowCount = 100
        Me.PrimaryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryLookup.Properties.DropDownRows = 10
        Me.PrimaryLookup.Properties.NullText = String.Empty
        Me.PrimaryLookup.Properties.ReadOnly = True
        Me.PrimaryLookup.Properties.ValidateOnEnterKey = True
        Me.PrimaryLookup.Size = New System.Drawing.Size(326, 20)
        Me.PrimaryLookup.TabIndex = 576
        '
        'CaptionLabel
        '
        Me.CaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CaptionLabel.Appearance.Options.UseFont = True
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CaptionLabel.Location = New System.Drawing.Point(12, 105)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(140, 13)
        Me.CaptionLabel.TabIndex = 577
        Me.CaptionLabel.Text = "Betrekking hebbende op :"
        '
        'TimeEdit
        '
        Me.TimeEdit.EnterMoveNextControl = True
        Me.TimeEdit.Location = New System.Drawing.Point(195, 150)
        Me.TimeEdit.Name = "TimeEdit"
        Me.TimeEdit.Properties.Mask.BeepOnError = True
        Me.TimeEdit.Properties.Mask.EditMask = "[0-9]{2}:[0-9]{2}"
        Me.TimeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TimeEdit.Properties.MaxLength = 10
        Me.TimeEdit.Size = New System.Drawing.Size(41, 20)
        Me.TimeEdit.TabIndex = 579
        '
        'EntryDateEdit
        '
        Me.EntryDateEdit.EditValue = Nothing
        Me.EntryDateEdit.EnterMoveNextControl = True
        Me.EntryDateEdit.Location = New System.Drawing.Point(104, 150)
        Me.EntryDateEdit.Name = "EntryDateEdit"
        Me.EntryDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EntryDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EntryDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EntryDateEdit.Properties.DisplayFormat.FormatString = "dd-MM-yyyy"
        Me.EntryDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EntryDateEdit.Properties.EditFormat.FormatString = "dd-MM-yyyy"
        Me.EntryDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EntryDateEdit.Properties.Mask.EditMask = "dd-MM-yyyy"
        Me.EntryDateEdit.Properties.ShowWeekNumbers = True
        Me.EntryDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EntryDateEdit.TabIndex = 578
        '
        'DateLabel
        '
        Me.DateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.DateLabel.Appearance.Options.UseFont = True
        Me.DateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DateLabel.Location = New System.Drawing.Point(14, 153)
        Me.DateLabel.Name = "DateLabel"
        Me.DateLabel.Size = New System.Drawing.Size(66, 13)
        Me.DateLabel.TabIndex = 580
        Me.DateLabel.Text = "Tot en met:"
        '
        'TitleLabel
        '
        Me.TitleLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(345, 14)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(159, 19)
        Me.TitleLabel.TabIndex = 582
        Me.TitleLabel.Text = "Bedrijf hierna aankopen"
        '
        'SecondLookup
        '
        Me.SecondLookup.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SecondLookup.EnterMoveNextControl = True
        Me.SecondLookup.Location = New System.Drawing.Point(345, 40)
        Me.SecondLookup.Name = "SecondLookup"
        Me.SecondLookup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SecondLookup.Properties.Appearance.Options.UseFont = True
        Me.SecondLookup.Properties.BestFitRowCount = 100
        Me.SecondLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookup.Properties.DropDownRows = 9
        Me.SecondLookup.Properties.NullText = String.Empty
        Me.SecondLookup.Properties.ValidateOnEnterKey = True
        Me.SecondLookup.Size = New System.Drawing.Size(242, 26)
        Me.SecondLookup.TabIndex = 581
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = CType(ImageResources.LoadBitmap094(), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(201, 355)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(137, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = "Credit nota opstellen"
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReferenceEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 131072})
        Me.ReferenceEdit.EnterMoveNextControl = True
        Me.ReferenceEdit.Location = New System.Drawing.Point(345, 99)
        Me.ReferenceEdit.Name = "ReferenceEdit"
        Me.ReferenceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReferenceEdit.Properties.Appearance.Options.UseFont = True
        Me.ReferenceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ReferenceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReferenceEdit.Properties.Mask.EditMask = "c2"
        Me.ReferenceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ReferenceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ReferenceEdit.Size = New System.Drawing.Size(150, 30)
        Me.ReferenceEdit.TabIndex = 584
        '
        'SectionLabel
        '
        Me.SectionLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SectionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SectionLabel.Appearance.Options.UseFont = True
        Me.SectionLabel.Location = New System.Drawing.Point(345, 74)
        Me.SectionLabel.Name = "SectionLabel"
        Me.SectionLabel.Size = New System.Drawing.Size(150, 19)
        Me.SectionLabel.TabIndex = 585
        Me.SectionLabel.Text = "Bedrijf voorheen"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.BalanceEdit)
        Me.DetailsGroup.Controls.Add(Me.WarningLabel)
        Me.DetailsGroup.Controls.Add(Me.BalanceLabel)
        Me.DetailsGroup.Controls.Add(Me.DifferenceEdit)
        Me.DetailsGroup.Controls.Add(Me.StartLabel)
        Me.DetailsGroup.Controls.Add(Me.FromLabel)
        Me.DetailsGroup.Controls.Add(Me.ToLabel)
        Me.DetailsGroup.Controls.Add(Me.RemainingEdit)
        Me.DetailsGroup.Controls.Add(Me.ReportedEdit)
        Me.DetailsGroup.Controls.Add(Me.DetailNameEdit)
        Me.DetailsGroup.Controls.Add(Me.DetailCodeEdit)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.InfoLabel)
        Me.DetailsGroup.Controls.Add(Me.PriceEdit)
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 180)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 586
        Me.DetailsGroup.Text = "Info diverse"
        '
        'BalanceEdit
        '
        Me.BalanceEdit.EditValue = "Standaard"
        Me.BalanceEdit.Location = New System.Drawing.Point(49, 138)
        Me.BalanceEdit.Name = "BalanceEdit"
        Me.BalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceEdit.Properties.Mask.BeepOnError = True
        Me.BalanceEdit.Properties.Mask.EditMask = "##0"
        Me.BalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceEdit.Properties.NullText = "%"
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Properties.ValidateOnEnterKey = True
        Me.BalanceEdit.Size = New System.Drawing.Size(85, 20)
        Me.BalanceEdit.TabIndex = 586
        Me.BalanceEdit.TabStop = False
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(189, 119)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(65, 13)
        Me.WarningLabel.TabIndex = 590
        Me.WarningLabel.Text = "Inhoudstype"
        '
        'BalanceLabel
        '
        Me.BalanceLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BalanceLabel.Appearance.Options.UseForeColor = True
        Me.BalanceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BalanceLabel.Location = New System.Drawing.Point(49, 119)
        Me.BalanceLabel.Name = "BalanceLabel"
        Me.BalanceLabel.Size = New System.Drawing.Size(82, 13)
        Me.BalanceLabel.TabIndex = 585
        Me.BalanceLabel.Text = "Referentie vervoerder"
        '
        'DifferenceEdit
        '
        Me.DifferenceEdit.EditValue = "Standaard"
        Me.DifferenceEdit.Location = New System.Drawing.Point(163, 138)
        Me.DifferenceEdit.Name = "DifferenceEdit"
        Me.DifferenceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.DifferenceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DifferenceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.DifferenceEdit.Properties.Appearance.Options.UseFont = True
        Me.DifferenceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.DifferenceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DifferenceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DifferenceEdit.Properties.Mask.BeepOnError = True
        Me.DifferenceEdit.Properties.Mask.EditMask = "##0"
        Me.DifferenceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DifferenceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DifferenceEdit.Properties.NullText = "%"
        Me.DifferenceEdit.Properties.ReadOnly = True
        Me.DifferenceEdit.Properties.ValidateOnEnterKey = True
        Me.DifferenceEdit.Size = New System.Drawing.Size(91, 20)
        Me.DifferenceEdit.TabIndex = 589
        Me.DifferenceEdit.TabStop = False
        '
        'StartLabel
        '
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartLabel.Location = New System.Drawing.Point(6, 72)
        Me.StartLabel.Name = "StartLabel"
        Me.StartLabel.Size = New System.Drawing.Size(38, 13)
        Me.StartLabel.TabIndex = 584
        Me.StartLabel.Text = "Artikel :"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FromLabel.Location = New System.Drawing.Point(6, 93)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(25, 13)
        Me.FromLabel.TabIndex = 583
        Me.FromLabel.Text = "Euro :"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ToLabel.Location = New System.Drawing.Point(260, 93)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(16, 13)
        Me.ToLabel.TabIndex = 582
        Me.ToLabel.Text = "/kg"
        '
        'RemainingEdit
        '
        Me.RemainingEdit.Location = New System.Drawing.Point(278, 90)
        Me.RemainingEdit.Name = "RemainingEdit"
        Me.RemainingEdit.Properties.ReadOnly = True
        Me.RemainingEdit.Size = New System.Drawing.Size(42, 20)
        Me.RemainingEdit.TabIndex = 581
        Me.RemainingEdit.TabStop = False
        '
        'ReportedEdit
        '
        Me.ReportedEdit.Location = New System.Drawing.Point(49, 90)
        Me.ReportedEdit.Name = "ReportedEdit"
        Me.ReportedEdit.Properties.ReadOnly = True
        Me.ReportedEdit.Size = New System.Drawing.Size(205, 20)
        Me.ReportedEdit.TabIndex = 580
        Me.ReportedEdit.TabStop = False
        '
        'DetailNameEdit
        '
        Me.DetailNameEdit.Location = New System.Drawing.Point(49, 70)
        Me.DetailNameEdit.Name = "DetailNameEdit"
        Me.DetailNameEdit.Properties.ReadOnly = True
        Me.DetailNameEdit.Size = New System.Drawing.Size(271, 20)
        Me.DetailNameEdit.TabIndex = 579
        Me.DetailNameEdit.TabStop = False
        '
        'DetailCodeEdit
        '
        Me.DetailCodeEdit.Location = New System.Drawing.Point(49, 50)
        Me.DetailCodeEdit.Name = "DetailCodeEdit"
        Me.DetailCodeEdit.Properties.Mask.BeepOnError = True
        Me.DetailCodeEdit.Properties.ReadOnly = True
        Me.DetailCodeEdit.Size = New System.Drawing.Size(76, 20)
        Me.DetailCodeEdit.TabIndex = 575
        Me.DetailCodeEdit.TabStop = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.QuantityLabel.Location = New System.Drawing.Point(6, 53)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(23, 13)
        Me.QuantityLabel.TabIndex = 576
        Me.QuantityLabel.Text = "Tijd :"
        '
        'InfoLabel
        '
        Me.InfoLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.InfoLabel.Location = New System.Drawing.Point(133, 53)
        Me.InfoLabel.Name = "InfoLabel"
        Me.InfoLabel.Size = New System.Drawing.Size(21, 13)
        Me.InfoLabel.TabIndex = 578
        Me.InfoLabel.Text = "Date"
        '
        'PriceEdit
        '
        Me.PriceEdit.Location = New System.Drawing.Point(160, 50)
        Me.PriceEdit.Name = "PriceEdit"
        Me.PriceEdit.Properties.Mask.BeepOnError = True
        Me.PriceEdit.Properties.ReadOnly = True
        Me.PriceEdit.Size = New System.Drawing.Size(160, 20)
        Me.PriceEdit.TabIndex = 577
        Me.PriceEdit.TabStop = False
        '
        'NotesLabel
        '
        Me.NotesLabel.Location = New System.Drawing.Point(344, 268)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(32, 13)
        Me.NotesLabel.TabIndex = 588
        Me.NotesLabel.Text = "Memo"
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 287)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(252, 98)
        Me.NotesMemo.TabIndex = 587
        '
        'FirstLinkButton
        '
        Me.FirstLinkButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.FirstLinkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.FirstLinkButton.Location = New System.Drawing.Point(229, 31)
        Me.FirstLinkButton.Name = "FirstLinkButton"
        Me.FirstLinkButton.Size = New System.Drawing.Size(25, 20)
        Me.FirstLinkButton.TabIndex = 591
        Me.FirstLinkButton.TabStop = False
        Me.FirstLinkButton.Text = "FirstLinkButton"
        '
        'ItemLabel
        '
        Me.ItemLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ItemLabel.Location = New System.Drawing.Point(16, 31)
        Me.ItemLabel.Name = "ItemLabel"
        Me.ItemLabel.Size = New System.Drawing.Size(195, 13)
        Me.ItemLabel.TabIndex = 592
        Me.ItemLabel.Text = "Voeg een artikel toe aan deze produktie"
        '
        'HeaderGroup
        '
        Me.HeaderGroup.Controls.Add(Me.SecondLinkButton)
        Me.HeaderGroup.Controls.Add(Me.DocumentLabel)
        Me.HeaderGroup.Controls.Add(Me.FirstLinkButton)
        Me.HeaderGroup.Controls.Add(Me.ItemLabel)
        Me.HeaderGroup.Location = New System.Drawing.Point(12, 12)
        Me.HeaderGroup.Name = "HeaderGroup"
        Me.HeaderGroup.Size = New System.Drawing.Size(326, 87)
        Me.HeaderGroup.TabIndex = 593
        Me.HeaderGroup.Text = "Toevoegen producten"
        '
        'SecondLinkButton
        '
        Me.SecondLinkButton.ImageOptions.Image = CType(ImageResources.GetBitmap410(), System.Drawing.Image)
        Me.SecondLinkButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SecondLinkButton.Location = New System.Drawing.Point(229, 59)
        Me.SecondLinkButton.Name = "SecondLinkButton"
        Me.SecondLinkButton.Size = New System.Drawing.Size(25, 20)
        Me.SecondLinkButton.TabIndex = 593
        Me.SecondLinkButton.TabStop = False
        Me.SecondLinkButton.Text = "SecondLinkButton"
        '
        'DocumentLabel
        '
        Me.DocumentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DocumentLabel.Location = New System.Drawing.Point(16, 59)
        Me.DocumentLabel.Name = "DocumentLabel"
        Me.DocumentLabel.Size = New System.Drawing.Size(197, 13)
        Me.DocumentLabel.TabIndex = 594
        Me.DocumentLabel.Text = "Voeg een onderaannemer toe aan deze produktie"
        '
        'PercentLabel
        '
        Me.PercentLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.PercentLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.PercentLabel.Appearance.Options.UseFont = True
        Me.PercentLabel.Appearance.Options.UseForeColor = True
        Me.PercentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PercentLabel.Location = New System.Drawing.Point(297, 106)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(7, 13)
        Me.PercentLabel.TabIndex = 597
        Me.PercentLabel.Text = "%"
        '
        'ErrorLabel
        '
        Me.ErrorLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.ErrorLabel.Appearance.Options.UseForeColor = True
        Me.ErrorLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ErrorLabel.Location = New System.Drawing.Point(201, 106)
        Me.ErrorLabel.Name = "ErrorLabel"
        Me.ErrorLabel.Size = New System.Drawing.Size(90, 13)
        Me.ErrorLabel.TabIndex = 596
        Me.ErrorLabel.Text = "Percentage bestel"
        '
        'IncludeCheck
        '
        Me.IncludeCheck.EditValue = True
        Me.IncludeCheck.Location = New System.Drawing.Point(507, 109)
        Me.IncludeCheck.Name = "IncludeCheck"
        Me.IncludeCheck.Properties.Caption = "Alles berekenen"
        Me.IncludeCheck.Size = New System.Drawing.Size(73, 20)
        ToolTipTitleItem2.Text = "Geldt niet bij onderhoud"
        ToolTipItem2.Text = "Vink de weergavedoos uit wanneer enkel het percentage moet berekend worden en gegeven laten voor onderhoud"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.IncludeCheck.SuperTip = SuperToolTip2
        Me.IncludeCheck.TabIndex = 613
        '
        'TotalLabel
        '
        Me.TotalLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.TotalLabel.Appearance.Options.UseForeColor = True
        Me.TotalLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TotalLabel.Location = New System.Drawing.Point(544, 208)
        Me.TotalLabel.Name = "TotalLabel"
        Me.TotalLabel.Size = New System.Drawing.Size(42, 13)
        Me.TotalLabel.TabIndex = 612
        Me.TotalLabel.Text = "Minuten"
        '
        'TotalEdit
        '
        Me.TotalEdit.EditValue = "Standaard"
        Me.TotalEdit.Location = New System.Drawing.Point(506, 255)
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.BeepOnError = True
        Me.TotalEdit.Properties.Mask.EditMask = "c2"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.NullText = "%"
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Properties.ValidateOnEnterKey = True
        Me.TotalEdit.Size = New System.Drawing.Size(81, 22)
        Me.TotalEdit.TabIndex = 611
        Me.TotalEdit.TabStop = False
        '
        'MismatchLabel
        '
        Me.MismatchLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.MismatchLabel.Appearance.Options.UseForeColor = True
        Me.MismatchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MismatchLabel.Location = New System.Drawing.Point(433, 261)
        Me.MismatchLabel.Name = "MismatchLabel"
        Me.MismatchLabel.Size = New System.Drawing.Size(59, 13)
        Me.MismatchLabel.TabIndex = 610
        Me.MismatchLabel.Text = "Tijd berekend"
        '
        'SubtotalEdit
        '
        Me.SubtotalEdit.EditValue = "Standaard"
        Me.SubtotalEdit.Location = New System.Drawing.Point(506, 227)
        Me.SubtotalEdit.Name = "SubtotalEdit"
        Me.SubtotalEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SubtotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SubtotalEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SubtotalEdit.Properties.Appearance.Options.UseFont = True
        Me.SubtotalEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SubtotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SubtotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SubtotalEdit.Properties.Mask.BeepOnError = True
        Me.SubtotalEdit.Properties.Mask.EditMask = "c2"
        Me.SubtotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SubtotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SubtotalEdit.Properties.NullText = "%"
        Me.SubtotalEdit.Properties.ReadOnly = True
        Me.SubtotalEdit.Properties.ValidateOnEnterKey = True
        Me.SubtotalEdit.Size = New System.Drawing.Size(81, 22)
        Me.SubtotalEdit.TabIndex = 609
        Me.SubtotalEdit.TabStop = False
        '
        'DiscountEdit
        '
        Me.DiscountEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.DiscountEdit.EnterMoveNextControl = True
        Me.DiscountEdit.Location = New System.Drawing.Point(344, 225)
        Me.DiscountEdit.Name = "DiscountEdit"
        Me.DiscountEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DiscountEdit.Properties.Appearance.Options.UseFont = True
        Me.DiscountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.DiscountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.DiscountEdit.Properties.Mask.EditMask = "c2"
        Me.DiscountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.DiscountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.DiscountEdit.Size = New System.Drawing.Size(148, 30)
        Me.DiscountEdit.TabIndex = 607
        '
        'SummaryLabel
        '
        Me.SummaryLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SummaryLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.SummaryLabel.Appearance.Options.UseFont = True
        Me.SummaryLabel.Appearance.Options.UseForeColor = True
        Me.SummaryLabel.Location = New System.Drawing.Point(344, 200)
        Me.SummaryLabel.Name = "SummaryLabel"
        Me.SummaryLabel.Size = New System.Drawing.Size(143, 19)
        Me.SummaryLabel.TabIndex = 608
        Me.SummaryLabel.Text = "Plakken afwerken door"
        '
        'ConfirmLabel
        '
        Me.ConfirmLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConfirmLabel.Appearance.ForeColor = System.Drawing.Color.Green
        Me.ConfirmLabel.Appearance.Options.UseFont = True
        Me.ConfirmLabel.Appearance.Options.UseForeColor = True
        Me.ConfirmLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ConfirmLabel.Location = New System.Drawing.Point(344, 145)
        Me.ConfirmLabel.Name = "ConfirmLabel"
        Me.ConfirmLabel.Size = New System.Drawing.Size(159, 19)
        Me.ConfirmLabel.TabIndex = 606
        Me.ConfirmLabel.Text = "Grafische afwerkingen "
        '
        'ItemLookup
        '
        Me.ItemLookup.EnterMoveNextControl = True
        Me.ItemLookup.Location = New System.Drawing.Point(344, 168)
        Me.ItemLookup.Name = "ItemLookup"
        Me.ItemLookup.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ItemLookup.Properties.Appearance.Options.UseFont = True
        Me.ItemLookup.Properties.BestFitRowCount = 100
        Me.ItemLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemLookup.Properties.DropDownRows = 9
        Me.ItemLookup.Properties.NullText = String.Empty
        Me.ItemLookup.Properties.ValidateOnEnterKey = True
        Me.ItemLookup.Size = New System.Drawing.Size(242, 26)
        Me.ItemLookup.TabIndex = 605
        '
        'ItemEditForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 390)
        Me.Controls.Add(Me.IncludeCheck)
        Me.Controls.Add(Me.TotalLabel)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.MismatchLabel)
        Me.Controls.Add(Me.SubtotalEdit)
        Me.Controls.Add(Me.DiscountEdit)
        Me.Controls.Add(Me.SummaryLabel)
        Me.Controls.Add(Me.ConfirmLabel)
        Me.Controls.Add(Me.ItemLookup)
        Me.Controls.Add(Me.PercentLabel)
        Me.Controls.Add(Me.ErrorLabel)
        Me.Controls.Add(Me.HeaderGroup)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.ReferenceEdit)
        Me.Controls.Add(Me.SectionLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TitleLabel)
        Me.Controls.Add(Me.SecondLookup)
        Me.Controls.Add(Me.TimeEdit)
        Me.Controls.Add(Me.EntryDateEdit)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.CaptionLabel)
        Me.Controls.Add(Me.PrimaryLookup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "ItemEditForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pic up new selectable bestelling"
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EntryDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DifferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemainingEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportedEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HeaderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.HeaderGroup.ResumeLayout(False)
        Me.HeaderGroup.PerformLayout()
        CType(Me.IncludeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubtotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PrimaryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EntryDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RemainingEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DetailCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents InfoLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BalanceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DifferenceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FirstLinkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HeaderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondLinkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DocumentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TotalLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MismatchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SubtotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DiscountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SummaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConfirmLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemLookup As DevExpress.XtraEditors.LookUpEdit
End Class
