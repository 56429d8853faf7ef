<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParametersForm3
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected OverRides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using theWindows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParametersForm3))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.OpenPickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.HintLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetDatesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.RunReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.txtVorlage = New DevExpress.XtraEditors.TextEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ItemsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.txtVorlage.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.OpenPickerButton)
        Me.GroupControl1.Controls.Add(Me.HintLabel)
        Me.GroupControl1.Controls.Add(Me.ItemsCombo)
        Me.GroupControl1.Controls.Add(Me.ResetDatesButton)
        Me.GroupControl1.Controls.Add(Me.EndDateLabel)
        Me.GroupControl1.Controls.Add(Me.StartDateLabel)
        Me.GroupControl1.Controls.Add(Me.EndDateEdit)
        Me.GroupControl1.Controls.Add(Me.StartDateEdit)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(416, 174)
        Me.GroupControl1.TabIndex = 1
        Me.GroupControl1.Text = "Datum & IP"
        '
        'OpenPickerButton
        '
        Me.OpenPickerButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.OpenPickerButton.Location = New System.Drawing.Point(97, 130)
        Me.OpenPickerButton.Name = "OpenPickerButton"
        Me.OpenPickerButton.Size = New System.Drawing.Size(302, 35)
        Me.OpenPickerButton.TabIndex = 102
        Me.OpenPickerButton.TabStop = False
        Me.OpenPickerButton.Text = "Vorlage öffnen"
        Me.OpenPickerButton.ToolTip = "...öffnen zum bearbeiten und schicken"
        '
        'HintLabel
        '
        Me.HintLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.HintLabel.Location = New System.Drawing.Point(97, 86)
        Me.HintLabel.Name = "HintLabel"
        Me.HintLabel.Size = New System.Drawing.Size(115, 13)
        Me.HintLabel.TabIndex = 97
        Me.HintLabel.Text = "Liefer-IP"
        '
        'ItemsCombo
        '
        Me.ItemsCombo.Location = New System.Drawing.Point(97, 104)
        Me.ItemsCombo.Name = "ItemsCombo"
        Me.ItemsCombo.Properties.AllowMultiSelect = True
        Me.ItemsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemsCombo.Properties.DropDownRows = 14
        Me.ItemsCombo.Properties.SelectAllItemCaption = "ALLE"
        Me.ItemsCombo.Size = New System.Drawing.Size(302, 20)
        Me.ItemsCombo.TabIndex = 95
        '
        'ResetDatesButton
        '
        Me.ResetDatesButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetDatesButton.Name = "ResetDatesButton"
        Me.ResetDatesButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetDatesButton.TabIndex = 94
        Me.ResetDatesButton.Text = "Anzeigen"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "bis:"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "von:"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "d"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "d"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.EndDateEdit.TabIndex = 92
        Me.EndDateEdit.TabStop = False
        '
        'StartDateEdit
        '
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(314, 35)
        Me.StartDateEdit.Name = "StartDateEdit"
        Me.StartDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "d"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "d"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "d"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'RunReportButton
        '
        Me.RunReportButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.RunReportButton.Location = New System.Drawing.Point(12, 268)
        Me.RunReportButton.Name = "RunReportButton"
        Me.RunReportButton.Size = New System.Drawing.Size(120, 34)
        Me.RunReportButton.TabIndex = 2
        Me.RunReportButton.Text = "E-Mail Vorlage"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SearchLabel)
        Me.FilterGroup.Controls.Add(Me.txtVorlage)
        Me.FilterGroup.Controls.Add(Me.SearchButton)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 192)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(414, 70)
        Me.FilterGroup.TabIndex = 13
        Me.FilterGroup.Text = "Mailvorlage"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Email Vorlage:"
        '
        'txtVorlage
        '
        Me.txtVorlage.Location = New System.Drawing.Point(15, 44)
        Me.txtVorlage.Name = "txtVorlage"
        Me.txtVorlage.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.txtVorlage.Size = New System.Drawing.Size(361, 20)
        Me.txtVorlage.TabIndex = 267
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(376, 44)
        Me.SearchButton.Name = "SearchButton"
        Me.SearchButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchButton.TabIndex = 268
        Me.SearchButton.Text = ". . ."
        '
        'ReportParametersForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 314)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.RunReportButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.IconOptions.Icon = CType(resources.GetObject("ReportParametersForm3.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParametersForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lieferschein - Systemberater"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ItemsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.txtVorlage.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents HintLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetDatesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As Label
    Friend WithEvents StartDateLabel As Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RunReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVorlage As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OpenPickerButton As DevExpress.XtraEditors.SimpleButton
End Class
