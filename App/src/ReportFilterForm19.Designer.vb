<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportFilterForm19
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm19))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TemplateCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectFilterButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ColumnPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromDateLabel = New System.Windows.Forms.Label()
        Me.ToDateLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.SelectedCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectedItemsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextTransformButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.TemplateCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectedItemsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.TextValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ItemCountLabel)
        Me.FilterGroup.Controls.Add(Me.TemplateCombo)
        Me.FilterGroup.Controls.Add(Me.SelectFilterButton)
        Me.FilterGroup.Controls.Add(Me.ColumnPickerButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.FromDateLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Controls.Add(Me.SelectedCountLabel)
        Me.FilterGroup.Controls.Add(Me.SelectedItemsCombo)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "GroupControl1"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 214)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Filtri esportazione"
        '
        'ItemCountLabel
        '
        Me.ItemCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ItemCountLabel.Location = New System.Drawing.Point(97, 133)
        Me.ItemCountLabel.Name = "LabelControl5"
        Me.ItemCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.ItemCountLabel.TabIndex = 102
        Me.ItemCountLabel.Text = "Articoli selezionati"
        '
        'TemplateCombo
        '
        Me.TemplateCombo.Location = New System.Drawing.Point(97, 151)
        Me.TemplateCombo.Name = "CheckedComboBoxEdit6"
        Me.TemplateCombo.Properties.AllowMultiSelect = True
        Me.TemplateCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TemplateCombo.Properties.DropDownRows = 9
        Me.TemplateCombo.Properties.SelectAllItemCaption = "ALL ITEMS"
        Me.TemplateCombo.Size = New System.Drawing.Size(302, 20)
        Me.TemplateCombo.TabIndex = 101
        '
        'SelectFilterButton
        '
        Me.SelectFilterButton.Image = ImageResources.GetBitmap42()
        Me.SelectFilterButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SelectFilterButton.Location = New System.Drawing.Point(97, 177)
        Me.SelectFilterButton.Name = "SimpleButton4"
        Me.SelectFilterButton.Size = New System.Drawing.Size(302, 24)
        Me.SelectFilterButton.TabIndex = 100
        Me.SelectFilterButton.TabStop = False
        Me.SelectFilterButton.Text = "Margine (%)"
        '
        'ColumnPickerButton
        '
        Me.ColumnPickerButton.Image = ImageResources.GetBitmap42()
        Me.ColumnPickerButton.Location = New System.Drawing.Point(373, 110)
        Me.ColumnPickerButton.Name = "SimpleButton3"
        Me.ColumnPickerButton.Size = New System.Drawing.Size(26, 20)
        Me.ColumnPickerButton.TabIndex = 99
        Me.ColumnPickerButton.TabStop = False
        Me.ColumnPickerButton.ToolTip = "Multi selezione"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "LabelControl7"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Note credito"
        '
        'FromDateLabel
        '
        Me.FromDateLabel.AutoSize = True
        Me.FromDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.FromDateLabel.Name = "Label2"
        Me.FromDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.FromDateLabel.TabIndex = 93
        Me.FromDateLabel.Text = "Al  :"
        '
        'ToDateLabel
        '
        Me.ToDateLabel.AutoSize = True
        Me.ToDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.ToDateLabel.Name = "Label1"
        Me.ToDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.ToDateLabel.TabIndex = 90
        Me.ToDateLabel.Text = "Dal :"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = "DateEdit4"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yy"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd/MM/yy"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd/MM/yy"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.FromDateEdit.Name = "DateEdit3"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd/MM/yy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd/MM/yy"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'SelectedCountLabel
        '
        Me.SelectedCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectedCountLabel.Location = New System.Drawing.Point(97, 94)
        Me.SelectedCountLabel.Name = "LabelControl2"
        Me.SelectedCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.SelectedCountLabel.TabIndex = 79
        Me.SelectedCountLabel.Text = "Marchi"
        '
        'SelectedItemsCombo
        '
        Me.SelectedItemsCombo.Location = New System.Drawing.Point(97, 110)
        Me.SelectedItemsCombo.Name = "CheckedComboBoxEdit5"
        Me.SelectedItemsCombo.Properties.AllowMultiSelect = True
        Me.SelectedItemsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectedItemsCombo.Properties.DropDownRows = 9
        Me.SelectedItemsCombo.Properties.SelectAllItemCaption = "ALL ITEMS"
        Me.SelectedItemsCombo.Size = New System.Drawing.Size(275, 20)
        Me.SelectedItemsCombo.TabIndex = 78
        '
        'PrintButton
        '
        Me.PrintButton.Image = ImageResources.LoadBitmap049()
        Me.PrintButton.Location = New System.Drawing.Point(12, 232)
        Me.PrintButton.Name = "SimpleButton8"
        Me.PrintButton.Size = New System.Drawing.Size(101, 31)
        Me.PrintButton.TabIndex = 1
        Me.PrintButton.Text = "Anteprima"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap090()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 271)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Stampa"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.TitleLabel)
        Me.ActionGroup.Controls.Add(Me.TextValueEdit)
        Me.ActionGroup.Controls.Add(Me.TextTransformButton)
        Me.ActionGroup.Location = New System.Drawing.Point(119, 232)
        Me.ActionGroup.Name = "GroupControl2"
        Me.ActionGroup.Size = New System.Drawing.Size(340, 70)
        Me.ActionGroup.TabIndex = 12
        Me.ActionGroup.Text = "Filtro articoli da catalogo"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TitleLabel.Location = New System.Drawing.Point(15, 25)
        Me.TitleLabel.Name = "LabelControl1"
        Me.TitleLabel.Size = New System.Drawing.Size(124, 13)
        Me.TitleLabel.TabIndex = 269
        Me.TitleLabel.Text = "Articoli da catalogo"
        '
        'TextValueEdit
        '
        Me.TextValueEdit.Location = New System.Drawing.Point(15, 44)
        Me.TextValueEdit.Name = "TextEdit1"
        Me.TextValueEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.TextValueEdit.Size = New System.Drawing.Size(292, 20)
        Me.TextValueEdit.TabIndex = 267
        '
        'TextTransformButton
        '
        Me.TextTransformButton.Location = New System.Drawing.Point(307, 44)
        Me.TextTransformButton.Name = "SimpleButton2"
        Me.TextTransformButton.Size = New System.Drawing.Size(23, 19)
        Me.TextTransformButton.TabIndex = 268
        Me.TextTransformButton.Text = "..."
        '
        'ReportFilterForm19
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 311)
        Me.Controls.Add(Me.ActionGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.PrintButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "mt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Tracciato FbK  e GdO"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.TemplateCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectedItemsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        Me.ActionGroup.PerformLayout()
        CType(Me.TextValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PrintButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectedCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedItemsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FromDateLabel As Label
    Friend WithEvents ToDateLabel As Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ColumnPickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextTransformButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectFilterButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TemplateCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
