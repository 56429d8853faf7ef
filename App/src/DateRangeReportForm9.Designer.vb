<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm9
    Inherits DevExpress.XtraEditors.XtraForm

    'Metoda przesłania dispose, aby wyczyścić listę składników.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wymagane przez Projektanta formularzy systemu Windows
    Private components As System.ComponentModel.IContainer

    'UWAGA: następująca procedura jest wymagana przez Projektanta formularzy systemu Windows
    'Możesz to zmodyfikować, używając Projektanta formularzy systemu Windows.  
    'Nie należy modyfikować za pomocą edytora kodu.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm9))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ParameterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilterTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClearFilterButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.HintLabel)
        Me.FilterGroup.Controls.Add(Me.ItemsComboBox)
        Me.FilterGroup.Controls.Add(Me.ActionButton)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(11, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(416, 137)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.Text = "Kanały sprzedaży"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.HintLabel.Location = New System.Drawing.Point(97, 86)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(102, 13)
        Me.HintLabel.TabIndex = 97
        Me.HintLabel.Text = "Dowolne dokumenty"
        '
        'ItemsComboBox
        '
        Me.ItemsComboBox.Location = New System.Drawing.Point(97, 104)
        Me.ItemsComboBox.Name = "ItemsComboBox"
        Me.ItemsComboBox.Properties.AllowMultiSelect = True
        Me.ItemsComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsComboBox.Properties.DropDownRows = 14
        Me.ItemsComboBox.Properties.SelectAllItemCaption = "Zaznacz wszystkie"
        Me.ItemsComboBox.Size = New System.Drawing.Size(302, 20)
        Me.ItemsComboBox.TabIndex = 95
        '
        'ActionButton
        '
        Me.ActionButton.Location = New System.Drawing.Point(97, 38)
        Me.ActionButton.Name = "ActionButton"
        Me.ActionButton.Size = New System.Drawing.Size(84, 22)
        Me.ActionButton.TabIndex = 94
        Me.ActionButton.Text = "Wyczyść zakres"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Do :"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "Od :"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "yyyy.MM.dd HH:mm:ss"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "yyyy.MM.dd HH:mm:ss"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "yyyy.MM.dd HH:mm:ss"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 92
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "yyyy.MM.dd HH:mm:ss"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "yyyy.MM.dd HH:mm:ss"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "yyyy.MM.dd HH:mm:ss"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 91
        Me.FromDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 231)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Raport"
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.ParameterLabel)
        Me.ParametersGroup.Controls.Add(Me.FilterTextEdit)
        Me.ParametersGroup.Controls.Add(Me.ClearFilterButton)
        Me.ParametersGroup.Location = New System.Drawing.Point(12, 155)
        Me.ParametersGroup.Name = "ParametersGroup"
        Me.ParametersGroup.Size = New System.Drawing.Size(414, 70)
        Me.ParametersGroup.TabIndex = 14
        Me.ParametersGroup.Text = "Szablon"
        '
        'ParameterLabel
        '
        Me.ParameterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ParameterLabel.Location = New System.Drawing.Point(15, 25)
        Me.ParameterLabel.Name = "ParameterLabel"
        Me.ParameterLabel.Size = New System.Drawing.Size(124, 13)
        Me.ParameterLabel.TabIndex = 269
        Me.ParameterLabel.Text = "Aktualny szablon wzorca"
        '
        'FilterTextEdit
        '
        Me.FilterTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.FilterTextEdit.Name = "FilterTextEdit"
        Me.FilterTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FilterTextEdit.Size = New System.Drawing.Size(361, 20)
        Me.FilterTextEdit.TabIndex = 267
        '
        'ClearFilterButton
        '
        Me.ClearFilterButton.Location = New System.Drawing.Point(376, 44)
        Me.ClearFilterButton.Name = "ClearFilterButton"
        Me.ClearFilterButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearFilterButton.TabIndex = 268
        Me.ClearFilterButton.Text = "..."
        '
        'DateRangeReportForm9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 270)
        Me.Controls.Add(Me.ParametersGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("DateRangeReportForm9.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dowolne zestawienie ilościowe"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ItemsComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.FilterTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ActionButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As Label
    Friend WithEvents FromLabel As Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ParameterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilterTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearFilterButton As DevExpress.XtraEditors.SimpleButton
End Class
