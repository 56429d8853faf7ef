<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeExportForm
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
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ItemSelector = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.FromDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FileGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilePathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.FilePathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProgressGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.ProgressLabel = New DevExpress.XtraEditors.LabelControl()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ItemSelector.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FileGroup.SuspendLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ProgressGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.SelectionLabel)
        Me.FilterGroup.Controls.Add(Me.ItemSelector)
        Me.FilterGroup.Controls.Add(Me.ToLabel)
        Me.FilterGroup.Controls.Add(Me.FromLabel)
        Me.FilterGroup.Controls.Add(Me.ToDateEdit)
        Me.FilterGroup.Controls.Add(Me.FromDateEdit)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 12)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(337, 111)
        Me.FilterGroup.TabIndex = 0
        Me.FilterGroup.Text = "0.Chỉ tiêu chọn lọc:"
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectionLabel.Location = New System.Drawing.Point(14, 58)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(115, 13)
        Me.SelectionLabel.TabIndex = 99
        Me.SelectionLabel.Text = "Mã chứng từ (F4/F5):"
        '
        'ItemSelector
        '
        Me.ItemSelector.Location = New System.Drawing.Point(14, 76)
        Me.ItemSelector.Name = "ItemSelector"
        Me.ItemSelector.Properties.AllowMultiSelect = True
        Me.ItemSelector.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ItemSelector.Properties.DropDownRows = 9
        Me.ItemSelector.Properties.SelectAllItemCaption = "---Tất cả---"
        Me.ItemSelector.Size = New System.Drawing.Size(302, 20)
        Me.ItemSelector.TabIndex = 98
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(199, 53)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 97
        Me.ToLabel.Text = "Đến:"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(199, 27)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 94
        Me.FromLabel.Text = "Từ:"
        '
        'ToDateEdit
        '
        Me.ToDateEdit.EditValue = Nothing
        Me.ToDateEdit.Location = New System.Drawing.Point(231, 50)
        Me.ToDateEdit.Name = "ToDateEdit"
        Me.ToDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.ToDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.ToDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.ToDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDateEdit.Properties.ShowWeekNumbers = True
        Me.ToDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.ToDateEdit.TabIndex = 96
        Me.ToDateEdit.TabStop = False
        '
        'FromDateEdit
        '
        Me.FromDateEdit.EditValue = Nothing
        Me.FromDateEdit.Location = New System.Drawing.Point(231, 24)
        Me.FromDateEdit.Name = "FromDateEdit"
        Me.FromDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.FromDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDateEdit.Properties.ShowWeekNumbers = True
        Me.FromDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.FromDateEdit.TabIndex = 95
        Me.FromDateEdit.TabStop = False
        '
        'ExportButton
        '
        Me.ExportButton.Image = ImageResources.LoadBitmap094()
        Me.ExportButton.Location = New System.Drawing.Point(269, 243)
        Me.ExportButton.Name = "ExportButton"
        Me.ExportButton.Size = New System.Drawing.Size(145, 31)
        Me.ExportButton.TabIndex = 525
        Me.ExportButton.Text = "3.Xuất ra thành file text"
        '
        'FileGroup
        '
        Me.FileGroup.Controls.Add(Me.BrowseButton)
        Me.FileGroup.Controls.Add(Me.FilePathEdit)
        Me.FileGroup.Controls.Add(Me.FilePathLabel)
        Me.FileGroup.Location = New System.Drawing.Point(12, 158)
        Me.FileGroup.Name = "FileGroup"
        Me.FileGroup.Size = New System.Drawing.Size(402, 75)
        Me.FileGroup.TabIndex = 526
        Me.FileGroup.Text = "2.Nơi lưu trữ dữ liệu:"
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(354, 47)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(22, 20)
        Me.BrowseButton.TabIndex = 137
        Me.BrowseButton.Text = "..."
        Me.BrowseButton.ToolTip = "Chọn thư mục"
        '
        'FilePathEdit
        '
        Me.FilePathEdit.Location = New System.Drawing.Point(14, 47)
        Me.FilePathEdit.Name = "FilePathEdit"
        Me.FilePathEdit.Size = New System.Drawing.Size(340, 20)
        Me.FilePathEdit.TabIndex = 136
        '
        'FilePathLabel
        '
        Me.FilePathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FilePathLabel.Location = New System.Drawing.Point(14, 28)
        Me.FilePathLabel.Name = "FilePathLabel"
        Me.FilePathLabel.Size = New System.Drawing.Size(85, 13)
        Me.FilePathLabel.TabIndex = 135
        Me.FilePathLabel.Text = "Đường dẫn thư mục:"
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.GetBitmap090()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 243)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 527
        Me.PreviewButton.Text = "4.View File"
        '
        'ProgressGroup
        '
        Me.ProgressGroup.Controls.Add(Me.ProgressLabel)
        Me.ProgressGroup.Controls.Add(Me.ProgressBar)
        Me.ProgressGroup.Location = New System.Drawing.Point(12, 280)
        Me.ProgressGroup.Name = "ProgressGroup"
        Me.ProgressGroup.Size = New System.Drawing.Size(402, 74)
        Me.ProgressGroup.TabIndex = 528
        Me.ProgressGroup.Text = "Status:"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 44)
        Me.ProgressBar.Name = "ProgressBar"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(392, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ProgressLabel
        '
        Me.ProgressLabel.Location = New System.Drawing.Point(174, 24)
        Me.ProgressLabel.Name = "ProgressLabel"
        Me.ProgressLabel.Size = New System.Drawing.Size(36, 13)
        Me.ProgressLabel.TabIndex = 116
        Me.ProgressLabel.Text = "0 mẫu"
        '
        'DateRangeExportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 359)
        Me.Controls.Add(Me.ProgressGroup)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.FileGroup)
        Me.Controls.Add(Me.ExportButton)
        Me.Controls.Add(Me.FilterGroup)
        Me.MaximizeBox = False
        Me.Name = "DateRangeExportForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Xuất dữ liệu lịch sử Loger xuống MS Access SQL"
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ItemSelector.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FileGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FileGroup.ResumeLayout(False)
        Me.FileGroup.PerformLayout()
        CType(Me.FilePathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProgressGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ProgressGroup.ResumeLayout(False)
        Me.ProgressGroup.PerformLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ItemSelector As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ExportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FileGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilePathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents FilePathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ProgressGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents ProgressLabel As DevExpress.XtraEditors.LabelControl
End Class
