<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportParameterForm
    Inherits DevExpress.XtraEditors.XtraForm

    'Form redefine dispose per pulire la lista dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form.
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportParameterForm))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.DateFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PickerButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StatusCheckedComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.SelectButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.TextFilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.TextFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.TextFilterEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TextFilterBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.DateFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusCheckedComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextFilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TextFilterGroup.SuspendLayout()
        CType(Me.TextFilterEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.DateFilterCheck)
        Me.FilterGroup.Controls.Add(Me.PickerButton)
        Me.FilterGroup.Controls.Add(Me.ComboLabel)
        Me.FilterGroup.Controls.Add(Me.StatusCheckedComboBox)
        Me.FilterGroup.Controls.Add(Me.SelectButton)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDateEdit)
        Me.FilterGroup.Controls.Add(Me.StartDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(416, 212)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.Text = "Filtri e Ordinamenti"
        '
        'DateFilterCheck
        '
        Me.DateFilterCheck.EditValue = True
        Me.DateFilterCheck.Location = New System.Drawing.Point(97, 173)
        Me.DateFilterCheck.Name = "DateFilterCheck"
        Me.DateFilterCheck.Properties.Caption = "Somma Quantità"
        Me.DateFilterCheck.Size = New System.Drawing.Size(139, 20)
        Me.DateFilterCheck.TabIndex = 103
        Me.DateFilterCheck.ToolTip = "Somma Quantità Utilizzate"
        '
        'PickerButton
        '
        Me.PickerButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PickerButton.Location = New System.Drawing.Point(97, 138)
        Me.PickerButton.Name = "PickerButton"
        Me.PickerButton.Size = New System.Drawing.Size(302, 27)
        Me.PickerButton.TabIndex = 102
        Me.PickerButton.TabStop = False
        Me.PickerButton.Text = "Indicato Intestazione"
        Me.PickerButton.ToolTip = "In base al Tag presente in Indicato, appare quest'ultimo oppure il " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Cliente Finale associato al preventivo."
        '
        'ComboLabel
        '
        Me.ComboLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ComboLabel.Location = New System.Drawing.Point(97, 86)
        Me.ComboLabel.Name = "ComboLabel"
        Me.ComboLabel.Size = New System.Drawing.Size(115, 13)
        Me.ComboLabel.TabIndex = 97
        Me.ComboLabel.Text = "Stato ordini produzione"
        '
        'StatusCheckedComboBox
        '
        Me.StatusCheckedComboBox.Location = New System.Drawing.Point(97, 104)
        Me.StatusCheckedComboBox.Name = "StatusCheckedComboBox"
        Me.StatusCheckedComboBox.Properties.AllowMultiSelect = True
        Me.StatusCheckedComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusCheckedComboBox.Properties.DropDownRows = 14
        Me.StatusCheckedComboBox.Properties.SelectAllItemCaption = "Seleziona Tutti"
        Me.StatusCheckedComboBox.Size = New System.Drawing.Size(302, 20)
        Me.StatusCheckedComboBox.TabIndex = 95
        '
        'SelectButton
        '
        Me.SelectButton.Location = New System.Drawing.Point(97, 38)
        Me.SelectButton.Name = "SelectButton"
        Me.SelectButton.Size = New System.Drawing.Size(84, 22)
        Me.SelectButton.TabIndex = 94
        Me.SelectButton.Text = "Ultimo Anno"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Data"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Data"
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
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(14, 306)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(113, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Visualizza"
        '
        'TextFilterGroup
        '
        Me.TextFilterGroup.Controls.Add(Me.TextFilterLabel)
        Me.TextFilterGroup.Controls.Add(Me.TextFilterEdit)
        Me.TextFilterGroup.Controls.Add(Me.TextFilterBrowseButton)
        Me.TextFilterGroup.Location = New System.Drawing.Point(14, 230)
        Me.TextFilterGroup.Name = "TextFilterGroup"
        Me.TextFilterGroup.Size = New System.Drawing.Size(414, 70)
        Me.TextFilterGroup.TabIndex = 13
        Me.TextFilterGroup.Text = "Titolo Report"
        '
        'TextFilterLabel
        '
        Me.TextFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.TextFilterLabel.Location = New System.Drawing.Point(15, 25)
        Me.TextFilterLabel.Name = "TextFilterLabel"
        Me.TextFilterLabel.Size = New System.Drawing.Size(124, 13)
        Me.TextFilterLabel.TabIndex = 269
        Me.TextFilterLabel.Text = "Testo da Riportare"
        '
        'TextFilterEdit
        '
        Me.TextFilterEdit.Location = New System.Drawing.Point(15, 44)
        Me.TextFilterEdit.Name = "TextFilterEdit"
        Me.TextFilterEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.TextFilterEdit.Size = New System.Drawing.Size(361, 20)
        Me.TextFilterEdit.TabIndex = 267
        '
        'TextFilterBrowseButton
        '
        Me.TextFilterBrowseButton.Location = New System.Drawing.Point(376, 44)
        Me.TextFilterBrowseButton.Name = "TextFilterBrowseButton"
        Me.TextFilterBrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.TextFilterBrowseButton.TabIndex = 268
        Me.TextFilterBrowseButton.Text = "X"
        '
        'ReportParameterForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 344)
        Me.Controls.Add(Me.TextFilterGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("agk.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportParameterForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Riepilogo Ordini Produzione tra due date"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.DateFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusCheckedComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextFilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TextFilterGroup.ResumeLayout(False)
        Me.TextFilterGroup.PerformLayout()
        CType(Me.TextFilterEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ComboLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents StatusCheckedComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SelectButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As Label
    Friend WithEvents StartDateLabel As Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents TextFilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents TextFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TextFilterEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TextFilterBrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PickerButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DateFilterCheck As DevExpress.XtraEditors.CheckEdit
End Class
