<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExportForm2
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.dateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.columnSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.endDateLabel = New System.Windows.Forms.Label()
        Me.startDateLabel = New System.Windows.Forms.Label()
        Me.endDate = New DevExpress.XtraEditors.DateEdit()
        Me.startDate = New DevExpress.XtraEditors.DateEdit()
        Me.exportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.outputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.browseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.filePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.filePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.previewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.progressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.progressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.progressLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.columnSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.endDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.endDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.startDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.startDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.outputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.outputGroup.SuspendLayout()
        CType(Me.filePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.progressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.progressGroup.SuspendLayout()
        CType(Me.progressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.dateLabel)
        Me.GroupControl1.Controls.Add(Me.columnSelector)
        Me.GroupControl1.Controls.Add(Me.endDateLabel)
        Me.GroupControl1.Controls.Add(Me.startDateLabel)
        Me.GroupControl1.Controls.Add(Me.endDate)
        Me.GroupControl1.Controls.Add(Me.startDate)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(337, 111)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "Selection"
        '
        'dateLabel
        '
        Me.dateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.dateLabel.Location = New System.Drawing.Point(14, 58)
        Me.dateLabel.Name = "dateLabel"
        Me.dateLabel.Size = New System.Drawing.Size(102, 13)
        Me.dateLabel.TabIndex = 99
        Me.dateLabel.Text = "Status des commandes"
        '
        'columnSelector
        '
        Me.columnSelector.Location = New System.Drawing.Point(14, 76)
        Me.columnSelector.Name = "columnSelector"
        Me.columnSelector.Properties.AllowMultiSelect = True
        Me.columnSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.columnSelector.Properties.DropDownRows = 9
        Me.columnSelector.Properties.SelectAllItemCaption = "Tout sélectionner"
        Me.columnSelector.Size = New System.Drawing.Size(302, 20)
        Me.columnSelector.TabIndex = 98
        '
        'endDateLabel
        '
        Me.endDateLabel.AutoSize = True
        Me.endDateLabel.Location = New System.Drawing.Point(199, 53)
        Me.endDateLabel.Name = "endDateLabel"
        Me.endDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.endDateLabel.TabIndex = 97
        Me.endDateLabel.Text = "Au ::"
        '
        'startDateLabel
        '
        Me.startDateLabel.AutoSize = True
        Me.startDateLabel.Location = New System.Drawing.Point(199, 27)
        Me.startDateLabel.Name = "startDateLabel"
        Me.startDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.startDateLabel.TabIndex = 94
        Me.startDateLabel.Text = "Du ::"
        '
        'endDate
        '
        Me.endDate.EditValue = Nothing
        Me.endDate.Location = New System.Drawing.Point(231, 50)
        Me.endDate.Name = "endDate"
        Me.endDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.endDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.endDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.endDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.endDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.endDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.endDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.endDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.endDate.Properties.ShowWeekNumbers = True
        Me.endDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.endDate.Size = New System.Drawing.Size(85, 20)
        Me.endDate.TabIndex = 96
        Me.endDate.TabStop = False
        '
        'startDate
        '
        Me.startDate.EditValue = Nothing
        Me.startDate.Location = New System.Drawing.Point(231, 24)
        Me.startDate.Name = "startDate"
        Me.startDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.startDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.startDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.startDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.startDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.startDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.startDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.startDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.startDate.Properties.ShowWeekNumbers = True
        Me.startDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.startDate.Size = New System.Drawing.Size(85, 20)
        Me.startDate.TabIndex = 95
        Me.startDate.TabStop = False
        '
        'exportButton
        '
        Me.exportButton.Image = ImageResources.LoadBitmap094()
        Me.exportButton.Location = New System.Drawing.Point(269, 243)
        Me.exportButton.Name = "exportButton"
        Me.exportButton.Size = New System.Drawing.Size(145, 31)
        Me.exportButton.TabIndex = 525
        Me.exportButton.Text = "Visualiser l'export"
        '
        'outputGroup
        '
        Me.outputGroup.Controls.Add(Me.browseButton)
        Me.outputGroup.Controls.Add(Me.filePathEdit)
        Me.outputGroup.Controls.Add(Me.filePathLabel)
        Me.outputGroup.Location = New System.Drawing.Point(12, 158)
        Me.outputGroup.Name = "outputGroup"
        Me.outputGroup.Size = New System.Drawing.Size(402, 75)
        Me.outputGroup.TabIndex = 526
        Me.outputGroup.Text = "Sauvegarde"
        '
        'browseButton
        '
        Me.browseButton.Location = New System.Drawing.Point(354, 47)
        Me.browseButton.Name = "browseButton"
        Me.browseButton.Size = New System.Drawing.Size(22, 20)
        Me.browseButton.TabIndex = 137
        Me.browseButton.Text = "..."
        Me.browseButton.ToolTip = "Choisir le répertoire de sauvegarde"
        '
        'filePathEdit
        '
        Me.filePathEdit.Location = New System.Drawing.Point(14, 47)
        Me.filePathEdit.Name = "filePathEdit"
        Me.filePathEdit.Size = New System.Drawing.Size(340, 20)
        Me.filePathEdit.TabIndex = 136
        '
        'filePathLabel
        '
        Me.filePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.filePathLabel.Location = New System.Drawing.Point(14, 28)
        Me.filePathLabel.Name = "filePathLabel"
        Me.filePathLabel.Size = New System.Drawing.Size(85, 13)
        Me.filePathLabel.TabIndex = 135
        Me.filePathLabel.Text = "Dossier parent ::"
        '
        'previewButton
        '
        Me.previewButton.Image = ImageResources.GetBitmap090()
        Me.previewButton.Location = New System.Drawing.Point(12, 243)
        Me.previewButton.Name = "previewButton"
        Me.previewButton.Size = New System.Drawing.Size(101, 31)
        Me.previewButton.TabIndex = 527
        Me.previewButton.Text = "Exporter"
        '
        'progressGroup
        '
        Me.progressGroup.Controls.Add(Me.progressLabel)
        Me.progressGroup.Controls.Add(Me.progressBar)
        Me.progressGroup.Location = New System.Drawing.Point(12, 280)
        Me.progressGroup.Name = "progressGroup"
        Me.progressGroup.Size = New System.Drawing.Size(402, 74)
        Me.progressGroup.TabIndex = 528
        Me.progressGroup.Text = "PROGRESSION ::"
        '
        'progressBar
        '
        Me.progressBar.Location = New System.Drawing.Point(5, 46)
        Me.progressBar.Name = "progressBar"
        Me.progressBar.Properties.ShowTitle = True
        Me.progressBar.Properties.Step = 1
        Me.progressBar.Size = New System.Drawing.Size(392, 25)
        Me.progressBar.TabIndex = 115
        '
        'progressLabel
        '
        Me.progressLabel.Location = New System.Drawing.Point(178, 24)
        Me.progressLabel.Name = "progressLabel"
        Me.progressLabel.Size = New System.Drawing.Size(36, 13)
        Me.progressLabel.TabIndex = 117
        Me.progressLabel.Text = "999999"
        '
        'ExportForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 357)
        Me.Controls.Add(Me.progressGroup)
        Me.Controls.Add(Me.previewButton)
        Me.Controls.Add(Me.outputGroup)
        Me.Controls.Add(Me.exportButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.Name = "ExportForm2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Export"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.columnSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.endDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.endDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.startDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.startDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.outputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.outputGroup.ResumeLayout(False)
        Me.outputGroup.PerformLayout()
        CType(Me.filePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.progressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.progressGroup.ResumeLayout(False)
        Me.progressGroup.PerformLayout()
        CType(Me.progressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents endDateLabel As System.Windows.Forms.Label
    Friend WithEvents startDateLabel As System.Windows.Forms.Label
    Friend WithEvents endDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents startDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents columnSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents exportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents outputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents browseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents filePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents filePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents previewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents progressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents progressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents progressLabel As DevExpress.XtraEditors.LabelControl
End Class
