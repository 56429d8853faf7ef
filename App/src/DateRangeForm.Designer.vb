<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DateRangeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DateRangeForm))
        Me.CriteriaGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ShowDetailCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ShowAllCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.DetailsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ProductsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.BrandsCountLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ProductsCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.BrandsCheckedCombo = New DevExpress.XtraEditors.CheckedComboBoxEdit()
        Me.ResetButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ToLabel = New System.Windows.Forms.Label()
        Me.FromLabel = New System.Windows.Forms.Label()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.PreviewButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SendButton = New DevExpress.XtraEditors.SimpleButton()
        Me.OptionsGroup = New DevExpress.XtraEditors.GroupControl()
        Me.ProductCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.ProductCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.ProductLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SupplierCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.SupplierCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.SupplierLabel = New DevExpress.XtraEditors.LabelControl()
        Me.CustomerCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.CustomerCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.CustomerLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ActionGroup = New DevExpress.XtraEditors.GroupControl()
        Me.LayoutLabel = New DevExpress.XtraEditors.LabelControl()
        Me.SearchTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ClearSearchButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GroupByDateCheck = New DevExpress.XtraEditors.CheckEdit()
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.CriteriaGroup.SuspendLayout()
        CType(Me.ShowDetailCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BrandsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.OptionsGroup.SuspendLayout()
        CType(Me.ProductCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProductCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SupplierCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ActionGroup.SuspendLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GroupByDateCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CriteriaGroup
        '
        Me.CriteriaGroup.Controls.Add(Me.GroupByDateCheck)
        Me.CriteriaGroup.Controls.Add(Me.ShowDetailCheck)
        Me.CriteriaGroup.Controls.Add(Me.ShowAllCheck)
        Me.CriteriaGroup.Controls.Add(Me.DetailsButton)
        Me.CriteriaGroup.Controls.Add(Me.ProductsCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.BrandsCountLabel)
        Me.CriteriaGroup.Controls.Add(Me.ProductsCheckedCombo)
        Me.CriteriaGroup.Controls.Add(Me.BrandsCheckedCombo)
        Me.CriteriaGroup.Controls.Add(Me.ResetButton)
        Me.CriteriaGroup.Controls.Add(Me.ToLabel)
        Me.CriteriaGroup.Controls.Add(Me.FromLabel)
        Me.CriteriaGroup.Controls.Add(Me.EndDateEdit)
        Me.CriteriaGroup.Controls.Add(Me.StartDateEdit)
        Me.CriteriaGroup.Location = New System.Drawing.Point(12, 12)
        Me.CriteriaGroup.Name = "CriteriaGroup"
        Me.CriteriaGroup.Size = New System.Drawing.Size(447, 266)
        Me.CriteriaGroup.TabIndex = 0
        Me.CriteriaGroup.Text = "Attach To Terms"
        '
        'ShowDetailCheck
        '
        Me.ShowDetailCheck.EditValue = True
        Me.ShowDetailCheck.Location = New System.Drawing.Point(230, 227)
        Me.ShowDetailCheck.Name = "ShowDetailCheck"
        Me.ShowDetailCheck.Properties.Caption = "Products - Out Of Stock"
        Me.ShowDetailCheck.Size = New System.Drawing.Size(176, 19)
        Me.ShowDetailCheck.TabIndex = 104
        Me.ShowDetailCheck.ToolTip = "All Form will include Only data for Products have been created Out Of Stock, tak" &
    "en Date (From & To) ProductID"
        '
        'ShowAllCheck
        '
        Me.ShowAllCheck.Location = New System.Drawing.Point(95, 227)
        Me.ShowAllCheck.Name = "ShowAllCheck"
        Me.ShowAllCheck.Properties.Caption = "Payments Without AttachTo"
        Me.ShowAllCheck.Size = New System.Drawing.Size(129, 19)
        Me.ShowAllCheck.TabIndex = 101
        Me.ShowAllCheck.ToolTip = "All Form will include Only data for Payment isn't attach to all Codes, taken Date" &
    " Received"
        '
        'DetailsButton
        '
        Me.DetailsButton.Image = ImageResources.GetBitmap42()
        Me.DetailsButton.Location = New System.Drawing.Point(97, 106)
        Me.DetailsButton.Name = "DetailsButton"
        Me.DetailsButton.Size = New System.Drawing.Size(302, 24)
        Me.DetailsButton.TabIndex = 99
        Me.DetailsButton.TabStop = False
        Me.DetailsButton.Text = "Payments New Without AttachTo"
        Me.DetailsButton.ToolTip = "ToolTip"
        '
        'ProductsCountLabel
        '
        Me.ProductsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProductsCountLabel.Location = New System.Drawing.Point(97, 180)
        Me.ProductsCountLabel.Name = "ProductsCountLabel"
        Me.ProductsCountLabel.Size = New System.Drawing.Size(102, 13)
        Me.ProductsCountLabel.TabIndex = 98
        Me.ProductsCountLabel.Text = "Selected Terms (0)"
        '
        'BrandsCountLabel
        '
        Me.BrandsCountLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BrandsCountLabel.Location = New System.Drawing.Point(97, 136)
        Me.BrandsCountLabel.Name = "BrandsCountLabel"
        Me.BrandsCountLabel.Size = New System.Drawing.Size(115, 13)
        Me.BrandsCountLabel.TabIndex = 97
        Me.BrandsCountLabel.Text = "Selected Suppliers (0)"
        '
        'ProductsCheckedCombo
        '
        Me.ProductsCheckedCombo.Location = New System.Drawing.Point(97, 196)
        Me.ProductsCheckedCombo.Name = "ProductsCheckedCombo"
        Me.ProductsCheckedCombo.Properties.AllowMultiSelect = True
        Me.ProductsCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductsCheckedCombo.Properties.DropDownRows = 9
        Me.ProductsCheckedCombo.Properties.SelectAllItemCaption = "All"
        Me.ProductsCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.ProductsCheckedCombo.TabIndex = 96
        '
        'BrandsCheckedCombo
        '
        Me.BrandsCheckedCombo.Location = New System.Drawing.Point(97, 154)
        Me.BrandsCheckedCombo.Name = "BrandsCheckedCombo"
        Me.BrandsCheckedCombo.Properties.AllowMultiSelect = True
        Me.BrandsCheckedCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.BrandsCheckedCombo.Properties.DropDownRows = 9
        Me.BrandsCheckedCombo.Properties.SelectAllItemCaption = "All"
        Me.BrandsCheckedCombo.Size = New System.Drawing.Size(302, 20)
        Me.BrandsCheckedCombo.TabIndex = 95
        '
        'ResetButton
        '
        Me.ResetButton.Location = New System.Drawing.Point(97, 38)
        Me.ResetButton.Name = "ResetButton"
        Me.ResetButton.Size = New System.Drawing.Size(84, 22)
        Me.ResetButton.TabIndex = 94
        Me.ResetButton.Text = "Out Of Stock"
        '
        'ToLabel
        '
        Me.ToLabel.AutoSize = True
        Me.ToLabel.Location = New System.Drawing.Point(282, 64)
        Me.ToLabel.Name = "ToLabel"
        Me.ToLabel.Size = New System.Drawing.Size(28, 13)
        Me.ToLabel.TabIndex = 93
        Me.ToLabel.Text = "Date"
        '
        'FromLabel
        '
        Me.FromLabel.AutoSize = True
        Me.FromLabel.Location = New System.Drawing.Point(282, 38)
        Me.FromLabel.Name = "FromLabel"
        Me.FromLabel.Size = New System.Drawing.Size(26, 13)
        Me.FromLabel.TabIndex = 90
        Me.FromLabel.Text = "From"
        '
        'EndDateEdit
        '
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(314, 61)
        Me.EndDateEdit.Name = "EndDateEdit"
        Me.EndDateEdit.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[False]
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.EndDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.EndDateEdit.Properties.ShowWeekNumbers = True
        Me.EndDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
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
        Me.StartDateEdit.Properties.DisplayFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.EditFormat.FormatString = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateEdit.Properties.Mask.EditMask = "dd/MM/yyyy"
        Me.StartDateEdit.Properties.Mask.UseMaskAsDisplayFormat = True
        Me.StartDateEdit.Properties.ShowWeekNumbers = True
        Me.StartDateEdit.Properties.VistaTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.StartDateEdit.Size = New System.Drawing.Size(85, 20)
        Me.StartDateEdit.TabIndex = 91
        '
        'PreviewButton
        '
        Me.PreviewButton.Image = ImageResources.LoadBitmap049()
        Me.PreviewButton.Location = New System.Drawing.Point(12, 409)
        Me.PreviewButton.Name = "PreviewButton"
        Me.PreviewButton.Size = New System.Drawing.Size(101, 31)
        Me.PreviewButton.TabIndex = 1
        Me.PreviewButton.Text = "&Preview"
        '
        'SendButton
        '
        Me.SendButton.Image = ImageResources.GetBitmap090()
        Me.SendButton.Location = New System.Drawing.Point(12, 448)
        Me.SendButton.Name = "SendButton"
        Me.SendButton.Size = New System.Drawing.Size(101, 31)
        Me.SendButton.TabIndex = 2
        Me.SendButton.Text = "ClearAll"
        '
        'OptionsGroup
        '
        Me.OptionsGroup.Controls.Add(Me.ProductCheck)
        Me.OptionsGroup.Controls.Add(Me.ProductCombo)
        Me.OptionsGroup.Controls.Add(Me.ProductLabel)
        Me.OptionsGroup.Controls.Add(Me.SupplierCheck)
        Me.OptionsGroup.Controls.Add(Me.SupplierCombo)
        Me.OptionsGroup.Controls.Add(Me.SupplierLabel)
        Me.OptionsGroup.Controls.Add(Me.CustomerCheck)
        Me.OptionsGroup.Controls.Add(Me.CustomerCombo)
        Me.OptionsGroup.Controls.Add(Me.CustomerLabel)
        Me.OptionsGroup.Location = New System.Drawing.Point(12, 284)
        Me.OptionsGroup.Name = "OptionsGroup"
        Me.OptionsGroup.Size = New System.Drawing.Size(447, 119)
        Me.OptionsGroup.TabIndex = 10
        Me.OptionsGroup.Text = "Attach To Purchase Orders"
        '
        'ProductCheck
        '
        Me.ProductCheck.Location = New System.Drawing.Point(339, 87)
        Me.ProductCheck.Name = "ProductCheck"
        Me.ProductCheck.Properties.Caption = "Season"
        Me.ProductCheck.Size = New System.Drawing.Size(77, 19)
        Me.ProductCheck.TabIndex = 108
        '
        'ProductCombo
        '
        Me.ProductCombo.Location = New System.Drawing.Point(97, 85)
        Me.ProductCombo.Name = "ProductCombo"
        Me.ProductCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProductCombo.Properties.Items.AddRange(New Object() {"US Dollar", "RMB", "Riel", "Baht", "ALL CURENCY"})
        Me.ProductCombo.Size = New System.Drawing.Size(233, 20)
        Me.ProductCombo.TabIndex = 106
        '
        'ProductLabel
        '
        Me.ProductLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.ProductLabel.Location = New System.Drawing.Point(13, 88)
        Me.ProductLabel.Name = "ProductLabel"
        Me.ProductLabel.Size = New System.Drawing.Size(54, 13)
        Me.ProductLabel.TabIndex = 107
        Me.ProductLabel.Text = "Currency"
        '
        'SupplierCheck
        '
        Me.SupplierCheck.Location = New System.Drawing.Point(339, 61)
        Me.SupplierCheck.Name = "SupplierCheck"
        Me.SupplierCheck.Properties.Caption = "Season"
        Me.SupplierCheck.Size = New System.Drawing.Size(77, 19)
        Me.SupplierCheck.TabIndex = 104
        '
        'SupplierCombo
        '
        Me.SupplierCombo.Location = New System.Drawing.Point(97, 59)
        Me.SupplierCombo.Name = "SupplierCombo"
        Me.SupplierCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SupplierCombo.Properties.Items.AddRange(New Object() {"US Dollar", "RMB", "Riel", "Baht", "ALL CURENCY"})
        Me.SupplierCombo.Size = New System.Drawing.Size(233, 20)
        Me.SupplierCombo.TabIndex = 100
        '
        'SupplierLabel
        '
        Me.SupplierLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.SupplierLabel.Location = New System.Drawing.Point(13, 62)
        Me.SupplierLabel.Name = "SupplierLabel"
        Me.SupplierLabel.Size = New System.Drawing.Size(54, 13)
        Me.SupplierLabel.TabIndex = 101
        Me.SupplierLabel.Text = "Select Of"
        '
        'CustomerCheck
        '
        Me.CustomerCheck.Location = New System.Drawing.Point(339, 34)
        Me.CustomerCheck.Name = "CustomerCheck"
        Me.CustomerCheck.Properties.Caption = "Season"
        Me.CustomerCheck.Size = New System.Drawing.Size(77, 19)
        Me.CustomerCheck.TabIndex = 99
        '
        'CustomerCombo
        '
        Me.CustomerCombo.Location = New System.Drawing.Point(97, 33)
        Me.CustomerCombo.Name = "CustomerCombo"
        Me.CustomerCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerCombo.Properties.Items.AddRange(New Object() {"US Dollar", "RMB", "Riel", "Baht", "ALL CURENCY"})
        Me.CustomerCombo.Size = New System.Drawing.Size(233, 20)
        Me.CustomerCombo.TabIndex = 95
        '
        'CustomerLabel
        '
        Me.CustomerLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.CustomerLabel.Location = New System.Drawing.Point(13, 36)
        Me.CustomerLabel.Name = "CustomerLabel"
        Me.CustomerLabel.Size = New System.Drawing.Size(54, 13)
        Me.CustomerLabel.TabIndex = 96
        Me.CustomerLabel.Text = "Currency"
        '
        'ActionGroup
        '
        Me.ActionGroup.Controls.Add(Me.LayoutLabel)
        Me.ActionGroup.Controls.Add(Me.SearchTextEdit)
        Me.ActionGroup.Controls.Add(Me.ClearSearchButton)
        Me.ActionGroup.Location = New System.Drawing.Point(119, 410)
        Me.ActionGroup.Name = "ActionGroup"
        Me.ActionGroup.Size = New System.Drawing.Size(340, 70)
        Me.ActionGroup.TabIndex = 12
        Me.ActionGroup.Text = "Remark"
        '
        'LayoutLabel
        '
        Me.LayoutLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LayoutLabel.Location = New System.Drawing.Point(15, 25)
        Me.LayoutLabel.Name = "LayoutLabel"
        Me.LayoutLabel.Size = New System.Drawing.Size(124, 13)
        Me.LayoutLabel.TabIndex = 269
        Me.LayoutLabel.Text = "Purchase Order Remark"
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
        'GroupByDateCheck
        '
        Me.GroupByDateCheck.Location = New System.Drawing.Point(95, 81)
        Me.GroupByDateCheck.Name = "GroupByDateCheck"
        Me.GroupByDateCheck.Properties.Caption = "Show Detail"
        Me.GroupByDateCheck.Size = New System.Drawing.Size(129, 19)
        Me.GroupByDateCheck.TabIndex = 105
        '
        'DateRangeForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(467, 492)
        Me.Controls.Add(Me.ActionGroup)
        Me.Controls.Add(Me.OptionsGroup)
        Me.Controls.Add(Me.SendButton)
        Me.Controls.Add(Me.PreviewButton)
        Me.Controls.Add(Me.CriteriaGroup)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "DateRangeForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finance"
        CType(Me.CriteriaGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.CriteriaGroup.ResumeLayout(False)
        Me.CriteriaGroup.PerformLayout()
        CType(Me.ShowDetailCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ShowAllCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BrandsCheckedCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.VistaTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OptionsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.OptionsGroup.ResumeLayout(False)
        Me.OptionsGroup.PerformLayout()
        CType(Me.ProductCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProductCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SupplierCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ActionGroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ActionGroup.ResumeLayout(False)
        Me.ActionGroup.PerformLayout()
        CType(Me.SearchTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GroupByDateCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents CriteriaGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents PreviewButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SendButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents OptionsGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SupplierCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents SupplierCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents SupplierLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CustomerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents CustomerCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents CustomerLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProductCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ProductCombo As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents ProductLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ResetButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToLabel As System.Windows.Forms.Label
    Friend WithEvents FromLabel As System.Windows.Forms.Label
    Friend WithEvents EndDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents StartDateEdit As DevExpress.XtraEditors.DateEdit
    Friend WithEvents ProductsCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents BrandsCheckedCombo As DevExpress.XtraEditors.CheckedComboBoxEdit
    Friend WithEvents ProductsCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents BrandsCountLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents DetailsButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowAllCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ActionGroup As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LayoutLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SearchTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ClearSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ShowDetailCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents GroupByDateCheck As DevExpress.XtraEditors.CheckEdit
End Class
