<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportFilterForm22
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm22))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.NoticeButton = New DevExpress.XtraEditors.SimpleButton()
        Me.IncludeAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SettingsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.DepartmentCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.DepartmentList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RegionList = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondDateLabel = New System.Windows.Forms.Label()
        Me.FirstDateLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.MailButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FilterGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ThirdFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ThirdFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ThirdFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SecondFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SecondFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SecondFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.FirstFilterCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.FirstFilterCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.FirstFilterLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathGroup = New DevExpress.XtraEditors.GroupControl()
        Me.PathLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PathEdit = New DevExpress.XtraEditors.TextEdit()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DepartmentList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionList.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PathGroup.SuspendLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.NoticeButton)
        Me.MainGroup.Controls.Add(Me.IncludeAllCheck)
        Me.MainGroup.Controls.Add(Me.SettingsButton)
        Me.MainGroup.Controls.Add(Me.DepartmentCountLabel)
        Me.MainGroup.Controls.Add(Me.RegionCountLabel)
        Me.MainGroup.Controls.Add(Me.DepartmentList)
        Me.MainGroup.Controls.Add(Me.RegionList)
        Me.MainGroup.Controls.Add(Me.ResetButton)
        Me.MainGroup.Controls.Add(Me.SecondDateLabel)
        Me.MainGroup.Controls.Add(Me.FirstDateLabel)
        Me.MainGroup.Controls.Add(Me.EndDateEdit)
        Me.MainGroup.Controls.Add(Me.StartDateEdit)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(447, 266)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "Filter"
        '
        'NoticeButton
        '
        Me.NoticeButton.Image = ImageResources.GetBitmap81()
        Me.NoticeButton.Location = New System.Drawing.Point(305, 222)
        Me.NoticeButton.Name = "NoticeButton"
        Me.NoticeButton.Size = New System.Drawing.Size(94, 32)
        Me.NoticeButton.TabIndex = 102
        Me.NoticeButton.TabStop = False
        Me.NoticeButton.Text = " Show"
        Me.NoticeButton.ToolTip = "Grafik"
        '
        'IncludeAllCheck
        '
        Me.IncludeAllCheck.EditValue = True
        Me.IncludeAllCheck.Location = New System.Drawing.Point(95, 227)
        Me.IncludeAllCheck.Name = "IncludeAllCheck"
        Me.IncludeAllCheck.Properties.Caption = ". Tanggal"
        Me.IncludeAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.IncludeAllCheck.TabIndex = 101
        Me.IncludeAllCheck.ToolTip = "Aktifkan tanggal dalam filter"
        '
        'SettingsButton
        '
        Me.SettingsButton.Image = ImageResources.GetBitmap42()
        Me.SettingsButton.Location = New System.Drawing.Point(97, 106)
        Me.SettingsButton.Name = "SettingsButton"
        Me.SettingsButton.Size = New System.Drawing.Size(302, 24)
        Me.SettingsButton.TabIndex = 99
        Me.SettingsButton.TabStop = False
        Me.SettingsButton.Text = "Cetak Laporan"
        Me.SettingsButton.ToolTip = "Buka menu cetak laporan"
        '
        'DepartmentCountLabel
        '
        Me.DepartmentCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.DepartmentCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.DepartmentCountLabel.Name = "DepartmentCountLabel"
        Me.DepartmentCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.DepartmentCountLabel.TabIndex = 98
        Me.DepartmentCountLabel.Text = "Jumlah Karyawan:"
        '
        'RegionCountLabel
        '
        Me.RegionCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.RegionCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.RegionCountLabel.Name = "RegionCountLabel"
        Me.RegionCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.RegionCountLabel.TabIndex = 97
        Me.RegionCountLabel.Text = "Jumlah Karyawan Aktif:"
        '
        'DepartmentList
        '
        Me.DepartmentList.Location = New System.Drawing.Point(97, 196)
        Me.DepartmentList.Name = "DepartmentList"
        Me.DepartmentList.Properties.AllowMultiSelect = True
        Me.DepartmentList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DepartmentList.Properties.DropDownRows = 9
        Me.DepartmentList.Properties.SelectAllItemCaption = "Semua Div"
        Me.DepartmentList.Size = New System.Drawing.Size(302, 20)
        Me.DepartmentList.TabIndex = 96
        '
        'RegionList
        '
        Me.RegionList.Location = New System.Drawing.Point(97, 154)
        Me.RegionList.Name = "RegionList"
        Me.RegionList.Properties.AllowMultiSelect = True
        Me.RegionList.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionList.Properties.DropDownRows = 9
        Me.RegionList.Properties.SelectAllItemCaption = "Semua Div"
        Me.RegionList.Size = New System.Drawing.Size(302, 20)
        Me.RegionList.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Refresh"
        '
        'SecondDateLabel
        '
        Me.SecondDateLabel.AutoSize = True
        Me.SecondDateLabel.Location = New System.Drawing.Point(282, 64)
        Me.SecondDateLabel.Name = "SecondDateLabel"
        Me.SecondDateLabel.Size = New System.Drawing.Size(28, 13)
        Me.SecondDateLabel.TabIndex = 93
        Me.SecondDateLabel.Text = "Date"
        '
        'FirstDateLabel
        '
        Me.FirstDateLabel.AutoSize = True
        Me.FirstDateLabel.Location = New System.Drawing.Point(282, 38)
        Me.FirstDateLabel.Name = "FirstDateLabel"
        Me.FirstDateLabel.Size = New System.Drawing.Size(26, 13)
        Me.FirstDateLabel.TabIndex = 90
        Me.FirstDateLabel.Text = "Date"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dddd, dd MMMM yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dddd, dd MMMM yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dddd, dd MMMM yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dddd, dd MMMM yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dddd, dd MMMM yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dddd, dd MMMM yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        Me.StartDateEdit.TabStop = False
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Export"
        '
        'MailButton
        '
        Me.MailButton.Image = ImageResources.GetBitmap090()
        Me.MailButton.Location = New System.Drawing.Point(12, 448)
        Me.MailButton.Name = "MailButton"
        Me.MailButton.Size = New System.Drawing.Size(101, 31)
        Me.MailButton.TabIndex = 2
        Me.MailButton.Text = "Batal"
        '
        'FilterGroup
        '
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCheck)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterCombo)
        Me.FilterGroup.Controls.Add(Me.ThirdFilterLabel)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCheck)
        Me.FilterGroup.Controls.Add(Me.SecondFilterCombo)
        Me.FilterGroup.Controls.Add(Me.SecondFilterLabel)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCheck)
        Me.FilterGroup.Controls.Add(Me.FirstFilterCombo)
        Me.FilterGroup.Controls.Add(Me.FirstFilterLabel)
        Me.FilterGroup.Location = New System.Drawing.Point(12, 284)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Order Berdasarkan"
        '
        'ThirdFilterCheck
        '
        Me.ThirdFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFilterCheck.Name = "ThirdFilterCheck"
        Me.ThirdFilterCheck.Properties.Caption = "Asending"
        Me.ThirdFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFilterCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = "ThirdFilterCombo"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {"Kosong", "Nomor Induk", "Nama", "Divisi", "Devisi", "Status"})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "ThirdFilterLabel"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = "Urutan keI"
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterCheck.Name = "SecondFilterCheck"
        Me.SecondFilterCheck.Properties.Caption = "Asending"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"Kosong", "Nomor Induk", "Nama", "Divisi", "Devisi", "Status"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "Urutan keI"
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = "FirstFilterCheck"
        Me.FirstFilterCheck.Properties.Caption = "Asending"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = "FirstFilterCombo"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {"Kosong", "Nomor Induk", "Nama", "Divisi", "Devisi", "Status"})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "FirstFilterLabel"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "Urutan keI"
        '
        'PathGroup
        '
        Me.PathGroup.Controls.Add(Me.PathLabel)
        Me.PathGroup.Controls.Add(Me.PathEdit)
        Me.PathGroup.Controls.Add(Me.BrowseButton)
        Me.PathGroup.Location = New System.Drawing.Point(119, 410)
        Me.PathGroup.Name = "PathGroup"
        Me.PathGroup.Size = New System.Drawing.Size(340, 70)
        Me.PathGroup.TabIndex = 12
        Me.PathGroup.Text = "LogoPath"
        '
        'PathLabel
        '
        Me.PathLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.PathLabel.Location = New System.Drawing.Point(15, 25)
        Me.PathLabel.Name = "PathLabel"
        Me.PathLabel.Size = New System.Drawing.Size(124, 13)
        Me.PathLabel.TabIndex = 269
        Me.PathLabel.Text = "Ambil Logo Perusahaan"
        '
        'PathEdit
        '
        Me.PathEdit.Location = New System.Drawing.Point(15, 44)
        Me.PathEdit.Name = "PathEdit"
        Me.PathEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.PathEdit.Size = New System.Drawing.Size(292, 20)
        Me.PathEdit.TabIndex = 267
        '
        'BrowseButton
        '
        Me.BrowseButton.Location = New System.Drawing.Point(307, 44)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(23, 19)
        Me.BrowseButton.TabIndex = 268
        Me.BrowseButton.Text = "..."
        '
        'ReportFilterForm22
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.PathGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.MailButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm22"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter Karyawan"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.IncludeAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DepartmentList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionList.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PathGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PathGroup.ResumeLayout(False)
        Me.PathGroup.PerformLayout()
        CType(Me.PathEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MailButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FilterGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SecondFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SecondFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SecondFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents FirstFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents FirstFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents FirstFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ThirdFilterCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ThirdFilterCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ThirdFilterLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SecondDateLabel As System.Windows.Forms.Label
    Friend WithEvents FirstDateLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents DepartmentList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionList As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents DepartmentCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SettingsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents IncludeAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents PathGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PathLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PathEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents NoticeButton As DevExpress.XtraEditors.SimpleButton
End Class
