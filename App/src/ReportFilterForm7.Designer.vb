<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class ReportFilterForm7
    Inherits DevExpress.XtraEditors.XtraForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ReportFilterForm7))
        Me.MainGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowDetailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SelectAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.OpenPreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.RegionsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductsCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.RegionsCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ProductsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.ToDate = New DevExpress.XtraEditors.DateEdit()
        Me.FromDate = New DevExpress.XtraEditors.DateEdit()
        Me.ResetDatesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ShareButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowRegionsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ChannelCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ChannelLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowTotalsCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CategoryCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CategoryLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ShowCategoriesCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.RegionCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RegionLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ParametersGroup = New DevExpress.XtraEditors.GroupControl()
        Me.SearchLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClearSearchButton = New DevExpress.XtraEditors.SimpleButton()
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainGroup.SuspendLayout()
        CType(Me.ShowDetailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ShowRegionsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChannelCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowCategoriesCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ParametersGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainGroup
        '
        Me.MainGroup.Controls.Add(Me.ShowDetailCheck)
        Me.MainGroup.Controls.Add(Me.SelectAllCheck)
        Me.MainGroup.Controls.Add(Me.OpenPreviewButton)
        Me.MainGroup.Controls.Add(Me.ProductsCountLabel)
        Me.MainGroup.Controls.Add(Me.RegionsCountLabel)
        Me.MainGroup.Controls.Add(Me.ProductsCheckedCombo)
        Me.MainGroup.Controls.Add(Me.RegionsCheckedCombo)
        Me.MainGroup.Controls.Add(Me.ProductsButton)
        Me.MainGroup.Controls.Add(Me.FromLabel)
        Me.MainGroup.Controls.Add(Me.ToLabel)
        Me.MainGroup.Controls.Add(Me.ToDate)
        Me.MainGroup.Controls.Add(Me.FromDate)
        Me.MainGroup.Location = New System.Drawing.Point(12, 12)
        Me.MainGroup.Name = "MainGroup"
        Me.MainGroup.Size = New System.Drawing.Size(447, 266)
        Me.MainGroup.TabIndex = 0
        Me.MainGroup.Text = "CONDITIONS"
        '
        'ShowDetailCheck
        '
        Me.ShowDetailCheck.EditValue = True
        Me.ShowDetailCheck.Location = New System.Drawing.Point(223, 227)
        Me.ShowDetailCheck.Name = "ShowDetailCheck"
        Me.ShowDetailCheck.Properties.Caption = "Combine All Selected"
        Me.ShowDetailCheck.Size = New System.Drawing.Size(176, 19)
        Me.ShowDetailCheck.TabIndex = 103
        Me.ShowDetailCheck.ToolTip = "Check to display the details of each group"
        '
        'SelectAllCheck
        '
        Me.SelectAllCheck.EditValue = True
        Me.SelectAllCheck.Location = New System.Drawing.Point(95, 227)
        Me.SelectAllCheck.Name = "SelectAllCheck"
        Me.SelectAllCheck.Properties.Caption = "Unreleased"
        Me.SelectAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.SelectAllCheck.TabIndex = 101
        Me.SelectAllCheck.ToolTip = "Check to Display all Unreleased and Released Transactions"
        '
        'OpenPreviewButton
        '
        Me.OpenPreviewButton.Image = ImageResources.GetBitmap42()
        Me.OpenPreviewButton.Location = New System.Drawing.Point(97, 106)
        Me.OpenPreviewButton.Name = "OpenPreviewButton"
        Me.OpenPreviewButton.Size = New System.Drawing.Size(302, 24)
        Me.OpenPreviewButton.TabIndex = 99
        Me.OpenPreviewButton.TabStop = False
        Me.OpenPreviewButton.Text = "Customer"
        Me.OpenPreviewButton.ToolTip = "Customer selection based on filtered Customer Group(Optional)"
        '
        'ProductsCountLabel
        '
        Me.ProductsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ProductsCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductsCountLabel.Name = "ProductsCountLabel"
        Me.ProductsCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.ProductsCountLabel.TabIndex = 98
        Me.ProductsCountLabel.Text = "Salesman Selected : "
        '
        'RegionsCountLabel
        '
        Me.RegionsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegionsCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.RegionsCountLabel.Name = "RegionsCountLabel"
        Me.RegionsCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.RegionsCountLabel.TabIndex = 97
        Me.RegionsCountLabel.Text = "Customer Selected : "
        '
        'ProductsCheckedCombo
        '
        Me.ProductsCheckedCombo.Location = New System.Drawing.Point(97, 196)
        Me.ProductsCheckedCombo.Name = "ProductsCheckedCombo"
        Me.ProductsCheckedCombo.Properties.AllowMultiSelect = True
        Me.ProductsCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductsCheckedCombo.Properties.DropDownRows = 9
        Me.ProductsCheckedCombo.Properties.SelectAllItemCaption = "(All)"
        Me.ProductsCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.ProductsCheckedCombo.TabIndex = 96
        '
        'RegionsCheckedCombo
        '
        Me.RegionsCheckedCombo.Location = New System.Drawing.Point(97, 154)
        Me.RegionsCheckedCombo.Name = "RegionsCheckedCombo"
        Me.RegionsCheckedCombo.Properties.AllowMultiSelect = True
        Me.RegionsCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionsCheckedCombo.Properties.DropDownRows = 9
        Me.RegionsCheckedCombo.Properties.SelectAllItemCaption = "(All)"
        Me.RegionsCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.RegionsCheckedCombo.TabIndex = 95
        '
        'ProductsButton
        '
        Me.ProductsButton.Location = New System.Drawing.Point(97, 38)
        Me.ProductsButton.Name = "ProductsButton"
        Me.ProductsButton.Size = New System.Drawing.Size(84, 22)
        Me.ProductsButton.TabIndex = 94
        Me.ProductsButton.Text = "&Reset"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 64)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(28, 13)
        Me.FromLabel.TabIndex = 93
        Me.FromLabel.Text = "Total"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 38)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(26, 13)
        Me.ToLabel.TabIndex = 90
        Me.ToLabel.Text = "From"
        '
        'ToDate
        '
        Me.ToDate.EditValue = Nothing
        Me.ToDate.Location = New System.Drawing.Point(314, 61)
        Me.ToDate.Name = "ToDate"
        Me.ToDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ToDate.Properties.DisplayFormat.FormatString = "yyyy-MM"
        Me.ToDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.EditFormat.FormatString = "yyyy-MM"
        Me.ToDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.ToDate.Properties.Mask.EditMask = "yyyy-MM"
        Me.ToDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.ToDate.Properties.ShowWeekNumbers = True
        Me.ToDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.ToDate.Size = New System.Drawing.Size(85, 20)
        Me.ToDate.TabIndex = 92
        Me.ToDate.TabStop = False
        '
        'FromDate
        '
        Me.FromDate.EditValue = Nothing
        Me.FromDate.Location = New System.Drawing.Point(314, 35)
        Me.FromDate.Name = "FromDate"
        Me.FromDate.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.FromDate.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.FromDate.Properties.DisplayFormat.FormatString = "yyyy-MM"
        Me.FromDate.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.EditFormat.FormatString = "yyyy-MM"
        Me.FromDate.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.FromDate.Properties.Mask.EditMask = "yyyy-MM"
        Me.FromDate.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.FromDate.Properties.ShowWeekNumbers = True
        Me.FromDate.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.FromDate.Size = New System.Drawing.Size(85, 20)
        Me.FromDate.TabIndex = 91
        Me.FromDate.TabStop = False
        '
        'ResetDatesButton
        '
        Me.ResetDatesButton.Image = ImageResources.LoadBitmap049()
        Me.ResetDatesButton.Location = New System.Drawing.Point(12, 409)
        Me.ResetDatesButton.Name = "ResetDatesButton"
        Me.ResetDatesButton.Size = New System.Drawing.Size(101, 31)
        Me.ResetDatesButton.TabIndex = 1
        Me.ResetDatesButton.Text = "&View"
        '
        'ShareButton
        '
        Me.ShareButton.Image = ImageResources.GetBitmap090()
        Me.ShareButton.Location = New System.Drawing.Point(12, 448)
        Me.ShareButton.Name = "ShareButton"
        Me.ShareButton.Size = New System.Drawing.Size(101, 31)
        Me.ShareButton.TabIndex = 2
        Me.ShareButton.Text = "&Print"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ShowRegionsCheck)
        Me.OptionsGroup.Controls.Add(Me.ChannelCombo)
        Me.OptionsGroup.Controls.Add(Me.ChannelLabel)
        Me.OptionsGroup.Controls.Add(Me.ShowTotalsCheck)
        Me.OptionsGroup.Controls.Add(Me.CategoryCombo)
        Me.OptionsGroup.Controls.Add(Me.CategoryLabel)
        Me.OptionsGroup.Controls.Add(Me.ShowCategoriesCheck)
        Me.OptionsGroup.Controls.Add(Me.RegionCombo)
        Me.OptionsGroup.Controls.Add(Me.RegionLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 284)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "SORTING"
        '
        'ShowRegionsCheck
        '
        Me.ShowRegionsCheck.Location = New System.Drawing.Point(339, 87)
        Me.ShowRegionsCheck.Name = "ShowRegionsCheck"
        Me.ShowRegionsCheck.Properties.Caption = "Descending"
        Me.ShowRegionsCheck.Size = New System.Drawing.Size(77, 19)
        Me.ShowRegionsCheck.TabIndex = 108
        '
        'ChannelCombo
        '
        Me.ChannelCombo.Location = New System.Drawing.Point(97, 85)
        Me.ChannelCombo.Name = "ChannelCombo"
        Me.ChannelCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ChannelCombo.Properties.Items.AddRange(New Object() {"Customer", "Document No.", "Document Date", "Due Date", "Balance"})
        Me.ChannelCombo.Size = New System.Drawing.Size(233, 20)
        Me.ChannelCombo.TabIndex = 106
        '
        'ChannelLabel
        '
        Me.ChannelLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.ChannelLabel.Location = New System.Drawing.Point(13, 88)
        Me.ChannelLabel.Name = "ChannelLabel"
        Me.ChannelLabel.Size = New System.Drawing.Size(54, 13)
        Me.ChannelLabel.TabIndex = 107
        Me.ChannelLabel.Text = "Sort 3 :"
        '
        'ShowTotalsCheck
        '
        Me.ShowTotalsCheck.Location = New System.Drawing.Point(339, 61)
        Me.ShowTotalsCheck.Name = "ShowTotalsCheck"
        Me.ShowTotalsCheck.Properties.Caption = "Descending"
        Me.ShowTotalsCheck.Size = New System.Drawing.Size(77, 19)
        Me.ShowTotalsCheck.TabIndex = 104
        '
        'CategoryCombo
        '
        Me.CategoryCombo.Location = New System.Drawing.Point(97, 59)
        Me.CategoryCombo.Name = "CategoryCombo"
        Me.CategoryCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryCombo.Properties.Items.AddRange(New Object() {"Customer", "Document No.", "Document Date", "Due Date", "Balance"})
        Me.CategoryCombo.Size = New System.Drawing.Size(233, 20)
        Me.CategoryCombo.TabIndex = 100
        '
        'CategoryLabel
        '
        Me.CategoryLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.CategoryLabel.Location = New System.Drawing.Point(13, 62)
        Me.CategoryLabel.Name = "CategoryLabel"
        Me.CategoryLabel.Size = New System.Drawing.Size(54, 13)
        Me.CategoryLabel.TabIndex = 101
        Me.CategoryLabel.Text = "Sort 2 :"
        '
        'ShowCategoriesCheck
        '
        Me.ShowCategoriesCheck.Location = New System.Drawing.Point(339, 34)
        Me.ShowCategoriesCheck.Name = "ShowCategoriesCheck"
        Me.ShowCategoriesCheck.Properties.Caption = "Descending"
        Me.ShowCategoriesCheck.Size = New System.Drawing.Size(77, 19)
        Me.ShowCategoriesCheck.TabIndex = 99
        '
        'RegionCombo
        '
        Me.RegionCombo.Location = New System.Drawing.Point(97, 33)
        Me.RegionCombo.Name = "RegionCombo"
        Me.RegionCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RegionCombo.Properties.Items.AddRange(New Object() {"Customer", "Document No.", "Document Date", "Due Date", "Balance"})
        Me.RegionCombo.Size = New System.Drawing.Size(233, 20)
        Me.RegionCombo.TabIndex = 95
        '
        'RegionLabel
        '
        Me.RegionLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.RegionLabel.Location = New System.Drawing.Point(13, 36)
        Me.RegionLabel.Name = "RegionLabel"
        Me.RegionLabel.Size = New System.Drawing.Size(54, 13)
        Me.RegionLabel.TabIndex = 96
        Me.RegionLabel.Text = "Sort 1 :"
        '
        'ParametersGroup
        '
        Me.ParametersGroup.Controls.Add(Me.SearchLabel)
        Me.ParametersGroup.Controls.Add(Me.SearchTextEdit)
        Me.ParametersGroup.Controls.Add(Me.ClearSearchButton)
        Me.ParametersGroup.Location = New System.Drawing.Point(119, 410)
        Me.ParametersGroup.Name = "ParametersGroup"
        Me.ParametersGroup.Size = New System.Drawing.Size(340, 70)
        Me.ParametersGroup.TabIndex = 12
        Me.ParametersGroup.Text = "Report Layout"
        '
        'SearchLabel
        '
        Me.SearchLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.None
        Me.SearchLabel.Location = New System.Drawing.Point(15, 25)
        Me.SearchLabel.Name = "SearchLabel"
        Me.SearchLabel.Size = New System.Drawing.Size(124, 13)
        Me.SearchLabel.TabIndex = 269
        Me.SearchLabel.Text = "Custom Layout File :"
        '
        'SearchTextEdit
        '
        Me.SearchTextEdit.Location = New System.Drawing.Point(15, 44)
        Me.SearchTextEdit.Name = "SearchTextEdit"
        Me.SearchTextEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.SearchTextEdit.Size = New System.Drawing.Size(292, 20)
        Me.SearchTextEdit.TabIndex = 267
        '
        'ClearSearchButton
        '
        Me.ClearSearchButton.Location = New System.Drawing.Point(307, 44)
        Me.ClearSearchButton.Name = "ClearSearchButton"
        Me.ClearSearchButton.Size = New System.Drawing.Size(23, 19)
        Me.ClearSearchButton.TabIndex = 268
        Me.ClearSearchButton.Text = "..."
        '
        'ReportFilterForm7
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.ParametersGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.ShareButton)
        Me.Controls.Add(Me.ResetDatesButton)
        Me.Controls.Add(Me.MainGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "ReportFilterForm7"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Order Aging"
        CType(Me.MainGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainGroup.ResumeLayout(False)
        Me.MainGroup.PerformLayout()
        CType(Me.ShowDetailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SelectAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FromDate.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ShowRegionsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChannelCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowTotalsCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowCategoriesCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RegionCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ParametersGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ParametersGroup.ResumeLayout(False)
        Me.ParametersGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ResetDatesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShareButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents ShowTotalsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CategoryCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CategoryLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowCategoriesCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents RegionCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents RegionLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ShowRegionsCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ChannelCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ChannelLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents ToDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents FromDate As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductsCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents RegionsCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductsCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents RegionsCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents OpenPreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SelectAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ParametersGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SearchLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowDetailCheck As DevExpress.XtraEditors.CheckEdit
End Class
