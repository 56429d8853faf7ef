<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm))
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PagesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetStartButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FolderGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FolderLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FolderEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FolderGroup.SuspendLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.PagesButton)
        Me.ParametersGroup.Controls.Add(Me.CategoryLabel)
        Me.ParametersGroup.Controls.Add(Me.CategoryList)
        Me.ParametersGroup.Controls.Add(Me.ResetStartButton)
        Me.ParametersGroup.Controls.Add(Me.EndDateLabel)
        Me.ParametersGroup.Controls.Add(Me.StartDateLabel)
        Me.ParametersGroup.Controls.Add(Me.EndDateEdit)
        Me.ParametersGroup.Controls.Add(Me.StartDateEdit)
        Me.ParametersGroup.Location = New System.Drawing.Point(12, 12)
        Me.ParametersGroup.Name = "ParametersGroup"
        Me.ParametersGroup.Size = New System.Drawing.Size(416, 174)
        Me.ParametersGroup.TabIndex = 1
        Me.ParametersGroup.Text = "Impressione"
        '
        'PagesButton
        '
        Me.PagesButton.ImageOptions.Image = ImageResources.GetBitmap42()
        Me.PagesButton.Location = New System.Drawing.Point(97, 138)
        Me.PagesButton.Name = "PagesButton"
        Me.PagesButton.Size = New System.Drawing.Size(302, 27)
        Me.PagesButton.TabIndex = 102
        Me.PagesButton.TabStop = False
        Me.PagesButton.Text = "Esporta Excel-Pdf-Cedolini"
        Me.PagesButton.ToolTip = "Esportazione verso PDF-XLS-TXT-HTML dei cedolini"
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CategoryLabel.Location = New System.Drawing.Point(97, 86)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(115, 13)
        Me.CategoryLabel.TabIndex = 97
        Me.CategoryLabel.Text = "Visualizza prospetto su..."
        '
        'CategoryList
        '
        Me.CategoryList.Location = New System.Drawing.Point(97, 104)
        Me.CategoryList.Name = "CategoryList"
        Me.CategoryList.Properties.AllowMultiSelect = True
        Me.CategoryList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryList.Properties.DropDownRows = 14
        Me.CategoryList.Properties.SelectAllItemCaption = "(Seleziona tutto)"
        Me.CategoryList.Size = New System.Drawing.Size(302, 20)
        Me.CategoryList.TabIndex = 95
        '
        'ResetStartButton
        '
        Me.ResetStartButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetStartButton.Name = "ResetStartButton"
        Me.ResetStartButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetStartButton.TabIndex = 94
        Me.ResetStartButton.Text = "Data oggi"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Dal"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "Al..."
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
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
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 268)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(113, 31)
        Me.PreviewButton.TabIndex = 2
        Me.PreviewButton.Text = "Calcola"
        '
        'FolderGroup
        '
        Me.FolderGroup.Controls.Add(Me.FolderLabel)
        Me.FolderGroup.Controls.Add(Me.FolderEdit)
        Me.FolderGroup.Controls.Add(Me.BrowseButton)
        Me.FolderGroup.Location = New System.Drawing.Point(12, 192)
        Me.FolderGroup.Name = "FolderGroup"
        Me.FolderGroup.Size = New System.Drawing.Size(414, 70)
        Me.FolderGroup.TabIndex = 13
        Me.FolderGroup.Text = "SettingRegistro"
        '
        'FolderLabel
        '
        Me.FolderLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FolderLabel.Location = New System.Drawing.Point(15, 25)
        Me.FolderLabel.Name = "FolderLabel"
        Me.FolderLabel.Size = New System.Drawing.Size(124, 13)
        Me.FolderLabel.TabIndex = 269
        Me.FolderLabel.Text = "Chiave di Sistema dedicata:"
        '
        'FolderEdit
        '
        Me.FolderEdit.Location = New System.Drawing.Point(15, 44)
        Me.FolderEdit.Name = "FolderEdit"
        Me.FolderEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FolderEdit.Size = New System.Drawing.Size(361, 20)
        Me.FolderEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(376, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'DateRangeReportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 304)
        Me.Controls.Add(Me.FolderGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ParametersGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("DateRangeReportForm.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stampa riporto"
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.CategoryList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FolderGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FolderGroup.ResumeLayout(False)
        Me.FolderGroup.PerformLayout()
        CType(Me.FolderEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ResetStartButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As Label
    Friend WithEvents StartDateLabel As Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FolderGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FolderLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FolderEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PagesButton As DevExpress.XtraEditors.SimpleButton
End Class
