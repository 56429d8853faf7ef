<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportOptionsForm5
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm5))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FromLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ToLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.IncludeDetailsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectedCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondarySortCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimarySortCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrimaryFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrimaryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SecondarySortCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimarySortCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryFieldCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchGroup.SuspendLayout()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SettingsButton)
        Me.FilterGroup.Controls.Add(Me.RefreshButton)
        Me.FilterGroup.Controls.Add(Me.DateRangeGroup)
        Me.FilterGroup.Controls.Add(Me.IncludeDetailsCheck)
        Me.FilterGroup.Controls.Add(Me.SelectedCountLabel)
        Me.FilterGroup.Controls.Add(Me.PageSelector)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 200)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "Seleziona Periodo"
        '
        'SettingsButton
        '
        Me.SettingsButton.Image = ImageResources.GetBitmap42()
        Me.SettingsButton.Location = New System.Drawing.Point(373, 35)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(26, 20)
        Me.SettingsButton.TabIndex = 107
        Me.SettingsButton.TabStop = False
        Me.SettingsButton.ToolTip = "Seleziona stati"
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(315, 161)
        Me.RefreshButton.Name = "RefreshButton"
        Me.RefreshButton.Size = New System.Drawing.Size(84, 22)
        Me.RefreshButton.TabIndex = 106
        Me.RefreshButton.Text = "Annulla"
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.FromLabel)
        Me.DateRangeGroup.Controls.Add(Me.EndDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.ToLabel)
        Me.DateRangeGroup.Controls.Add(Me.StartDateEdit)
        Me.DateRangeGroup.Location = New System.Drawing.Point(97, 86)
        Me.DateRangeGroup.Name = "DateRangeGroup"
        Me.DateRangeGroup.Size = New System.Drawing.Size(156, 97)
        Me.DateRangeGroup.TabIndex = 105
        Me.DateRangeGroup.Text = "Complessivo o Da a Per..."
        '
        'FromLabel
        '
        Me.FromLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FromLabel.Location = New System.Drawing.Point(13, 37)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(19, 13)
        Me.FromLabel.TabIndex = 101
        Me.FromLabel.Text = "Da:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.Location = New System.Drawing.Point(49, 59)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.EndDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateEdit.Properties.Mask.EditMask = "c"
        Me.EndDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Size = New System.Drawing.Size(86, 20)
        Me.EndDateEdit.TabIndex = 104
        '
        'ToLabel
        '
        Me.ToLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ToLabel.Location = New System.Drawing.Point(13, 62)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(19, 13)
        Me.ToLabel.TabIndex = 102
        Me.ToLabel.Text = "A:"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.Location = New System.Drawing.Point(49, 34)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StartDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateEdit.Properties.Mask.EditMask = "c"
        Me.StartDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Size = New System.Drawing.Size(86, 20)
        Me.StartDateEdit.TabIndex = 103
        '
        'IncludeDetailsCheck
        '
        Me.IncludeDetailsCheck.Location = New System.Drawing.Point(95, 61)
        Me.IncludeDetailsCheck.Name = "IncludeDetailsCheck"
        Me.IncludeDetailsCheck.Properties.Caption = "Escludi gg superiori"
        Me.IncludeDetailsCheck.Size = New System.Drawing.Size(211, 19)
        Me.IncludeDetailsCheck.TabIndex = 100
        '
        'SelectedCountLabel
        '
        Me.SelectedCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SelectedCountLabel.Location = New System.Drawing.Point(16, 38)
        Me.SelectedCountLabel.Name = "SelectedCountLabel"
        Me.SelectedCountLabel.Size = New System.Drawing.Size(18, 13)
        Me.SelectedCountLabel.TabIndex = 79
        Me.SelectedCountLabel.Text = "Stati:"
        '
        'PageSelector
        '
        Me.PageSelector.Location = New System.Drawing.Point(97, 35)
        Me.PageSelector.Name = "PageSelector"
        Me.PageSelector.Properties.AllowMultiSelect = True
        Me.PageSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageSelector.Properties.DropDownRows = 9
        Me.PageSelector.Properties.SelectAllItemCaption = "<Seleziona Tutti>"
        Me.PageSelector.Size = New System.Drawing.Size(275, 20)
        Me.PageSelector.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 326)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Dettaglio"
        '
        'ViewButton
        '
        Me.ViewButton.Image = ImageResources.GetBitmap090()
        Me.ViewButton.Location = New System.Drawing.Point(12, 365)
        Me.ViewButton.Name = "ViewButton"
        Me.ViewButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewButton.TabIndex = 2
        Me.ViewButton.Text = "Riepilogativo"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SecondarySortCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondaryFieldCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondaryLabel)
        Me.OptionsGroup.Controls.Add(Me.PrimarySortCheck)
        Me.OptionsGroup.Controls.Add(Me.PrimaryFieldCombo)
        Me.OptionsGroup.Controls.Add(Me.PrimaryLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 218)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 93)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Singolo Utente"
        '
        'SecondarySortCheck
        '
        Me.SecondarySortCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondarySortCheck.Name = "SecondarySortCheck"
        Me.SecondarySortCheck.Properties.Caption = "In Corso"
        Me.SecondarySortCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondarySortCheck.TabIndex = 104
        '
        'SecondaryFieldCombo
        '
        Me.SecondaryFieldCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondaryFieldCombo.Name = "SecondaryFieldCombo"
        Me.SecondaryFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryFieldCombo.Properties.Items.AddRange(New Object() {"Brevi", "Dettagliate"})
        Me.SecondaryFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondaryFieldCombo.TabIndex = 100
        '
        'SecondaryLabel
        '
        Me.SecondaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondaryLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondaryLabel.Name = "SecondaryLabel"
        Me.SecondaryLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondaryLabel.TabIndex = 101
        Me.SecondaryLabel.Text = "Tipo Output"
        '
        'PrimarySortCheck
        '
        Me.PrimarySortCheck.Location = New System.Drawing.Point(339, 34)
        Me.PrimarySortCheck.Name = "PrimarySortCheck"
        Me.PrimarySortCheck.Properties.Caption = "In Corso"
        Me.PrimarySortCheck.Size = New System.Drawing.Size(77, 19)
        Me.PrimarySortCheck.TabIndex = 99
        '
        'PrimaryFieldCombo
        '
        Me.PrimaryFieldCombo.Location = New System.Drawing.Point(97, 33)
        Me.PrimaryFieldCombo.Name = "PrimaryFieldCombo"
        Me.PrimaryFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryFieldCombo.Properties.Items.AddRange(New Object() {"Aperto", "Chiuso"})
        Me.PrimaryFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.PrimaryFieldCombo.TabIndex = 95
        '
        'PrimaryLabel
        '
        Me.PrimaryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.PrimaryLabel.Location = New System.Drawing.Point(13, 36)
        Me.PrimaryLabel.Name = "PrimaryLabel"
        Me.PrimaryLabel.Size = New System.Drawing.Size(54, 13)
        Me.PrimaryLabel.TabIndex = 96
        Me.PrimaryLabel.Text = "Stato"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Controls.Add(Me.SearchEdit)
        Me.SearchGroup.Controls.Add(Me.SearchButton)
        Me.SearchGroup.Location = New System.Drawing.Point(119, 326)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(340, 70)
        Me.SearchGroup.TabIndex = 13
        Me.SearchGroup.Text = "Opzione"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Riepilogativo o Dettagliato"
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchEdit.Name = "SearchEdit"
        Me.SearchEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchEdit.Size = New System.Drawing.Size(292, 20)
        Me.SearchEdit.TabIndex = 267
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(307, 44)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchButton.TabIndex = 268
        Me.SearchButton.Text = "..."
        '
        'ReportOptionsForm5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(465, 405)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ViewButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampe Allegati"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeDetailsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PageSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SecondarySortCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimarySortCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryFieldCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchGroup.ResumeLayout(False)
        Me.SearchGroup.PerformLayout()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectedCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondarySortCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimarySortCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrimaryFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrimaryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ToLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents IncludeDetailsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FromLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
End Class
