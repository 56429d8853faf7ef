<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportOptionsForm6
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportOptionsForm6))
        Me.PageGroup = New DevExpress.XtraEditors.GroupControl()
        Me.BrowseButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SelectionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.PageComboBox = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton3 = New DevExpress.XtraEditors.SimpleButton()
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
        Me.ReportNameGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ReportNameLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ReportNameEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ReportNameButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.PageGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PageGroup.SuspendLayout()
        CType(Me.PageComboBox.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FilterGroup.SuspendLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReportNameGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ReportNameGroup.SuspendLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PageGroup
        '
        Me.PageGroup.Controls.Add(Me.BrowseButton)
        Me.PageGroup.Controls.Add(Me.SelectionLabel)
        Me.PageGroup.Controls.Add(Me.PageComboBox)
        Me.PageGroup.Location = New System.Drawing.Point(12, 12)
        Me.PageGroup.Name = "PageGroup"
        Me.PageGroup.Size = New System.Drawing.Size(447, 70)
        Me.PageGroup.TabIndex = 0
        Me.PageGroup.Text = "Dinas / Distributor"
        '
        'BrowseButton
        '
        Me.BrowseButton.Image = ImageResources.GetBitmap42()
        Me.BrowseButton.Location = New System.Drawing.Point(385, 35)
        Me.BrowseButton.Name = "BrowseButton"
        Me.BrowseButton.Size = New System.Drawing.Size(26, 20)
        Me.BrowseButton.TabIndex = 11
        Me.BrowseButton.TabStop = False
        Me.BrowseButton.ToolTip = "View All"
        '
        'SelectionLabel
        '
        Me.SelectionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SelectionLabel.Location = New System.Drawing.Point(16, 38)
        Me.SelectionLabel.Name = "SelectionLabel"
        Me.SelectionLabel.Size = New System.Drawing.Size(63, 13)
        Me.SelectionLabel.TabIndex = 79
        Me.SelectionLabel.Text = "Dinas/Distributor"
        '
        'PageComboBox
        '
        Me.PageComboBox.Location = New System.Drawing.Point(97, 35)
        Me.PageComboBox.Name = "PageComboBox"
        Me.PageComboBox.Properties.AllowMultiSelect = True
        Me.PageComboBox.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PageComboBox.Properties.DropDownRows = 9
        Me.PageComboBox.Properties.SelectAllItemCaption = "Semua"
        Me.PageComboBox.Size = New System.Drawing.Size(286, 20)
        Me.PageComboBox.TabIndex = 78
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 224)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "Lihat Laporan"
        '
        'SimpleButton3
        '
        Me.SimpleButton3.Image = ImageResources.GetBitmap090()
        Me.SimpleButton3.Location = New System.Drawing.Point(12, 263)
        Me.SimpleButton3.Name = "SimpleButton3"
        Me.SimpleButton3.Size = New System.Drawing.Size(101, 31)
        Me.SimpleButton3.TabIndex = 2
        Me.SimpleButton3.Text = "Pivot Report"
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
        Me.FilterGroup.Location = New System.Drawing.Point(12, 88)
        Me.FilterGroup.Name = "FilterGroup"
        Me.FilterGroup.Size = New System.Drawing.Size(447, 119)
        Me.FilterGroup.TabIndex = 10
        Me.FilterGroup.Text = "Opsi Laporan"
        '
        'ThirdFilterCheck
        '
        Me.ThirdFilterCheck.Location = New System.Drawing.Point(339, 87)
        Me.ThirdFilterCheck.Name = "ThirdFilterCheck"
        Me.ThirdFilterCheck.Properties.Caption = "Kosongkan"
        Me.ThirdFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.ThirdFilterCheck.TabIndex = 108
        '
        'ThirdFilterCombo
        '
        Me.ThirdFilterCombo.Location = New System.Drawing.Point(97, 85)
        Me.ThirdFilterCombo.Name = "ThirdFilterCombo"
        Me.ThirdFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ThirdFilterCombo.Properties.Items.AddRange(New Object() {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.ThirdFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.ThirdFilterCombo.TabIndex = 106
        '
        'ThirdFilterLabel
        '
        Me.ThirdFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ThirdFilterLabel.Location = New System.Drawing.Point(13, 88)
        Me.ThirdFilterLabel.Name = "ThirdFilterLabel"
        Me.ThirdFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.ThirdFilterLabel.TabIndex = 107
        Me.ThirdFilterLabel.Text = "Akhir Bulan"
        '
        'SecondFilterCheck
        '
        Me.SecondFilterCheck.Location = New System.Drawing.Point(339, 61)
        Me.SecondFilterCheck.Name = "SecondFilterCheck"
        Me.SecondFilterCheck.Properties.Caption = "Kosongkan"
        Me.SecondFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.SecondFilterCheck.TabIndex = 104
        '
        'SecondFilterCombo
        '
        Me.SecondFilterCombo.Location = New System.Drawing.Point(97, 59)
        Me.SecondFilterCombo.Name = "SecondFilterCombo"
        Me.SecondFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SecondFilterCombo.Properties.Items.AddRange(New Object() {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.SecondFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.SecondFilterCombo.TabIndex = 100
        '
        'SecondFilterLabel
        '
        Me.SecondFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.SecondFilterLabel.Location = New System.Drawing.Point(13, 62)
        Me.SecondFilterLabel.Name = "SecondFilterLabel"
        Me.SecondFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.SecondFilterLabel.TabIndex = 101
        Me.SecondFilterLabel.Text = "Awal Bulan"
        '
        'FirstFilterCheck
        '
        Me.FirstFilterCheck.Location = New System.Drawing.Point(339, 34)
        Me.FirstFilterCheck.Name = "FirstFilterCheck"
        Me.FirstFilterCheck.Properties.Caption = "Kosongkan"
        Me.FirstFilterCheck.Size = New System.Drawing.Size(77, 19)
        Me.FirstFilterCheck.TabIndex = 99
        '
        'FirstFilterCombo
        '
        Me.FirstFilterCombo.Location = New System.Drawing.Point(97, 33)
        Me.FirstFilterCombo.Name = "FirstFilterCombo"
        Me.FirstFilterCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FirstFilterCombo.Properties.Items.AddRange(New Object() {"Januari", "Februari", "Maret", "April", "Mei", "Juni", "Juli", "Agustus", "September", "Oktober", "November", "Desember"})
        Me.FirstFilterCombo.Size = New System.Drawing.Size(233, 20)
        Me.FirstFilterCombo.TabIndex = 95
        '
        'FirstFilterLabel
        '
        Me.FirstFilterLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.FirstFilterLabel.Location = New System.Drawing.Point(13, 36)
        Me.FirstFilterLabel.Name = "FirstFilterLabel"
        Me.FirstFilterLabel.Size = New System.Drawing.Size(54, 13)
        Me.FirstFilterLabel.TabIndex = 96
        Me.FirstFilterLabel.Text = "Awal Bulan"
        '
        'ReportNameGroup
        '
        Me.ReportNameGroup.Controls.Add(Me.ReportNameLabel)
        Me.ReportNameGroup.Controls.Add(Me.ReportNameEdit)
        Me.ReportNameGroup.Controls.Add(Me.ReportNameButton)
        Me.ReportNameGroup.Location = New System.Drawing.Point(119, 224)
        Me.ReportNameGroup.Name = "ReportNameGroup"
        Me.ReportNameGroup.Size = New System.Drawing.Size(340, 70)
        Me.ReportNameGroup.TabIndex = 12
        Me.ReportNameGroup.Text = "Lampiran"
        '
        'ReportNameLabel
        '
        Me.ReportNameLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.ReportNameLabel.Location = New System.Drawing.Point(15, 25)
        Me.ReportNameLabel.Name = "ReportNameLabel"
        Me.ReportNameLabel.Size = New System.Drawing.Size(124, 13)
        Me.ReportNameLabel.TabIndex = 269
        Me.ReportNameLabel.Text = "Nama (Kiri-Tengah-Kanan)"
        '
        'ReportNameEdit
        '
        Me.ReportNameEdit.Location = New System.Drawing.Point(15, 44)
        Me.ReportNameEdit.Name = "ReportNameEdit"
        Me.ReportNameEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ReportNameEdit.Size = New System.Drawing.Size(292, 20)
        Me.ReportNameEdit.TabIndex = 267
        '
        'ReportNameButton
        '
        Me.ReportNameButton.Location = New System.Drawing.Point(307, 44)
        Me.ReportNameButton.Name = "ReportNameButton"
        Me.ReportNameButton.Size = New System.Drawing.Size(23, 19)
        Me.ReportNameButton.TabIndex = 268
        Me.ReportNameButton.Text = "..."
        '
        'ReportOptionsForm6
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 300)
        Me.Controls.Add(Me.ReportNameGroup)
        Me.Controls.Add(Me.FilterGroup)
        Me.Controls.Add(Me.SimpleButton3)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.PageGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportOptionsForm6"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cetak Laporan Stok Perlengkapan"
        CType(Me.PageGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PageGroup.ResumeLayout(False)
        Me.PageGroup.PerformLayout()
        CType(Me.PageComboBox.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FilterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FilterGroup.ResumeLayout(False)
        Me.FilterGroup.PerformLayout()
        CType(Me.ThirdFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ThirdFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FirstFilterCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReportNameGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ReportNameGroup.ResumeLayout(False)
        Me.ReportNameGroup.PerformLayout()
        CType(Me.ReportNameEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents PageGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PageComboBox As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents SimpleButton3 As DevExpress.XtraEditors.SimpleButton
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
    Friend WithEvents BrowseButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ReportNameGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ReportNameLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ReportNameEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ReportNameButton As DevExpress.XtraEditors.SimpleButton
End Class
