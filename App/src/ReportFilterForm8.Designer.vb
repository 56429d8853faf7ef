<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ReportFilterForm8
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm8))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.CheckOptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ExcludeZeroValueCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ExcludeZeroCountCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondFilterCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.FirstFilterList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SortDescendingCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortFieldCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.SearchPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.CheckOptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CheckOptionsGroup.SuspendLayout()
        CType(Me.ExcludeZeroValueCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExcludeZeroCountCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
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
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.CheckOptionsGroup)
        Me.MainGroup.Controls.Add(Me.BrowseButton)
        Me.MainGroup.Controls.Add(Me.SecondFilterCountLabel)
        Me.MainGroup.Controls.Add(Me.FirstFilterCountLabel)
        Me.MainGroup.Controls.Add(Me.SecondFilterList)
        Me.MainGroup.Controls.Add(Me.FirstFilterList)
        Me.MainGroup.Controls.Add(Me.ResetButton)
        Me.MainGroup.Controls.Add(Me.EndDateLabel)
        Me.MainGroup.Controls.Add(Me.StartDateLabel)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(447, 286)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Periode"
        '
        'CheckOptionsGroup
        '
        Me.CheckOptionsGroup.Controls.Add(Me.ExcludeZeroValueCheck)
        Me.CheckOptionsGroup.Controls.Add(Me.ExcludeZeroCountCheck)
        Me.CheckOptionsGroup.Location = New System.Drawing.Point(97, 204)
        Me.CheckOptionsGroup.Name = "CheckOptionsGroup"
        Me.CheckOptionsGroup.Size = New System.Drawing.Size(302, 77)
        Me.CheckOptionsGroup.TabIndex = 103
        Me.CheckOptionsGroup.Text = "Detail Pilihan"
        '
        'ExcludeZeroValueCheck
        '
        Me.ExcludeZeroValueCheck.EditValue = True
        Me.ExcludeZeroValueCheck.Location = New System.Drawing.Point(10, 39)
        Me.ExcludeZeroValueCheck.Name = "ExcludeZeroValueCheck"
        Me.ExcludeZeroValueCheck.Properties.Caption = "Tgl. Masuk"
        Me.ExcludeZeroValueCheck.Size = New System.Drawing.Size(74, 19)
        Me.ExcludeZeroValueCheck.TabIndex = 102
        Me.ExcludeZeroValueCheck.ToolTip = "Tampilkan tanggal masuk kerja."
        '
        'ExcludeZeroCountCheck
        '
        Me.ExcludeZeroCountCheck.EditValue = True
        Me.ExcludeZeroCountCheck.Location = New System.Drawing.Point(103, 39)
        Me.ExcludeZeroCountCheck.Name = "ExcludeZeroCountCheck"
        Me.ExcludeZeroCountCheck.Properties.Caption = "Tgl. Pulang"
        Me.ExcludeZeroCountCheck.Size = New System.Drawing.Size(68, 19)
        Me.ExcludeZeroCountCheck.TabIndex = 101
        Me.ExcludeZeroCountCheck.ToolTip = "Tampilkan tanggal pulang."
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap42()
        Me.BrowseButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.BrowseButton.Location = New System.Drawing.Point(97, 87)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(302, 25)
        Me.BrowseButton.TabIndex = 99
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.Text = "Filter"
        '
        'SecondFilterCountLabel
        '
        Me.SecondFilterCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SecondFilterCountLabel.Location = New System.Drawing.Point(97, 162)
        Me.SecondFilterCountLabel.Name = "SecondFilterCountLabel"
        Me.SecondFilterCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.SecondFilterCountLabel.TabIndex = 98
        Me.SecondFilterCountLabel.Text = "Departement"
        '
        'FirstFilterCountLabel
        '
        Me.FirstFilterCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.FirstFilterCountLabel.Location = New System.Drawing.Point(97, 118)
        Me.FirstFilterCountLabel.Name = "FirstFilterCountLabel"
        Me.FirstFilterCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.FirstFilterCountLabel.TabIndex = 97
        Me.FirstFilterCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'SecondFilterList
        '
        Me.SecondFilterList.Location = New System.Drawing.Point(97, 178)
        Me.SecondFilterList.Name = "SecondFilterList"
        Me.SecondFilterList.Properties.AllowMultiSelect = True
        Me.SecondFilterList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterList.Properties.DropDownRows = 9
        Me.SecondFilterList.Properties.SelectAllItemCaption = "(Pilih semua)"
        Me.SecondFilterList.Size = New System.Drawing.Size(302, 20)
        Me.SecondFilterList.TabIndex = 96
        '
        'FirstFilterList
        '
        Me.FirstFilterList.Location = New System.Drawing.Point(97, 136)
        Me.FirstFilterList.Name = "FirstFilterList"
        Me.FirstFilterList.Properties.AllowMultiSelect = True
        Me.FirstFilterList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterList.Properties.DropDownRows = 9
        Me.FirstFilterList.Properties.SelectAllItemCaption = "(Pilih semua)"
        Me.FirstFilterList.Size = New System.Drawing.Size(302, 20)
        Me.FirstFilterList.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Tanggal:"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = CallerVerifier.GetString2(-1144058909)
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = CallerVerifier.GetString2(-1144058935)
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.[DefaultBoolean].[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.[DefaultBoolean].[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 371)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Print Preview"
        '
        'ViewerButton
        '
        Me.ViewerButton.Image = ImageResources.GetBitmap090()
        Me.ViewerButton.Location = New System.Drawing.Point(12, 410)
        Me.ViewerButton.Name = "ViewerButton"
        Me.ViewerButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewerButton.TabIndex = 2
        Me.ViewerButton.Text = "Export Excel"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SortDescendingCheck)
        Me.FilterGroup.Controls.Add(Me.SortFieldCombo)
        Me.FilterGroup.Controls.Add(Me.SortLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 304)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 61)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = CallerVerifier.GetString2(-1144235074)
        '
        'SortDescendingCheck
        '
        Me.SortDescendingCheck.Location = New System.Drawing.Point(339, 34)
        Me.SortDescendingCheck.Name = "SortDescendingCheck"
        Me.SortDescendingCheck.Properties.Caption = "Sortir Berdasar Kode"
        Me.SortDescendingCheck.Size = New System.Drawing.Size(77, 19)
        Me.SortDescendingCheck.TabIndex = 99
        '
        'SortFieldCombo
        '
        Me.SortFieldCombo.Location = New System.Drawing.Point(97, 33)
        Me.SortFieldCombo.Name = "SortFieldCombo"
        Me.SortFieldCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortFieldCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144231946), CallerVerifier.GetString2(-1144842277)})
        Me.SortFieldCombo.Size = New System.Drawing.Size(233, 20)
        Me.SortFieldCombo.TabIndex = 95
        '
        'SortLabel
        '
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SortLabel.Location = New System.Drawing.Point(13, 36)
        Me.SortLabel.Name = "SortLabel"
        Me.SortLabel.Size = New System.Drawing.Size(54, 13)
        Me.SortLabel.TabIndex = 96
        Me.SortLabel.Text = "Jenis Lap"
        '
        'SearchGroup
        '
        Me.SearchGroup.Controls.Add(Me.SearchLabel)
        Me.SearchGroup.Controls.Add(Me.SearchTextEdit)
        Me.SearchGroup.Controls.Add(Me.SearchPickerButton)
        Me.SearchGroup.Location = New System.Drawing.Point(119, 372)
        Me.SearchGroup.Name = "SearchGroup"
        Me.SearchGroup.Size = New System.Drawing.Size(340, 70)
        Me.SearchGroup.TabIndex = 12
        Me.SearchGroup.Text = "Status"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Persetujuan"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.[DefaultBoolean].[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'SearchPickerButton
        '
        Me.SearchPickerButton.Location = New System.Drawing.Point(307, 44)
        Me.SearchPickerButton.Name = "SearchPickerButton"
        Me.SearchPickerButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchPickerButton.TabIndex = 268
        Me.SearchPickerButton.Text = "80"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 448)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(447, 68)
        Me.ProgressGroup.TabIndex = 139
        Me.ProgressGroup.Text = "Proses"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportFilterForm8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 519)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.SearchGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.ViewerButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm8"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Form Payroll Lembur"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.CheckOptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CheckOptionsGroup.ResumeLayout(False)
        CType(Me.ExcludeZeroValueCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExcludeZeroCountCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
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
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SortDescendingCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortFieldCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As Label
    Friend WithEvents StartDateLabel As Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SecondFilterList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents FirstFilterList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SecondFilterCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExcludeZeroCountCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ExcludeZeroValueCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SearchGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchPickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents CheckOptionsGroup As DevExpress.XtraEditors.GroupControl
End Class
