<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm15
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm15))
        Me.SelectionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.FilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FieldsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ColumnsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.RegionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionsCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RefreshButton = New DevExpress.XtraEditors.SimpleButton()
        Me.UnitsLabel = New System.Windows.Forms.Label()
        Me.DateLabel = New System.Windows.Forms.Label()
        Me.StartDate = New DevExpress.XtraEditors.DateEdit()
        Me.EndDate = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SummaryCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SortByCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SortLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FiltersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchText = New DevExpress.XtraEditors.TextEdit()
        Me.SearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        CType(Me.SelectionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SelectionGroup.SuspendLayout()
        CType(Me.FieldsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionsCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SortByCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FiltersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FiltersGroup.SuspendLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SelectionGroup
        '
        Me.SelectionGroup.Controls.Add(Me.FilterLabel)
        Me.SelectionGroup.Controls.Add(Me.FieldsCombo)
        Me.SelectionGroup.Controls.Add(Me.IncludeAllCheck)
        Me.SelectionGroup.Controls.Add(Me.ColumnsButton)
        Me.SelectionGroup.Controls.Add(Me.RegionCountLabel)
        Me.SelectionGroup.Controls.Add(Me.RegionsCombo)
        Me.SelectionGroup.Controls.Add(Me.RefreshButton)
        Me.SelectionGroup.Controls.Add(Me.UnitsLabel)
        Me.SelectionGroup.Controls.Add(Me.DateLabel)
        Me.SelectionGroup.Controls.Add(Me.StartDate)
        Me.SelectionGroup.Controls.Add(Me.EndDate)
        Me.SelectionGroup.Location = New System.Drawing.Point(12, 12)
        Me.SelectionGroup.Name = "GroupControl1"
        Me.SelectionGroup.Size = New System.Drawing.Size(447, 248)
        Me.SelectionGroup.TabIndex = 0
        Me.SelectionGroup.Text = "Chọn Kho và Ngày"
        '
        'FilterLabel
        '
        Me.FilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FilterLabel.Location = New System.Drawing.Point(97, 124)
        Me.FilterLabel.Name = "LabelControl6"
        Me.FilterLabel.Size = New System.Drawing.Size(102, 13)
        Me.FilterLabel.TabIndex = 104
        Me.FilterLabel.Text = "Loại Hóa Đơn Xuất"
        '
        'FieldsCombo
        '
        Me.FieldsCombo.Location = New System.Drawing.Point(97, 142)
        Me.FieldsCombo.Name = "cbb_kho"
        Me.FieldsCombo.Properties.AllowMultiSelect = True
        Me.FieldsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FieldsCombo.Properties.DropDownRows = 12
        Me.FieldsCombo.Properties.SelectAllItemCaption = "(Tất cả)"
        Me.FieldsCombo.Size = New System.Drawing.Size(302, 20)
        Me.FieldsCombo.TabIndex = 103
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 215)
        Me.IncludeAllCheck.Name = "chk_Dieukien_notchanged"
        Me.IncludeAllCheck.Properties.AutoWidth = True
        Me.IncludeAllCheck.Properties.Caption = "Kết thúc khi đã in một lần"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(235, 19)
        Me.IncludeAllCheck.TabIndex = 102
        Me.IncludeAllCheck.ToolTip = "Đặt một phiếu là đã xuất, in 1 lần thì sẽ không hiển thị nữa"
        '
        'ColumnsButton
        '
        Me.ColumnsButton.Image = ImageResources.GetBitmap42()
        Me.ColumnsButton.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.ColumnsButton.Location = New System.Drawing.Point(97, 87)
        Me.ColumnsButton.Name = "LabelControl5"
        Me.ColumnsButton.Size = New System.Drawing.Size(302, 25)
        Me.ColumnsButton.TabIndex = 99
        Me.ColumnsButton.TabStop = False
        Me.ColumnsButton.Text = "Danh mục kho liệt kê trong kỳ"
        '
        'RegionCountLabel
        '
        Me.RegionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RegionCountLabel.Location = New System.Drawing.Point(97, 171)
        Me.RegionCountLabel.Name = "LabelControl_process"
        Me.RegionCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.RegionCountLabel.TabIndex = 97
        Me.RegionCountLabel.Text = CallerVerifier.GetString2(-1144842721)
        '
        'RegionsCombo
        '
        Me.RegionsCombo.Location = New System.Drawing.Point(97, 189)
        Me.RegionsCombo.Name = "chk_Dieukien_level"
        Me.RegionsCombo.Properties.AllowMultiSelect = True
        Me.RegionsCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionsCombo.Properties.DropDownRows = 12
        Me.RegionsCombo.Properties.SelectAllItemCaption = "(Tất cả)"
        Me.RegionsCombo.Size = New System.Drawing.Size(302, 20)
        Me.RegionsCombo.TabIndex = 95
        '
        'RefreshButton
        '
        Me.RefreshButton.Location = New System.Drawing.Point(97, 38)
        Me.RefreshButton.Name = "SimpleButton3"
        Me.RefreshButton.Size = New System.Drawing.Size(84, 22)
        Me.RefreshButton.TabIndex = 94
        Me.RefreshButton.Text = "(00)"
        '
        'UnitsLabel
        '
        Me.UnitsLabel.AutoSize = True
        Me.UnitsLabel.Location = New System.Drawing.Point(282, 64)
        Me.UnitsLabel.Name = "days"
        Me.UnitsLabel.Size = New System.Drawing.Size(28, 13)
        Me.UnitsLabel.TabIndex = 93
        Me.UnitsLabel.Text = "days"
        '
        'DateLabel
        '
        Me.DateLabel.AutoSize = True
        Me.DateLabel.Location = New System.Drawing.Point(282, 38)
        Me.DateLabel.Name = "hours"
        Me.DateLabel.Size = New System.Drawing.Size(26, 13)
        Me.DateLabel.TabIndex = 90
        Me.DateLabel.Text = "hours"
        '
        'StartDate
        '
        Me.StartDate.EditValue = Nothing
        Me.StartDate.Location = New System.Drawing.Point(314, 61)
        Me.StartDate.Name = "todate"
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
        Me.StartDate.TabIndex = 92
        Me.StartDate.TabStop = False
        '
        'EndDate
        '
        Me.EndDate.EditValue = Nothing
        Me.EndDate.Location = New System.Drawing.Point(314, 35)
        Me.EndDate.Name = "fromdate"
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
        Me.EndDate.TabIndex = 91
        Me.EndDate.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 333)
        Me.PreviewButton.Name = "SimpleButton1"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "&Xem"
        '
        'ReportButton
        '
        Me.ReportButton.Image = ImageResources.GetBitmap090()
        Me.ReportButton.Location = New System.Drawing.Point(12, 372)
        Me.ReportButton.Name = "SimpleButton2"
        Me.ReportButton.Size = New System.Drawing.Size(101, 31)
        Me.ReportButton.TabIndex = 2
        Me.ReportButton.Text = "&Xóa nhập"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.SummaryCheck)
        Me.OptionsGroup.Controls.Add(Me.SortByCombo)
        Me.OptionsGroup.Controls.Add(Me.SortLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 266)
        Me.OptionsGroup.Name = "GroupOptions"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 61)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Tùy chọn"
        '
        'SummaryCheck
        '
        Me.SummaryCheck.Location = New System.Drawing.Point(339, 34)
        Me.SummaryCheck.Name = "LabelControl7"
        Me.SummaryCheck.Properties.Caption = "Phút/lần (1000 miliseconds = 1phút)"
        Me.SummaryCheck.Size = New System.Drawing.Size(77, 19)
        Me.SummaryCheck.TabIndex = 99
        '
        'SortByCombo
        '
        Me.SortByCombo.Location = New System.Drawing.Point(97, 33)
        Me.SortByCombo.Name = "timer_interval"
        Me.SortByCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SortByCombo.Properties.DropDownRows = 12
        Me.SortByCombo.Properties.Items.AddRange(New Object() {CallerVerifier.GetString2(-1144246832), CallerVerifier.GetString2(-1144246835), CallerVerifier.GetString2(-1144231946), CallerVerifier.GetString2(-1145008648), CallerVerifier.GetString2(-1145008731), CallerVerifier.GetString2(-1145008800), CallerVerifier.GetString2(-1145008803), CallerVerifier.GetString2(-1145008870), CallerVerifier.GetString2(-1145008399), CallerVerifier.GetString2(-1145008456), CallerVerifier.GetString2(-1145008519)})
        Me.SortByCombo.Size = New System.Drawing.Size(233, 20)
        Me.SortByCombo.TabIndex = 95
        '
        'SortLabel
        '
        Me.SortLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SortLabel.Location = New System.Drawing.Point(13, 36)
        Me.SortLabel.Name = "LabelControl1"
        Me.SortLabel.Size = New System.Drawing.Size(54, 13)
        Me.SortLabel.TabIndex = 96
        Me.SortLabel.Text = "Quét CSDL"
        '
        'FiltersGroup
        '
        Me.FiltersGroup.Controls.Add(Me.SearchLabel)
        Me.FiltersGroup.Controls.Add(Me.SearchText)
        Me.FiltersGroup.Controls.Add(Me.SearchButton)
        Me.FiltersGroup.Location = New System.Drawing.Point(119, 334)
        Me.FiltersGroup.Name = "GroupControl4"
        Me.FiltersGroup.Size = New System.Drawing.Size(340, 70)
        Me.FiltersGroup.TabIndex = 12
        Me.FiltersGroup.Text = "Điều kiện lọc"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = CallerVerifier.GetString2(-1144058806)
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = CallerVerifier.GetString2(-1144149428)
        '
        'SearchText
        '
        Me.SearchText.Location = New System.Drawing.Point(15, 44)
        Me.SearchText.Name = "txt_fieldseach"
        Me.SearchText.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchText.Size = New System.Drawing.Size(292, 20)
        Me.SearchText.TabIndex = 267
        '
        'SearchButton
        '
        Me.SearchButton.Location = New System.Drawing.Point(307, 44)
        Me.SearchButton.Name = "simp_Dieukien_search"
        Me.SearchButton.Size = New System.Drawing.Size(23, 19)
        Me.SearchButton.TabIndex = 268
        Me.SearchButton.Text = "..."
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.ProgressBar)
        Me.ActionGroup.Location = New System.Drawing.Point(12, 410)
        Me.ActionGroup.Name = "GroupControl2"
        Me.ActionGroup.Size = New System.Drawing.Size(447, 68)
        Me.ActionGroup.TabIndex = 139
        Me.ActionGroup.Text = "Tiến trình xuất dữ liệu"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(5, 33)
        Me.ProgressBar.Name = "Process"
        Me.ProgressBar.Properties.ShowTitle = True
        Me.ProgressBar.Properties.Step = 1
        Me.ProgressBar.Size = New System.Drawing.Size(437, 25)
        Me.ProgressBar.TabIndex = 115
        '
        'ReportFilterForm15
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 482)
        Me.Controls.Add(Me.ActionGroup)
        Me.Controls.Add(Me.FiltersGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ReportButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.SelectionGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm15"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Phiếu Xuât Theo Kho và Set Tự Động Hóa"
        CType(Me.SelectionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SelectionGroup.ResumeLayout(False)
        Me.SelectionGroup.PerformLayout()
        CType(Me.FieldsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionsCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.SummaryCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SortByCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FiltersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FiltersGroup.ResumeLayout(False)
        Me.FiltersGroup.PerformLayout()
        CType(Me.SearchText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SelectionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SummaryCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SortByCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SortLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RefreshButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents UnitsLabel As System.Windows.Forms.Label
    Friend WithEvents DateLabel As System.Windows.Forms.Label
    Friend WithEvents StartDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents EndDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents RegionsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ColumnsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FiltersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents SearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents FilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FieldsCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
End Class
