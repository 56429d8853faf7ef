<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class BulkGenerateForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GenerateButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaskEdit = New DevExpress.XtraEditors.TextEdit()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PrimaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrimaryCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SecondaryCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.MaskEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.PrimaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GenerateButton
        '
        Me.GenerateButton.Image = CType(ImageResources.GetBitmap303(), System.Drawing.Image)
        Me.GenerateButton.Location = New System.Drawing.Point(168, 155)
        Me.GenerateButton.Name = "cmdSettNac"
        Me.GenerateButton.Size = New System.Drawing.Size(139, 31)
        Me.GenerateButton.TabIndex = 102
        Me.GenerateButton.Text = "Настройка наценок"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(168, 121)
        Me.HintLabel.Name = "LabelControl2"
        Me.HintLabel.Size = New System.Drawing.Size(59, 13)
        Me.HintLabel.TabIndex = 542
        Me.HintLabel.Text = "Дни спроса"
        '
        'MaskEdit
        '
        Me.MaskEdit.EditValue = "14"
        Me.MaskEdit.Location = New System.Drawing.Point(245, 118)
        Me.MaskEdit.Name = "seDni"
        Me.MaskEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MaskEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MaskEdit.Properties.Mask.EditMask = "n0"
        Me.MaskEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaskEdit.Size = New System.Drawing.Size(62, 20)
        Me.MaskEdit.TabIndex = 543
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.PrimaryCountLabel)
        Me.OptionsGroup.Controls.Add(Me.RefreshButton)
        Me.OptionsGroup.Controls.Add(Me.SecondaryCountLabel)
        Me.OptionsGroup.Controls.Add(Me.PreviewButton)
        Me.OptionsGroup.Controls.Add(Me.PrimaryCombo)
        Me.OptionsGroup.Controls.Add(Me.MaskEdit)
        Me.OptionsGroup.Controls.Add(Me.SecondaryCombo)
        Me.OptionsGroup.Controls.Add(Me.HintLabel)
        Me.OptionsGroup.Controls.Add(Me.GenerateButton)
        Me.OptionsGroup.Location = New System.Drawing.Point(61, 12)
        Me.OptionsGroup.Name = "gcTovaryZakaz"
        Me.OptionsGroup.Size = New System.Drawing.Size(317, 194)
        Me.OptionsGroup.TabIndex = 544
        Me.OptionsGroup.Text = "Настройки"
        '
        'PrimaryCountLabel
        '
        Me.PrimaryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PrimaryCountLabel.Location = New System.Drawing.Point(5, 66)
        Me.PrimaryCountLabel.Name = "lblOstatki"
        Me.PrimaryCountLabel.Size = New System.Drawing.Size(83, 13)
        Me.PrimaryCountLabel.TabIndex = 551
        Me.PrimaryCountLabel.Text = "Остатки склада"
        '
        'RefreshButton
        '
        Me.RefreshButton.Image = CType(ImageResources.GetBitmap0062(), System.Drawing.Image)
        Me.RefreshButton.Location = New System.Drawing.Point(5, 107)
        Me.RefreshButton.Name = "cmdRefreshOstatok"
        Me.RefreshButton.Size = New System.Drawing.Size(139, 31)
        Me.RefreshButton.TabIndex = 545
        Me.RefreshButton.Text = "Обновить остатки"
        '
        'SecondaryCountLabel
        '
        Me.SecondaryCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondaryCountLabel.Location = New System.Drawing.Point(5, 22)
        Me.SecondaryCountLabel.Name = "LabelControl1"
        Me.SecondaryCountLabel.Size = New System.Drawing.Size(98, 13)
        Me.SecondaryCountLabel.TabIndex = 550
        Me.SecondaryCountLabel.Text = "Склад контрагента"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = CType(ImageResources.GetBitmap092(), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(5, 155)
        Me.PreviewButton.Name = "cmdRefreshOstKM"
        Me.PreviewButton.Size = New System.Drawing.Size(139, 31)
        Me.PreviewButton.TabIndex = 544
        Me.PreviewButton.Text = "Выгрузить остатки"
        '
        'PrimaryCombo
        '
        Me.PrimaryCombo.Location = New System.Drawing.Point(5, 82)
        Me.PrimaryCombo.Name = "cxSkladKM"
        Me.PrimaryCombo.Properties.AllowMultiSelect = True
        Me.PrimaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryCombo.Properties.DropDownRows = 9
        Me.PrimaryCombo.Properties.SelectAllItemCaption = "Выделить все"
        Me.PrimaryCombo.Size = New System.Drawing.Size(302, 20)
        Me.PrimaryCombo.TabIndex = 549
        '
        'SecondaryCombo
        '
        Me.SecondaryCombo.Location = New System.Drawing.Point(5, 40)
        Me.SecondaryCombo.Name = "cxSklad"
        Me.SecondaryCombo.Properties.AllowMultiSelect = True
        Me.SecondaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryCombo.Properties.DropDownRows = 9
        Me.SecondaryCombo.Properties.SelectAllItemCaption = "Выделить все"
        Me.SecondaryCombo.Size = New System.Drawing.Size(302, 20)
        Me.SecondaryCombo.TabIndex = 548
        '
        'ProgressBar
        '
        Me.ProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBar.Location = New System.Drawing.Point(5, 209)
        Me.ProgressBar.Name = "pbrLoad"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(430, 25)
        Me.ProgressBar.TabIndex = 545
        '
        'BulkGenerateForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 239)
        Me.Controls.Add(Me.ProgressBar)
        Me.Controls.Add(Me.OptionsGroup)
        Me.MaximizeBox = False
        Me.Name = "BulkGenerateForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Контрагент"
        CType(Me.MaskEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.PrimaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GenerateButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaskEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents PrimaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SecondaryCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SecondaryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
