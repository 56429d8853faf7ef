<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm10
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm10))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ChoiceGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MaxValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ValueLabel = New DevExpress.XtraEditors.LabelControl()
        Me.MinValueEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AllItemsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ModeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ChoiceGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ChoiceGroup.SuspendLayout()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AllItemsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemsSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ModeGroup.SuspendLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportGroup.SuspendLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.PickerButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.ChoiceGroup)
        Me.FilterGroup.Controls.Add(Me.AllItemsCheck)
        Me.FilterGroup.Controls.Add(Me.SelectionLabel)
        Me.FilterGroup.Controls.Add(Me.ItemsSelector)
        Me.FilterGroup.Location = New System.Drawing.Point(4, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(458, 200)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Ustawienia raportu"
        '
        'PickerButton
        '
        Me.PickerButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PickerButton.Location = New System.Drawing.Point(394, 47)
        Me.PickerButton.Name = "PickerButton"
        Me.PickerButton.Size = New System.Drawing.Size(26, 20)
        Me.PickerButton.TabIndex = 107
        Me.PickerButton.TabStop = False
        Me.PickerButton.ToolTip = "Wyczyść zakres dat"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(315, 173)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 106
        Me.ResetButton.Text = "Wystaw Po"
        '
        'ChoiceGroup
        '
        Me.ChoiceGroup.Controls.Add(Me.NameLabel)
        Me.ChoiceGroup.Controls.Add(Me.MaxValueEdit)
        Me.ChoiceGroup.Controls.Add(Me.ValueLabel)
        Me.ChoiceGroup.Controls.Add(Me.MinValueEdit)
        Me.ChoiceGroup.Location = New System.Drawing.Point(97, 98)
        Me.ChoiceGroup.Name = "ChoiceGroup"
        Me.ChoiceGroup.Size = New System.Drawing.Size(156, 97)
        Me.ChoiceGroup.TabIndex = 105
        Me.ChoiceGroup.Text = "Data wystawienia"
        '
        'NameLabel
        '
        Me.NameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.NameLabel.Location = New System.Drawing.Point(13, 37)
        Me.NameLabel.Name = "NameLabel"
        Me.NameLabel.Size = New System.Drawing.Size(19, 13)
        Me.NameLabel.TabIndex = 101
        Me.NameLabel.Text = "Od:"
        '
        'MaxValueEdit
        '
        Me.MaxValueEdit.Location = New System.Drawing.Point(49, 59)
        Me.MaxValueEdit.Name = "MaxValueEdit"
        Me.MaxValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MaxValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MaxValueEdit.Properties.Mask.EditMask = "d"
        Me.MaxValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.MaxValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MaxValueEdit.Size = New System.Drawing.Size(86, 20)
        Me.MaxValueEdit.TabIndex = 104
        '
        'ValueLabel
        '
        Me.ValueLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ValueLabel.Location = New System.Drawing.Point(13, 62)
        Me.ValueLabel.Name = "ValueLabel"
        Me.ValueLabel.Size = New System.Drawing.Size(21, 13)
        Me.ValueLabel.TabIndex = 102
        Me.ValueLabel.Text = "Do:"
        '
        'MinValueEdit
        '
        Me.MinValueEdit.Location = New System.Drawing.Point(49, 34)
        Me.MinValueEdit.Name = "MinValueEdit"
        Me.MinValueEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.MinValueEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.MinValueEdit.Properties.Mask.EditMask = "d"
        Me.MinValueEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.MinValueEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.MinValueEdit.Size = New System.Drawing.Size(86, 20)
        Me.MinValueEdit.TabIndex = 103
        '
        'AllItemsCheck
        '
        Me.AllItemsCheck.Location = New System.Drawing.Point(95, 73)
        Me.AllItemsCheck.Name = "AllItemsCheck"
        Me.AllItemsCheck.Properties.Caption = "Uwzględnij wszystkie lata"
        Me.AllItemsCheck.Size = New System.Drawing.Size(211, 20)
        Me.AllItemsCheck.TabIndex = 100
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SelectionLabel.Location = New System.Drawing.Point(97, 28)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(63, 13)
        Me.SelectionLabel.TabIndex = 79
        Me.SelectionLabel.Text = "Magazyny"
        '
        'ItemsSelector
        '
        Me.ItemsSelector.Location = New System.Drawing.Point(95, 47)
        Me.ItemsSelector.Name = "ItemsSelector"
        Me.ItemsSelector.Properties.AllowMultiSelect = True
        Me.ItemsSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsSelector.Properties.DropDownRows = 9
        Me.ItemsSelector.Properties.SelectAllItemCaption = "Wszystkie"
        Me.ItemsSelector.Size = New System.Drawing.Size(298, 20)
        Me.ItemsSelector.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(4, 326)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(109, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Wyczyść dane"
        '
        'ViewerButton
        '
        Me.ViewerButton.ImageOptions.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(4, 365)
        Me.ViewerButton.Name = "ViewerButton"
        Me.ViewerButton.Size = New System.Drawing.Size(109, 31)
        Me.ViewerButton.TabIndex = 2
        Me.ViewerButton.Text = "Pobierz LISTA Po"
        '
        'ModeGroup
        '
        Me.ModeGroup.Controls.Add(Me.SecondFilterCheck)
        Me.ModeGroup.Controls.Add(Me.SecondFilterCombo)
        Me.ModeGroup.Controls.Add(Me.SecondFilterLabel)
        Me.ModeGroup.Controls.Add(Me.FirstFilterCheck)
        Me.ModeGroup.Controls.Add(Me.FirstFilterCombo)
        Me.ModeGroup.Controls.Add(Me.FirstFilterLabel)
        Me.ModeGroup.Location = New System.Drawing.Point(4, 218)
        Me.ModeGroup.Name = "ModeGroup"
        Me.ModeGroup.Size = New System.Drawing.Size(458, 93)
        Me.ModeGroup.TabIndex = 10
        Me.ModeGroup.Text = "Grupowanie piersze"
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterCheck.Name = "SecondFilterCheck"
        Me.SecondFilterCheck.Properties.Caption = "Malejąco"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"Załoguję pilny", "Szturmować pozycji"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "Podgrupa"
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = "FirstFilterCheck"
        Me.FirstFilterCheck.Properties.Caption = "Malejąco"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 20)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = "FirstFilterCombo"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {"Załoguję pilny", "Szturmować pozycji"})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "FirstFilterLabel"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "Nadgrupa"
        '
        'ReportGroup
        '
        Me.ReportGroup.Controls.Add(Me.ReportLabel)
        Me.ReportGroup.Controls.Add(Me.ReportNameEdit)
        Me.ReportGroup.Controls.Add(Me.BrowseButton)
        Me.ReportGroup.Location = New System.Drawing.Point(122, 326)
        Me.ReportGroup.Name = "ReportGroup"
        Me.ReportGroup.Size = New System.Drawing.Size(340, 70)
        Me.ReportGroup.TabIndex = 12
        Me.ReportGroup.Text = "Raport programisty "
        '
        'ReportLabel
        '
        Me.ReportLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ReportLabel.Location = New System.Drawing.Point(15, 25)
        Me.ReportLabel.Name = "ReportLabel"
        Me.ReportLabel.Size = New System.Drawing.Size(124, 13)
        Me.ReportLabel.TabIndex = 269
        Me.ReportLabel.Text = "Raport Crystral report"
        '
        'ReportNameEdit
        '
        Me.ReportNameEdit.Location = New System.Drawing.Point(15, 44)
        Me.ReportNameEdit.Name = "ReportNameEdit"
        Me.ReportNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReportNameEdit.Size = New System.Drawing.Size(292, 20)
        Me.ReportNameEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportFilterForm10
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(468, 405)
        Me.Controls.Add(Me.ReportGroup)
        Me.Controls.Add(Me.ModeGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("$this.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm10"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menadżer Po"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ChoiceGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ChoiceGroup.ResumeLayout(False)
        Me.ChoiceGroup.PerformLayout()
        CType(Me.MaxValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MinValueEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AllItemsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemsSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ModeGroup.ResumeLayout(False)
        Me.ModeGroup.PerformLayout()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportGroup.ResumeLayout(False)
        Me.ReportGroup.PerformLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ModeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ValueLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents AllItemsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChoiceGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents NameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents MaxValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents MinValueEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
