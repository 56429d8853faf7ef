<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSelectionForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportSelectionForm))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.TitleLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConditionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartMaskEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LabelControl12 = New DevExpress.XtraEditors.LabelControl()
        Me.EndMaskEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CheckEdit5 = New DevExpress.XtraEditors.CheckEdit()
        Me.FieldSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstCheckBox = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BottomGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.RangeGroup.SuspendLayout()
        CType(Me.StartMaskEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndMaskEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FieldSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.BottomGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.TitleLabel)
        Me.GroupControl1.Controls.Add(Me.CountLabel)
        Me.GroupControl1.Controls.Add(Me.ConditionButton)
        Me.GroupControl1.Controls.Add(Me.ReloadButton)
        Me.GroupControl1.Controls.Add(Me.RangeGroup)
        Me.GroupControl1.Controls.Add(Me.CheckEdit5)
        Me.GroupControl1.Controls.Add(Me.FieldSelector)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(447, 219)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Λιστα εξοδων"
        '
        'TitleLabel
        '
        Me.TitleLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.TitleLabel.Location = New System.Drawing.Point(20, 35)
        Me.TitleLabel.Name = "LabelControl5"
        Me.TitleLabel.Size = New System.Drawing.Size(20, 13)
        Me.TitleLabel.TabIndex = 110
        Me.TitleLabel.Text = ":ΕΞΟΔΑ"
        '
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(20, 64)
        Me.CountLabel.Name = "LabelControl4"
        Me.CountLabel.Size = New System.Drawing.Size(47, 13)
        Me.CountLabel.TabIndex = 108
        Me.CountLabel.Text = "ΚΑ ΕΞΟΔΩΝ"
        '
        'ConditionButton
        '
        Me.ConditionButton.Image = ImageResources.GetBitmap42()
        Me.ConditionButton.Location = New System.Drawing.Point(97, 35)
        Me.ConditionButton.Name = "ButtonC"
        Me.ConditionButton.Size = New System.Drawing.Size(302, 20)
        Me.ConditionButton.TabIndex = 107
        Me.ConditionButton.TabStop = False
        Me.ConditionButton.ToolTip = "Επιλέξτε  ΚΑ Εξόδων που θέλετε να εμφανιστούν στην αναφορά"
        '
        'ReloadButton
        '
        Me.ReloadButton.Location = New System.Drawing.Point(315, 187)
        Me.ReloadButton.Name = "ButtonE"
        Me.ReloadButton.Size = New System.Drawing.Size(84, 22)
        Me.ReloadButton.TabIndex = 106
        Me.ReloadButton.Text = "Εξαγωγή σε"
        '
        'RangeGroup
        '
        Me.RangeGroup.Controls.Add(Me.StartLabel)
        Me.RangeGroup.Controls.Add(Me.StartMaskEdit)
        Me.RangeGroup.Controls.Add(Me.LabelControl12)
        Me.RangeGroup.Controls.Add(Me.EndMaskEdit)
        Me.RangeGroup.Location = New System.Drawing.Point(97, 112)
        Me.RangeGroup.Name = "GroupControl9"
        Me.RangeGroup.Size = New System.Drawing.Size(156, 97)
        Me.RangeGroup.TabIndex = 105
        Me.RangeGroup.Text = "Ημερομηνία"
        '
        'StartLabel
        '
        Me.StartLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.StartLabel.Location = New System.Drawing.Point(13, 37)
        Me.StartLabel.Name = "LabelControl2"
        Me.StartLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartLabel.TabIndex = 101
        Me.StartLabel.Text = "Από"
        '
        'StartMaskEdit
        '
        Me.StartMaskEdit.Location = New System.Drawing.Point(49, 59)
        Me.StartMaskEdit.Name = "TextEditStartDate"
        Me.StartMaskEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StartMaskEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartMaskEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartMaskEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StartMaskEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartMaskEdit.Size = New System.Drawing.Size(86, 20)
        Me.StartMaskEdit.TabIndex = 104
        '
        'LabelControl12
        '
        Me.LabelControl12.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelControl12.Location = New System.Drawing.Point(13, 62)
        Me.LabelControl12.Name = "LabelControl12"
        Me.LabelControl12.Size = New System.Drawing.Size(19, 13)
        Me.LabelControl12.TabIndex = 102
        Me.LabelControl12.Text = "Έως"
        '
        'EndMaskEdit
        '
        Me.EndMaskEdit.Location = New System.Drawing.Point(49, 34)
        Me.EndMaskEdit.Name = "TextEditEndDate"
        Me.EndMaskEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.EndMaskEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndMaskEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndMaskEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EndMaskEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndMaskEdit.Size = New System.Drawing.Size(86, 20)
        Me.EndMaskEdit.TabIndex = 103
        '
        'CheckEdit5
        '
        Me.CheckEdit5.Location = New System.Drawing.Point(95, 87)
        Me.CheckEdit5.Name = "CheckEdit5"
        Me.CheckEdit5.Properties.Caption = "Ημερομηνία"
        Me.CheckEdit5.Size = New System.Drawing.Size(211, 19)
        Me.CheckEdit5.TabIndex = 100
        '
        'FieldSelector
        '
        Me.FieldSelector.Location = New System.Drawing.Point(97, 61)
        Me.FieldSelector.Name = "CheckedComboBoxEdit1"
        Me.FieldSelector.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FieldSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FieldSelector.Properties.MaxLength = 12
        Me.FieldSelector.Size = New System.Drawing.Size(302, 20)
        Me.FieldSelector.TabIndex = 109
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = ImageResources.LoadBitmap049()
        Me.SimpleButton1.Location = New System.Drawing.Point(358, 412)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton1.TabIndex = 1
        Me.SimpleButton1.Text = "Προβολή"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap090()
        Me.PreviewButton.Location = New System.Drawing.Point(251, 412)
        Me.PreviewButton.Name = "SimpleButton2"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Εκτύπωση"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SecondCheckBox)
        Me.OptionsGroup.Controls.Add(Me.FilterCombo)
        Me.OptionsGroup.Controls.Add(Me.FilterLabel)
        Me.OptionsGroup.Controls.Add(Me.FirstCheckBox)
        Me.OptionsGroup.Controls.Add(Me.FirstCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 237)
        Me.OptionsGroup.Name = "GroupControl2"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 93)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Ordering"
        '
        'SecondCheckBox
        '
        Me.SecondCheckBox.Location = New System.Drawing.Point(339, 61)
        Me.SecondCheckBox.Name = "CheckEdit6"
        Me.SecondCheckBox.Properties.Caption = "Αύξουσα"
        Me.SecondCheckBox.Size = New System.Drawing.Size(77, 19)
        Me.SecondCheckBox.TabIndex = 104
        '
        'FilterCombo
        '
        Me.FilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.FilterCombo.Name = "ComboBoxEdit4"
        Me.FilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FilterCombo.Properties.Items.AddRange(New Object() {"LastNameAsc", "LastNameDesc"})
        Me.FilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FilterCombo.TabIndex = 100
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.FilterLabel.Name = "LabelControl6"
        Me.FilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FilterLabel.TabIndex = 101
        Me.FilterLabel.Text = "Ταξινόμηση"
        '
        'FirstCheckBox
        '
        Me.FirstCheckBox.Location = New System.Drawing.Point(339, 34)
        Me.FirstCheckBox.Name = "CheckEdit2"
        Me.FirstCheckBox.Properties.Caption = "Αύξουσα"
        Me.FirstCheckBox.Size = New System.Drawing.Size(77, 19)
        Me.FirstCheckBox.TabIndex = 99
        '
        'FirstCombo
        '
        Me.FirstCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstCombo.Name = "ComboBoxEdit1"
        Me.FirstCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstCombo.Properties.Items.AddRange(New Object() {"Name", "Type"})
        Me.FirstCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstCombo.TabIndex = 95
        '
        'SecondLabel
        '
        Me.SecondLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondLabel.Location = New System.Drawing.Point(13, 36)
        Me.SecondLabel.Name = "LabelControl7"
        Me.SecondLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondLabel.TabIndex = 96
        Me.SecondLabel.Text = "Ταξινόμηση"
        '
        'BottomGroup
        '
        Me.BottomGroup.Controls.Add(Me.SearchLabel)
        Me.BottomGroup.Controls.Add(Me.SearchTextEdit)
        Me.BottomGroup.Controls.Add(Me.BrowseButton)
        Me.BottomGroup.Location = New System.Drawing.Point(12, 336)
        Me.BottomGroup.Name = "GroupControl1C"
        Me.BottomGroup.Size = New System.Drawing.Size(447, 70)
        Me.BottomGroup.TabIndex = 12
        Me.BottomGroup.Text = "Ταμείο"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "LabelControl11"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Ταμείο πληρωμής εσόδων"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(13, 44)
        Me.SearchTextEdit.Name = "TextEditPriceTypeC"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(403, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(416, 44)
        Me.BrowseButton.Name = "ButtonPriceTypeC"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 447)
        Me.Controls.Add(Me.BottomGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.SimpleButton1)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportSelectionForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Λιστα εξοδων"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.RangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.RangeGroup.ResumeLayout(False)
        Me.RangeGroup.PerformLayout()
        CType(Me.StartMaskEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndMaskEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FieldSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SecondCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCheckBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BottomGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BottomGroup.ResumeLayout(False)
        Me.BottomGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstCheckBox As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckEdit5 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StartMaskEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EndMaskEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ConditionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents BottomGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents TitleLabel As DevExpress.XtraEditors.LabelControl
End Class
