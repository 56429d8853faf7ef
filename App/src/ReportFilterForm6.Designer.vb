<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm6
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm6))
        Me.GroupControl1 = New DevExpress.XtraEditors.GroupControl()
        Me.ItemCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.EndDateLabel = New System.Windows.Forms.Label()
        Me.StartDateLabel = New System.Windows.Forms.Label()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.CountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CategoryCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DetailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ParameterPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.Simp_PrintAll = New DevExpress.XtraEditors.SimpleButton()
        Me.RelationButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DatasetPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupControl1.SuspendLayout()
        CType(Me.ItemCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupControl1
        '
        Me.GroupControl1.Controls.Add(Me.ItemCountLabel)
        Me.GroupControl1.Controls.Add(Me.ItemCombo)
        Me.GroupControl1.Controls.Add(Me.ResetButton)
        Me.GroupControl1.Controls.Add(Me.EndDateLabel)
        Me.GroupControl1.Controls.Add(Me.StartDateLabel)
        Me.GroupControl1.Controls.Add(Me.EndDate)
        Me.GroupControl1.Controls.Add(Me.StartDate)
        Me.GroupControl1.Controls.Add(Me.CountLabel)
        Me.GroupControl1.Controls.Add(Me.CategoryCombo)
        Me.GroupControl1.Location = New System.Drawing.Point(12, 12)
        Me.GroupControl1.Name = "GroupControl1"
        Me.GroupControl1.Size = New System.Drawing.Size(416, 186)
        Me.GroupControl1.TabIndex = 0
        Me.GroupControl1.Text = "اختر فلاتر "
        '
        'ItemCountLabel
        '
        Me.ItemCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ItemCountLabel.Location = New System.Drawing.Point(97, 135)
        Me.ItemCountLabel.Name = "cmbemp"
        Me.ItemCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.ItemCountLabel.TabIndex = 99
        Me.ItemCountLabel.Text = "جميع الموظفين المختارين"
        '
        'ItemCombo
        '
        Me.ItemCombo.Location = New System.Drawing.Point(97, 153)
        Me.ItemCombo.Name = "ستخراج"
        Me.ItemCombo.Properties.AllowMultiSelect = True
        Me.ItemCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemCombo.Properties.DropDownRows = 9
        Me.ItemCombo.Properties.SelectAllItemCaption = "(اختر الكل)"
        Me.ItemCombo.Size = New System.Drawing.Size(302, 20)
        Me.ItemCombo.TabIndex = 98
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "Simp_Refresh"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "عرض"
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSize = True
        Me.EndDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.EndDateLabel.Name = "Label4"
        Me.EndDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.EndDateLabel.TabIndex = 93
        Me.EndDateLabel.Text = "الي :"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSize = True
        Me.StartDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.StartDateLabel.Name = "Label3"
        Me.StartDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.StartDateLabel.TabIndex = 90
        Me.StartDateLabel.Text = "من :"
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(314, 61)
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
        Me.StartDate.Location = New System.Drawing.Point(314, 35)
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
        'CountLabel
        '
        Me.CountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CountLabel.Location = New System.Drawing.Point(97, 94)
        Me.CountLabel.Name = "Label5"
        Me.CountLabel.Size = New System.Drawing.Size(47, 13)
        Me.CountLabel.TabIndex = 79
        Me.CountLabel.Text = "(اختر الكل)"
        '
        'CategoryCombo
        '
        Me.CategoryCombo.Location = New System.Drawing.Point(97, 110)
        Me.CategoryCombo.Name = "workers"
        Me.CategoryCombo.Properties.AllowMultiSelect = True
        Me.CategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryCombo.Properties.DropDownRows = 9
        Me.CategoryCombo.Properties.SelectAllItemCaption = "(اختر الكل)"
        Me.CategoryCombo.Size = New System.Drawing.Size(302, 20)
        Me.CategoryCombo.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.PreviewButton.Location = New System.Drawing.Point(42, 215)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "تقرير"
        '
        'DetailButton
        '
        Me.DetailButton.Image = CType(ImageResources.GetBitmap090(), System.Drawing.Image)
        Me.DetailButton.Location = New System.Drawing.Point(42, 254)
        Me.DetailButton.Name = "Simp_Print1"
        Me.DetailButton.Size = New System.Drawing.Size(101, 31)
        Me.DetailButton.TabIndex = 2
        Me.DetailButton.Text = "طباعة كاملة"
        '
        'ParameterPreviewButton
        '
        Me.ParameterPreviewButton.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.ParameterPreviewButton.Location = New System.Drawing.Point(161, 215)
        Me.ParameterPreviewButton.Name = "Simp_Print"
        Me.ParameterPreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.ParameterPreviewButton.TabIndex = 3
        Me.ParameterPreviewButton.Text = "تصدير الان "
        '
        'Simp_PrintAll
        '
        Me.Simp_PrintAll.Image = CType(ImageResources.GetBitmap090(), System.Drawing.Image)
        Me.Simp_PrintAll.Location = New System.Drawing.Point(161, 255)
        Me.Simp_PrintAll.Name = "Simp_PrintAll"
        Me.Simp_PrintAll.Size = New System.Drawing.Size(101, 31)
        Me.Simp_PrintAll.TabIndex = 4
        Me.Simp_PrintAll.Text = "طباعة كاملة"
        '
        'RelationButton
        '
        Me.RelationButton.Image = CType(ImageResources.GetBitmap090(), System.Drawing.Image)
        Me.RelationButton.Location = New System.Drawing.Point(280, 255)
        Me.RelationButton.Name = "Simp_Print2"
        Me.RelationButton.Size = New System.Drawing.Size(130, 31)
        Me.RelationButton.TabIndex = 6
        Me.RelationButton.Text = "طباعة كاملة"
        '
        'DatasetPreviewButton
        '
        Me.DatasetPreviewButton.Image = CType(ImageResources.LoadBitmap049(), System.Drawing.Image)
        Me.DatasetPreviewButton.Location = New System.Drawing.Point(280, 215)
        Me.DatasetPreviewButton.Name = "Simp_Print3"
        Me.DatasetPreviewButton.Size = New System.Drawing.Size(130, 31)
        Me.DatasetPreviewButton.TabIndex = 5
        Me.DatasetPreviewButton.Text = "تصدير مجمع"
        '
        'ReportFilterForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(449, 293)
        Me.Controls.Add(Me.RelationButton)
        Me.Controls.Add(Me.DatasetPreviewButton)
        Me.Controls.Add(Me.Simp_PrintAll)
        Me.Controls.Add(Me.ParameterPreviewButton)
        Me.Controls.Add(Me.DetailButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.GroupControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "مكافأة واستقطاع المندوب"
        CType(Me.GroupControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupControl1.ResumeLayout(False)
        Me.GroupControl1.PerformLayout()
        CType(Me.ItemCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CategoryCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents DetailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EndDateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ParameterPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ItemCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents Simp_PrintAll As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents RelationButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents DatasetPreviewButton As DevExpress.XtraEditors.SimpleButton
End Class
