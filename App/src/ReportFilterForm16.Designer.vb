<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm16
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm16))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl
        Me.InstructionLabel = New System.Windows.Forms.Label
        Me.SelectorButton = New DevExpress.XtraEditors.SimpleButton
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.EndDate = New DevExpress.XtraEditors.DateEdit
        Me.StartDate = New DevExpress.XtraEditors.DateEdit
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.InstructionLabel)
        Me.FilterGroup.Controls.Add(Me.SelectorButton)
        Me.FilterGroup.Controls.Add(Me.ResetButton)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDate)
        Me.FilterGroup.Controls.Add(Me.StartDate)
        Me.FilterGroup.Location = New System.Drawing.Point(11, 12)
        Me.FilterGroup.Name = "GroupControl1"
        Me.FilterGroup.Size = New System.Drawing.Size(435, 132)
        Me.FilterGroup.TabIndex = 4
        Me.FilterGroup.Text = "A"
        '
        'InstructionLabel
        '
        Me.InstructionLabel.AutoSize = True
        Me.InstructionLabel.Location = New System.Drawing.Point(35, 31)
        Me.InstructionLabel.Name = "Label1"
        Me.InstructionLabel.Size = New System.Drawing.Size(91, 13)
        Me.InstructionLabel.TabIndex = 105
        Me.InstructionLabel.Text = "No. de Planilla con:"
        '
        'SelectorButton
        '
        Me.SelectorButton.Image = ImageResources.GetBitmap42()
        Me.SelectorButton.Location = New System.Drawing.Point(157, 42)
        Me.SelectorButton.Name = "btnfecha1"
        Me.SelectorButton.Size = New System.Drawing.Size(266, 25)
        Me.SelectorButton.TabIndex = 103
        Me.SelectorButton.TabStop = False
        Me.SelectorButton.ToolTip = "Seleccionar Planilla en Aduana"
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(42, 99)
        Me.ResetButton.Name = "lhqx"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Al"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(10, 76)
        Me.EndDateLabel.Name = "Label7"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "Al: "
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(10, 50)
        Me.StartDateLabel.Name = ""
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = ""
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(42, 73)
        Me.EndDate.Name = "DateEdit2"
        Me.EndDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDate.Properties.ShowWeekNumbers = True
        Me.EndDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.EndDate.Size = New System.Drawing.Size(85, 20)
        Me.EndDate.TabIndex = 92
        Me.EndDate.TabStop = False
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(42, 47)
        Me.StartDate.Name = "DateEdit1"
        Me.StartDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.StartDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDate.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDate.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDate.Properties.ShowWeekNumbers = True
        Me.StartDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDate.Size = New System.Drawing.Size(85, 20)
        Me.StartDate.TabIndex = 91
        Me.StartDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap090()
        Me.PreviewButton.Location = New System.Drawing.Point(53, 150)
        Me.PreviewButton.Name = "btnplanilla"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 15
        Me.PreviewButton.Text = "Generar"
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Location = New System.Drawing.Point(333, 150)
        Me.ExportButton.Name = "btnlimpiarb"
        Me.ExportButton.Size = New System.Drawing.Size(101, 31)
        Me.ExportButton.TabIndex = 14
        Me.ExportButton.Text = TranslationModule.Translate("Cancelar")
        '
        'ReportFilterForm16
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(458, 188)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm16"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporte de Liquidación"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelectorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents InstructionLabel As System.Windows.Forms.Label
End Class
