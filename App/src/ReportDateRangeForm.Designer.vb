Imports DevExpress.XtraEditors

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportDateRangeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportDateRangeForm))
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ParametersButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeZeroCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectedCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ColumnSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondDateSuffixLabel = New System.Windows.Forms.Label()
        Me.FirstDateSuffixLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SortDescendingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SortFieldLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.IncludeZeroCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColumnSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SortDescendingCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.ParametersButton)
        Me.ParametersGroup.Controls.Add(Me.IncludeZeroCheck)
        Me.ParametersGroup.Controls.Add(Me.LayoutButton)
        Me.ParametersGroup.Controls.Add(Me.SelectedCountLabel)
        Me.ParametersGroup.Controls.Add(Me.ColumnSelector)
        Me.ParametersGroup.Controls.Add(Me.ResetButton)
        Me.ParametersGroup.Controls.Add(Me.SecondDateSuffixLabel)
        Me.ParametersGroup.Controls.Add(Me.FirstDateSuffixLabel)
        Me.ParametersGroup.Controls.Add(Me.ToDateEdit)
        Me.ParametersGroup.Controls.Add(Me.FromDateEdit)
        Me.ParametersGroup.Location = New System.Drawing.Point(12, 12)
        Me.ParametersGroup.Name = "GroupControl1"
        Me.ParametersGroup.Size = New System.Drawing.Size(447, 230)
        Me.ParametersGroup.TabIndex = 0
        Me.ParametersGroup.Text = "Opzioni di ricerca"
        '
        'ParametersButton
        '
        Me.ParametersButton.Image = ImageResources.GetBitmap42()
        Me.ParametersButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.ParametersButton.Location = New System.Drawing.Point(97, 118)
        Me.ParametersButton.Name = "SimpleButton1"
        Me.ParametersButton.Size = New System.Drawing.Size(302, 25)
        Me.ParametersButton.TabIndex = 103
        Me.ParametersButton.TabStop = False
        Me.ParametersButton.Text = "Da"
        '
        'IncludeZeroCheck
        '
        Me.IncludeZeroCheck.EditValue = True
        Me.IncludeZeroCheck.Location = New System.Drawing.Point(95, 202)
        Me.IncludeZeroCheck.Name = "CheckEdit1"
        Me.IncludeZeroCheck.Properties.AutoWidth = True
        Me.IncludeZeroCheck.Properties.Caption = "Raggruppamento"
        Me.IncludeZeroCheck.Size = New System.Drawing.Size(256, 19)
        Me.IncludeZeroCheck.TabIndex = 102
        Me.IncludeZeroCheck.ToolTip = "Abilita/Disabilita il raggruppamento"
        '
        'LayoutButton
        '
        Me.LayoutButton.Image = ImageResources.GetBitmap42()
        Me.LayoutButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleLeft
        Me.LayoutButton.Location = New System.Drawing.Point(97, 87)
        Me.LayoutButton.Name = "SimpleButton2"
        Me.LayoutButton.Size = New System.Drawing.Size(302, 25)
        Me.LayoutButton.TabIndex = 99
        Me.LayoutButton.TabStop = False
        Me.LayoutButton.Text = "Cliente"
        '
        'SelectedCountLabel
        '
        Me.SelectedCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectedCountLabel.Location = New System.Drawing.Point(97, 158)
        Me.SelectedCountLabel.Name = "LabelControl8"
        Me.SelectedCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.SelectedCountLabel.TabIndex = 97
        Me.SelectedCountLabel.Text = "Agenti selezionati (2)"
        '
        'ColumnSelector
        '
        Me.ColumnSelector.Location = New System.Drawing.Point(97, 176)
        Me.ColumnSelector.Name = ""
        Me.ColumnSelector.Properties.AllowMultiSelect = True
        Me.ColumnSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColumnSelector.Properties.DropDownRows = 12
        Me.ColumnSelector.Properties.SelectAllItemCaption = ""
        Me.ColumnSelector.Size = New System.Drawing.Size(302, 20)
        Me.ColumnSelector.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = ""
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = ""
        '
        'SecondDateSuffixLabel
        '
        Me.SecondDateSuffixLabel.AutoSize = True
        Me.SecondDateSuffixLabel.Location = New System.Drawing.Point(282, 64)
        Me.SecondDateSuffixLabel.Name = ""
        Me.SecondDateSuffixLabel.Size = New System.Drawing.Size(28, 13)
        Me.SecondDateSuffixLabel.TabIndex = 93
        Me.SecondDateSuffixLabel.Text = ""
        '
        'FirstDateSuffixLabel
        '
        Me.FirstDateSuffixLabel.AutoSize = True
        Me.FirstDateSuffixLabel.Location = New System.Drawing.Point(282, 38)
        Me.FirstDateSuffixLabel.Name = ""
        Me.FirstDateSuffixLabel.Size = New System.Drawing.Size(26, 13)
        Me.FirstDateSuffixLabel.TabIndex = 90
        Me.FirstDateSuffixLabel.Text = ""
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = ""
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = ""
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = ""
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = ""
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
        Me.FromDateEdit.Name = ""
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = ""
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = ""
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = ""
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 315)
        Me.PreviewButton.Name = ""
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = ""
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.GetBitmap090()
        Me.ExportButton.Location = New System.Drawing.Point(12, 354)
        Me.ExportButton.Name = ""
        Me.ExportButton.Size = New System.Drawing.Size(101, 31)
        Me.ExportButton.TabIndex = 2
        Me.ExportButton.Text = ""
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SortDescendingCheck)
        Me.OptionsGroup.Controls.Add(Me.SortFieldCombo)
        Me.OptionsGroup.Controls.Add(Me.SortFieldLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 248)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 61)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Ordinamento"
        '
        'SortDescendingCheck
        '
        Me.SortDescendingCheck.Location = New System.Drawing.Point(339, 34)
        Me.SortDescendingCheck.Name = "ChkOrderby"
        Me.SortDescendingCheck.Properties.Caption = "Ascendente"
        Me.SortDescendingCheck.Size = New System.Drawing.Size(77, 19)
        Me.SortDescendingCheck.TabIndex = 99
        '
        'SortFieldCombo
        '
        Me.SortFieldCombo.Location = New System.Drawing.Point(97, 33)
        Me.SortFieldCombo.Name = "CmbOrderBy"
        Me.SortFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortFieldCombo.Properties.Items.AddRange(New Object() {"Data_Scad", "OBI_ID", "Cliente", "Agente", "Imp_Dare", "Imp_Avere"})
        Me.SortFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.SortFieldCombo.TabIndex = 95
        '
        'SortFieldLabel
        '
        Me.SortFieldLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SortFieldLabel.Location = New System.Drawing.Point(13, 36)
        Me.SortFieldLabel.Name = "LblOrderBy"
        Me.SortFieldLabel.Size = New System.Drawing.Size(54, 13)
        Me.SortFieldLabel.TabIndex = 96
        Me.SortFieldLabel.Text = "Campo/i:"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Controls.Add(Me.SearchTextEdit)
        Me.SearchGroup.Controls.Add(Me.BrowseButton)
        Me.SearchGroup.Location = New System.Drawing.Point(119, 316)
        Me.SearchGroup.Name = "GroupControl4"
        Me.SearchGroup.Size = New System.Drawing.Size(340, 70)
        Me.SearchGroup.TabIndex = 12
        Me.SearchGroup.Text = "Filtro"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "LabelControl5"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Testo filtro di ricerca:"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchTextEdit.Name = "txt_Ricerca"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.SearchTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "SimpleButton5"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 392)
        Me.ProgressGroup.Name = "ProgressPanel1"
        Me.ProgressGroup.Size = New System.Drawing.Size(447, 68)
        Me.ProgressGroup.TabIndex = 139
        Me.ProgressGroup.Text = "Avanzamento"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportDateRangeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 467)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ParametersGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "uPV_FI_COBRRATI"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Scadenziario clienti"
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.IncludeZeroCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColumnSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SortDescendingCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ParametersGroup As GroupControl
    Friend WithEvents PreviewButton As SimpleButton
    Friend WithEvents ExportButton As SimpleButton
    Friend WithEvents OptionsGroup As GroupControl
    Friend WithEvents SortDescendingCheck As CheckEdit
    Friend WithEvents SortFieldCombo As ComboBoxEdit
    Friend WithEvents SortFieldLabel As LabelControl
    Friend WithEvents ResetButton As SimpleButton
    Friend WithEvents SecondDateSuffixLabel As System.Windows.Forms.Label
    Friend WithEvents FirstDateSuffixLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateEdit As DateEdit
    Friend WithEvents FromDateEdit As DateEdit
    Friend WithEvents ColumnSelector As CheckedComboBoxEdit
    Friend WithEvents SelectedCountLabel As LabelControl
    Friend WithEvents LayoutButton As SimpleButton
    Friend WithEvents IncludeZeroCheck As CheckEdit
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ParametersButton As SimpleButton
End Class
