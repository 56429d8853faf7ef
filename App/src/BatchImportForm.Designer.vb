<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BatchImportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(BatchImportForm))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.DestinationLookUpLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DestinationLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DestinationLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourcePickButton = New DevExpress.XtraEditors.SimpleButton()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.NameLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PercentSignLabelBottom = New DevExpress.XtraEditors.LabelControl()
        Me.ReservePercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReserveLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ListTitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ListLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.DateHintLabel = New System.Windows.Forms.Label()
        Me.ModeLookUp = New DevExpress.XtraEditors.LookUpEdit()
        Me.ListLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceSelector = New DevExpress.XtraEditors.LookUpEdit()
        Me.DestinationPickButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PercentSignLabelTop = New DevExpress.XtraEditors.LabelControl()
        Me.PercentEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PercentLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CloseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroupControl = New DevExpress.XtraEditors.GroupControl()
        Me.TotalCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TotalCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.SecondaryCountEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondaryProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ResultButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.DestinationLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReservePercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroupControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroupControl.SuspendLayout()
        CType(Me.TotalCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.DestinationLookUpLabel)
        Me.GroupControl1.Controls.Add(Me.DestinationLookUp)
        Me.GroupControl1.Controls.Add(Me.DestinationLabel)
        Me.GroupControl1.Controls.Add(Me.SourcePickButton)
        Me.GroupControl1.Controls.Add(Me.NameLabel)
        Me.GroupControl1.Controls.Add(Me.NameLookUp)
        Me.GroupControl1.Controls.Add(Me.StartDateLabel)
        Me.GroupControl1.Controls.Add(Me.StartDateEdit)
        Me.GroupControl1.Controls.Add(Me.EndDateLabel)
        Me.GroupControl1.Controls.Add(Me.EndDateEdit)
        Me.GroupControl1.Controls.Add(Me.PercentSignLabelBottom)
        Me.GroupControl1.Controls.Add(Me.ReservePercentEdit)
        Me.GroupControl1.Controls.Add(Me.ReserveLabel)
        Me.GroupControl1.Controls.Add(Me.ListTitleLabel)
        Me.GroupControl1.Controls.Add(Me.ListLookUp)
        Me.GroupControl1.Controls.Add(Me.DateHintLabel)
        Me.GroupControl1.Controls.Add(Me.ModeLookUp)
        Me.GroupControl1.Controls.Add(Me.ListLabel)
        Me.GroupControl1.Controls.Add(Me.SourceLabel)
        Me.GroupControl1.Controls.Add(Me.SourceSelector)
        Me.GroupControl1.Controls.Add(Me.DestinationPickButton)
        Me.GroupControl1.Controls.Add(Me.PercentSignLabelTop)
        Me.GroupControl1.Controls.Add(Me.PercentEdit)
        Me.GroupControl1.Controls.Add(Me.PercentLabel)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(495, 275)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "ข้อมูลแลกเปลี่ยน"
        '
        'DestinationLookUpLabel
        '
        Me.DestinationLookUpLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DestinationLookUpLabel.Location = New System.Drawing.Point(49, 244)
        Me.DestinationLookUpLabel.Name = "DestinationLookUpLabel"
        Me.DestinationLookUpLabel.Size = New System.Drawing.Size(112, 13)
        Me.DestinationLookUpLabel.TabIndex = 547
        Me.DestinationLookUpLabel.Text = "รายละเอียดใบเสนอ :"
        '
        'DestinationLookUp
        '
        Me.DestinationLookUp.Location = New System.Drawing.Point(171, 241)
        Me.DestinationLookUp.Name = "DestinationLookUp"
        Me.DestinationLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DestinationLookUp.Properties.NullText = ""
        Me.DestinationLookUp.Size = New System.Drawing.Size(295, 20)
        ToolTipTitleItem1.Text = "ข้อมูลใบเสนอ"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "ข้อมูลใบเสนอ"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.DestinationLookUp.SuperTip = SuperToolTip1
        Me.DestinationLookUp.TabIndex = 322
        '
        'DestinationLabel
        '
        Me.DestinationLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.DestinationLabel.Location = New System.Drawing.Point(11, 138)
        Me.DestinationLabel.Name = "DestinationLabel"
        Me.DestinationLabel.Size = New System.Drawing.Size(20, 13)
        Me.DestinationLabel.TabIndex = 321
        Me.DestinationLabel.Text = "ัCC :"
        '
        'SourcePickButton
        '
        Me.SourcePickButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.SourcePickButton.Location = New System.Drawing.Point(62, 101)
        Me.SourcePickButton.Name = "SourcePickButton"
        Me.SourcePickButton.Size = New System.Drawing.Size(404, 25)
        Me.SourcePickButton.TabIndex = 320
        Me.SourcePickButton.TabStop = False
        Me.SourcePickButton.ToolTip = "ระบุชื่อผู้ใช้"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.NameLabel.Location = New System.Drawing.Point(11, 73)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(43, 13)
        Me.NameLabel.TabIndex = 318
        Me.NameLabel.Text = "เหตุผล :"
        '
        'NameLookUp
        '
        Me.NameLookUp.Location = New System.Drawing.Point(62, 70)
        Me.NameLookUp.Name = "NameLookUp"
        Me.NameLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.NameLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.NameLookUp.Properties.MaxLength = 12
        Me.NameLookUp.Properties.NullText = ""
        Me.NameLookUp.Size = New System.Drawing.Size(240, 20)
        Me.NameLookUp.TabIndex = 319
        '
        'StartDateLabel
        '
        Me.StartDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StartDateLabel.Appearance.Options.UseFont = True
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.StartDateLabel.Location = New System.Drawing.Point(103, 192)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.StartDateLabel.TabIndex = 317
        Me.StartDateLabel.Text = "ปีที่เปิด :  "
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(171, 189)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 316
        '
        'EndDateLabel
        '
        Me.EndDateLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.EndDateLabel.Appearance.Options.UseFont = True
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.EndDateLabel.Location = New System.Drawing.Point(103, 218)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(58, 13)
        Me.EndDateLabel.TabIndex = 315
        Me.EndDateLabel.Text = "ตั้งแต่ :  "
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(171, 215)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 314
        '
        'PercentSignLabelBottom
        '
        Me.PercentSignLabelBottom.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentSignLabelBottom.Location = New System.Drawing.Point(472, 218)
        Me.PercentSignLabelBottom.Name = "PercentSignLabelBottom"
        Me.PercentSignLabelBottom.Size = New System.Drawing.Size(11, 13)
        Me.PercentSignLabelBottom.TabIndex = 313
        Me.PercentSignLabelBottom.Text = "ถึง"
        '
        'ReservePercentEdit
        '
        Me.ReservePercentEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.ReservePercentEdit.Location = New System.Drawing.Point(416, 215)
        Me.ReservePercentEdit.Name = "ReservePercentEdit"
        Me.ReservePercentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.ReservePercentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.ReservePercentEdit.Properties.Mask.EditMask = "n0"
        Me.ReservePercentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.ReservePercentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ReservePercentEdit.Size = New System.Drawing.Size(50, 20)
        Me.ReservePercentEdit.TabIndex = 311
        '
        'ReserveLabel
        '
        Me.ReserveLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ReserveLabel.Location = New System.Drawing.Point(318, 218)
        Me.ReserveLabel.Name = "ReserveLabel"
        Me.ReserveLabel.Size = New System.Drawing.Size(92, 13)
        Me.ReserveLabel.TabIndex = 312
        Me.ReserveLabel.Text = "เปลี่ยนประเภท: "
        '
        'ListTitleLabel
        '
        Me.ListTitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ListTitleLabel.Appearance.Options.UseFont = True
        Me.ListTitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ListTitleLabel.Location = New System.Drawing.Point(308, 24)
        Me.ListTitleLabel.Name = "ListTitleLabel"
        Me.ListTitleLabel.Size = New System.Drawing.Size(50, 13)
        Me.ListTitleLabel.TabIndex = 309
        Me.ListTitleLabel.Text = "เล่มที่ [F5] :"
        '
        'ListLookUp
        '
        Me.ListLookUp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListLookUp.Location = New System.Drawing.Point(308, 44)
        Me.ListLookUp.Name = "ListLookUp"
        Me.ListLookUp.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ListLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ListLookUp.Properties.MaxLength = 12
        Me.ListLookUp.Properties.NullText = ""
        Me.ListLookUp.Size = New System.Drawing.Size(158, 20)
        Me.ListLookUp.TabIndex = 310
        '
        'DateHintLabel
        '
        Me.DateHintLabel.AutoSize = True
        Me.DateHintLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.DateHintLabel.Location = New System.Drawing.Point(81, 166)
        Me.DateHintLabel.Name = "DateHintLabel"
        Me.DateHintLabel.Size = New System.Drawing.Size(84, 13)
        Me.DateHintLabel.TabIndex = 308
        Me.DateHintLabel.Text = "สถานที่จัดเก็บ :"
        '
        'ModeLookUp
        '
        Me.ModeLookUp.Location = New System.Drawing.Point(171, 163)
        Me.ModeLookUp.Name = "ModeLookUp"
        Me.ModeLookUp.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModeLookUp.Properties.NullText = ""
        Me.ModeLookUp.Size = New System.Drawing.Size(295, 20)
        Me.ModeLookUp.TabIndex = 307
        '
        'ListLabel
        '
        Me.ListLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ListLabel.Location = New System.Drawing.Point(11, 105)
        Me.ListLabel.Name = "ListLabel"
        Me.ListLabel.Size = New System.Drawing.Size(39, 13)
        Me.ListLabel.TabIndex = 305
        Me.ListLabel.Text = "หัวเรื่อง :"
        '
        'SourceLabel
        '
        Me.SourceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceLabel.Appearance.Options.UseFont = True
        Me.SourceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SourceLabel.Location = New System.Drawing.Point(11, 24)
        Me.SourceLabel.Name = "SourceLabel"
        Me.SourceLabel.Size = New System.Drawing.Size(112, 13)
        Me.SourceLabel.TabIndex = 303
        Me.SourceLabel.Text = "แยกประเภท [F2] :"
        '
        'SourceSelector
        '
        Me.SourceSelector.Location = New System.Drawing.Point(7, 44)
        Me.SourceSelector.Name = "SourceSelector"
        Me.SourceSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceSelector.Properties.DropDownRows = 10
        Me.SourceSelector.Properties.NullText = ""
        Me.SourceSelector.Size = New System.Drawing.Size(295, 20)
        Me.SourceSelector.TabIndex = 302
        Me.SourceSelector.ToolTip = "ระบุประเภท"
        '
        'DestinationPickButton
        '
        Me.DestinationPickButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.DestinationPickButton.Location = New System.Drawing.Point(62, 132)
        Me.DestinationPickButton.Name = "DestinationPickButton"
        Me.DestinationPickButton.Size = New System.Drawing.Size(404, 25)
        Me.DestinationPickButton.TabIndex = 301
        Me.DestinationPickButton.TabStop = False
        Me.DestinationPickButton.ToolTip = "สแกนใบอ้างอิงที่เกี่ยวข้อง"
        '
        'PercentSignLabelTop
        '
        Me.PercentSignLabelTop.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentSignLabelTop.Location = New System.Drawing.Point(472, 192)
        Me.PercentSignLabelTop.Name = "PercentSignLabelTop"
        Me.PercentSignLabelTop.Size = New System.Drawing.Size(11, 13)
        Me.PercentSignLabelTop.TabIndex = 298
        Me.PercentSignLabelTop.Text = "ถึง"
        '
        'PercentEdit
        '
        Me.PercentEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.PercentEdit.Location = New System.Drawing.Point(416, 189)
        Me.PercentEdit.Name = "PercentEdit"
        Me.PercentEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.PercentEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.PercentEdit.Properties.Mask.EditMask = "n0"
        Me.PercentEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.PercentEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.PercentEdit.Size = New System.Drawing.Size(50, 20)
        Me.PercentEdit.TabIndex = 296
        '
        'PercentLabel
        '
        Me.PercentLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PercentLabel.Location = New System.Drawing.Point(335, 192)
        Me.PercentLabel.Name = "PercentLabel"
        Me.PercentLabel.Size = New System.Drawing.Size(75, 13)
        Me.PercentLabel.TabIndex = 297
        Me.PercentLabel.Text = "ปันส่วน(%) จาก : "
        '
        'CloseButton
        '
        Me.CloseButton.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.CloseButton.Appearance.Options.UseFont = True
        Me.CloseButton.ImageOptions.Image = ImageResources.GetBitmap1155()
        Me.CloseButton.Location = New System.Drawing.Point(386, 293)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(121, 31)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.Text = "เลือกสรร"
        '
        'ProgressGroupControl
        '
        Me.ProgressGroupControl.Controls.Add(Me.TotalCountEdit)
        Me.ProgressGroupControl.Controls.Add(Me.TotalCountLabel)
        Me.ProgressGroupControl.Controls.Add(Me.PrimaryProgressBar)
        Me.ProgressGroupControl.Controls.Add(Me.SecondaryCountEdit)
        Me.ProgressGroupControl.Controls.Add(Me.ProgressLabel)
        Me.ProgressGroupControl.Controls.Add(Me.SecondaryProgressBar)
        Me.ProgressGroupControl.Location = New System.Drawing.Point(12, 330)
        Me.ProgressGroupControl.Name = "ProgressGroupControl"
        Me.ProgressGroupControl.Size = New System.Drawing.Size(495, 134)
        Me.ProgressGroupControl.TabIndex = 140
        Me.ProgressGroupControl.Text = "รายงานสถานะ"
        '
        'TotalCountEdit
        '
        Me.TotalCountEdit.EditValue = "0"
        Me.TotalCountEdit.Location = New System.Drawing.Point(437, 24)
        Me.TotalCountEdit.Name = "TotalCountEdit"
        Me.TotalCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.TotalCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.TotalCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.TotalCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.TotalCountEdit.Properties.Mask.EditMask = "n0"
        Me.TotalCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TotalCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.TotalCountEdit.Properties.ReadOnly = True
        Me.TotalCountEdit.Properties.ValidateOnEnterKey = True
        Me.TotalCountEdit.Size = New System.Drawing.Size(51, 20)
        Me.TotalCountEdit.TabIndex = 514
        '
        'TotalCountLabel
        '
        Me.TotalCountLabel.Location = New System.Drawing.Point(327, 27)
        Me.TotalCountLabel.Name = "TotalCountLabel"
        Me.TotalCountLabel.Size = New System.Drawing.Size(104, 13)
        Me.TotalCountLabel.TabIndex = 513
        Me.TotalCountLabel.Text = "จำนวนคู่ค้ารายการ : "
        '
        'PrimaryProgressBar
        '
        Me.PrimaryProgressBar.Location = New System.Drawing.Point(7, 50)
        Me.PrimaryProgressBar.Name = "PrimaryProgressBar"
        Me.PrimaryProgressBar.Properties.ShowTitle = True
        Me.PrimaryProgressBar.Properties.Step = 1
        Me.PrimaryProgressBar.Size = New System.Drawing.Size(481, 25)
        Me.PrimaryProgressBar.TabIndex = 512
        '
        'SecondaryCountEdit
        '
        Me.SecondaryCountEdit.EditValue = "0"
        Me.SecondaryCountEdit.Location = New System.Drawing.Point(436, 78)
        Me.SecondaryCountEdit.Name = "SecondaryCountEdit"
        Me.SecondaryCountEdit.Properties.Appearance.ForeColor = System.Drawing.Color.Black
        Me.SecondaryCountEdit.Properties.Appearance.Options.UseForeColor = True
        Me.SecondaryCountEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.SecondaryCountEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.SecondaryCountEdit.Properties.Mask.EditMask = "n0"
        Me.SecondaryCountEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.SecondaryCountEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.SecondaryCountEdit.Properties.ReadOnly = True
        Me.SecondaryCountEdit.Properties.ValidateOnEnterKey = True
        Me.SecondaryCountEdit.Size = New System.Drawing.Size(51, 20)
        Me.SecondaryCountEdit.TabIndex = 511
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(341, 81)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(89, 13)
        Me.ProgressLabel.TabIndex = 116
        Me.ProgressLabel.Text = "จำนวนเอกสาร :"
        '
        'SecondaryProgressBar
        '
        Me.SecondaryProgressBar.Location = New System.Drawing.Point(7, 104)
        Me.SecondaryProgressBar.Name = "SecondaryProgressBar"
        Me.SecondaryProgressBar.Properties.ShowTitle = True
        Me.SecondaryProgressBar.Properties.Step = 1
        Me.SecondaryProgressBar.Size = New System.Drawing.Size(481, 25)
        Me.SecondaryProgressBar.TabIndex = 115
        '
        'ResultButton
        '
        Me.ResultButton.Enabled = False
        Me.ResultButton.ImageOptions.Image = ImageResources.GetBitmap410()
        Me.ResultButton.Location = New System.Drawing.Point(12, 293)
        Me.ResultButton.Name = "ResultButton"
        Me.ResultButton.Size = New System.Drawing.Size(194, 31)
        Me.ResultButton.TabIndex = 142
        Me.ResultButton.Text = "ตัวเลือก"
        '
        'BatchImportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(518, 472)
        Me.Controls.Add(Me.ResultButton)
        Me.Controls.Add(Me.ProgressGroupControl)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("BatchImportForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "BatchImportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "สร้างใบแลกเปลี่ยน(แยกที่ใบเสนอ)"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.DestinationLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReservePercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeLookUp.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PercentEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroupControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroupControl.ResumeLayout(False)
        Me.ProgressGroupControl.PerformLayout()
        CType(Me.TotalCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryCountEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents DestinationPickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PercentSignLabelTop As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PercentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents PercentLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CloseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SourceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceSelector As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProgressGroupControl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondaryCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ResultButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ListLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TotalCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TotalCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents DateHintLabel As System.Windows.Forms.Label
    Friend WithEvents ModeLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ListTitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ListLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents PercentSignLabelBottom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReservePercentEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReserveLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents NameLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SourcePickButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DestinationLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DestinationLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents DestinationLookUpLabel As DevExpress.XtraEditors.LabelControl
End Class
