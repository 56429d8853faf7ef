<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LotEditForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LotEditForm))
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RecordLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.RecordLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TimeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.DateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TotalsLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AmountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DetailsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BaseValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.WarningLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BaseValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BalanceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantityLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SlashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IdentifierEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IdentifierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DashLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ExtraLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NotesMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.LookupButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferenceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ThirdLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.SecondAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ThirdAmountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SumLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SumCaptionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ComputedEdit = New DevExpress.XtraEditors.TextEdit()
        Me.MarkLabel = New DevExpress.XtraEditors.LabelControl()
        Me.WarningMarkLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RecordLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TimeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailsGroup.SuspendLayout()
        CType(Me.BaseValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdAmountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ComputedEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TitleEdit
        '
        Me.TitleEdit.Location = New System.Drawing.Point(6, 24)
        Me.TitleEdit.Name = "TitleEdit"
        Me.TitleEdit.Properties.ReadOnly = True
        Me.TitleEdit.Size = New System.Drawing.Size(314, 20)
        Me.TitleEdit.TabIndex = 574
        Me.TitleEdit.TabStop = False
        '
        'RecordLookUp
        '
        Me.RecordLookUp.Location = New System.Drawing.Point(12, 124)
        Me.RecordLookUp.Name = "RecordLookUp"
        Me.RecordLookUp.Properties.BestFitRowCount = 100
        Me.RecordLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RecordLookUp.Properties.DropDownRows = 10
        Me.RecordLookUp.Properties.NullText = String.Empty
        Me.RecordLookUp.Properties.ReadOnly = True
        Me.RecordLookUp.Properties.ValidateOnEnterKey = True
        Me.RecordLookUp.Size = New System.Drawing.Size(326, 20)
        Me.RecordLookUp.TabIndex = 576
        '
        'RecordLabel
        '
        Me.RecordLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.RecordLabel.Appearance.Options.UseFont = True
        Me.RecordLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.RecordLabel.Location = New System.Drawing.Point(12, 105)
        Me.RecordLabel.Name = "RecordLabel"
        Me.RecordLabel.Size = New System.Drawing.Size(140, 13)
        Me.RecordLabel.TabIndex = 577
        Me.RecordLabel.Text = "Nomor penerima pinjaman (N/S/DO-NIK-No NIK)"
        '
        'TimeEdit
        '
        Me.TimeEdit.EnterMoveNextControl = True
        Me.TimeEdit.Location = New System.Drawing.Point(198, 150)
        Me.TimeEdit.Name = "TimeEdit"
        Me.TimeEdit.Properties.Mask.BeepOnError = True
        Me.TimeEdit.Properties.Mask.EditMask = "(\d){7}"
        Me.TimeEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
        Me.TimeEdit.Properties.MaxLength = 10
        Me.TimeEdit.Size = New System.Drawing.Size(41, 20)
        Me.TimeEdit.TabIndex = 579
        '
        'DateEdit
        '
        Me.DateEdit.EditValue = Nothing
        Me.DateEdit.EnterMoveNextControl = True
        Me.DateEdit.Location = New System.Drawing.Point(107, 150)
        Me.DateEdit.Name = "DateEdit"
        Me.DateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.DateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.DateEdit.Properties.DisplayFormat.FormatString = "yyyy-MM-dd"
        Me.DateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.EditFormat.FormatString = "yyyy-MM-dd"
        Me.DateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateEdit.Properties.Mask.EditMask = "yyyy-MM-dd"
        Me.DateEdit.Properties.ShowWeekNumbers = True
        Me.DateEdit.Size = New System.Drawing.Size(85, 20)
        Me.DateEdit.TabIndex = 578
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
        Me.DateLabel.Text = "Tgl Pinjaman"
        '
        'TotalsLabel
        '
        Me.TotalsLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalsLabel.Appearance.Options.UseFont = True
        Me.TotalsLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TotalsLabel.Location = New System.Drawing.Point(17, 355)
        Me.TotalsLabel.Name = "TotalsLabel"
        Me.TotalsLabel.Size = New System.Drawing.Size(102, 13)
        Me.TotalsLabel.TabIndex = 582
        Me.TotalsLabel.Text = "Nominal pinjaman"
        '
        'SaveButton
        '
        Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SaveButton.Appearance.Options.UseFont = True
        Me.SaveButton.ImageOptions.Image = ImageResources.LoadBitmap094()
        Me.SaveButton.Location = New System.Drawing.Point(344, 442)
        Me.SaveButton.Name = "SaveButton"
        Me.SaveButton.Size = New System.Drawing.Size(141, 30)
        Me.SaveButton.TabIndex = 583
        Me.SaveButton.Text = "Simpan"
        '
        'AmountEdit
        '
        Me.AmountEdit.EditValue = "0"
        Me.AmountEdit.EnterMoveNextControl = True
        Me.AmountEdit.Location = New System.Drawing.Point(260, 374)
        Me.AmountEdit.Name = "AmountEdit"
        Me.AmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.AmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.AmountEdit.Properties.Mask.EditMask = "c0"
        Me.AmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.AmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.AmountEdit.Size = New System.Drawing.Size(78, 20)
        Me.AmountEdit.TabIndex = 584
        '
        'AmountLabel
        '
        Me.AmountLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AmountLabel.Appearance.Options.UseFont = True
        Me.AmountLabel.Location = New System.Drawing.Point(248, 355)
        Me.AmountLabel.Name = "AmountLabel"
        Me.AmountLabel.Size = New System.Drawing.Size(90, 13)
        Me.AmountLabel.TabIndex = 585
        Me.AmountLabel.Text = "Laptoppro Pilih"
        '
        'DetailsGroup
        '
        Me.DetailsGroup.Controls.Add(Me.BaseValueEdit)
        Me.DetailsGroup.Controls.Add(Me.WarningLabel)
        Me.DetailsGroup.Controls.Add(Me.BaseValueLabel)
        Me.DetailsGroup.Controls.Add(Me.BalanceEdit)
        Me.DetailsGroup.Controls.Add(Me.QuantityLabel)
        Me.DetailsGroup.Controls.Add(Me.SlashLabel)
        Me.DetailsGroup.Controls.Add(Me.CodeEdit)
        Me.DetailsGroup.Controls.Add(Me.NameEdit)
        Me.DetailsGroup.Controls.Add(Me.AddressEdit)
        Me.DetailsGroup.Controls.Add(Me.IdentifierEdit)
        Me.DetailsGroup.Controls.Add(Me.IdentifierLabel)
        Me.DetailsGroup.Controls.Add(Me.DashLabel)
        Me.DetailsGroup.Controls.Add(Me.TypeEdit)
        Me.DetailsGroup.Controls.Add(Me.TitleEdit)
        Me.DetailsGroup.Location = New System.Drawing.Point(12, 180)
        Me.DetailsGroup.Name = "DetailsGroup"
        Me.DetailsGroup.Size = New System.Drawing.Size(326, 169)
        Me.DetailsGroup.TabIndex = 586
        Me.DetailsGroup.Text = "Data"
        '
        'BaseValueEdit
        '
        Me.BaseValueEdit.EditValue = ""
        Me.BaseValueEdit.Location = New System.Drawing.Point(49, 138)
        Me.BaseValueEdit.Name = "BaseValueEdit"
        Me.BaseValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.BaseValueEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BaseValueEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BaseValueEdit.Properties.Appearance.Options.UseFont = True
        Me.BaseValueEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BaseValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BaseValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BaseValueEdit.Properties.Mask.BeepOnError = True
        Me.BaseValueEdit.Properties.Mask.EditMask = "([0-9]){9}"
        Me.BaseValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BaseValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BaseValueEdit.Properties.NullText = "0"
        Me.BaseValueEdit.Properties.ReadOnly = True
        Me.BaseValueEdit.Properties.ValidateOnEnterKey = True
        Me.BaseValueEdit.Size = New System.Drawing.Size(85, 20)
        Me.BaseValueEdit.TabIndex = 586
        Me.BaseValueEdit.TabStop = False
        '
        'WarningLabel
        '
        Me.WarningLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningLabel.Appearance.Options.UseForeColor = True
        Me.WarningLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningLabel.Location = New System.Drawing.Point(186, 119)
        Me.WarningLabel.Name = "WarningLabel"
        Me.WarningLabel.Size = New System.Drawing.Size(65, 13)
        Me.WarningLabel.TabIndex = 590
        Me.WarningLabel.Text = "No Pinjaman"
        '
        'BaseValueLabel
        '
        Me.BaseValueLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.BaseValueLabel.Appearance.Options.UseForeColor = True
        Me.BaseValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.BaseValueLabel.Location = New System.Drawing.Point(49, 119)
        Me.BaseValueLabel.Name = "BaseValueLabel"
        Me.BaseValueLabel.Size = New System.Drawing.Size(82, 13)
        Me.BaseValueLabel.TabIndex = 585
        Me.BaseValueLabel.Text = "ID Pinjaman ST"
        '
        'BalanceEdit
        '
        Me.BalanceEdit.EditValue = ""
        Me.BalanceEdit.Location = New System.Drawing.Point(163, 138)
        Me.BalanceEdit.Name = "BalanceEdit"
        Me.BalanceEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.BalanceEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.BalanceEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Red
        Me.BalanceEdit.Properties.Appearance.Options.UseFont = True
        Me.BalanceEdit.Properties.Appearance.Options.UseForeColor = True
        Me.BalanceEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.BalanceEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.BalanceEdit.Properties.Mask.BeepOnError = True
        Me.BalanceEdit.Properties.Mask.EditMask = "([0-9]){9}"
        Me.BalanceEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.BalanceEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.BalanceEdit.Properties.NullText = "0"
        Me.BalanceEdit.Properties.ReadOnly = True
        Me.BalanceEdit.Properties.ValidateOnEnterKey = True
        Me.BalanceEdit.Size = New System.Drawing.Size(91, 20)
        Me.BalanceEdit.TabIndex = 589
        Me.BalanceEdit.TabStop = False
        '
        'QuantityLabel
        '
        Me.QuantityLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.QuantityLabel.Location = New System.Drawing.Point(6, 72)
        Me.QuantityLabel.Name = "QuantityLabel"
        Me.QuantityLabel.Size = New System.Drawing.Size(38, 13)
        Me.QuantityLabel.TabIndex = 584
        Me.QuantityLabel.Text = "Angkot"
        '
        'SlashLabel
        '
        Me.SlashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SlashLabel.Location = New System.Drawing.Point(260, 93)
        Me.SlashLabel.Name = "SlashLabel"
        Me.SlashLabel.Size = New System.Drawing.Size(16, 13)
        Me.SlashLabel.TabIndex = 582
        Me.SlashLabel.Text = "ID : "
        '
        'CodeEdit
        '
        Me.CodeEdit.Location = New System.Drawing.Point(278, 90)
        Me.CodeEdit.Name = "CodeEdit"
        Me.CodeEdit.Properties.ReadOnly = True
        Me.CodeEdit.Size = New System.Drawing.Size(42, 20)
        Me.CodeEdit.TabIndex = 581
        Me.CodeEdit.TabStop = False
        '
        'NameEdit
        '
        Me.NameEdit.Location = New System.Drawing.Point(49, 90)
        Me.NameEdit.Name = "NameEdit"
        Me.NameEdit.Properties.ReadOnly = True
        Me.NameEdit.Size = New System.Drawing.Size(205, 20)
        Me.NameEdit.TabIndex = 580
        Me.NameEdit.TabStop = False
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
        'IdentifierEdit
        '
        Me.IdentifierEdit.Location = New System.Drawing.Point(49, 50)
        Me.IdentifierEdit.Name = "IdentifierEdit"
        Me.IdentifierEdit.Properties.Mask.BeepOnError = True
        Me.IdentifierEdit.Properties.ReadOnly = True
        Me.IdentifierEdit.Size = New System.Drawing.Size(76, 20)
        Me.IdentifierEdit.TabIndex = 575
        Me.IdentifierEdit.TabStop = False
        '
        'IdentifierLabel
        '
        Me.IdentifierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.IdentifierLabel.Location = New System.Drawing.Point(6, 53)
        Me.IdentifierLabel.Name = "IdentifierLabel"
        Me.IdentifierLabel.Size = New System.Drawing.Size(23, 13)
        Me.IdentifierLabel.TabIndex = 576
        Me.IdentifierLabel.Text = "JMK"
        '
        'DashLabel
        '
        Me.DashLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.DashLabel.Location = New System.Drawing.Point(133, 53)
        Me.DashLabel.Name = "DashLabel"
        Me.DashLabel.Size = New System.Drawing.Size(21, 13)
        Me.DashLabel.TabIndex = 578
        Me.DashLabel.Text = "Tgl. "
        '
        'TypeEdit
        '
        Me.TypeEdit.Location = New System.Drawing.Point(160, 50)
        Me.TypeEdit.Name = "TypeEdit"
        Me.TypeEdit.Properties.Mask.BeepOnError = True
        Me.TypeEdit.Properties.ReadOnly = True
        Me.TypeEdit.Size = New System.Drawing.Size(160, 20)
        Me.TypeEdit.TabIndex = 577
        Me.TypeEdit.TabStop = False
        '
        'ExtraLabel
        '
        Me.ExtraLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ExtraLabel.Location = New System.Drawing.Point(17, 273)
        Me.ExtraLabel.Name = "ExtraLabel"
        Me.ExtraLabel.Size = New System.Drawing.Size(25, 13)
        Me.ExtraLabel.TabIndex = 583
        Me.ExtraLabel.Text = ""
        '
        'NotesLabel
        '
        Me.NotesLabel.Location = New System.Drawing.Point(344, 161)
        Me.NotesLabel.Name = "NotesLabel"
        Me.NotesLabel.Size = New System.Drawing.Size(32, 13)
        Me.NotesLabel.TabIndex = 588
        Me.NotesLabel.Text = ""
        '
        'NotesMemo
        '
        Me.NotesMemo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NotesMemo.Location = New System.Drawing.Point(344, 180)
        Me.NotesMemo.Name = "NotesMemo"
        Me.NotesMemo.Size = New System.Drawing.Size(266, 169)
        Me.NotesMemo.TabIndex = 587
        '
        'LookupButton
        '
        Me.LookupButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.LookupButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LookupButton.Location = New System.Drawing.Point(229, 31)
        Me.LookupButton.Name = "LookupButton"
        Me.LookupButton.Size = New System.Drawing.Size(25, 20)
        Me.LookupButton.TabIndex = 591
        Me.LookupButton.TabStop = False
        Me.LookupButton.Text = "LookupButton"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SearchLabel.Location = New System.Drawing.Point(16, 31)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(180, 13)
        Me.SearchLabel.TabIndex = 592
        Me.SearchLabel.Text = "Apakah akan melakukan pinjaman?"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchButton)
        Me.SearchGroup.Controls.Add(Me.ReferenceLabel)
        Me.SearchGroup.Controls.Add(Me.LookupButton)
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Location = New System.Drawing.Point(12, 12)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(326, 87)
        Me.SearchGroup.TabIndex = 593
        Me.SearchGroup.Text = "Tidak pilih: Tidak Melakukan Pinjaman"
        '
        'SearchButton
        '
        Me.SearchButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.SearchButton.ImageOptions.Location = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.SearchButton.Location = New System.Drawing.Point(229, 59)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(25, 20)
        Me.SearchButton.TabIndex = 593
        Me.SearchButton.TabStop = False
        Me.SearchButton.Text = "SearchButton"
        '
        'ReferenceLabel
        '
        Me.ReferenceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReferenceLabel.Location = New System.Drawing.Point(16, 59)
        Me.ReferenceLabel.Name = "ReferenceLabel"
        Me.ReferenceLabel.Size = New System.Drawing.Size(182, 13)
        Me.ReferenceLabel.TabIndex = 594
        Me.ReferenceLabel.Text = "Pinjaman Laptoppro (Note Book)"
        '
        'FirstLookUp
        '
        Me.FirstLookUp.EnterMoveNextControl = True
        Me.FirstLookUp.Location = New System.Drawing.Point(14, 426)
        Me.FirstLookUp.Name = "FirstLookUp"
        Me.FirstLookUp.Properties.BestFitRowCount = 100
        Me.FirstLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstLookUp.Properties.DropDownRows = 9
        Me.FirstLookUp.Properties.NullText = String.Empty
        Me.FirstLookUp.Properties.ValidateOnEnterKey = True
        Me.FirstLookUp.Size = New System.Drawing.Size(240, 20)
        Me.FirstLookUp.TabIndex = 596
        '
        'SecondLookUp
        '
        Me.SecondLookUp.EnterMoveNextControl = True
        Me.SecondLookUp.Location = New System.Drawing.Point(14, 400)
        Me.SecondLookUp.Name = "SecondLookUp"
        Me.SecondLookUp.Properties.BestFitRowCount = 100
        Me.SecondLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondLookUp.Properties.DropDownRows = 9
        Me.SecondLookUp.Properties.NullText = String.Empty
        Me.SecondLookUp.Properties.ValidateOnEnterKey = True
        Me.SecondLookUp.Size = New System.Drawing.Size(240, 20)
        Me.SecondLookUp.TabIndex = 595
        '
        'ThirdLookUp
        '
        Me.ThirdLookUp.EnterMoveNextControl = True
        Me.ThirdLookUp.Location = New System.Drawing.Point(14, 374)
        Me.ThirdLookUp.Name = "ThirdLookUp"
        Me.ThirdLookUp.Properties.BestFitRowCount = 100
        Me.ThirdLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdLookUp.Properties.DropDownRows = 9
        Me.ThirdLookUp.Properties.NullText = String.Empty
        Me.ThirdLookUp.Properties.ValidateOnEnterKey = True
        Me.ThirdLookUp.Size = New System.Drawing.Size(240, 20)
        Me.ThirdLookUp.TabIndex = 594
        '
        'SecondAmountEdit
        '
        Me.SecondAmountEdit.EditValue = "0"
        Me.SecondAmountEdit.EnterMoveNextControl = True
        Me.SecondAmountEdit.Location = New System.Drawing.Point(260, 400)
        Me.SecondAmountEdit.Name = "SecondAmountEdit"
        Me.SecondAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondAmountEdit.Properties.Mask.EditMask = "c0"
        Me.SecondAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondAmountEdit.Size = New System.Drawing.Size(78, 20)
        Me.SecondAmountEdit.TabIndex = 597
        '
        'ThirdAmountEdit
        '
        Me.ThirdAmountEdit.EditValue = "0"
        Me.ThirdAmountEdit.EnterMoveNextControl = True
        Me.ThirdAmountEdit.Location = New System.Drawing.Point(260, 426)
        Me.ThirdAmountEdit.Name = "ThirdAmountEdit"
        Me.ThirdAmountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ThirdAmountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ThirdAmountEdit.Properties.Mask.EditMask = "c0"
        Me.ThirdAmountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ThirdAmountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ThirdAmountEdit.Size = New System.Drawing.Size(78, 20)
        Me.ThirdAmountEdit.TabIndex = 598
        '
        'TotalEdit
        '
        Me.TotalEdit.EditValue = "0"
        Me.TotalEdit.EnterMoveNextControl = True
        Me.TotalEdit.Location = New System.Drawing.Point(260, 452)
        Me.TotalEdit.Name = "TotalEdit"
        Me.TotalEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.TotalEdit.Properties.Appearance.Options.UseFont = True
        Me.TotalEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalEdit.Properties.Mask.EditMask = "c0"
        Me.TotalEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalEdit.Properties.ReadOnly = True
        Me.TotalEdit.Size = New System.Drawing.Size(78, 20)
        Me.TotalEdit.TabIndex = 599
        '
        'SumLabel
        '
        Me.SumLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumLabel.Appearance.Options.UseFont = True
        Me.SumLabel.Location = New System.Drawing.Point(212, 455)
        Me.SumLabel.Name = "SumLabel"
        Me.SumLabel.Size = New System.Drawing.Size(42, 13)
        Me.SumLabel.TabIndex = 600
        Me.SumLabel.Text = "=  Rp.  "
        '
        'SumCaptionLabel
        '
        Me.SumCaptionLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.SumCaptionLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.SumCaptionLabel.Appearance.Options.UseFont = True
        Me.SumCaptionLabel.Appearance.Options.UseForeColor = True
        Me.SumCaptionLabel.Location = New System.Drawing.Point(20, 455)
        Me.SumCaptionLabel.Name = "SumCaptionLabel"
        Me.SumCaptionLabel.Size = New System.Drawing.Size(81, 13)
        Me.SumCaptionLabel.TabIndex = 602
        Me.SumCaptionLabel.Text = "Nominal Total :"
        '
        'ComputedEdit
        '
        Me.ComputedEdit.EditValue = "0"
        Me.ComputedEdit.EnterMoveNextControl = True
        Me.ComputedEdit.Location = New System.Drawing.Point(107, 452)
        Me.ComputedEdit.Name = "ComputedEdit"
        Me.ComputedEdit.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.ComputedEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.ComputedEdit.Properties.Appearance.Options.UseFont = True
        Me.ComputedEdit.Properties.Appearance.Options.UseForeColor = True
        Me.ComputedEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ComputedEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ComputedEdit.Properties.Mask.EditMask = "c0"
        Me.ComputedEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ComputedEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ComputedEdit.Properties.ReadOnly = True
        Me.ComputedEdit.Size = New System.Drawing.Size(78, 20)
        Me.ComputedEdit.TabIndex = 601
        '
        'MarkLabel
        '
        Me.MarkLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.MarkLabel.Appearance.ForeColor = System.Drawing.Color.Blue
        Me.MarkLabel.Appearance.Options.UseFont = True
        Me.MarkLabel.Appearance.Options.UseForeColor = True
        Me.MarkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.MarkLabel.Location = New System.Drawing.Point(294, 105)
        Me.MarkLabel.Name = "MarkLabel"
        Me.MarkLabel.Size = New System.Drawing.Size(7, 13)
        Me.MarkLabel.TabIndex = 604
        Me.MarkLabel.Text = "0"
        '
        'WarningMarkLabel
        '
        Me.WarningMarkLabel.Appearance.ForeColor = System.Drawing.Color.Red
        Me.WarningMarkLabel.Appearance.Options.UseForeColor = True
        Me.WarningMarkLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.WarningMarkLabel.Location = New System.Drawing.Point(198, 105)
        Me.WarningMarkLabel.Name = "WarningMarkLabel"
        Me.WarningMarkLabel.Size = New System.Drawing.Size(90, 13)
        Me.WarningMarkLabel.TabIndex = 603
        Me.WarningMarkLabel.Text = "Pasti ada Tabrakan"
        '
        'LotEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(614, 478)
        Me.Controls.Add(Me.MarkLabel)
        Me.Controls.Add(Me.WarningMarkLabel)
        Me.Controls.Add(Me.SumCaptionLabel)
        Me.Controls.Add(Me.ComputedEdit)
        Me.Controls.Add(Me.SumLabel)
        Me.Controls.Add(Me.TotalEdit)
        Me.Controls.Add(Me.ThirdAmountEdit)
        Me.Controls.Add(Me.ExtraLabel)
        Me.Controls.Add(Me.SecondAmountEdit)
        Me.Controls.Add(Me.FirstLookUp)
        Me.Controls.Add(Me.SecondLookUp)
        Me.Controls.Add(Me.ThirdLookUp)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.NotesLabel)
        Me.Controls.Add(Me.NotesMemo)
        Me.Controls.Add(Me.DetailsGroup)
        Me.Controls.Add(Me.AmountEdit)
        Me.Controls.Add(Me.AmountLabel)
        Me.Controls.Add(Me.SaveButton)
        Me.Controls.Add(Me.TotalsLabel)
        Me.Controls.Add(Me.TimeEdit)
        Me.Controls.Add(Me.DateEdit)
        Me.Controls.Add(Me.DateLabel)
        Me.Controls.Add(Me.RecordLabel)
        Me.Controls.Add(Me.RecordLookUp)
        Me.IconOptions.Icon = CType(resources.GetObject("LotEditForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.Name = "LotEditForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Data Pinjaman Perusahaan"
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RecordLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TimeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailsGroup.ResumeLayout(False)
        Me.DetailsGroup.PerformLayout()
        CType(Me.BaseValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IdentifierEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.FirstLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdAmountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ComputedEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents TitleEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RecordLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents RecordLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TimeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AmountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents QuantityLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ExtraLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SlashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents AddressEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IdentifierEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents IdentifierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DashLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents NotesLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NotesMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents BaseValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BaseValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BalanceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookupButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReferenceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ThirdLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SecondAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ThirdAmountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SumLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SumCaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ComputedEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MarkLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents WarningMarkLabel As DevExpress.XtraEditors.LabelControl
End Class
