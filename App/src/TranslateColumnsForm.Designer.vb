<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TranslateColumnsForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form override dispose to clean up the component list.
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
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TranslateColumnsForm))
        Me.FindReplaceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FindTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FindLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReplaceTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReplaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReplaceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.islemibul = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ConditionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ConditionColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.OverwriteCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.SeparatorCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.ConditionalReplaceButton = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl23 = New DevExpress.XtraEditors.LabelControl()
        Me.ConditionTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ConditionValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DuplicateCheckButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TranslationGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TargetColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SourceColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.StopButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SkipEmptyCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.TargetCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SourceCodeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TranslateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TargetColumnLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceColumnLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TargetLanguageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLanguageLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SourceLanguageComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TargetLanguageComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ClearGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ClearColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ClearLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ClearButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CopyColumnComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CopyColumnLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FindReplaceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FindReplaceGroup.SuspendLayout()
        CType(Me.FindTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReplaceTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConditionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ConditionGroup.SuspendLayout()
        CType(Me.ConditionColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OverwriteCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SeparatorCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConditionTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TranslationGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TranslationGroup.SuspendLayout()
        CType(Me.TargetColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SkipEmptyCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SourceLanguageComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TargetLanguageComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClearGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ClearGroup.SuspendLayout()
        CType(Me.ClearColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CopyColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FindReplaceGroup
        '
        Me.FindReplaceGroup.Controls.Add(Me.FindTextEdit)
        Me.FindReplaceGroup.Controls.Add(Me.FindLabel)
        Me.FindReplaceGroup.Controls.Add(Me.ReplaceTextEdit)
        Me.FindReplaceGroup.Controls.Add(Me.ReplaceButton)
        Me.FindReplaceGroup.Controls.Add(Me.ReplaceLabel)
        Me.FindReplaceGroup.Location = New System.Drawing.Point(5, 40)
        Me.FindReplaceGroup.Name = "FindReplaceGroup"
        Me.FindReplaceGroup.Size = New System.Drawing.Size(328, 112)
        Me.FindReplaceGroup.TabIndex = 0
        Me.FindReplaceGroup.Text = "İçeriği değiştir"
        '
        'FindTextEdit
        '
        Me.FindTextEdit.Location = New System.Drawing.Point(108, 24)
        Me.FindTextEdit.Name = "FindTextEdit"
        Me.FindTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FindTextEdit.Size = New System.Drawing.Size(176, 20)
        Me.FindTextEdit.TabIndex = 308
        '
        'FindLabel
        '
        Me.FindLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.FindLabel.Appearance.Options.UseFont = True
        Me.FindLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FindLabel.Location = New System.Drawing.Point(7, 27)
        Me.FindLabel.Name = "FindLabel"
        Me.FindLabel.Size = New System.Drawing.Size(35, 13)
        Me.FindLabel.TabIndex = 307
        Me.FindLabel.Text = "Eskisi : "
        '
        'ReplaceTextEdit
        '
        Me.ReplaceTextEdit.Location = New System.Drawing.Point(108, 50)
        Me.ReplaceTextEdit.Name = "ReplaceTextEdit"
        Me.ReplaceTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReplaceTextEdit.Size = New System.Drawing.Size(176, 20)
        Me.ReplaceTextEdit.TabIndex = 306
        '
        'ReplaceButton
        '
        Me.ReplaceButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ReplaceButton.Location = New System.Drawing.Point(171, 76)
        Me.ReplaceButton.Name = "ReplaceButton"
        Me.ReplaceButton.Size = New System.Drawing.Size(113, 28)
        Me.ReplaceButton.TabIndex = 539
        Me.ReplaceButton.Text = "Uygula"
        '
        'ReplaceLabel
        '
        Me.ReplaceLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ReplaceLabel.Appearance.Options.UseFont = True
        Me.ReplaceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReplaceLabel.Location = New System.Drawing.Point(7, 53)
        Me.ReplaceLabel.Name = "ReplaceLabel"
        Me.ReplaceLabel.Size = New System.Drawing.Size(86, 13)
        Me.ReplaceLabel.TabIndex = 305
        Me.ReplaceLabel.Text = "Yenisiyle değiştir :"
        '
        'TitleLabel
        '
        Me.TitleLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TitleLabel.Appearance.Options.UseFont = True
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(14, 13)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(74, 13)
        Me.TitleLabel.TabIndex = 270
        Me.TitleLabel.Text = "Aranacak metin :"
        '
        'islemibul
        '
        Me.islemibul.Appearance.ForeColor = System.Drawing.Color.Red
        Me.islemibul.Appearance.Options.UseForeColor = True
        Me.islemibul.Location = New System.Drawing.Point(5, 279)
        Me.islemibul.Name = "islemibul"
        Me.islemibul.Size = New System.Drawing.Size(0, 13)
        Me.islemibul.TabIndex = 541
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 298)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(835, 25)
        Me.ProgressBar.TabIndex = 540
        '
        'ConditionGroup
        '
        Me.ConditionGroup.Controls.Add(Me.ConditionColumnComboBox)
        Me.ConditionGroup.Controls.Add(Me.OverwriteCheckBox)
        Me.ConditionGroup.Controls.Add(Me.SeparatorCheckBox)
        Me.ConditionGroup.Controls.Add(Me.ConditionalReplaceButton)
        Me.ConditionGroup.Controls.Add(Me.LabelControl23)
        Me.ConditionGroup.Controls.Add(Me.ConditionTextEdit)
        Me.ConditionGroup.Controls.Add(Me.ConditionValueLabel)
        Me.ConditionGroup.Location = New System.Drawing.Point(5, 158)
        Me.ConditionGroup.Name = "ConditionGroup"
        Me.ConditionGroup.Size = New System.Drawing.Size(328, 112)
        Me.ConditionGroup.TabIndex = 542
        Me.ConditionGroup.Text = "Üstüne ekle"
        '
        'ConditionColumnComboBox
        '
        Me.ConditionColumnComboBox.Location = New System.Drawing.Point(108, 24)
        Me.ConditionColumnComboBox.Name = "ConditionColumnComboBox"
        Me.ConditionColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ConditionColumnComboBox.Properties.PopupSizeable = True
        Me.ConditionColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ConditionColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.ConditionColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.ConditionColumnComboBox.TabIndex = 581
        '
        'OverwriteCheckBox
        '
        Me.OverwriteCheckBox.EditValue = True
        Me.OverwriteCheckBox.Location = New System.Drawing.Point(169, 25)
        Me.OverwriteCheckBox.Name = "OverwriteCheckBox"
        Me.OverwriteCheckBox.Properties.Caption = "Boşsa yaz"
        Me.OverwriteCheckBox.Size = New System.Drawing.Size(115, 20)
        ToolTipTitleItem1.Text = "Birleştirmenin nereye yapılacağını belirleyin."
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Satırdaki karakterlerin yanına ekler"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.OverwriteCheckBox.SuperTip = SuperToolTip1
        Me.OverwriteCheckBox.TabIndex = 542
        '
        'SeparatorCheckBox
        '
        Me.SeparatorCheckBox.EditValue = True
        Me.SeparatorCheckBox.Location = New System.Drawing.Point(7, 76)
        Me.SeparatorCheckBox.Name = "SeparatorCheckBox"
        Me.SeparatorCheckBox.Properties.Caption = "Sona"
        Me.SeparatorCheckBox.Size = New System.Drawing.Size(124, 20)
        ToolTipTitleItem2.Text = "Birleştirmenin nereye yapılacağını belirleyin."
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Sona eklendiğinde örnek : 'Önceki metin+Sonra gelecek metin'                       Öne " &
    "eklendiğinde örnek : 'Sonra gelecek metin+Önceki metin'"
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.SeparatorCheckBox.SuperTip = SuperToolTip2
        Me.SeparatorCheckBox.TabIndex = 541
        '
        'ConditionalReplaceButton
        '
        Me.ConditionalReplaceButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.ConditionalReplaceButton.Location = New System.Drawing.Point(171, 76)
        Me.ConditionalReplaceButton.Name = "ConditionalReplaceButton"
        Me.ConditionalReplaceButton.Size = New System.Drawing.Size(113, 28)
        Me.ConditionalReplaceButton.TabIndex = 540
        Me.ConditionalReplaceButton.Text = "Uygula"
        '
        'LabelControl23
        '
        Me.LabelControl23.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.LabelControl23.Appearance.Options.UseFont = True
        Me.LabelControl23.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl23.Location = New System.Drawing.Point(9, 27)
        Me.LabelControl23.Name = "LabelControl23"
        Me.LabelControl23.Size = New System.Drawing.Size(29, 13)
        Me.LabelControl23.TabIndex = 309
        Me.LabelControl23.Text = "Birle.:"
        '
        'ConditionTextEdit
        '
        Me.ConditionTextEdit.Location = New System.Drawing.Point(108, 50)
        Me.ConditionTextEdit.Name = "ConditionTextEdit"
        Me.ConditionTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ConditionTextEdit.Size = New System.Drawing.Size(176, 20)
        Me.ConditionTextEdit.TabIndex = 308
        '
        'ConditionValueLabel
        '
        Me.ConditionValueLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ConditionValueLabel.Appearance.Options.UseFont = True
        Me.ConditionValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ConditionValueLabel.Location = New System.Drawing.Point(7, 53)
        Me.ConditionValueLabel.Name = "ConditionValueLabel"
        Me.ConditionValueLabel.Size = New System.Drawing.Size(79, 13)
        Me.ConditionValueLabel.TabIndex = 307
        Me.ConditionValueLabel.Text = "Birleştirilecek yer :"
        '
        'DuplicateCheckButton
        '
        Me.DuplicateCheckButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.DuplicateCheckButton.Location = New System.Drawing.Point(176, 6)
        Me.DuplicateCheckButton.Name = "DuplicateCheckButton"
        Me.DuplicateCheckButton.Size = New System.Drawing.Size(127, 28)
        Me.DuplicateCheckButton.TabIndex = 543
        Me.DuplicateCheckButton.Text = "Uygula"
        '
        'TranslationGroup
        '
        Me.TranslationGroup.Controls.Add(Me.TargetColumnComboBox)
        Me.TranslationGroup.Controls.Add(Me.SourceColumnComboBox)
        Me.TranslationGroup.Controls.Add(Me.StopButton)
        Me.TranslationGroup.Controls.Add(Me.SkipEmptyCheckBox)
        Me.TranslationGroup.Controls.Add(Me.TargetCodeTextEdit)
        Me.TranslationGroup.Controls.Add(Me.SourceCodeTextEdit)
        Me.TranslationGroup.Controls.Add(Me.TranslateButton)
        Me.TranslationGroup.Controls.Add(Me.TargetColumnLabel)
        Me.TranslationGroup.Controls.Add(Me.SourceColumnLabel)
        Me.TranslationGroup.Controls.Add(Me.TargetLanguageLabel)
        Me.TranslationGroup.Controls.Add(Me.SourceLanguageLabel)
        Me.TranslationGroup.Controls.Add(Me.SourceLanguageComboBox)
        Me.TranslationGroup.Controls.Add(Me.TargetLanguageComboBox)
        Me.TranslationGroup.Location = New System.Drawing.Point(339, 40)
        Me.TranslationGroup.Name = "TranslationGroup"
        Me.TranslationGroup.Size = New System.Drawing.Size(501, 139)
        Me.TranslationGroup.TabIndex = 544
        Me.TranslationGroup.Text = "Çevir getir"
        '
        'TargetColumnComboBox
        '
        Me.TargetColumnComboBox.Location = New System.Drawing.Point(405, 68)
        Me.TargetColumnComboBox.Name = "TargetColumnComboBox"
        Me.TargetColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetColumnComboBox.Properties.PopupSizeable = True
        Me.TargetColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TargetColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.TargetColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.TargetColumnComboBox.TabIndex = 579
        '
        'SourceColumnComboBox
        '
        Me.SourceColumnComboBox.Location = New System.Drawing.Point(405, 34)
        Me.SourceColumnComboBox.Name = "SourceColumnComboBox"
        Me.SourceColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceColumnComboBox.Properties.PopupSizeable = True
        Me.SourceColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SourceColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.SourceColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.SourceColumnComboBox.TabIndex = 578
        '
        'StopButton
        '
        Me.StopButton.Appearance.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.StopButton.Appearance.Options.UseFont = True
        Me.StopButton.ImageOptions.Image = ImageResources.GetBitmap0142()
        Me.StopButton.Location = New System.Drawing.Point(330, 94)
        Me.StopButton.Name = "StopButton"
        Me.StopButton.Size = New System.Drawing.Size(122, 35)
        Me.StopButton.TabIndex = 576
        Me.StopButton.Text = "Dur"
        Me.StopButton.Visible = False
        '
        'SkipEmptyCheckBox
        '
        Me.SkipEmptyCheckBox.EditValue = True
        Me.SkipEmptyCheckBox.Location = New System.Drawing.Point(7, 102)
        Me.SkipEmptyCheckBox.Name = "SkipEmptyCheckBox"
        Me.SkipEmptyCheckBox.Properties.Caption = "Boşsa yaz"
        Me.SkipEmptyCheckBox.Size = New System.Drawing.Size(115, 20)
        ToolTipTitleItem3.Text = "Birleştirmenin nereye yapılacağını belirleyin."
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Satırdaki karakterlerin yanına ekler"
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.SkipEmptyCheckBox.SuperTip = SuperToolTip3
        Me.SkipEmptyCheckBox.TabIndex = 543
        '
        'TargetCodeTextEdit
        '
        Me.TargetCodeTextEdit.Location = New System.Drawing.Point(303, 68)
        Me.TargetCodeTextEdit.Name = "TargetCodeTextEdit"
        Me.TargetCodeTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TargetCodeTextEdit.Size = New System.Drawing.Size(31, 20)
        Me.TargetCodeTextEdit.TabIndex = 542
        '
        'SourceCodeTextEdit
        '
        Me.SourceCodeTextEdit.Location = New System.Drawing.Point(303, 34)
        Me.SourceCodeTextEdit.Name = "SourceCodeTextEdit"
        Me.SourceCodeTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SourceCodeTextEdit.Size = New System.Drawing.Size(31, 20)
        Me.SourceCodeTextEdit.TabIndex = 541
        '
        'TranslateButton
        '
        Me.TranslateButton.ImageOptions.Image = ImageResources.BitmapResource024()
        Me.TranslateButton.Location = New System.Drawing.Point(175, 94)
        Me.TranslateButton.Name = "TranslateButton"
        Me.TranslateButton.Size = New System.Drawing.Size(122, 35)
        Me.TranslateButton.TabIndex = 540
        Me.TranslateButton.Text = "Çevir getir"
        '
        'TargetColumnLabel
        '
        Me.TargetColumnLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.TargetColumnLabel.Appearance.Options.UseFont = True
        Me.TargetColumnLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TargetColumnLabel.Location = New System.Drawing.Point(357, 67)
        Me.TargetColumnLabel.Name = "TargetColumnLabel"
        Me.TargetColumnLabel.Size = New System.Drawing.Size(29, 13)
        Me.TargetColumnLabel.TabIndex = 274
        Me.TargetColumnLabel.Text = "Birle.:"
        '
        'SourceColumnLabel
        '
        Me.SourceColumnLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.SourceColumnLabel.Appearance.Options.UseFont = True
        Me.SourceColumnLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SourceColumnLabel.Location = New System.Drawing.Point(357, 37)
        Me.SourceColumnLabel.Name = "SourceColumnLabel"
        Me.SourceColumnLabel.Size = New System.Drawing.Size(29, 13)
        Me.SourceColumnLabel.TabIndex = 272
        Me.SourceColumnLabel.Text = "Birle.:"
        '
        'TargetLanguageLabel
        '
        Me.TargetLanguageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TargetLanguageLabel.Location = New System.Drawing.Point(9, 71)
        Me.TargetLanguageLabel.Name = "TargetLanguageLabel"
        Me.TargetLanguageLabel.Size = New System.Drawing.Size(75, 13)
        Me.TargetLanguageLabel.TabIndex = 10
        Me.TargetLanguageLabel.Text = "Hedef dil kodu  :"
        '
        'SourceLanguageLabel
        '
        Me.SourceLanguageLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SourceLanguageLabel.Location = New System.Drawing.Point(9, 37)
        Me.SourceLanguageLabel.Name = "SourceLanguageLabel"
        Me.SourceLanguageLabel.Size = New System.Drawing.Size(65, 13)
        Me.SourceLanguageLabel.TabIndex = 8
        Me.SourceLanguageLabel.Text = "Kaynak dili :"
        '
        'SourceLanguageComboBox
        '
        Me.SourceLanguageComboBox.Location = New System.Drawing.Point(112, 34)
        Me.SourceLanguageComboBox.Name = "SourceLanguageComboBox"
        Me.SourceLanguageComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SourceLanguageComboBox.Properties.DropDownRows = 14
        Me.SourceLanguageComboBox.Properties.PopupSizeable = True
        Me.SourceLanguageComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.SourceLanguageComboBox.Properties.ValidateOnEnterKey = True
        Me.SourceLanguageComboBox.Size = New System.Drawing.Size(185, 20)
        Me.SourceLanguageComboBox.TabIndex = 9
        '
        'TargetLanguageComboBox
        '
        Me.TargetLanguageComboBox.Location = New System.Drawing.Point(112, 68)
        Me.TargetLanguageComboBox.Name = "TargetLanguageComboBox"
        Me.TargetLanguageComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TargetLanguageComboBox.Properties.DropDownRows = 14
        Me.TargetLanguageComboBox.Properties.PopupSizeable = True
        Me.TargetLanguageComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.TargetLanguageComboBox.Properties.ValidateOnEnterKey = True
        Me.TargetLanguageComboBox.Size = New System.Drawing.Size(185, 20)
        Me.TargetLanguageComboBox.TabIndex = 11
        '
        'ColumnComboBox
        '
        Me.ColumnComboBox.Location = New System.Drawing.Point(113, 12)
        Me.ColumnComboBox.Name = "ColumnComboBox"
        Me.ColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColumnComboBox.Properties.PopupSizeable = True
        Me.ColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.ColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.ColumnComboBox.TabIndex = 580
        '
        'ClearGroup
        '
        Me.ClearGroup.Controls.Add(Me.ClearColumnComboBox)
        Me.ClearGroup.Controls.Add(Me.ClearLabel)
        Me.ClearGroup.Controls.Add(Me.ClearButton)
        Me.ClearGroup.Location = New System.Drawing.Point(339, 185)
        Me.ClearGroup.Name = "ClearGroup"
        Me.ClearGroup.Size = New System.Drawing.Size(313, 85)
        Me.ClearGroup.TabIndex = 581
        Me.ClearGroup.Text = "Özel Kaynaklar"
        '
        'ClearColumnComboBox
        '
        Me.ClearColumnComboBox.Location = New System.Drawing.Point(112, 35)
        Me.ClearColumnComboBox.Name = "ClearColumnComboBox"
        Me.ClearColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ClearColumnComboBox.Properties.PopupSizeable = True
        Me.ClearColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.ClearColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.ClearColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.ClearColumnComboBox.TabIndex = 580
        '
        'ClearLabel
        '
        Me.ClearLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.ClearLabel.Appearance.Options.UseFont = True
        Me.ClearLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ClearLabel.Location = New System.Drawing.Point(68, 38)
        Me.ClearLabel.Name = "ClearLabel"
        Me.ClearLabel.Size = New System.Drawing.Size(29, 13)
        Me.ClearLabel.TabIndex = 579
        Me.ClearLabel.Text = "Birle.:"
        '
        'ClearButton
        '
        Me.ClearButton.ImageOptions.Image = ImageResources.GetBitmap1134()
        Me.ClearButton.Location = New System.Drawing.Point(175, 27)
        Me.ClearButton.Name = "ClearButton"
        Me.ClearButton.Size = New System.Drawing.Size(122, 28)
        Me.ClearButton.TabIndex = 539
        Me.ClearButton.Text = "Özel Kaynaklar"
        '
        'CopyButton
        '
        Me.CopyButton.ImageOptions.Image = ImageResources.GetBitmap0992()
        Me.CopyButton.Location = New System.Drawing.Point(339, 6)
        Me.CopyButton.Name = "CopyButton"
        Me.CopyButton.Size = New System.Drawing.Size(122, 28)
        Me.CopyButton.TabIndex = 582
        Me.CopyButton.Text = ".docx"
        '
        'CopyColumnComboBox
        '
        Me.CopyColumnComboBox.Location = New System.Drawing.Point(514, 10)
        Me.CopyColumnComboBox.Name = "CopyColumnComboBox"
        Me.CopyColumnComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CopyColumnComboBox.Properties.PopupSizeable = True
        Me.CopyColumnComboBox.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.DisableTextEditor
        Me.CopyColumnComboBox.Properties.ValidateOnEnterKey = True
        Me.CopyColumnComboBox.Size = New System.Drawing.Size(47, 20)
        Me.CopyColumnComboBox.TabIndex = 584
        '
        'CopyColumnLabel
        '
        Me.CopyColumnLabel.Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(161, Byte))
        Me.CopyColumnLabel.Appearance.Options.UseFont = True
        Me.CopyColumnLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CopyColumnLabel.Location = New System.Drawing.Point(476, 12)
        Me.CopyColumnLabel.Name = "CopyColumnLabel"
        Me.CopyColumnLabel.Size = New System.Drawing.Size(29, 13)
        Me.CopyColumnLabel.TabIndex = 583
        Me.CopyColumnLabel.Text = "Birle.:"
        '
        'TranslateColumnsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(845, 327)
        Me.Controls.Add(Me.CopyColumnComboBox)
        Me.Controls.Add(Me.CopyColumnLabel)
        Me.Controls.Add(Me.CopyButton)
        Me.Controls.Add(Me.ClearGroup)
        Me.Controls.Add(Me.TranslationGroup)
        Me.Controls.Add(Me.ColumnComboBox)
        Me.Controls.Add(Me.DuplicateCheckButton)
        Me.Controls.Add(Me.ConditionGroup)
        Me.Controls.Add(Me.islemibul)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.FindReplaceGroup)
        Me.Controls.Add(Me.TitleLabel)
        Me.IconOptions.Icon = CType(resources.GetObject("TranslateColumnsForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TranslateColumnsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Toparla kısalt ekle ve çevir"
        CType(Me.FindReplaceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FindReplaceGroup.ResumeLayout(False)
        Me.FindReplaceGroup.PerformLayout()
        CType(Me.FindTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReplaceTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConditionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ConditionGroup.ResumeLayout(False)
        Me.ConditionGroup.PerformLayout()
        CType(Me.ConditionColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OverwriteCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SeparatorCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConditionTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TranslationGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TranslationGroup.ResumeLayout(False)
        Me.TranslationGroup.PerformLayout()
        CType(Me.TargetColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SkipEmptyCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceCodeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SourceLanguageComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TargetLanguageComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClearGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ClearGroup.ResumeLayout(False)
        Me.ClearGroup.PerformLayout()
        CType(Me.ClearColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CopyColumnComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents FindReplaceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReplaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FindTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FindLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReplaceTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReplaceLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents islemibul As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ConditionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl23 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConditionValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ConditionalReplaceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SeparatorCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DuplicateCheckButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OverwriteCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TranslationGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TranslateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TargetColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceColumnLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TargetLanguageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceLanguageLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SourceLanguageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TargetLanguageComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TargetCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SourceCodeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SkipEmptyCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents StopButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConditionColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TargetColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SourceColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ClearGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ClearColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ClearLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ClearButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CopyColumnComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CopyColumnLabel As DevExpress.XtraEditors.LabelControl
End Class
