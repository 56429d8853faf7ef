<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm8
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm8))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailBandCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExtraOptionCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TitleEditButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LowerCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.UpperCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.LowerCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.UpperCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.CheckAllButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondSeparatorLabel = New System.Windows.Forms.Label()
        Me.FirstSeparatorLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EmailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FooterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FooterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FooterBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.TitleCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailBandCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExtraOptionCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LowerCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UpperCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FooterGroup.SuspendLayout()
        CType(Me.FooterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.TitleCheck)
        Me.MainGroup.Controls.Add(Me.DetailBandCheck)
        Me.MainGroup.Controls.Add(Me.ExtraOptionCheck)
        Me.MainGroup.Controls.Add(Me.TitleEditButton)
        Me.MainGroup.Controls.Add(Me.LowerCountLabel)
        Me.MainGroup.Controls.Add(Me.UpperCountLabel)
        Me.MainGroup.Controls.Add(Me.LowerCheckedCombo)
        Me.MainGroup.Controls.Add(Me.UpperCheckedCombo)
        Me.MainGroup.Controls.Add(Me.CheckAllButton)
        Me.MainGroup.Controls.Add(Me.SecondSeparatorLabel)
        Me.MainGroup.Controls.Add(Me.FirstSeparatorLabel)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = CallerVerifier.GetString2(-1144102805)
        Me.MainGroup.Size = New System.Drawing.Size(447, 266)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = CallerVerifier.GetString2(-1144204401)
        '
        'TitleCheck
        '
        Me.TitleCheck.Location = New System.Drawing.Point(95, 81)
        Me.TitleCheck.Name = CallerVerifier.GetString2(-1144125052)
        Me.TitleCheck.Properties.Caption = CallerVerifier.GetString2(-1144229655)
        Me.TitleCheck.Size = New System.Drawing.Size(129, 19)
        Me.TitleCheck.TabIndex = 105
        '
        'DetailBandCheck
        '
        Me.DetailBandCheck.EditValue = True
        Me.DetailBandCheck.Location = New System.Drawing.Point(230, 227)
        Me.DetailBandCheck.Name = CallerVerifier.GetString2(-1145031635)
        Me.DetailBandCheck.Properties.Caption = CallerVerifier.GetString2(-1145031630)
        Me.DetailBandCheck.Size = New System.Drawing.Size(176, 19)
        Me.DetailBandCheck.TabIndex = 104
        Me.DetailBandCheck.ToolTip = CallerVerifier.GetString2(-1145031171)
        '
        'ExtraOptionCheck
        '
        Me.ExtraOptionCheck.Location = New System.Drawing.Point(95, 227)
        Me.ExtraOptionCheck.Name = CallerVerifier.GetString2(-1144806917)
        Me.ExtraOptionCheck.Properties.Caption = CallerVerifier.GetString2(-1144806965)
        Me.ExtraOptionCheck.Size = New System.Drawing.Size(129, 19)
        Me.ExtraOptionCheck.TabIndex = 101
        Me.ExtraOptionCheck.ToolTip = CallerVerifier.GetString2(-1144807008)
        '
        'TitleEditButton
        '
        Me.TitleEditButton.Image = ImageResources.GetBitmap42()
        Me.TitleEditButton.Location = New System.Drawing.Point(97, 106)
        Me.TitleEditButton.Name = CallerVerifier.GetString2(-1144060421)
        Me.TitleEditButton.Size = New System.Drawing.Size(302, 24)
        Me.TitleEditButton.TabIndex = 99
        Me.TitleEditButton.TabStop = False
        Me.TitleEditButton.Text = CallerVerifier.GetString2(-1144147420)
        Me.TitleEditButton.ToolTip = CallerVerifier.GetString2(-1144216696)
        '
        'LowerCountLabel
        '
        Me.LowerCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.LowerCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.LowerCountLabel.Name = CallerVerifier.GetString2(-1144147728)
        Me.LowerCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.LowerCountLabel.TabIndex = 98
        Me.LowerCountLabel.Text = CallerVerifier.GetString2(-1144147769)
        '
        'UpperCountLabel
        '
        Me.UpperCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.UpperCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.UpperCountLabel.Name = CallerVerifier.GetString2(-1144272432)
        Me.UpperCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.UpperCountLabel.TabIndex = 97
        Me.UpperCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'LowerCheckedCombo
        '
        Me.LowerCheckedCombo.Location = New System.Drawing.Point(97, 196)
        Me.LowerCheckedCombo.Name = CallerVerifier.GetString2(-1144147780)
        Me.LowerCheckedCombo.Properties.AllowMultiSelect = True
        Me.LowerCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LowerCheckedCombo.Properties.DropDownRows = 9
        Me.LowerCheckedCombo.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.LowerCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.LowerCheckedCombo.TabIndex = 96
        '
        'UpperCheckedCombo
        '
        Me.UpperCheckedCombo.Location = New System.Drawing.Point(97, 154)
        Me.UpperCheckedCombo.Name = CallerVerifier.GetString2(-1144842296)
        Me.UpperCheckedCombo.Properties.AllowMultiSelect = True
        Me.UpperCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.UpperCheckedCombo.Properties.DropDownRows = 9
        Me.UpperCheckedCombo.Properties.SelectAllItemCaption = CallerVerifier.GetString2(-1144147826)
        Me.UpperCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.UpperCheckedCombo.TabIndex = 95
        '
        'CheckAllButton
        '
        Me.CheckAllButton.Location = New System.Drawing.Point(97, 38)
        Me.CheckAllButton.Name = CallerVerifier.GetString2(-1144060566)
        Me.CheckAllButton.Size = New System.Drawing.Size(84, 22)
        Me.CheckAllButton.TabIndex = 94
        Me.CheckAllButton.Text = CallerVerifier.GetString2(-1144205786)
        '
        'SecondSeparatorLabel
        '
        Me.SecondSeparatorLabel.AutoSize = True
        Me.SecondSeparatorLabel.Location = New System.Drawing.Point(282, 64)
        Me.SecondSeparatorLabel.Name = CallerVerifier.GetString2(-1144059376)
        Me.SecondSeparatorLabel.Size = New System.Drawing.Size(28, 13)
        Me.SecondSeparatorLabel.TabIndex = 93
        Me.SecondSeparatorLabel.Text = CallerVerifier.GetString2(-1144058909)
        '
        'FirstSeparatorLabel
        '
        Me.FirstSeparatorLabel.AutoSize = True
        Me.FirstSeparatorLabel.Location = New System.Drawing.Point(282, 38)
        Me.FirstSeparatorLabel.Name = CallerVerifier.GetString2(-1144058882)
        Me.FirstSeparatorLabel.Size = New System.Drawing.Size(26, 13)
        Me.FirstSeparatorLabel.TabIndex = 90
        Me.FirstSeparatorLabel.Text = CallerVerifier.GetString2(-1144058935)
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = CallerVerifier.GetString2(-1144058940)
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.StartDateEdit.Name = CallerVerifier.GetString2(-1144058968)
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = CallerVerifier.GetString2(-1144116678)
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = CallerVerifier.GetString2(-1144102403)
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = CallerVerifier.GetString2(-1144149701)
        '
        'EmailButton
        '
        Me.EmailButton.Image = ImageResources.GetBitmap090()
        Me.EmailButton.Location = New System.Drawing.Point(12, 448)
        Me.EmailButton.Name = CallerVerifier.GetString2(-1144102569)
        Me.EmailButton.Size = New System.Drawing.Size(101, 31)
        Me.EmailButton.TabIndex = 2
        Me.EmailButton.Text = CallerVerifier.GetString2(-1144149734)
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCheck)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 284)
        Me.FilterGroup.Name = CallerVerifier.GetString2(-1144004115)
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'ThirdFilterCheck
        '
        Me.ThirdFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFilterCheck.Name = CallerVerifier.GetString2(-1144793994)
        Me.ThirdFilterCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.ThirdFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFilterCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = CallerVerifier.GetString2(-1144794042)
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144838959)})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = CallerVerifier.GetString2(-1144102857)
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = CallerVerifier.GetString2(-1144793816)
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterCheck.Name = CallerVerifier.GetString2(-1144793845)
        Me.SecondFilterCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = CallerVerifier.GetString2(-1144793829)
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144838959)})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = CallerVerifier.GetString2(-1144102443)
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = CallerVerifier.GetString2(-1144793366)
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = CallerVerifier.GetString2(-1144149267)
        Me.FirstFilterCheck.Properties.Caption = CallerVerifier.GetString2(-1144129548)
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = CallerVerifier.GetString2(-1144149251)
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144250686), CallerVerifier.GetString2(-1144212439), CallerVerifier.GetString2(-1144281934), CallerVerifier.GetString2(-1144106731), CallerVerifier.GetString2(-1144838959)})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = CallerVerifier.GetString2(-1144102510)
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = CallerVerifier.GetString2(-1144149340)
        '
        'FooterGroup
        '
        Me.FooterGroup.Controls.Add(Me.FooterLabel)
        Me.FooterGroup.Controls.Add(Me.FooterTextEdit)
        Me.FooterGroup.Controls.Add(Me.FooterBrowseButton)
        Me.FooterGroup.Location = New System.Drawing.Point(119, 410)
        Me.FooterGroup.Name = CallerVerifier.GetString2(-1144149369)
        Me.FooterGroup.Size = New System.Drawing.Size(340, 70)
        Me.FooterGroup.TabIndex = 12
        Me.FooterGroup.Text = CallerVerifier.GetString2(-1144149399)
        '
        'FooterLabel
        '
        Me.FooterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FooterLabel.Location = New System.Drawing.Point(15, 25)
        Me.FooterLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.FooterLabel.Size = New System.Drawing.Size(124, 13)
        Me.FooterLabel.TabIndex = 269
        Me.FooterLabel.Text = CallerVerifier.GetString2(-1144149428)
        '
        'FooterTextEdit
        '
        Me.FooterTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.FooterTextEdit.Name = CallerVerifier.GetString2(-1144149455)
        Me.FooterTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FooterTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.FooterTextEdit.TabIndex = 267
        '
        'FooterBrowseButton
        '
        Me.FooterBrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.FooterBrowseButton.Name = CallerVerifier.GetString2(-1144060657)
        Me.FooterBrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.FooterBrowseButton.TabIndex = 268
        Me.FooterBrowseButton.Text = CallerVerifier.GetString2(-1144056449)
        '
        'ReportOptionsForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.FooterGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.EmailButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject(CallerVerifier.GetString2(-1144223361)), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = CallerVerifier.GetString2(-1144981710)
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = CallerVerifier.GetString2(-1144981277)
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.TitleCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailBandCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExtraOptionCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LowerCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UpperCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FooterGroup.ResumeLayout(False)
        Me.FooterGroup.PerformLayout()
        CType(Me.FooterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckAllButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents FirstSeparatorLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LowerCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents UpperCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents LowerCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents UpperCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TitleEditButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExtraOptionCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FooterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FooterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FooterTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FooterBrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailBandCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TitleCheck As DevExpress.XtraEditors.CheckEdit
End Class
