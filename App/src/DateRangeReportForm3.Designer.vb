<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeReportForm3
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
        Dim super_tool_tip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip
        Dim tool_tip_title_item1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem
        Dim tool_tip_item1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeReportForm3))
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl
        Me.DetailCheck = New DevExpress.XtraEditors.CheckEdit
        Me.CaptionLabel = New DevExpress.XtraEditors.LabelControl
        Me.CheckedItemsEdit = New DevExpress.XtraEditors.CheckedComboBoxEdit
        Me.ReloadButton = New DevExpress.XtraEditors.SimpleButton
        Me.EndDateLabel = New System.Windows.Forms.Label
        Me.StartDateLabel = New System.Windows.Forms.Label
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton
        Me.CompanyGroup = New DevExpress.XtraEditors.GroupControl
        Me.CompanyLabel = New DevExpress.XtraEditors.LabelControl
        Me.CompanyNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.ClearCompanyButton = New DevExpress.XtraEditors.SimpleButton
        Me.DetailReportButton = New DevExpress.XtraEditors.SimpleButton
        Me.BranchLabel = New DevExpress.XtraEditors.LabelControl
        Me.BranchNameEdit = New DevExpress.XtraEditors.TextEdit
        Me.ClearBranchButton = New DevExpress.XtraEditors.SimpleButton
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.DetailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CheckedItemsEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CompanyGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CompanyGroup.SuspendLayout()
        CType(Me.CompanyNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BranchNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.DetailCheck)
        Me.FilterGroup.Controls.Add(Me.CaptionLabel)
        Me.FilterGroup.Controls.Add(Me.CheckedItemsEdit)
        Me.FilterGroup.Controls.Add(Me.ReloadButton)
        Me.FilterGroup.Controls.Add(Me.EndDateLabel)
        Me.FilterGroup.Controls.Add(Me.StartDateLabel)
        Me.FilterGroup.Controls.Add(Me.EndDateEdit)
        Me.FilterGroup.Controls.Add(Me.StartDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(416, 137)
        Me.FilterGroup.TabIndex = 1
        Me.FilterGroup.Text = "Parametros"
        '
        'DetailCheck
        '
        Me.DetailCheck.Location = New System.Drawing.Point(97, 66)
        Me.DetailCheck.Name = "DetailCheck"
        Me.DetailCheck.Properties.Caption = "Mostrar"
        Me.DetailCheck.Size = New System.Drawing.Size(81, 20)
        tool_tip_title_item1.Text = "Detallado"
        tool_tip_item1.Text = "o"
        super_tool_tip1.Items.Add(tool_tip_title_item1)
        super_tool_tip1.Items.Add(tool_tip_item1)
        Me.DetailCheck.SuperTip = super_tool_tip1
        Me.DetailCheck.TabIndex = 98
        '
        'CaptionLabel
        '
        Me.CaptionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CaptionLabel.Location = New System.Drawing.Point(97, 86)
        Me.CaptionLabel.Name = "CaptionLabel"
        Me.CaptionLabel.Size = New System.Drawing.Size(115, 13)
        Me.CaptionLabel.TabIndex = 97
        Me.CaptionLabel.Text = "Ventas realizadas el: "
        '
        'CheckedItemsEdit
        '
        Me.CheckedItemsEdit.Location = New System.Drawing.Point(97, 104)
        Me.CheckedItemsEdit.Name = "CheckedItemsEdit"
        Me.CheckedItemsEdit.Properties.AllowMultiSelect = True
        Me.CheckedItemsEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CheckedItemsEdit.Properties.DropDownRows = 14
        Me.CheckedItemsEdit.Properties.SelectAllItemCaption = "Seleccionar todo"
        Me.CheckedItemsEdit.Size = New System.Drawing.Size(302, 20)
        Me.CheckedItemsEdit.TabIndex = 95
        '
        'ReloadButton
        '
        Me.ReloadButton.Location = New System.Drawing.Point(97, 38)
        Me.ReloadButton.Name = "ReloadButton"
        Me.ReloadButton.Size = New System.Drawing.Size(84, 22)
        Me.ReloadButton.TabIndex = 94
        Me.ReloadButton.Text = "Buscar Todo"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "EndDateLabel"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "hasta"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "StartDateLabel"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "de : "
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
        'ReportButton
        '
        Me.ReportButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.ReportButton.Location = New System.Drawing.Point(12, 281)
        Me.ReportButton.Name = "ReportButton"
        Me.ReportButton.Size = New System.Drawing.Size(122, 31)
        Me.ReportButton.TabIndex = 2
        Me.ReportButton.Text = "Vista Previa"
        '
        'CompanyGroup
        '
        Me.CompanyGroup.Controls.Add(Me.BranchLabel)
        Me.CompanyGroup.Controls.Add(Me.BranchNameEdit)
        Me.CompanyGroup.Controls.Add(Me.ClearBranchButton)
        Me.CompanyGroup.Controls.Add(Me.CompanyLabel)
        Me.CompanyGroup.Controls.Add(Me.CompanyNameEdit)
        Me.CompanyGroup.Controls.Add(Me.ClearCompanyButton)
        Me.CompanyGroup.Location = New System.Drawing.Point(12, 155)
        Me.CompanyGroup.Name = "CompanyGroup"
        Me.CompanyGroup.Size = New System.Drawing.Size(414, 120)
        Me.CompanyGroup.TabIndex = 13
        Me.CompanyGroup.Text = "Destinatarios"
        '
        'CompanyLabel
        '
        Me.CompanyLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CompanyLabel.Location = New System.Drawing.Point(15, 25)
        Me.CompanyLabel.Name = "CompanyLabel"
        Me.CompanyLabel.Size = New System.Drawing.Size(124, 13)
        Me.CompanyLabel.TabIndex = 269
        Me.CompanyLabel.Text = "Numero Celular central"
        '
        'CompanyNameEdit
        '
        Me.CompanyNameEdit.Location = New System.Drawing.Point(15, 44)
        Me.CompanyNameEdit.Name = "CompanyNameEdit"
        Me.CompanyNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.CompanyNameEdit.Size = New System.Drawing.Size(361, 20)
        Me.CompanyNameEdit.TabIndex = 267
        '
        'ClearCompanyButton
        '
        Me.ClearCompanyButton.Location = New System.Drawing.Point(376, 44)
        Me.ClearCompanyButton.Name = "ClearCompanyButton"
        Me.ClearCompanyButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearCompanyButton.TabIndex = 268
        Me.ClearCompanyButton.Text = "..."
        '
        'DetailReportButton
        '
        Me.DetailReportButton.ImageOptions.Image = ImageResources.LoadBitmap049()
        Me.DetailReportButton.Location = New System.Drawing.Point(140, 281)
        Me.DetailReportButton.Name = "DetailReportButton"
        Me.DetailReportButton.Size = New System.Drawing.Size(159, 31)
        Me.DetailReportButton.TabIndex = 14
        Me.DetailReportButton.Text = "Enviar a mi correo"
        '
        'BranchLabel
        '
        Me.BranchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BranchLabel.Location = New System.Drawing.Point(15, 66)
        Me.BranchLabel.Name = "BranchLabel"
        Me.BranchLabel.Size = New System.Drawing.Size(171, 13)
        Me.BranchLabel.TabIndex = 272
        Me.BranchLabel.Text = "Correo electronico del contador"
        '
        'BranchNameEdit
        '
        Me.BranchNameEdit.Location = New System.Drawing.Point(15, 85)
        Me.BranchNameEdit.Name = "BranchNameEdit"
        Me.BranchNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.BranchNameEdit.Size = New System.Drawing.Size(361, 20)
        Me.BranchNameEdit.TabIndex = 270
        '
        'ClearBranchButton
        '
        Me.ClearBranchButton.Location = New System.Drawing.Point(376, 85)
        Me.ClearBranchButton.Name = "ClearBranchButton"
        Me.ClearBranchButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearBranchButton.TabIndex = 271
        Me.ClearBranchButton.Text = "..."
        '
        'DateRangeReportForm3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 320)
        Me.Controls.Add(Me.DetailReportButton)
        Me.Controls.Add(Me.CompanyGroup)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.IconOptions.Icon = CType(resources.GetObject("DateRangeReportForm3.IconOptions.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeReportForm3"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resumen de ventas"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.DetailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CheckedItemsEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CompanyGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CompanyGroup.ResumeLayout(False)
        Me.CompanyGroup.PerformLayout()
        CType(Me.CompanyNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BranchNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CaptionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CheckedItemsEdit As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ReloadButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CompanyGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents CompanyLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompanyNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearCompanyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents BranchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BranchNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearBranchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DetailReportButton As DevExpress.XtraEditors.SimpleButton
End Class
