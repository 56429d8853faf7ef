<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintOptionsForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintOptionsForm))
        Me.InputGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PageSelectorButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DateRangeGroup = New DevExpress.XtraEditors.GroupControl()
        Me.StartDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.EndDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EndDateLabel = New DevExpress.XtraEditors.LabelControl()
        Me.StartDateEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DateRangeCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ViewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SecondaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondaryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondaryComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PrimaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.PrimaryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.PrimaryComboLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FileLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FileBrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.InputGroup.SuspendLayout()
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DateRangeGroup.SuspendLayout()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateRangeCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrimaryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileGroup.SuspendLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'InputGroup
        '
        Me.InputGroup.Controls.Add(Me.PageSelectorButton)
        Me.InputGroup.Controls.Add(Me.ConfirmButton)
        Me.InputGroup.Controls.Add(Me.DateRangeGroup)
        Me.InputGroup.Controls.Add(Me.DateRangeCheck)
        Me.InputGroup.Location = New System.Drawing.Point(12, 12)
        Me.InputGroup.Name = "GroupControl1"
        Me.InputGroup.Size = New System.Drawing.Size(447, 200)
        Me.InputGroup.TabIndex = 0
        Me.InputGroup.Text = "Ngày chứng từ"
        '
        'PageSelectorButton
        '
        Me.PageSelectorButton.Image = ImageResources.GetBitmap42()
        Me.PageSelectorButton.Location = New System.Drawing.Point(97, 35)
        Me.PageSelectorButton.Name = "LabelControl9"
        Me.PageSelectorButton.Size = New System.Drawing.Size(302, 20)
        Me.PageSelectorButton.TabIndex = 107
        Me.PageSelectorButton.TabStop = False
        Me.PageSelectorButton.ToolTip = "Chọn"
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Location = New System.Drawing.Point(315, 161)
        Me.ConfirmButton.Name = "LabelControl5"
        Me.ConfirmButton.Size = New System.Drawing.Size(84, 22)
        Me.ConfirmButton.TabIndex = 106
        Me.ConfirmButton.Text = "Báo cáo"
        '
        'DateRangeGroup
        '
        Me.DateRangeGroup.Controls.Add(Me.StartDateLabel)
        Me.DateRangeGroup.Controls.Add(Me.EndDateEdit)
        Me.DateRangeGroup.Controls.Add(Me.EndDateLabel)
        Me.DateRangeGroup.Controls.Add(Me.StartDateEdit)
        Me.DateRangeGroup.Location = New System.Drawing.Point(97, 86)
        Me.DateRangeGroup.Name = "GroupControl2"
        Me.DateRangeGroup.Size = New System.Drawing.Size(156, 97)
        Me.DateRangeGroup.TabIndex = 105
        Me.DateRangeGroup.Text = "(Sao chép)"
        '
        'StartDateLabel
        '
        Me.StartDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.StartDateLabel.Location = New System.Drawing.Point(13, 37)
        Me.StartDateLabel.Name = "LabelControl2"
        Me.StartDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.StartDateLabel.TabIndex = 101
        Me.StartDateLabel.Text = "Đến"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.Location = New System.Drawing.Point(49, 59)
        Me.EndDateEdit.Name = "TextEdit2"
        Me.EndDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.EndDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.EndDateEdit.Properties.Mask.EditMask = "d"
        Me.EndDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Size = New System.Drawing.Size(86, 20)
        Me.EndDateEdit.TabIndex = 104
        '
        'EndDateLabel
        '
        Me.EndDateLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.EndDateLabel.Location = New System.Drawing.Point(13, 62)
        Me.EndDateLabel.Name = "LabelControl1"
        Me.EndDateLabel.Size = New System.Drawing.Size(19, 13)
        Me.EndDateLabel.TabIndex = 102
        Me.EndDateLabel.Text = "Từ"
        '
        'StartDateEdit
        '
        Me.StartDateEdit.Location = New System.Drawing.Point(49, 34)
        Me.StartDateEdit.Name = "TextEdit1"
        Me.StartDateEdit.Properties.Appearance.Options.UseTextOptions = True
        Me.StartDateEdit.Properties.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Far
        Me.StartDateEdit.Properties.Mask.EditMask = "d"
        Me.StartDateEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Size = New System.Drawing.Size(86, 20)
        Me.StartDateEdit.TabIndex = 103
        '
        'DateRangeCheck
        '
        Me.DateRangeCheck.Location = New System.Drawing.Point(95, 61)
        Me.DateRangeCheck.Name = "CheckEdit20"
        Me.DateRangeCheck.Properties.Caption = "Đến tại Dư kì"
        Me.DateRangeCheck.Size = New System.Drawing.Size(211, 19)
        Me.DateRangeCheck.TabIndex = 100
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 326)
        Me.PreviewButton.Name = "Button3"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Xuất Excel"
        '
        'ViewButton
        '
        Me.ViewButton.Image = ImageResources.GetBitmap090()
        Me.ViewButton.Location = New System.Drawing.Point(12, 365)
        Me.ViewButton.Name = "Button4"
        Me.ViewButton.Size = New System.Drawing.Size(101, 31)
        Me.ViewButton.TabIndex = 2
        Me.ViewButton.Text = "In báo cáo"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SecondaryCheck)
        Me.OptionsGroup.Controls.Add(Me.SecondaryCombo)
        Me.OptionsGroup.Controls.Add(Me.SecondaryComboLabel)
        Me.OptionsGroup.Controls.Add(Me.PrimaryCheck)
        Me.OptionsGroup.Controls.Add(Me.PrimaryCombo)
        Me.OptionsGroup.Controls.Add(Me.PrimaryComboLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 218)
        Me.OptionsGroup.Name = "GroupControl3"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 93)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Lọc chi tiết(Nguyên giá)"
        '
        'SecondaryCheck
        '
        Me.SecondaryCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondaryCheck.Name = "CheckEdit2"
        Me.SecondaryCheck.Properties.Caption = "Cùng cấp"
        Me.SecondaryCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondaryCheck.TabIndex = 104
        '
        'SecondaryCombo
        '
        Me.SecondaryCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondaryCombo.Name = "ComboBoxEdit5"
        Me.SecondaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondaryCombo.Properties.Items.AddRange(New Object() {"Nguyên giá", "Phụ thuộc đến ngày"})
        Me.SecondaryCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondaryCombo.TabIndex = 100
        '
        'SecondaryComboLabel
        '
        Me.SecondaryComboLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondaryComboLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondaryComboLabel.Name = "LabelControl3"
        Me.SecondaryComboLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondaryComboLabel.TabIndex = 101
        Me.SecondaryComboLabel.Text = "Kết xuất"
        '
        'PrimaryCheck
        '
        Me.PrimaryCheck.Location = New System.Drawing.Point(339, 34)
        Me.PrimaryCheck.Name = "CheckEdit19"
        Me.PrimaryCheck.Properties.Caption = "Cùng cấp"
        Me.PrimaryCheck.Size = New System.Drawing.Size(77, 19)
        Me.PrimaryCheck.TabIndex = 99
        '
        'PrimaryCombo
        '
        Me.PrimaryCombo.Location = New System.Drawing.Point(97, 33)
        Me.PrimaryCombo.Name = "ComboBoxEdit2"
        Me.PrimaryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PrimaryCombo.Properties.Items.AddRange(New Object() {"Loại tài sản", "Nhóm tài sản"})
        Me.PrimaryCombo.Size = New System.Drawing.Size(233, 20)
        Me.PrimaryCombo.TabIndex = 95
        '
        'PrimaryComboLabel
        '
        Me.PrimaryComboLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.PrimaryComboLabel.Location = New System.Drawing.Point(13, 36)
        Me.PrimaryComboLabel.Name = "LabelControl6"
        Me.PrimaryComboLabel.Size = New System.Drawing.Size(54, 13)
        Me.PrimaryComboLabel.TabIndex = 96
        Me.PrimaryComboLabel.Text = "Phân nhóm"
        '
        'FileGroup
        '
        Me.FileGroup.Controls.Add(Me.FileLabel)
        Me.FileGroup.Controls.Add(Me.FilePathEdit)
        Me.FileGroup.Controls.Add(Me.FileBrowseButton)
        Me.FileGroup.Location = New System.Drawing.Point(119, 326)
        Me.FileGroup.Name = "GroupControl4"
        Me.FileGroup.Size = New System.Drawing.Size(340, 70)
        Me.FileGroup.TabIndex = 12
        Me.FileGroup.Text = "Lọc theo mẫu huỷ CCDC"
        '
        'FileLabel
        '
        Me.FileLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FileLabel.Location = New System.Drawing.Point(15, 25)
        Me.FileLabel.Name = "LabelControl4"
        Me.FileLabel.Size = New System.Drawing.Size(124, 13)
        Me.FileLabel.TabIndex = 269
        Me.FileLabel.Text = "Chứng từ mẫu huỷ CCDC"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(15, 44)
        Me.FilePathEdit.Name = "TextEdit3"
        Me.FilePathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.False
        Me.FilePathEdit.Size = New System.Drawing.Size(292, 20)
        Me.FilePathEdit.TabIndex = 267
        '
        'FileBrowseButton
        '
        Me.FileBrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.FileBrowseButton.Name = "SimpleButton1"
        Me.FileBrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.FileBrowseButton.TabIndex = 268
        Me.FileBrowseButton.Text = "..."
        '
        'PrintOptionsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 405)
        Me.Controls.Add(Me.FileGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ViewButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.InputGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "jdumuubn4fg"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Bảng kê khai tăng giảm tài sản (CCDC) (TT200)"
        CType(Me.InputGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.InputGroup.ResumeLayout(False)
        CType(Me.DateRangeGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DateRangeGroup.ResumeLayout(False)
        Me.DateRangeGroup.PerformLayout()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateRangeCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SecondaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrimaryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileGroup.ResumeLayout(False)
        Me.FileGroup.PerformLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents InputGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ViewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondaryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondaryComboLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PrimaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PrimaryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents PrimaryComboLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DateRangeCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents DateRangeGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents StartDateLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ConfirmButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PageSelectorButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents FileLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FileBrowseButton As DevExpress.XtraEditors.SimpleButton
End Class
