<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm12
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm12))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectedCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SelectedItemsBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.TypeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TypeLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TypeComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.TypeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CategoryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ModelCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CategoryComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ModelComboBox = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ModelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathTextBox = New DevExpress.XtraEditors.TextEdit()
        Me.BrowsePathButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.SelectedItemsBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TypeGroup.SuspendLayout()
        CType(Me.CategoryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModelCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ModelComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathTextBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SelectButton)
        Me.FilterGroup.Controls.Add(Me.SelectedCountLabel)
        Me.FilterGroup.Controls.Add(Me.SelectedItemsBox)
        Me.FilterGroup.Controls.Add(Me.TitleLabel)
        Me.FilterGroup.Controls.Add(Me.BrowseButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(11, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(519, 124)
        Me.FilterGroup.TabIndex = 4
        Me.FilterGroup.Text = "FILTRA ELENCO"
        '
        'SelectButton
        '
        Me.SelectButton.Image = ImageResources.GetBitmap42()
        Me.SelectButton.Location = New System.Drawing.Point(433, 94)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(26, 20)
        Me.SelectButton.TabIndex = 107
        Me.SelectButton.TabStop = False
        Me.SelectButton.ToolTip = "Pulisci filtri"
        '
        'SelectedCountLabel
        '
        Me.SelectedCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectedCountLabel.Location = New System.Drawing.Point(157, 78)
        Me.SelectedCountLabel.Name = "SelectedCountLabel"
        Me.SelectedCountLabel.Size = New System.Drawing.Size(63, 13)
        Me.SelectedCountLabel.TabIndex = 106
        Me.SelectedCountLabel.Text = "TAGS:"
        '
        'SelectedItemsBox
        '
        Me.SelectedItemsBox.Location = New System.Drawing.Point(157, 94)
        Me.SelectedItemsBox.Name = "SelectedItemsBox"
        Me.SelectedItemsBox.Properties.AllowMultiSelect = True
        Me.SelectedItemsBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SelectedItemsBox.Properties.DropDownRows = 9
        Me.SelectedItemsBox.Properties.SelectAllItemCaption = "<Tutti i tag>"
        Me.SelectedItemsBox.Size = New System.Drawing.Size(275, 20)
        Me.SelectedItemsBox.TabIndex = 105
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSize = True
        Me.TitleLabel.Location = New System.Drawing.Point(42, 29)
        Me.TitleLabel.Name = "TitleLabel"
        Me.TitleLabel.Size = New System.Drawing.Size(91, 13)
        Me.TitleLabel.TabIndex = 104
        Me.TitleLabel.Text = "Per Cliente/Membro"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap42()
        Me.BrowseButton.Location = New System.Drawing.Point(157, 45)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(275, 20)
        Me.BrowseButton.TabIndex = 103
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.ToolTip = "Pulisci filtri"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 97)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Pulisci"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(10, 74)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Dal:"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(10, 48)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "Al:"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(42, 71)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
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
        Me.FromDateEdit.Location = New System.Drawing.Point(42, 45)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'TypeCheck
        '
        Me.TypeCheck.Location = New System.Drawing.Point(441, 33)
        Me.TypeCheck.Name = "TypeCheck"
        Me.TypeCheck.Properties.Caption = "No"
        Me.TypeCheck.Size = New System.Drawing.Size(77, 19)
        Me.TypeCheck.TabIndex = 99
        '
        'TypeLabel
        '
        Me.TypeLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TypeLabel.Location = New System.Drawing.Point(13, 36)
        Me.TypeLabel.Name = "TypeLabel"
        Me.TypeLabel.Size = New System.Drawing.Size(54, 13)
        Me.TypeLabel.TabIndex = 96
        Me.TypeLabel.Text = "Tipo ordine:"
        '
        'TypeComboBox
        '
        Me.TypeComboBox.Location = New System.Drawing.Point(73, 33)
        Me.TypeComboBox.Name = "TypeComboBox"
        Me.TypeComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242360), CallerVerifier.GetString2(-1144231946), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144232501), CallerVerifier.GetString2(-1144256242), CallerVerifier.GetString2(-1144232531), CallerVerifier.GetString2(-1144233512), CallerVerifier.GetString2(-1144232838), CallerVerifier.GetString2(-1144794027), CallerVerifier.GetString2(-1144794100), CallerVerifier.GetString2(-1144793613), CallerVerifier.GetString2(-1144793668), CallerVerifier.GetString2(-1144793747)})
        Me.TypeComboBox.Size = New System.Drawing.Size(349, 20)
        Me.TypeComboBox.TabIndex = 95
        '
        'TypeGroup
        '
        Me.TypeGroup.Controls.Add(Me.CategoryCheck)
        Me.TypeGroup.Controls.Add(Me.ModelCheck)
        Me.TypeGroup.Controls.Add(Me.CategoryComboBox)
        Me.TypeGroup.Controls.Add(Me.CategoryLabel)
        Me.TypeGroup.Controls.Add(Me.ModelComboBox)
        Me.TypeGroup.Controls.Add(Me.ModelLabel)
        Me.TypeGroup.Controls.Add(Me.TypeCheck)
        Me.TypeGroup.Controls.Add(Me.TypeComboBox)
        Me.TypeGroup.Controls.Add(Me.TypeLabel)
        Me.TypeGroup.Location = New System.Drawing.Point(12, 142)
        Me.TypeGroup.Name = "TypeGroup"
        Me.TypeGroup.Size = New System.Drawing.Size(518, 113)
        Me.TypeGroup.TabIndex = 9
        Me.TypeGroup.Text = "FILTRO AVANZATO"
        '
        'CategoryCheck
        '
        Me.CategoryCheck.Location = New System.Drawing.Point(441, 85)
        Me.CategoryCheck.Name = "CategoryCheck"
        Me.CategoryCheck.Properties.Caption = "No"
        Me.CategoryCheck.Size = New System.Drawing.Size(77, 19)
        Me.CategoryCheck.TabIndex = 105
        '
        'ModelCheck
        '
        Me.ModelCheck.Location = New System.Drawing.Point(441, 60)
        Me.ModelCheck.Name = "ModelCheck"
        Me.ModelCheck.Properties.Caption = "No"
        Me.ModelCheck.Size = New System.Drawing.Size(77, 19)
        Me.ModelCheck.TabIndex = 104
        '
        'CategoryComboBox
        '
        Me.CategoryComboBox.Location = New System.Drawing.Point(73, 85)
        Me.CategoryComboBox.Name = "CategoryComboBox"
        Me.CategoryComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryComboBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242360), CallerVerifier.GetString2(-1144231946), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144232501), CallerVerifier.GetString2(-1144256242), CallerVerifier.GetString2(-1144232531), CallerVerifier.GetString2(-1144233512), CallerVerifier.GetString2(-1144232838), CallerVerifier.GetString2(-1144794027), CallerVerifier.GetString2(-1144794100), CallerVerifier.GetString2(-1144793613), CallerVerifier.GetString2(-1144793668), CallerVerifier.GetString2(-1144793747)})
        Me.CategoryComboBox.Size = New System.Drawing.Size(349, 20)
        Me.CategoryComboBox.TabIndex = 102
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.CategoryLabel.Location = New System.Drawing.Point(13, 88)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(54, 13)
        Me.CategoryLabel.TabIndex = 103
        Me.CategoryLabel.Text = "Membro:"
        '
        'ModelComboBox
        '
        Me.ModelComboBox.Location = New System.Drawing.Point(73, 59)
        Me.ModelComboBox.Name = "ModelComboBox"
        Me.ModelComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ModelComboBox.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144099950), CallerVerifier.GetString2(-1144242360), CallerVerifier.GetString2(-1144231946), CallerVerifier.GetString2(-1144232054), CallerVerifier.GetString2(-1144232116), CallerVerifier.GetString2(-1144232501), CallerVerifier.GetString2(-1144256242), CallerVerifier.GetString2(-1144232531), CallerVerifier.GetString2(-1144233512), CallerVerifier.GetString2(-1144232838), CallerVerifier.GetString2(-1144794027), CallerVerifier.GetString2(-1144794100), CallerVerifier.GetString2(-1144793613), CallerVerifier.GetString2(-1144793668), CallerVerifier.GetString2(-1144793747)})
        Me.ModelComboBox.Size = New System.Drawing.Size(349, 20)
        Me.ModelComboBox.TabIndex = 100
        '
        'ModelLabel
        '
        Me.ModelLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ModelLabel.Location = New System.Drawing.Point(13, 62)
        Me.ModelLabel.Name = "ModelLabel"
        Me.ModelLabel.Size = New System.Drawing.Size(54, 13)
        Me.ModelLabel.TabIndex = 101
        Me.ModelLabel.Text = "Elenco:"
        '
        'ViewerButton
        '
        Me.ViewerButton.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(12, 300)
        Me.ViewerButton.Name = "ViewerButton"
        Me.ViewerButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewerButton.TabIndex = 15
        Me.ViewerButton.Text = "Report"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 261)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 14
        Me.PreviewButton.Text = "Esporta"
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathTextBox)
        Me.PathGroup.Controls.Add(Me.BrowsePathButton)
        Me.PathGroup.Location = New System.Drawing.Point(119, 261)
        Me.PathGroup.Name = "PathGroup"
        Me.PathGroup.Size = New System.Drawing.Size(340, 70)
        Me.PathGroup.TabIndex = 16
        Me.PathGroup.Text = "FILTRO DATA-ENTRY"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PathLabel.Location = New System.Drawing.Point(15, 25)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = "Filtra per messaggio:"
        '
        'PathTextBox
        '
        Me.PathTextBox.Location = New System.Drawing.Point(15, 44)
        Me.PathTextBox.Name = "PathTextBox"
        Me.PathTextBox.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathTextBox.Size = New System.Drawing.Size(292, 20)
        Me.PathTextBox.TabIndex = 267
        '
        'BrowsePathButton
        '
        Me.BrowsePathButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowsePathButton.Name = "BrowsePathButton"
        Me.BrowsePathButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowsePathButton.TabIndex = 268
        Me.BrowsePathButton.Text = "X"
        '
        'ReportFilterForm12
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(535, 336)
        Me.Controls.Add(Me.PathGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.TypeGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm12"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cerca/Sostituisci"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.SelectedItemsBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TypeGroup.ResumeLayout(False)
        Me.TypeGroup.PerformLayout()
        CType(Me.CategoryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModelCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ModelComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathTextBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents TypeLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents TypeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents TypeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ModelCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CategoryComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ModelComboBox As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ModelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathTextBox As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowsePathButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TitleLabel As Label
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectedCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SelectedItemsBox As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
